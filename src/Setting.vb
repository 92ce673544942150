' A settings form that opens a USB I/O device on load and reads its property block into the shared
' field pt. It shows each field in text boxes, check boxes and combo boxes, and disables the
' controls that do not apply to the connected product ID. The Setting button packs the controls
' back into pt, writes the block to the device and ends the program. The device stays open from
' load until the form is disposed. Four check-box handlers let at most one of PWM,
' double-precision PWM, square wave and counter 1 stay checked.
Imports System

Imports USB_IO_Family32.ioCtl
Imports System.Convert

'*************************************************************************
'　製品設定クラス
'*************************************************************************
Public Class Setting
    ''' <summary>
    ''' Opened in Form1_Load, used for the property write in btnSetting_Click, and closed in
    ''' Form1_Disposed.
    ''' </summary>
    Dim io As New USB_IO_Family32.ioCtl
    ''' <summary>
    ''' Shared between load and write. getProperty fills it, and btnSetting_Click overwrites only
    ''' the fields it sets, so any other fields go back to the device as they were read.
    ''' </summary>
    Dim pt As ST_CTL_PROPERTY

    '-----------------------------------------------------------------------
    ' 製品情報の初期設定
    '-----------------------------------------------------------------------
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'USB-IOデバイスのオープン
        If io.openDevice() <= 0 Then
            MsgBox("製品が見つかりません")
            End
        End If

        '製品情報の受取り
        io.getProperty(pt, 0)

        'アナログ読込み可能数をフォームへセット
        txtADCount.Text = pt.ADCount

        '内蔵プルアップ無効設定をフォームへセット
        chkPullUpStop2.Checked = False
        ' Bit 0 of PullUpStop drives the port 2 box and bit 3 (&H8) the port 4 box;
        ' btnSetting_Click rebuilds the value with the same masks. A nonzero And result counts as
        ' True.
        If (pt.PullUpStop And &H1) Then
            chkPullUpStop2.Checked = True
        End If
        chkPullUpStop4.Checked = False
        If (pt.PullUpStop And &H8) Then
            chkPullUpStop4.Checked = True
        End If

        'ポート入力ピン設定をフォームへセット
        txtPort1.Text = "00000000" & Convert.ToString(pt.InputPort1, 2)
        ' Pads with eight zeros and keeps the last eight characters, so a value of 5 gives
        ' "00000000101", which becomes "00000101".
        txtPort1.Text = txtPort1.Text.Substring(txtPort1.Text.Length - 8)
        txtPort2.Text = "00000000" & Convert.ToString(pt.InputPort2, 2)
        txtPort2.Text = txtPort2.Text.Substring(txtPort2.Text.Length - 8)
        txtPort3.Text = "00000000" & Convert.ToString(pt.InputPort3, 2)
        txtPort3.Text = txtPort3.Text.Substring(txtPort3.Text.Length - 8)
        txtPort4.Text = "00000000" & Convert.ToString(pt.InputPort4, 2)
        txtPort4.Text = txtPort4.Text.Substring(txtPort4.Text.Length - 8)

        '出力初期値設定をフォームへセット
        txtOut1.Text = "00000000" & Convert.ToString(pt.OutDefPort1, 2)
        txtOut1.Text = txtOut1.Text.Substring(txtOut1.Text.Length - 8)
        txtOut2.Text = "00000000" & Convert.ToString(pt.OutDefPort2, 2)
        txtOut2.Text = txtOut2.Text.Substring(txtOut2.Text.Length - 8)
        txtOut3.Text = "00000000" & Convert.ToString(pt.OutDefPort3, 2)
        txtOut3.Text = txtOut3.Text.Substring(txtOut3.Text.Length - 8)
        txtOut4.Text = "00000000" & Convert.ToString(pt.OutDefPort4, 2)
        txtOut4.Text = txtOut4.Text.Substring(txtOut4.Text.Length - 8)

        'PWM設定をフォームへセット
        chkPwm.Checked = False
        ' PwmEnable is read as one mode code, not as flags: 1 checks PWM, 4 checks double
        ' precision and 2 checks square wave. Any other value leaves all three unchecked.
        If (pt.PwmEnable = 1) Then
            chkPwm.Checked = True
        End If
        chkPwm2.Checked = False
        If (pt.PwmEnable = 4) Then
            chkPwm2.Checked = True
        End If
        chkOscillo.Checked = False
        If (pt.PwmEnable = 2) Then
            chkOscillo.Checked = True
        End If

        'カウンタ設定をフォームへセット
        chkCntr1.Checked = False
        ' Because chkCntr1's handler unchecks the PWM and square-wave boxes, a loaded Cntr1 with
        ' bit 0 set clears whichever of them was checked just above.
        If (pt.Cntr1 And &H1) Then
            chkCntr1.Checked = True
        End If
        ' Cntr1 layout: bit 0 is enable, bit 1 is the edge combo index, and bits 4 and up are the
        ' prescaler combo index. For example, &H23 gives enabled, edge index 1 and prescaler index
        ' 2.
        cmbCh1Edge.SelectedIndex = (pt.Cntr1 And &H2) >> 1
        cmbCh1PS.SelectedIndex = (pt.Cntr1 >> 4)

        chkCntr2.Checked = False
        ' Cntr2 has no edge bit. Bit 0 is enable and bits 4 and up are the prescaler index.
        If ((pt.Cntr2 And &H1) = 1) Then
            chkCntr2.Checked = True
        End If
        cmbCh2PS.SelectedIndex = (pt.Cntr2 >> 4)

        ' Only the listed IDs disable controls, and &H111 or any other ID leaves everything
        ' enabled. Disabled controls keep their loaded values, which are still written back on
        ' save.
        Select Case io.gProductID(0)
            Case &H110
                'UR-USBF-1608USBの場合
                chkPullUpStop4.Enabled = False          'ポート4内蔵プルアップ無効設定無効
                chkPwm2.Enabled = False                 'PWM倍精度設定無効
                txtPort4.Enabled = False                'ポート4入力設定無効
                txtOut4.Enabled = False                 'ポート4出力初期設定無効
            Case &H111
                '全てのコマンド有効
            Case &H120
                'UR-USBF-88USBの場合
                txtADCount.Enabled = False              'アナログ入力設定無効
                chkPullUpStop4.Enabled = False          'ポート4内蔵プルアップ無効設定無効
                txtPort3.Enabled = False                'ポート3入力設定無効
                txtPort4.Enabled = False                'ポート4入力設定無効
                txtOut3.Enabled = False                 'ポート3出力初期設定無効
                txtOut4.Enabled = False                 'ポート4出力初期設定無効
                chkPwm.Enabled = False                  'PWM公差F設定無効
                chkPwm2.Enabled = False                 'PWM倍精度設定無効
                chkOscillo.Enabled = False              '方形波発信設定無効
                chkCntr1.Enabled = False                'カウンタ1設定無効
                cmbCh1Edge.Enabled = False              'チャネル1エッジ設定無効
                cmbCh1PS.Enabled = False                'チャネル1プリスケーラ設定無効
                chkCntr2.Enabled = False                'カウンタ2設定無効
                cmbCh2PS.Enabled = False                'チャネル2プリスケーラ設定無効
            Case &H121
                'UR-USBF-ispdc1608USBの場合
                txtADCount.Enabled = False              'アナログ入力設定無効
                chkPullUpStop4.Enabled = False          'ポート4内蔵プルアップ無効設定無効
                txtPort3.Enabled = False                'ポート3入力設定無効
                txtPort4.Enabled = False                'ポート4入力設定無効
                txtOut1.Enabled = False                 'ポート1出力初期設定無効
                txtOut2.Enabled = False                 'ポート2出力初期設定無効
                txtOut3.Enabled = False                 'ポート3出力初期設定無効
                txtOut4.Enabled = False                 'ポート4出力初期設定無効
                chkPwm.Enabled = False                  'PWM公差F設定無効
                chkPwm2.Enabled = False                 'PWM倍精度設定無効
                chkOscillo.Enabled = False              '方形波発信設定無効
                chkCntr1.Enabled = False                'カウンタ1設定無効
                cmbCh1Edge.Enabled = False              'チャネル1エッジ設定無効
                cmbCh1PS.Enabled = False                'チャネル1プリスケーラ設定無効
                chkCntr2.Enabled = False                'カウンタ2設定無効
                cmbCh2PS.Enabled = False                'チャネル2プリスケーラ設定無効
        End Select

    End Sub

    '-----------------------------------------------------------------------
    ' 入力された設定をデバイスへ設定して終了する
    '-----------------------------------------------------------------------
    Private Sub btnSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetting.Click
        ' A text that does not parse, such as a port that is not up to eight binary digits, is refused
        ' with a message and nothing is written, so that the user can mend it and click again.
        Try
            'アナログ入力可能数の取得
            pt.ADCount = txtADCount.Text

            'プルアップ停止設定の取得
            pt.PullUpStop = &H0
            ' Starting from zero lets an unchecked box clear its bit. Any other PullUpStop bits
            ' read from the device are dropped.
            If (chkPullUpStop2.Checked = True) Then
                pt.PullUpStop = pt.PullUpStop Or &H1
            End If
            If (chkPullUpStop4.Checked = True) Then
                pt.PullUpStop = pt.PullUpStop Or &H8
            End If

            '入力ピン設定の取得
            pt.InputPort1 = Convert.ToByte(txtPort1.Text, 2)
            pt.InputPort2 = Convert.ToByte(txtPort2.Text, 2)
            pt.InputPort3 = Convert.ToByte(txtPort3.Text, 2)
            pt.InputPort4 = Convert.ToByte(txtPort4.Text, 2)

            '出力初期設定の取得
            pt.OutDefPort1 = Convert.ToByte(txtOut1.Text, 2)
            pt.OutDefPort2 = Convert.ToByte(txtOut2.Text, 2)
            pt.OutDefPort3 = Convert.ToByte(txtOut3.Text, 2)
            pt.OutDefPort4 = Convert.ToByte(txtOut4.Text, 2)
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException _
                OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException
            ' Only these four exception types are caught. pt may already hold some new fields, but
            ' the next click reassigns every field in the Try block, so nothing stale is written.
            MsgBox("入力値が正しくありません")
            Exit Sub
        End Try

        'PWM設定の取得
        pt.PwmEnable = &H0
        ' The checks run in order and the last one wins, so square wave would beat double
        ' precision, which would beat PWM. The CheckedChanged handlers keep more than one from
        ' being checked.
        If (chkPwm.Checked = True) Then
            pt.PwmEnable = &H1
        End If
        If (chkPwm2.Checked = True) Then
            pt.PwmEnable = &H4
        End If
        If (chkOscillo.Checked = True) Then
            pt.PwmEnable = &H2
        End If

        'カウンタ１設定の取得
        pt.Cntr1 = &H0
        If (chkCntr1.Checked = True) Then
            ' Addition here acts like Or because the bits do not overlap. For example, enabled,
            ' edge 1 and prescaler 3 give 1 + 2 + &H30 = &H33, the same layout Form1_Load decodes.
            pt.Cntr1 = pt.Cntr1 + &H1
        End If
        If (cmbCh1Edge.SelectedIndex = 1) Then
            pt.Cntr1 = pt.Cntr1 + &H2
        End If
        pt.Cntr1 = pt.Cntr1 + (cmbCh1PS.SelectedIndex << 4)

        'カウンタ２設定の取得
        pt.Cntr2 = &H0
        If (chkCntr2.Checked = True) Then
            ' Same layout as Cntr1 without the edge bit, for example enabled with prescaler 2
            ' gives &H21.
            pt.Cntr2 = &H1
        End If
        pt.Cntr2 = pt.Cntr2 + (cmbCh2PS.SelectedIndex << 4)

        '設定書込み
        io.wrtProperty(pt, 0)

        ' End stops the program right after the write. The message asks the user to unplug and
        ' reinsert the device.
        MsgBox("設定完了! デバイスを抜挿してください。")
        End
    End Sub

    '-----------------------------------------------------------------------
    ' フォォームが破棄されたらドライバをクローズする
    '-----------------------------------------------------------------------
    Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Releases the device opened in Form1_Load.
        io.closeDevice()
    End Sub

    ''' <summary>
    ''' Checking PWM unchecks the other three modes. Unchecking does nothing, so the Checked = False
    ''' assignments in these four handlers fire each other's handlers without looping.
    ''' </summary>
    Private Sub chkPwm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPwm.CheckedChanged
        If (chkPwm.Checked = True) Then
            chkCntr1.Checked = False
            chkOscillo.Checked = False
            chkPwm2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking double-precision PWM unchecks PWM, square wave and counter 1.
    ''' </summary>
    Private Sub chkPwm2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPwm2.CheckedChanged
        If (chkPwm2.Checked = True) Then
            chkCntr1.Checked = False
            chkOscillo.Checked = False
            chkPwm.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking square wave unchecks both PWM modes and counter 1.
    ''' </summary>
    Private Sub chkOscillo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOscillo.CheckedChanged
        If (chkOscillo.Checked = True) Then
            chkPwm.Checked = False
            chkCntr1.Checked = False
            chkPwm2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking counter 1 unchecks both PWM modes and square wave, since counter 1 shares the
    ''' exclusive group with them.
    ''' </summary>
    Private Sub chkCntr1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCntr1.CheckedChanged
        If (chkCntr1.Checked = True) Then
            chkPwm.Checked = False
            chkOscillo.Checked = False
            chkPwm2.Checked = False
        End If
    End Sub

End Class
