<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button_FileMake = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label_ByteNum = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label_SectorNum = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox_CylinderNum = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox_SecCnt = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox_HeadNum = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_256 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_512 = New System.Windows.Forms.RadioButton()
        Me.glByteNum = New System.Windows.Forms.Label()
        Me.glEventFlag = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox_Rev = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox_Pid = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_Vid = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_SASI = New System.Windows.Forms.RadioButton()
        Me.RadioButton_SCSI = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_SCSIID = New System.Windows.Forms.ComboBox()
        Me.Button_END = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_x68 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_pc98 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_FileMake
        '
        Me.Button_FileMake.Location = New System.Drawing.Point(418, 259)
        Me.Button_FileMake.Name = "Button_FileMake"
        Me.Button_FileMake.Size = New System.Drawing.Size(150, 48)
        Me.Button_FileMake.TabIndex = 0
        Me.Button_FileMake.Text = "イメージファイル作成(&F)"
        Me.Button_FileMake.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox9)
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Controls.Add(Me.GroupBox7)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 65)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 226)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ディスクイメージファイルの容量設定"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label_ByteNum)
        Me.GroupBox9.Location = New System.Drawing.Point(204, 172)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(190, 45)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "ディスクイメージの総バイト数"
        '
        'Label_ByteNum
        '
        Me.Label_ByteNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_ByteNum.Location = New System.Drawing.Point(3, 15)
        Me.Label_ByteNum.Name = "Label_ByteNum"
        Me.Label_ByteNum.Size = New System.Drawing.Size(184, 27)
        Me.Label_ByteNum.TabIndex = 9
        Me.Label_ByteNum.Text = "0"
        Me.Label_ByteNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label_SectorNum)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 171)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(190, 45)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "ディスクイメージの総セクター数"
        '
        'Label_SectorNum
        '
        Me.Label_SectorNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_SectorNum.Location = New System.Drawing.Point(3, 15)
        Me.Label_SectorNum.Name = "Label_SectorNum"
        Me.Label_SectorNum.Size = New System.Drawing.Size(184, 27)
        Me.Label_SectorNum.TabIndex = 8
        Me.Label_SectorNum.Text = "0"
        Me.Label_SectorNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button10)
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Controls.Add(Me.Button8)
        Me.GroupBox7.Controls.Add(Me.Button7)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Controls.Add(Me.Button5)
        Me.GroupBox7.Controls.Add(Me.Button4)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(388, 45)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "簡易設定ボタン"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(332, 13)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(48, 23)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "4GB"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(278, 13)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(48, 23)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = "2GB"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(224, 13)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(48, 23)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "1GB"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(170, 13)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(48, 23)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "500M"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(116, 13)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(48, 23)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "128M"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(62, 13)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(48, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "40M"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(8, 13)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(48, 23)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "20M"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox_CylinderNum)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Location = New System.Drawing.Point(204, 120)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(187, 45)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "シリンダー数"
        '
        'TextBox_CylinderNum
        '
        Me.TextBox_CylinderNum.Location = New System.Drawing.Point(6, 18)
        Me.TextBox_CylinderNum.MaxLength = 5
        Me.TextBox_CylinderNum.Name = "TextBox_CylinderNum"
        Me.TextBox_CylinderNum.Size = New System.Drawing.Size(58, 19)
        Me.TextBox_CylinderNum.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(70, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "(通常値は615以上)"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.ComboBox_SecCnt)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 120)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(190, 45)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "シリンダーあたりのセクター数"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(72, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "(通常値は17-63)"
        '
        'ComboBox_SecCnt
        '
        Me.ComboBox_SecCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_SecCnt.FormattingEnabled = True
        Me.ComboBox_SecCnt.Location = New System.Drawing.Point(6, 18)
        Me.ComboBox_SecCnt.Name = "ComboBox_SecCnt"
        Me.ComboBox_SecCnt.Size = New System.Drawing.Size(60, 20)
        Me.ComboBox_SecCnt.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.ComboBox_HeadNum)
        Me.GroupBox4.Location = New System.Drawing.Point(204, 69)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(190, 45)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ヘッド数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(72, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "(通常値は2-15)"
        '
        'ComboBox_HeadNum
        '
        Me.ComboBox_HeadNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_HeadNum.FormattingEnabled = True
        Me.ComboBox_HeadNum.Location = New System.Drawing.Point(6, 17)
        Me.ComboBox_HeadNum.Name = "ComboBox_HeadNum"
        Me.ComboBox_HeadNum.Size = New System.Drawing.Size(60, 20)
        Me.ComboBox_HeadNum.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton_256)
        Me.GroupBox3.Controls.Add(Me.RadioButton_512)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 69)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(190, 45)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "セクター長を選択"
        '
        'RadioButton_256
        '
        Me.RadioButton_256.AutoSize = True
        Me.RadioButton_256.Location = New System.Drawing.Point(80, 18)
        Me.RadioButton_256.Name = "RadioButton_256"
        Me.RadioButton_256.Size = New System.Drawing.Size(68, 16)
        Me.RadioButton_256.TabIndex = 1
        Me.RadioButton_256.Text = "256バイト"
        Me.RadioButton_256.UseVisualStyleBackColor = True
        '
        'RadioButton_512
        '
        Me.RadioButton_512.AutoSize = True
        Me.RadioButton_512.Checked = True
        Me.RadioButton_512.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton_512.Name = "RadioButton_512"
        Me.RadioButton_512.Size = New System.Drawing.Size(68, 16)
        Me.RadioButton_512.TabIndex = 0
        Me.RadioButton_512.TabStop = True
        Me.RadioButton_512.Text = "512バイト"
        Me.RadioButton_512.UseVisualStyleBackColor = True
        '
        'glByteNum
        '
        Me.glByteNum.AutoSize = True
        Me.glByteNum.Location = New System.Drawing.Point(607, 12)
        Me.glByteNum.Name = "glByteNum"
        Me.glByteNum.Size = New System.Drawing.Size(61, 12)
        Me.glByteNum.TabIndex = 5
        Me.glByteNum.Text = "glByteNum"
        '
        'glEventFlag
        '
        Me.glEventFlag.AutoSize = True
        Me.glEventFlag.Location = New System.Drawing.Point(607, 24)
        Me.glEventFlag.Name = "glEventFlag"
        Me.glEventFlag.Size = New System.Drawing.Size(33, 12)
        Me.glEventFlag.TabIndex = 6
        Me.glEventFlag.Text = "False"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox_Rev)
        Me.GroupBox10.Controls.Add(Me.Label7)
        Me.GroupBox10.Controls.Add(Me.Label6)
        Me.GroupBox10.Controls.Add(Me.TextBox_Pid)
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Controls.Add(Me.TextBox_Vid)
        Me.GroupBox10.Location = New System.Drawing.Point(418, 65)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(150, 168)
        Me.GroupBox10.TabIndex = 7
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "インクワイヤリ(装置名)"
        '
        'TextBox_Rev
        '
        Me.TextBox_Rev.Location = New System.Drawing.Point(6, 135)
        Me.TextBox_Rev.MaxLength = 4
        Me.TextBox_Rev.Name = "TextBox_Rev"
        Me.TextBox_Rev.Size = New System.Drawing.Size(138, 19)
        Me.TextBox_Rev.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 12)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "リビジョン番号(4文字まで):"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "装置名(16文字まで):"
        '
        'TextBox_Pid
        '
        Me.TextBox_Pid.Location = New System.Drawing.Point(6, 84)
        Me.TextBox_Pid.MaxLength = 16
        Me.TextBox_Pid.Name = "TextBox_Pid"
        Me.TextBox_Pid.Size = New System.Drawing.Size(138, 19)
        Me.TextBox_Pid.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "メーカー名(8文字まで):"
        '
        'TextBox_Vid
        '
        Me.TextBox_Vid.Location = New System.Drawing.Point(6, 33)
        Me.TextBox_Vid.MaxLength = 8
        Me.TextBox_Vid.Name = "TextBox_Vid"
        Me.TextBox_Vid.Size = New System.Drawing.Size(138, 19)
        Me.TextBox_Vid.TabIndex = 8
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButton_SASI)
        Me.GroupBox11.Controls.Add(Me.RadioButton_SCSI)
        Me.GroupBox11.Location = New System.Drawing.Point(12, 294)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(198, 48)
        Me.GroupBox11.TabIndex = 8
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "SCSI/SASI選択"
        '
        'RadioButton_SASI
        '
        Me.RadioButton_SASI.AutoSize = True
        Me.RadioButton_SASI.Location = New System.Drawing.Point(60, 18)
        Me.RadioButton_SASI.Name = "RadioButton_SASI"
        Me.RadioButton_SASI.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton_SASI.TabIndex = 3
        Me.RadioButton_SASI.Text = "SASI"
        Me.RadioButton_SASI.UseVisualStyleBackColor = True
        '
        'RadioButton_SCSI
        '
        Me.RadioButton_SCSI.AutoSize = True
        Me.RadioButton_SCSI.Checked = True
        Me.RadioButton_SCSI.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton_SCSI.Name = "RadioButton_SCSI"
        Me.RadioButton_SCSI.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton_SCSI.TabIndex = 2
        Me.RadioButton_SCSI.TabStop = True
        Me.RadioButton_SCSI.Text = "SCSI"
        Me.RadioButton_SCSI.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.ComboBox_SCSIID)
        Me.GroupBox12.Location = New System.Drawing.Point(216, 294)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(196, 48)
        Me.GroupBox12.TabIndex = 9
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "SCSI/SASI ID"
        '
        'ComboBox_SCSIID
        '
        Me.ComboBox_SCSIID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_SCSIID.FormattingEnabled = True
        Me.ComboBox_SCSIID.Location = New System.Drawing.Point(6, 18)
        Me.ComboBox_SCSIID.Name = "ComboBox_SCSIID"
        Me.ComboBox_SCSIID.Size = New System.Drawing.Size(60, 20)
        Me.ComboBox_SCSIID.TabIndex = 7
        '
        'Button_END
        '
        Me.Button_END.Location = New System.Drawing.Point(418, 310)
        Me.Button_END.Name = "Button_END"
        Me.Button_END.Size = New System.Drawing.Size(150, 32)
        Me.Button_END.TabIndex = 10
        Me.Button_END.Text = "終了(&X)"
        Me.Button_END.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton_x68)
        Me.GroupBox1.Controls.Add(Me.RadioButton_pc98)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 48)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "イメージファイル種類選択"
        '
        'RadioButton_x68
        '
        Me.RadioButton_x68.AutoSize = True
        Me.RadioButton_x68.Location = New System.Drawing.Point(270, 18)
        Me.RadioButton_x68.Name = "RadioButton_x68"
        Me.RadioButton_x68.Size = New System.Drawing.Size(280, 16)
        Me.RadioButton_x68.TabIndex = 3
        Me.RadioButton_x68.Text = ".HDSファイル(X68エミュレータWinX68用プレーンファイル)"
        Me.RadioButton_x68.UseVisualStyleBackColor = True
        '
        'RadioButton_pc98
        '
        Me.RadioButton_pc98.AutoSize = True
        Me.RadioButton_pc98.Checked = True
        Me.RadioButton_pc98.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton_pc98.Name = "RadioButton_pc98"
        Me.RadioButton_pc98.Size = New System.Drawing.Size(260, 16)
        Me.RadioButton_pc98.TabIndex = 2
        Me.RadioButton_pc98.TabStop = True
        Me.RadioButton_pc98.Text = ".HDIファイル(PC98用エミュレータAnex98用ファイル)"
        Me.RadioButton_pc98.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 362)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button_END)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.glEventFlag)
        Me.Controls.Add(Me.glByteNum)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button_FileMake)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "変換番長Pro HDDイメージファイル作成ツール"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_FileMake As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_256 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_512 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_HeadNum As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_SecCnt As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CylinderNum As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_ByteNum As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_SectorNum As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents glByteNum As System.Windows.Forms.Label
    Friend WithEvents glEventFlag As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Vid As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Rev As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Pid As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_SASI As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_SCSI As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_SCSIID As System.Windows.Forms.ComboBox
    Friend WithEvents Button_END As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_x68 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_pc98 As System.Windows.Forms.RadioButton

End Class
