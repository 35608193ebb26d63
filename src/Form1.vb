''' <summary>
''' Creates blank hard-disk image files from a geometry picked on the form. The pc98 option gives a
''' .hdi file with a 4096-byte header, and any other choice gives a .hds file of raw sectors. The
''' head, sector and cylinder controls and the sector-size buttons feed ByteCalculate, which stores
''' the total in glByteNum. Button_FileMake_Click later parses that text to size the file, so
''' ByteCalculate must have run after the last geometry change. The text of glEventFlag acts as a
''' shared switch: Form1_Load and the preset buttons set it to "False" while changing several
''' controls, then call ByteCalculate once.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Builds a suggested name, asks for a path, checks the drive, then writes the optional header
    ''' and glByteNum zero bytes. Example: SCSI, ID 0, x68, 4 heads, 17 sectors and 512 give
    ''' "HDDIMAGE[scsi0][h4][s17][512].hds".
    ''' </summary>
    Private Sub Button_FileMake_Click(sender As Object, e As EventArgs) Handles Button_FileMake.Click
        Dim filename As String
        If RadioButton_SCSI.Checked = True Then
            filename = "[scsi"
        Else
            filename = "[sasi"
        End If
        ' SelectedIndex equals the ID because Form1_Load fills this list with 0 to 7 in order.
        filename = filename & ComboBox_SCSIID.SelectedIndex.ToString & "]"


        If RadioButton_x68.Checked = True Then
            ' Only the x68 option puts geometry in the name. Index + 1 is the count because the
            ' lists start at 1.
            filename = filename & "[h" & (ComboBox_HeadNum.SelectedIndex + 1).ToString & "]"
            filename = filename & "[s" & (ComboBox_SecCnt.SelectedIndex + 1).ToString & "]"
            If RadioButton_256.Checked = True Then
                filename = filename & "[256]"
            End If
            If RadioButton_512.Checked = True Then
                filename = filename & "[512]"
            End If
        End If
        ' The vid, pid and rev tags are added only when their boxes are non-empty, and the text
        ' goes in exactly as typed.
        If TextBox_Vid.Text.Length <> 0 Then
            filename = filename & "[vid_" & TextBox_Vid.Text & "]"
        End If
        If TextBox_Pid.Text.Length <> 0 Then
            filename = filename & "[pid_" & TextBox_Pid.Text & "]"
        End If
        If TextBox_Rev.Text.Length <> 0 Then
            filename = filename & "[rev_" & TextBox_Rev.Text & "]"
        End If

        Dim SFD As New SaveFileDialog()
        If RadioButton_pc98.Checked = True Then
            SFD.FileName = "HDDIMAGE" & filename & ".hdi"
        Else
            SFD.FileName = "HDDIMAGE" & filename & ".hds"
        End If
        If RadioButton_pc98.Checked = True Then
            SFD.Filter = "HDDイメージファイル[ファイル名についている設定オプションは後からでも変更できます](*.hdi)|*.hdi|すべてのファイル(*.*)|*.*"
        Else
            SFD.Filter = "HDDイメージファイル[ファイル名についている設定オプションは後からでも変更できます](*.hds)|*.hds|すべてのファイル(*.*)|*.*"
        End If
        SFD.FilterIndex = 0
        SFD.Title = "保存先のファイルを選択してください"

        SFD.RestoreDirectory = True

        SFD.OverwritePrompt = True

        SFD.CheckPathExists = True

        If SFD.ShowDialog() = DialogResult.OK Then


            Dim drive As New System.IO.DriveInfo(
                System.IO.Path.GetPathRoot(SFD.FileName))

            'ドライブの準備が完了しているかを調べる
            If drive.IsReady = False Then
                MessageBox.Show("ドライブの準備ができていません.")
                Exit Sub
            End If

            'ドライブの空き容量が作成するファイルのサイズ以上あるか調べる
            If drive.TotalFreeSpace < Long.Parse(glByteNum.Text) + 4096 Then
                MessageBox.Show("ドライブの空き容量が不足しています.")
                Exit Sub
            End If

            ' Disabling both buttons blocks a second run while DoEvents lets clicks through during
            ' the loop. FormClosing reads this state to refuse a user close.
            Button_FileMake.Enabled = False
            Button_END.Enabled = False


            'ヘッダーデータの作成
            Dim Hdi_Header(4096) As Byte
            ' Hdi_Header stays all zero except the fields set below, so a non-pc98 run fills none
            ' of it.
            If RadioButton_pc98.Checked = True Then
                Hdi_Header(9) = &H10    'C,2

                ' Bytes 12 to 15 hold the byte count, low byte first. Example: 21,411,840 =
                ' &H0146B800 gives 00, B8, 46, 01. A count of 4 GiB or more cannot fit in four
                ' bytes, so all four become FF.
                If Long.Parse(glByteNum.Text) < 4294967296 Then
                    Hdi_Header(12) = Long.Parse(glByteNum.Text) Mod 256
                    Hdi_Header(13) = Int(Long.Parse(glByteNum.Text) / 256) Mod 256
                    Hdi_Header(14) = Int(Long.Parse(glByteNum.Text) / 65536) Mod 256
                    Hdi_Header(15) = Int(Long.Parse(glByteNum.Text) / 16777216) Mod 256
                Else
                    Hdi_Header(12) = &HFF
                    Hdi_Header(13) = &HFF
                    Hdi_Header(14) = &HFF
                    Hdi_Header(15) = &HFF
                End If

                If RadioButton_512.Checked = True Then
                    ' Byte 16 stays zero, so bytes 16 and 17 read low byte first give 2 × 256 =
                    ' 512 or 1 × 256 = 256, matching the chosen sector size.
                    Hdi_Header(17) = &H2
                Else
                    Hdi_Header(17) = &H1
                End If

                ' The sector count and head count each take one byte, and both lists top out below
                ' 256.
                Hdi_Header(20) = ComboBox_SecCnt.SelectedIndex + 1
                Hdi_Header(24) = ComboBox_HeadNum.SelectedIndex + 1

                ' The cylinder count goes into bytes 28 to 30, low byte first.
                Hdi_Header(28) = Long.Parse(TextBox_CylinderNum.Text) Mod 256
                Hdi_Header(29) = Int(Long.Parse(TextBox_CylinderNum.Text) / 256) Mod 256
                Hdi_Header(30) = Int(Long.Parse(TextBox_CylinderNum.Text) / 65536) Mod 256
            End If


            Dim i, j, k As UInteger
            Dim BlockSize As UInteger
            BlockSize = 1048576
            ' Data is never filled, so every byte written after the header is zero.
            Dim Data(BlockSize) As Byte


            ' Example: 21,411,840 bytes gives k = 20 full 1 MiB blocks and j = 440,320 bytes for
            ' the tail write.
            k = Int(Long.Parse(glByteNum.Text) / BlockSize)
            j = Long.Parse(glByteNum.Text) Mod BlockSize


            'ファイルオープン
            Dim fs As System.IO.FileStream = Nothing
            Try
                fs = New System.IO.FileStream(SFD.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                If RadioButton_pc98.Checked = True Then
                    ' Only 4096 bytes are written. VB array bounds are inclusive, so Hdi_Header
                    ' has 4097 elements and the last one is never written. Only .hdi gets this
                    ' header, so .hds files hold the raw sectors alone.
                    fs.Write(Hdi_Header, 0, 4096)
                End If

                For i = 1 To k
                    ' DoEvents lets the window repaint and show progress between blocks. The
                    ' percentage reaches 100 on block k.
                    Application.DoEvents()
                    Button_FileMake.Text = "実行中..." & Int(i / k * 100).ToString & "%"
                    Me.Text = "実行中..." & Int(i / k * 100).ToString & "%"

                    fs.Write(Data, 0, BlockSize)
                Next

                If j <> 0 Then
                    fs.Write(Data, 0, j)
                End If

            Finally
                ' The window comes back first, as closing the file can fail too when it flushes.
                Me.Text = "変換番長Pro HDDイメージファイル作成ツール"
                Button_FileMake.Text = "イメージファイル作成(&F)"
                Button_FileMake.Enabled = True

                Button_END.Enabled = True

                'ファイルを閉じる
                If fs IsNot Nothing Then
                    ' Dispose closes the file even when a write throws, but a partly written file
                    ' stays on disk.
                    fs.Dispose()
                End If
            End Try

        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The handlers skip ByteCalculate while the lists are filled and defaults set, until the
        ' single call below.
        glEventFlag.Text = "False"

        Dim i As Long

        ' Heads run 1 to 31 and sectors 1 to 127, so SelectedIndex + 1 is the count wherever it is
        ' read.
        For i = 1 To 31
            ComboBox_HeadNum.Items.Add(i.ToString)
        Next
        ' The defaults are 4 heads, 17 sectors and 615 cylinders. At 512 bytes per sector that is
        ' 41,820 sectors and 21,411,840 bytes, shown as 20MB.
        ComboBox_HeadNum.SelectedIndex = 3

        For i = 1 To 127
            ComboBox_SecCnt.Items.Add(i.ToString)
        Next
        ComboBox_SecCnt.SelectedIndex = 16

        For i = 0 To 7
            ComboBox_SCSIID.Items.Add(i.ToString)
        Next
        ComboBox_SCSIID.SelectedIndex = 0

        TextBox_CylinderNum.Text = 615

        ByteCalculate()

        glEventFlag.Text = "True"


        Me.ActiveControl = Button_END
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub TextBox_Cylinder_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_CylinderNum.KeyPress
        '入力された文字が数値ではなく、BackSpaceキーでもない場合はイベントをキャンセルする
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' This preset uses 4 heads and 615 cylinders, with 17 sectors at 512 bytes or 33 at 256. That
    ''' gives 21,411,840 or 20,782,080 bytes.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        glEventFlag.Text = "False"
        If RadioButton_512.Checked = True Then
            ComboBox_HeadNum.SelectedIndex = 3
            ComboBox_SecCnt.SelectedIndex = 16
            TextBox_CylinderNum.Text = 615
        Else
            ComboBox_HeadNum.SelectedIndex = 3
            ComboBox_SecCnt.SelectedIndex = 32
            TextBox_CylinderNum.Text = 615
        End If
        ByteCalculate()
        glEventFlag.Text = "True"
    End Sub

    Private Sub ComboBox_HeadNum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_HeadNum.SelectedIndexChanged
        If glEventFlag.Text = "True" Then
            ByteCalculate()
        End If
    End Sub

   
    ''' <summary>
    ''' Multiplies heads × sectors × cylinders into a Long sector count, then by 512 or 256. An
    ''' empty cylinder box drops that factor, so it counts as 1. The MB figure truncates: 21,411,840
    ''' / 1,048,576 = 20.42 shows 20MB.
    ''' </summary>
    Public Sub ByteCalculate()

        Dim size As Long

        size = ComboBox_HeadNum.SelectedIndex + 1
        size = size * (ComboBox_SecCnt.SelectedIndex + 1)
        If TextBox_CylinderNum.Text.Length <> 0 Then
            ' The cylinder text is turned into a number by Visual Basic's implicit conversion.
            size = size * TextBox_CylinderNum.Text
        End If

        Label_SectorNum.Text = size.ToString("#,##0")

        If RadioButton_512.Checked = True Then
            size = size * 512
        Else
            size = size * 256
        End If

        Label_ByteNum.Text = size.ToString("#,##0")
        Label_ByteNum.Text = Label_ByteNum.Text & " (" & Int(size / 1048576).ToString & "MB)"

        ' glByteNum keeps the unformatted byte count that Button_FileMake_Click reads with
        ' Long.Parse. Label_ByteNum has separators and an MB suffix and cannot be parsed. glByteNum
        ' sits at x = 607, outside the 582-pixel client area.
        glByteNum.Text = size.ToString



    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    ''' <summary>
    ''' This preset uses 8 heads and 640 cylinders, with 17 sectors at 512 bytes or 33 at 256.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        glEventFlag.Text = "False"

        If RadioButton_512.Checked = True Then
            ComboBox_HeadNum.SelectedIndex = 7
            ComboBox_SecCnt.SelectedIndex = 16
            TextBox_CylinderNum.Text = 640
        Else
            ComboBox_HeadNum.SelectedIndex = 7
            ComboBox_SecCnt.SelectedIndex = 32
            TextBox_CylinderNum.Text = 640
        End If

        ByteCalculate()
        glEventFlag.Text = "True"
    End Sub

    ''' <summary>
    ''' This preset uses 8 heads and 1024 cylinders: 32 sectors at 512 bytes give 134,217,728 bytes,
    ''' and 63 at 256 give 132,120,576.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        glEventFlag.Text = "False"

        If RadioButton_512.Checked = True Then
            ComboBox_HeadNum.SelectedIndex = 7
            ComboBox_SecCnt.SelectedIndex = 31
            TextBox_CylinderNum.Text = 1024
        Else
            ComboBox_HeadNum.SelectedIndex = 7
            ComboBox_SecCnt.SelectedIndex = 62
            TextBox_CylinderNum.Text = 1024
        End If

        ByteCalculate()
        glEventFlag.Text = "True"
    End Sub

    ''' <summary>
    ''' Buttons 7 to 10 keep 15 heads and 63 sectors and double the cylinders for 256-byte sectors,
    ''' so both sizes match. Here 15 × 63 × 1024 × 512 = 495,452,160.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        glEventFlag.Text = "False"

        If RadioButton_512.Checked = True Then
            ComboBox_HeadNum.SelectedIndex = 14
            ComboBox_SecCnt.SelectedIndex = 62
            TextBox_CylinderNum.Text = 1024
        Else
            ComboBox_HeadNum.SelectedIndex = 14
            ComboBox_SecCnt.SelectedIndex = 62
            TextBox_CylinderNum.Text = 2048
        End If

        ByteCalculate()
        glEventFlag.Text = "True"
    End Sub

    ''' <summary>
    ''' 2048 or 4096 cylinders give 990,904,320 bytes either way.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        glEventFlag.Text = "False"

        If RadioButton_512.Checked = True Then
            ComboBox_HeadNum.SelectedIndex = 14
            ComboBox_SecCnt.SelectedIndex = 62
            TextBox_CylinderNum.Text = 2048
        Else
            ComboBox_HeadNum.SelectedIndex = 14
            ComboBox_SecCnt.SelectedIndex = 62
            TextBox_CylinderNum.Text = 4096
        End If

        ByteCalculate()
        glEventFlag.Text = "True"
    End Sub

    ''' <summary>
    ''' 4096 or 8192 cylinders give 1,981,808,640 bytes either way.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        glEventFlag.Text = "False"

        If RadioButton_512.Checked = True Then
            ComboBox_HeadNum.SelectedIndex = 14
            ComboBox_SecCnt.SelectedIndex = 62
            TextBox_CylinderNum.Text = 4096
        Else
            ComboBox_HeadNum.SelectedIndex = 14
            ComboBox_SecCnt.SelectedIndex = 62
            TextBox_CylinderNum.Text = 8192
        End If

        ByteCalculate()
        glEventFlag.Text = "True"
    End Sub

    ''' <summary>
    ''' 8192 or 16384 cylinders give 3,963,617,280 bytes. That is still below 4,294,967,296, so
    ''' header bytes 12 to 15 hold the real count.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        glEventFlag.Text = "False"

        If RadioButton_512.Checked = True Then
            ComboBox_HeadNum.SelectedIndex = 14
            ComboBox_SecCnt.SelectedIndex = 62
            TextBox_CylinderNum.Text = 8192
        Else
            ComboBox_HeadNum.SelectedIndex = 14
            ComboBox_SecCnt.SelectedIndex = 62
            TextBox_CylinderNum.Text = 16384
        End If

        ByteCalculate()
        glEventFlag.Text = "True"
    End Sub

    Private Sub ComboBox_SecCnt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_SecCnt.SelectedIndexChanged
        If glEventFlag.Text = "True" Then
            ByteCalculate()
        End If
    End Sub

    Private Sub TextBox_CylinderNum_TextChanged(sender As Object, e As EventArgs) Handles TextBox_CylinderNum.TextChanged
        ' Setting "1" raises TextChanged again. The nested call sees "1" and recalculates if the
        ' flag allows, so the count never stays empty or "0" from these two cases.
        If TextBox_CylinderNum.Text.Length = 0 Or TextBox_CylinderNum.Text = "0" Then
            TextBox_CylinderNum.Text = "1"
        End If

        If glEventFlag.Text = "True" Then
            ByteCalculate()
        End If
    End Sub

    Private Sub Button_END_Click(sender As Object, e As EventArgs) Handles Button_END.Click
        ' Application.Exit closes with a reason other than UserClosing, so FormClosing does not
        ' cancel it.
        Application.Exit()
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'ファイル作成中にユーザーがフォームを閉じようとした場合
        If Button_FileMake.Enabled = False AndAlso _
            e.CloseReason = CloseReason.UserClosing Then
            'フォームを閉じられないようにする
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' These two handlers ignore glEventFlag, so a sector-size change always recalculates.
    ''' Switching raises one event for the button turning off and one for the button turning on.
    ''' </summary>
    Private Sub RadioButton_512_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_512.CheckedChanged
        ByteCalculate()
    End Sub

    Private Sub RadioButton_256_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_256.CheckedChanged
        ByteCalculate()

    End Sub
End Class
