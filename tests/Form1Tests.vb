' Drives Form1 as a user does: controls found by name, real clicks and the real save dialog.
Public Class Form1Tests
    Implements IDisposable

    Private Const Title As String = "変換番長Pro HDDイメージファイル作成ツール"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh form in its default
    ''' state.
    ''' </summary>
    Private ReadOnly form As New HddImageFileMaker.Form1()
    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, and Dispose deletes it. Only
    ''' tests that make an image create it.
    ''' </summary>
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())

    Public Sub New()
        ' Showing the form lets the tests click its buttons and lets them observe its title and
        ' its closing.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The folder is deleted recursively, and only if it exists, because the failed-write test
        ' deletes it itself.
        If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches nested containers too and takes the first control with that name; a wrong name
        ' throws instead of returning Nothing.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Function Totals() As String
        ' Joins the sector count and byte count labels, for example "41,820 / 21,411,840 (20MB)".
        Return Find(Of Label)("Label_SectorNum").Text & " / " & Find(Of Label)("Label_ByteNum").Text
    End Function

    Private Sub SetGeometry(heads As Integer, sectors As Integer, cylinders As Integer)
        ' Setting the index to value minus one assumes each list starts at 1 and counts up by one.
        Find(Of ComboBox)("ComboBox_HeadNum").SelectedIndex = heads - 1
        Find(Of ComboBox)("ComboBox_SecCnt").SelectedIndex = sectors - 1
        Find(Of TextBox)("TextBox_CylinderNum").Text = cylinders.ToString()
    End Sub

    ' Clicks Button_FileMake and, from a timer, answers the save dialog: keeps the proposed name,
    ' types a path in the test's folder, presses the dialog's Save button and then runs afterSave.
    Private Function MakeImage(fileName As String, Optional afterSave As Action = Nothing) As String
        IO.Directory.CreateDirectory(folder)
        Dim proposed As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' While PerformClick below waits on the modal dialog, the timer still ticks, and
                ' the dialog is taken to be the first open form that is not Form1.
                Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not TypeOf f Is HddImageFileMaker.Form1)
                If dialog Is Nothing Then Return
                ' The timer stops before anything is typed, so a later tick cannot act on the
                ' dialog again.
                timer.Stop()
                Dim nameBox = dialog.Controls.OfType(Of ComboBox).First(Function(c) c.Text.StartsWith("HDDIMAGE"))
                ' The proposed name is read before it is overwritten; if no dialog ever appears,
                ' the function returns Nothing.
                proposed = nameBox.Text
                nameBox.Text = IO.Path.Combine(folder, fileName)
                dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                ' afterSave runs once Save has been pressed, after the path is chosen.
                afterSave?.Invoke()
            End Sub
        timer.Start()
        Find(Of Button)("Button_FileMake").PerformClick()
        ' PerformClick returns only after the click handler has finished, so the image is complete
        ' by this line.
        timer.Dispose()
        Return proposed
    End Function

    <Fact>
    Public Sub StartShowsTheDefaults()
        Assert.Equal(Title, form.Text)
        Assert.True(Find(Of RadioButton)("RadioButton_pc98").Checked)
        Assert.True(Find(Of RadioButton)("RadioButton_512").Checked)
        Assert.True(Find(Of RadioButton)("RadioButton_SCSI").Checked)
        Assert.Equal("4", Find(Of ComboBox)("ComboBox_HeadNum").Text)
        Assert.Equal("17", Find(Of ComboBox)("ComboBox_SecCnt").Text)
        Assert.Equal("615", Find(Of TextBox)("TextBox_CylinderNum").Text)
        Assert.Equal("0", Find(Of ComboBox)("ComboBox_SCSIID").Text)
        ' 4 × 17 × 615 = 41,820 sectors; times 512 that is 21,411,840 bytes, which is 20.4 MiB,
        ' shown as 20MB.
        Assert.Equal("41,820 / 21,411,840 (20MB)", Totals())
    End Sub

    <Fact>
    Public Sub EachChangeRecomputesTheTotals()
        Find(Of ComboBox)("ComboBox_HeadNum").SelectedIndex = 7
        ' With 8 heads the size is 40.8 MiB, shown as 40MB, so the MB figure is truncated, not
        ' rounded.
        Assert.Equal("83,640 / 42,823,680 (40MB)", Totals())
        Find(Of ComboBox)("ComboBox_SecCnt").SelectedIndex = 31
        Assert.Equal("157,440 / 80,609,280 (76MB)", Totals())
        Find(Of TextBox)("TextBox_CylinderNum").Text = "1000"
        Assert.Equal("256,000 / 131,072,000 (125MB)", Totals())
        Find(Of RadioButton)("RadioButton_256").Checked = True
        ' Halving the sector length halves the bytes: 62.5 MiB is shown as 62MB.
        Assert.Equal("256,000 / 65,536,000 (62MB)", Totals())
    End Sub

    <Fact>
    Public Sub CylinderBoxTakesDigitsAndBackspaceOnlyAndNeverStaysEmpty()
        Dim box = Find(Of TextBox)("TextBox_CylinderNum")
        box.Text = ""
        Assert.Equal("1", box.Text)
        ' With one cylinder there are 4 × 17 = 68 sectors and 34,816 bytes, shown as 0MB.
        Assert.Equal("68 / 34,816 (0MB)", Totals())
        box.Text = "0"
        Assert.Equal("1", box.Text)

        ' OnKeyPress is protected, so reflection raises it the way a real keystroke would and runs
        ' the form's KeyPress handler.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' "/" and ":" are the characters just before "0" and just after "9", so they test both
        ' ends of the digit range.
        For Each key In {"0"c, "9"c, ControlChars.Back, "a"c, "/"c, ":"c}
            Dim e As New KeyPressEventArgs(key)
            onKeyPress.Invoke(box, {e})
            Assert.Equal(Not Char.IsDigit(key) AndAlso key <> ControlChars.Back, e.Handled)
        Next
    End Sub

    <Fact>
    Public Sub PresetsSetTheirGeometryForEachSectorLength()
        ' Button, then heads-sectors-cylinders and total sectors for 512 and for 256-byte sectors.
        Dim presets = {
            {"Button4", "4-17-615 41,820", "4-33-615 81,180"},
            {"Button5", "8-17-640 87,040", "8-33-640 168,960"},
            {"Button6", "8-32-1024 262,144", "8-63-1024 516,096"},
            {"Button7", "15-63-1024 967,680", "15-63-2048 1,935,360"},
            {"Button8", "15-63-2048 1,935,360", "15-63-4096 3,870,720"},
            {"Button9", "15-63-4096 3,870,720", "15-63-8192 7,741,440"},
            {"Button10", "15-63-8192 7,741,440", "15-63-16384 15,482,880"}}
        For row = 0 To presets.GetUpperBound(0)
            For column = 1 To 2
                ' The sector length is chosen before the click, because the preset depends on it.
                Find(Of RadioButton)(If(column = 1, "RadioButton_512", "RadioButton_256")).Checked = True
                Find(Of Button)(presets(row, 0)).PerformClick()
                Assert.Equal(presets(row, column),
                             Find(Of ComboBox)("ComboBox_HeadNum").Text & "-" & Find(Of ComboBox)("ComboBox_SecCnt").Text & "-" &
                             Find(Of TextBox)("TextBox_CylinderNum").Text & " " & Find(Of Label)("Label_SectorNum").Text)
            Next
        Next
        ' The last preset applied was Button10 with 256-byte sectors: 15,482,880 × 256 =
        ' 3,963,617,280 bytes, exactly 3780 MiB.
        Assert.Equal("15,482,880 / 3,963,617,280 (3780MB)", Totals())
    End Sub

    <Fact>
    Public Sub MakesAnHdiImageWithItsHeaderAndKeepsTheWindowOpenWhileWriting()
        ' 1 × 8 × 300 sectors of 512 bytes: 1,228,800 bytes, one whole 1 MiB block and a remainder.
        SetGeometry(1, 8, 300)
        Dim titles As New List(Of String)
        AddHandler form.TextChanged,
            Sub()
                titles.Add(form.Text)
                ' Close is called at every title change, yet the asserts below find the form still
                ' open, so closing is refused during the write.
                form.Close()
            End Sub

        Assert.Equal("HDDIMAGE[scsi0].hdi", MakeImage("image.hdi"))

        Dim data = IO.File.ReadAllBytes(IO.Path.Combine(folder, "image.hdi"))
        ' A 4096-byte header comes first, then 1 × 8 × 300 × 512 body bytes.
        Assert.Equal(4096 + 1228800, data.Length)
        Dim header(4095) As Byte
        header(9) = &H10
        header(13) = &HC0 : header(14) = &H12
        header(17) = 2
        header(20) = 8
        header(24) = 1
        header(28) = &H2C : header(29) = 1
        ' Read as little-endian values at offsets 8, 12, 16, 20, 24 and 28, the set bytes give
        ' 4096, 1,228,800, 512, 8, 1 and 300. These are the header size, body size, sector length
        ' and the 1-8-300 geometry; every other header byte is zero.
        Assert.Equal(header, data.Take(4096).ToArray())
        Assert.True(data.Skip(4096).All(Function(b) b = 0))

        ' The first entry is the progress title, and the second shows the title restored after
        ' writing.
        Assert.Equal({"実行中...100%", Title}, titles)
        Assert.False(form.IsDisposed)
        Assert.True(Find(Of Button)("Button_FileMake").Enabled)
        Assert.Equal("イメージファイル作成(&F)", Find(Of Button)("Button_FileMake").Text)
    End Sub

    <Fact>
    Public Sub AFailedWriteGivesTheButtonsAndTheCloseBack()
        ' The folder goes once the path is chosen, as a removed drive does.
        Assert.ThrowsAny(Of IO.IOException)(Function() MakeImage("image.hdi", Sub() IO.Directory.Delete(folder)))
        Assert.True(Find(Of Button)("Button_FileMake").Enabled)
        Assert.True(Find(Of Button)("Button_END").Enabled)
        Assert.Equal(Title, form.Text)
        ' Closing works again here, which shows the failed write did not leave the form locked.
        form.Close()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub MakesAnHdsImageOfTheBodyAloneNamedAfterItsSettings()
        Find(Of RadioButton)("RadioButton_x68").Checked = True
        Find(Of RadioButton)("RadioButton_SASI").Checked = True
        Find(Of ComboBox)("ComboBox_SCSIID").SelectedIndex = 3
        Find(Of RadioButton)("RadioButton_256").Checked = True
        Find(Of TextBox)("TextBox_Vid").Text = "VENDOR"
        Find(Of TextBox)("TextBox_Pid").Text = "DISK"
        Find(Of TextBox)("TextBox_Rev").Text = "1.0"
        SetGeometry(2, 16, 100)

        ' Unlike the default .hdi name, this name also carries heads, sectors, sector length and
        ' the vendor, product and revision texts.
        Assert.Equal("HDDIMAGE[sasi3][h2][s16][256][vid_VENDOR][pid_DISK][rev_1.0].hds", MakeImage("image.hds"))

        Dim data = IO.File.ReadAllBytes(IO.Path.Combine(folder, "image.hds"))
        ' 2 × 16 × 100 × 256 = 819,200 bytes, with no header.
        Assert.Equal(2 * 16 * 100 * 256, data.Length)
        Assert.True(data.All(Function(b) b = 0))
    End Sub

    <Fact>
    Public Sub ClosingIsRefusedOnlyWhileAFileIsWrittenAndEndClosesTheProgram()
        Find(Of Button)("Button_FileMake").Enabled = False
        form.Close()
        ' While Button_FileMake is disabled, Close leaves the form undisposed.
        Assert.False(form.IsDisposed)
        Find(Of Button)("Button_FileMake").Enabled = True
        Dim ended As Boolean
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                timer.Stop()
                Find(Of Button)("Button_END").PerformClick()
                ' Records whether END disposed the form. The Dispose that follows makes
                ' Application.Run return even if END did not close it, so the test cannot hang.
                ended = form.IsDisposed
                form.Dispose()
            End Sub
        timer.Start()
        Application.Run(form)
        timer.Dispose()
        Assert.True(ended)
    End Sub
End Class
