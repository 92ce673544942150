<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setting
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.cmbCh2PS = New System.Windows.Forms.ComboBox()
        Me.cmbCh1PS = New System.Windows.Forms.ComboBox()
        Me.cmbCh1Edge = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chkPwm = New System.Windows.Forms.CheckBox()
        Me.chkCntr2 = New System.Windows.Forms.CheckBox()
        Me.chkCntr1 = New System.Windows.Forms.CheckBox()
        Me.chkPullUpStop4 = New System.Windows.Forms.CheckBox()
        Me.chkPullUpStop2 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtADCount = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtOut4 = New System.Windows.Forms.TextBox()
        Me.txtOut3 = New System.Windows.Forms.TextBox()
        Me.txtOut2 = New System.Windows.Forms.TextBox()
        Me.txtOut1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPort4 = New System.Windows.Forms.TextBox()
        Me.txtPort3 = New System.Windows.Forms.TextBox()
        Me.btnSetting = New System.Windows.Forms.Button()
        Me.txtPort2 = New System.Windows.Forms.TextBox()
        Me.txtPort1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkOscillo = New System.Windows.Forms.CheckBox()
        Me.chkPwm2 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cmbCh2PS
        '
        Me.cmbCh2PS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCh2PS.FormattingEnabled = True
        Me.cmbCh2PS.Items.AddRange(New Object() {"", "1", "2", "4", "8"})
        Me.cmbCh2PS.Location = New System.Drawing.Point(145, 412)
        Me.cmbCh2PS.Name = "cmbCh2PS"
        Me.cmbCh2PS.Size = New System.Drawing.Size(48, 20)
        Me.cmbCh2PS.TabIndex = 83
        '
        'cmbCh1PS
        '
        Me.cmbCh1PS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCh1PS.FormattingEnabled = True
        Me.cmbCh1PS.Items.AddRange(New Object() {"", "1", "2", "4", "8", "16", "32", "64", "128", "256"})
        Me.cmbCh1PS.Location = New System.Drawing.Point(145, 351)
        Me.cmbCh1PS.Name = "cmbCh1PS"
        Me.cmbCh1PS.Size = New System.Drawing.Size(48, 20)
        Me.cmbCh1PS.TabIndex = 78
        '
        'cmbCh1Edge
        '
        Me.cmbCh1Edge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCh1Edge.FormattingEnabled = True
        Me.cmbCh1Edge.Items.AddRange(New Object() {"Low to High", "High to Low"})
        Me.cmbCh1Edge.Location = New System.Drawing.Point(145, 325)
        Me.cmbCh1Edge.Name = "cmbCh1Edge"
        Me.cmbCh1Edge.Size = New System.Drawing.Size(84, 20)
        Me.cmbCh1Edge.TabIndex = 76
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(146, 397)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 12)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "High to Low"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(110, 397)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 12)
        Me.Label17.TabIndex = 97
        Me.Label17.Text = "エッジ"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(84, 415)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 12)
        Me.Label18.TabIndex = 96
        Me.Label18.Text = "プリスケーラ"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(81, 354)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 12)
        Me.Label16.TabIndex = 99
        Me.Label16.Text = "プリスケーラ"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(59, 378)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 12)
        Me.Label21.TabIndex = 94
        Me.Label21.Text = "チャネル２"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(59, 304)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 12)
        Me.Label20.TabIndex = 93
        Me.Label20.Text = "チャネル１"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(107, 328)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 12)
        Me.Label15.TabIndex = 95
        Me.Label15.Text = "エッジ"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 378)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 12)
        Me.Label22.TabIndex = 91
        Me.Label22.Text = "カウンタ"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 304)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 12)
        Me.Label14.TabIndex = 90
        Me.Label14.Text = "カウンタ"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 259)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 12)
        Me.Label13.TabIndex = 92
        Me.Label13.Text = "PWM"
        '
        'chkPwm
        '
        Me.chkPwm.AutoSize = True
        Me.chkPwm.Location = New System.Drawing.Point(145, 258)
        Me.chkPwm.Name = "chkPwm"
        Me.chkPwm.Size = New System.Drawing.Size(48, 16)
        Me.chkPwm.TabIndex = 74
        Me.chkPwm.Text = "有効"
        Me.chkPwm.UseVisualStyleBackColor = True
        '
        'chkCntr2
        '
        Me.chkCntr2.AutoSize = True
        Me.chkCntr2.Location = New System.Drawing.Point(145, 377)
        Me.chkCntr2.Name = "chkCntr2"
        Me.chkCntr2.Size = New System.Drawing.Size(48, 16)
        Me.chkCntr2.TabIndex = 80
        Me.chkCntr2.Text = "有効"
        Me.chkCntr2.UseVisualStyleBackColor = True
        '
        'chkCntr1
        '
        Me.chkCntr1.AutoSize = True
        Me.chkCntr1.Location = New System.Drawing.Point(145, 303)
        Me.chkCntr1.Name = "chkCntr1"
        Me.chkCntr1.Size = New System.Drawing.Size(48, 16)
        Me.chkCntr1.TabIndex = 75
        Me.chkCntr1.Text = "有効"
        Me.chkCntr1.UseVisualStyleBackColor = True
        '
        'chkPullUpStop4
        '
        Me.chkPullUpStop4.AutoSize = True
        Me.chkPullUpStop4.Location = New System.Drawing.Point(145, 56)
        Me.chkPullUpStop4.Name = "chkPullUpStop4"
        Me.chkPullUpStop4.Size = New System.Drawing.Size(84, 16)
        Me.chkPullUpStop4.TabIndex = 62
        Me.chkPullUpStop4.Text = "ポート４無効"
        Me.chkPullUpStop4.UseVisualStyleBackColor = True
        '
        'chkPullUpStop2
        '
        Me.chkPullUpStop2.AutoSize = True
        Me.chkPullUpStop2.Location = New System.Drawing.Point(145, 34)
        Me.chkPullUpStop2.Name = "chkPullUpStop2"
        Me.chkPullUpStop2.Size = New System.Drawing.Size(84, 16)
        Me.chkPullUpStop2.TabIndex = 61
        Me.chkPullUpStop2.Text = "ポート２無効"
        Me.chkPullUpStop2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 12)
        Me.Label12.TabIndex = 89
        Me.Label12.Text = "内蔵プルアップ無効"
        '
        'txtADCount
        '
        Me.txtADCount.Location = New System.Drawing.Point(145, 9)
        Me.txtADCount.Name = "txtADCount"
        Me.txtADCount.Size = New System.Drawing.Size(18, 19)
        Me.txtADCount.TabIndex = 60
        Me.txtADCount.Text = "5"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 12)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "アナログ入力数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(97, 237)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "ポート４"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(97, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "ポート３"
        '
        'txtOut4
        '
        Me.txtOut4.Location = New System.Drawing.Point(145, 234)
        Me.txtOut4.Name = "txtOut4"
        Me.txtOut4.Size = New System.Drawing.Size(61, 19)
        Me.txtOut4.TabIndex = 73
        Me.txtOut4.Text = "00000000"
        '
        'txtOut3
        '
        Me.txtOut3.Location = New System.Drawing.Point(145, 213)
        Me.txtOut3.Name = "txtOut3"
        Me.txtOut3.Size = New System.Drawing.Size(61, 19)
        Me.txtOut3.TabIndex = 72
        Me.txtOut3.Text = "00000000"
        '
        'txtOut2
        '
        Me.txtOut2.Location = New System.Drawing.Point(145, 191)
        Me.txtOut2.Name = "txtOut2"
        Me.txtOut2.Size = New System.Drawing.Size(61, 19)
        Me.txtOut2.TabIndex = 71
        Me.txtOut2.Text = "00000000"
        '
        'txtOut1
        '
        Me.txtOut1.Location = New System.Drawing.Point(145, 170)
        Me.txtOut1.Name = "txtOut1"
        Me.txtOut1.Size = New System.Drawing.Size(61, 19)
        Me.txtOut1.TabIndex = 69
        Me.txtOut1.Text = "00000000"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(97, 194)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 84
        Me.Label8.Text = "ポート２"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 173)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = "出力初期設定"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(97, 173)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "ポート１"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(97, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 79
        Me.Label4.Text = "ポート４"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(97, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "ポート３"
        '
        'txtPort4
        '
        Me.txtPort4.Location = New System.Drawing.Point(145, 145)
        Me.txtPort4.Name = "txtPort4"
        Me.txtPort4.Size = New System.Drawing.Size(61, 19)
        Me.txtPort4.TabIndex = 67
        Me.txtPort4.Text = "11110000"
        '
        'txtPort3
        '
        Me.txtPort3.Location = New System.Drawing.Point(145, 124)
        Me.txtPort3.Name = "txtPort3"
        Me.txtPort3.Size = New System.Drawing.Size(61, 19)
        Me.txtPort3.TabIndex = 65
        Me.txtPort3.Text = "00000000"
        '
        'btnSetting
        '
        Me.btnSetting.Location = New System.Drawing.Point(249, 410)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(75, 23)
        Me.btnSetting.TabIndex = 85
        Me.btnSetting.Text = "設定"
        Me.btnSetting.UseVisualStyleBackColor = True
        '
        'txtPort2
        '
        Me.txtPort2.Location = New System.Drawing.Point(145, 102)
        Me.txtPort2.Name = "txtPort2"
        Me.txtPort2.Size = New System.Drawing.Size(61, 19)
        Me.txtPort2.TabIndex = 64
        Me.txtPort2.Text = "11111111"
        '
        'txtPort1
        '
        Me.txtPort1.Location = New System.Drawing.Point(145, 81)
        Me.txtPort1.Name = "txtPort1"
        Me.txtPort1.Size = New System.Drawing.Size(61, 19)
        Me.txtPort1.TabIndex = 63
        Me.txtPort1.Text = "00000000"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(97, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "ポート２"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 12)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "入力ピン設定"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(97, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "ポート１"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 281)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 12)
        Me.Label23.TabIndex = 101
        Me.Label23.Text = "Oscillo"
        '
        'chkOscillo
        '
        Me.chkOscillo.AutoSize = True
        Me.chkOscillo.Location = New System.Drawing.Point(145, 280)
        Me.chkOscillo.Name = "chkOscillo"
        Me.chkOscillo.Size = New System.Drawing.Size(48, 16)
        Me.chkOscillo.TabIndex = 100
        Me.chkOscillo.Text = "有効"
        Me.chkOscillo.UseVisualStyleBackColor = True
        '
        'chkPwm2
        '
        Me.chkPwm2.AutoSize = True
        Me.chkPwm2.Location = New System.Drawing.Point(199, 258)
        Me.chkPwm2.Name = "chkPwm2"
        Me.chkPwm2.Size = New System.Drawing.Size(88, 16)
        Me.chkPwm2.TabIndex = 74
        Me.chkPwm2.Text = "倍精度 有効"
        Me.chkPwm2.UseVisualStyleBackColor = True
        '
        'Setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 466)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.chkOscillo)
        Me.Controls.Add(Me.cmbCh2PS)
        Me.Controls.Add(Me.cmbCh1PS)
        Me.Controls.Add(Me.cmbCh1Edge)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.chkPwm2)
        Me.Controls.Add(Me.chkPwm)
        Me.Controls.Add(Me.chkCntr2)
        Me.Controls.Add(Me.chkCntr1)
        Me.Controls.Add(Me.chkPullUpStop4)
        Me.Controls.Add(Me.chkPullUpStop2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtADCount)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtOut4)
        Me.Controls.Add(Me.txtOut3)
        Me.Controls.Add(Me.txtOut2)
        Me.Controls.Add(Me.txtOut1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPort4)
        Me.Controls.Add(Me.txtPort3)
        Me.Controls.Add(Me.btnSetting)
        Me.Controls.Add(Me.txtPort2)
        Me.Controls.Add(Me.txtPort1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Setting"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbCh2PS As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCh1PS As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCh1Edge As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkPwm As System.Windows.Forms.CheckBox
    Friend WithEvents chkCntr2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCntr1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPullUpStop4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPullUpStop2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtADCount As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtOut4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOut3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOut2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOut1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPort4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPort3 As System.Windows.Forms.TextBox
    Friend WithEvents btnSetting As System.Windows.Forms.Button
    Friend WithEvents txtPort2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPort1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkOscillo As System.Windows.Forms.CheckBox
    Friend WithEvents chkPwm2 As System.Windows.Forms.CheckBox

End Class
