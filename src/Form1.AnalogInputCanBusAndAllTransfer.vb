' Reads and writes a device's analog-input and CAN-bus parameter groups over the serial link, and
' handles the "read all", "write all" and factory-initialisation commands. Each group routine
' locks the UI and moves its parameters one at a time through read_single_param or
' write_single_param, advancing the status progress bar after each one. On any failure it closes
' the serial link and warns the user. The shared msgbox_rtr field carries a user cancel out of a
' group routine so the all-routines stop before the next group, and those routines reset it
' afterwards. Write routines also write the production date once their result is shown.
Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads four limits for each of four channels into TabPage8 text boxes and returns the number
    ''' of failed transfers, plus one if a runtime error ended the run.
    ''' </summary>
    Private Function read_analoginput_daten() As Integer
        ' A runtime error, such as Controls.Find returning no match for a name, jumps straight to
        ' exit_function, where it counts as one more failure.
        On Error GoTo exit_function
        ' The returned count is what BT_ReadAll_Click adds to its total, so every failure must be
        ' counted here exactly once.
        Dim fehlerzaehler As Integer = 0

        ' 16 is 4 channels × 4 limits, so the bar is full only after a run with no cancel.
        ToolStripProgressBar1.Maximum = 16
        ToolStripProgressBar1.Value = 0

        ' Every path, including runtime errors, reaches exit_function and then EnableAllKeys, so
        ' the UI is always unlocked again.
        DisableAllKeys()     'Buttons und Menüaufrufe sperren

        For i = 0 To 3

            ' The search covers only direct children of TabPage8. For i = 2 the box
            ' "txtMaxNChannel2" pairs with parameter "Imax_n_2". If no box matches, the (0) index
            ' throws and control jumps to exit_function.
            If read_single_param(Me.TabPage8.Controls.Find("txtMaxNChannel" & i, False)(0), "Imax_n_" & i) = False Then fehlerzaehler = fehlerzaehler + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' Checked after every parameter. A cancel leaves the remaining limits and channels
            ' untouched and keeps msgbox_rtr at vbCancel, so the calling all-routine also stops.
            If msgbox_rtr = vbCancel Then Exit For

            If read_single_param(Me.TabPage8.Controls.Find("txtMinNChannel" & i, False)(0), "Imin_n_" & i) = False Then fehlerzaehler = fehlerzaehler + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = vbCancel Then Exit For

            If read_single_param(Me.TabPage8.Controls.Find("txtMinPChannel" & i, False)(0), "Imin_p_" & i) = False Then fehlerzaehler = fehlerzaehler + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = vbCancel Then Exit For

            If read_single_param(Me.TabPage8.Controls.Find("txtMaxPChannel" & i, False)(0), "Imax_p_" & i) = False Then fehlerzaehler = fehlerzaehler + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = vbCancel Then Exit For

        Next

exit_function:
        ' Err.Number is non-zero only when a runtime error made the jump. A normal end or a cancel
        ' adds nothing, so a clean cancel shows no error box.
        If Err.Number <> 0 Then fehlerzaehler = fehlerzaehler + 1
        If fehlerzaehler > 0 Then
            ' On any failure the serial link is closed before the message box is shown.
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical, "Attention!")
        Else
        End If

        ToolStripProgressBar1.Value = 0
        get_result(fehlerzaehler, "read")  'Resultat der gelesenen Daten anzeigen und Alarm auslösen
        EnableAllKeys()           'Buttons und Menüaufrufe aktivieren
        Return (fehlerzaehler)

    End Function

    ''' <summary>
    ''' Write counterpart of read_analoginput_daten, using the same 16 text boxes, parameter names
    ''' and progress steps.
    ''' </summary>
    Private Function write_analoginput_daten() As Integer
        On Error GoTo exit_function
        Dim fehlerzaehler As Integer = 0

        ToolStripProgressBar1.Maximum = 16
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()     'Buttons und Menüaufrufe sperren

        For i = 0 To 3

            If write_single_param(Me.TabPage8.Controls.Find("txtMaxNChannel" & i, False)(0), "Imax_n_" & i) = False Then fehlerzaehler = fehlerzaehler + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = vbCancel Then Exit For

            If write_single_param(Me.TabPage8.Controls.Find("txtMinNChannel" & i, False)(0), "Imin_n_" & i) = False Then fehlerzaehler = fehlerzaehler + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = vbCancel Then Exit For

            If write_single_param(Me.TabPage8.Controls.Find("txtMinPChannel" & i, False)(0), "Imin_p_" & i) = False Then fehlerzaehler = fehlerzaehler + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = vbCancel Then Exit For

            If write_single_param(Me.TabPage8.Controls.Find("txtMaxPChannel" & i, False)(0), "Imax_p_" & i) = False Then fehlerzaehler = fehlerzaehler + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = vbCancel Then Exit For

        Next

exit_function:
        If Err.Number <> 0 Then fehlerzaehler = fehlerzaehler + 1
        If fehlerzaehler > 0 Then
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical, "Attention!")
        Else
        End If

        ToolStripProgressBar1.Value = 0
        get_result(fehlerzaehler, "write")  'Resultat der geschriebenen Daten anzeigen und Alarm auslösen

        ' Runs on every path, including after failures, a cancel, or CloseRS232.
        WriteProductionDate()       'Productions-Date schreiben

        EnableAllKeys()           'Buttons und Menüaufrufe aktivieren

        Return fehlerzaehler

    End Function

    ''' <summary>
    ''' Reads the two CAN parameters into txtCANA and txtCANB. The bar maximum of 2 is one step per
    ''' parameter.
    ''' </summary>
    Private Function read_canbus_daten() As Integer
        On Error GoTo exit_function
        Dim fehlerzaehler As Integer = 0

        ToolStripProgressBar1.Maximum = 2
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()     'Buttons und Menüaufrufe sperren

        If read_single_param(txtCANA, "CAN_Par_0") = False Then fehlerzaehler = fehlerzaehler + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        ' A cancel here skips the second parameter. The same jump after the second parameter just
        ' lands on the next line.
        If msgbox_rtr = vbCancel Then GoTo exit_function

        If read_single_param(txtCANB, "CAN_Par_1") = False Then fehlerzaehler = fehlerzaehler + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = vbCancel Then GoTo exit_function

exit_function:
        If Err.Number <> 0 Then fehlerzaehler = fehlerzaehler + 1
        If fehlerzaehler > 0 Then
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical, "Attention!")

        Else
        End If

        ToolStripProgressBar1.Value = 0
        get_result(fehlerzaehler, "read")  'Resultat der gelesenen Daten anzeigen und Alarm auslösen
        EnableAllKeys()           'Buttons und Menüaufrufe aktivieren

        Return fehlerzaehler

    End Function

    ''' <summary>
    ''' Write counterpart of read_canbus_daten. Like the analog-input write, it writes the
    ''' production date after its result.
    ''' </summary>
    Private Function write_canbus_daten() As Integer
        On Error GoTo exit_function
        Dim fehlerzaehler As Integer = 0

        ToolStripProgressBar1.Maximum = 2
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()     'Buttons und Menüaufrufe sperren

        If write_single_param(txtCANA, "CAN_Par_0") = False Then fehlerzaehler = fehlerzaehler + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = vbCancel Then GoTo exit_function

        If write_single_param(txtCANB, "CAN_Par_1") = False Then fehlerzaehler = fehlerzaehler + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = vbCancel Then GoTo exit_function

exit_function:
        If Err.Number <> 0 Then fehlerzaehler = fehlerzaehler + 1
        If fehlerzaehler > 0 Then
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical, "Attention!")
        Else
        End If

        ToolStripProgressBar1.Value = 0
        get_result(fehlerzaehler, "write")  'Resultat der geschriebenen Daten anzeigen und Alarm auslösen

        WriteProductionDate()       'Productions-Date schreiben

        EnableAllKeys()           'Buttons und Menüaufrufe aktivieren
        Return fehlerzaehler
    End Function

    Private Sub BT_ReadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ReadAll.Click

        ' If either the port or the baud rate is unset (index -1), the run aborts before any
        ' transfer or UI lock.
        If COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1 Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If

        Dim errorcount As Integer = 0

        ' Only sections whose read button is enabled are read. Each page is selected before its
        ' read.
        If BT_ReadOverview.Enabled = True Then
            TabControl1.SelectedTab = TabPage1
            errorcount += read_overview_daten()
        End If
        ' A cancel inside a group leaves msgbox_rtr at vbCancel, and this check then skips every
        ' later group. For example, a cancel during the analog-output read skips the analog-input
        ' and CAN reads.
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_ReadSystem.Enabled = True Then
            TabControl1.SelectedTab = TabPage2
            errorcount += read_system_daten()
        End If
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_ReadAppliction.Enabled = True Then
            TabControl1.SelectedTab = TabPage3
            errorcount += read_application_daten()
        End If
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_ReadPWMOutput.Enabled = True Then
            TabControl1.SelectedTab = TabPage4
            errorcount += read_pwmoutput_daten()
        End If
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_ReadPWMOptions.Enabled = True Then
            TabControl1.SelectedTab = TabPage5
            errorcount += read_pwmoptions_daten()
        End If
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_ReadPWMFilterSlope.Enabled = True Then
            TabControl1.SelectedTab = TabPage6
            errorcount += read_pwmfilterslope_daten()
        End If
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_ReadAnalogeOutput.Enabled = True Then
            TabControl1.SelectedTab = TabPage7
            errorcount += read_analogoutput_daten()
        End If
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_ReadAnalogInput.Enabled = True Then
            TabControl1.SelectedTab = TabPage8
            errorcount += read_analoginput_daten()
        End If
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_ReadCANBus.Enabled = True Then
            TabControl1.SelectedTab = TabPage9
            errorcount += read_canbus_daten()
        End If
        If msgbox_rtr = vbCancel Then GoTo exit_all
        ' After a complete run the overview page is shown again, but only if its read button is
        ' enabled.
        If BT_ReadOverview.Enabled = True Then TabControl1.SelectedTab = TabPage1
exit_all:
        ' Each group already reported its own count, and this call reports the sum. For example, 3
        ' failures in analog input plus 1 in CAN are shown here as 4.
        get_result(errorcount, "read")
        ' Clears the cancel flag so the next run does not stop at its first cancel check.
        msgbox_rtr = MsgBoxResult.No
    End Sub

    ''' <summary>
    ''' Same order and cancel handling as BT_ReadAll_Click, but without switching tabs. Each enabled
    ''' write group writes the production date itself.
    ''' </summary>
    Private Sub BT_WriteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_WriteAll.Click

        If COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1 Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If

        Dim errorcount As Integer = 0

        If BT_WriteOverview.Enabled = True Then errorcount += write_overview_daten()
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_WriteSystem.Enabled = True Then errorcount += write_system_daten()
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_WriteApplication.Enabled = True Then errorcount += write_application_daten()
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_WritePWMOutput.Enabled = True Then errorcount += write_pwmoutput_daten()
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_WritePWMOptions.Enabled = True Then errorcount += write_pwmoptions_daten()
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_WritePWMFilterSlope.Enabled = True Then errorcount += write_pwmfilterslope_daten()
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_WriteAnalogOutput.Enabled = True Then errorcount += write_analogoutput_daten()
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_WriteAnalogInput.Enabled = True Then errorcount += write_analoginput_daten()
        If msgbox_rtr = vbCancel Then GoTo exit_all
        If BT_WriteCANBus.Enabled = True Then errorcount += write_canbus_daten()
        If msgbox_rtr = vbCancel Then GoTo exit_all

exit_all:
        get_result(errorcount, "write")

        msgbox_rtr = MsgBoxResult.No
    End Sub

    Private Sub FactInitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FactInitToolStripMenuItem.Click
        ' MsgBox returns a MsgBoxResult, which is compared with vbYes below.
        Dim resultatOfFactInit As Object
        Dim strWarning As String
        If COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1 Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If

        strWarning = "All Parameters of Hardware will be deleted und replaced by factory setting." & _
                                    vbCrLf & "All calibrations will be lost!!!" & vbCrLf & "Do you really want?"

        resultatOfFactInit = MsgBox(strWarning, MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Attention !!!")


        If resultatOfFactInit = vbYes Then
            DisableAllKeys()

            ' The normal 2500 ms timeout is restored right after HardwareInit returns.
            SerialPort1.ReadTimeout = 7000      'Neue Einstellung, da HArdware-Init möglicherweise länger dauert als 2.5s (timeout des Geräts)
            HardwareInit()
            SerialPort1.ReadTimeout = 2500      'zurück zum Normalwert

            Delay_ms(10)
            ' The production date is written after the factory reset, with the keys still locked.
            WriteProductionDate()       'Productions-Date schreiben
            EnableAllKeys()
        Else
            ' Choosing No returns before DisableAllKeys, so there is nothing to unlock.
            Exit Sub
        End If

    End Sub

End Class
