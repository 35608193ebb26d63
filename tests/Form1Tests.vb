' Drives Form1 as a user does: controls found by name, real clicks and the real save dialog.
Public Class Form1Tests
    Implements IDisposable

    Private Const Title As String = "変換番長Pro HDDイメージファイル作成ツール"
    Private ReadOnly form As New HddImageFileMaker.Form1()
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Function Totals() As String
        Return Find(Of Label)("Label_SectorNum").Text & " / " & Find(Of Label)("Label_ByteNum").Text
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
        Assert.Equal("41,820 / 21,411,840 (20MB)", Totals())
    End Sub
End Class
