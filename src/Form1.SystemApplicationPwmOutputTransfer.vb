' Moves three groups of device parameters between the form's text boxes and the device, with one
' read and one write function per group: 20 fixed system settings, 16 application parameters, and
' four limit values for each of 20 PWM channels. Each function passes every box and its parameter
' key to read_single_param or write_single_param and advances ToolStripProgressBar1 by one per
' parameter. It also stops early once the shared msgbox_rtr field equals vbCancel. Failed
' parameters and a runtime error go into one counter; above zero, the port is closed through
' CloseRS232 and a message is shown. Keys are disabled during the transfer, the count goes to
' get_result and is returned, and each write function also calls WriteProductionDate.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the 20 system settings into their boxes in a fixed order and returns how many failed,
    ''' with a runtime error counted as one more. A result of 0 means every read succeeded. A cancel
    ''' ends the list after the current parameter and adds nothing to the count.
    ''' </summary>
    Private Function read_system_daten() As Integer

        ' A runtime error jumps to L1, where it counts as one more failure, so the port is closed
        ' and the message shown.
        On Error GoTo L1

        Dim error_counter As Integer

        error_counter = 0

        ' The maximum equals the number of parameters handled below, so the bar is full after the
        ' last one. Adding or removing a parameter means changing this value, because setting
        ' Value above Maximum raises an error that jumps to L1.
        ToolStripProgressBar1.Maximum = 20
        ToolStripProgressBar1.Value = 0

        ' Keys stay disabled until EnableAllKeys near the end, which every path reaches because
        ' the code at L1 falls through to it.
        DisableAllKeys()

        ' The first parameter is read outside the If, so a cancel on it skips the whole Else
        ' branch. The later parameters leave through GoTo L1 instead, which lands on the same
        ' point.
        If Not read_single_param(txtSystemAdd, "SysAdd") Then error_counter = error_counter + 1

        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

        ' msgbox_rtr is not assigned in any of these functions; it is only checked after each step
        ' to decide whether to stop.
        If msgbox_rtr = vbCancel Then

        Else

            If Not read_single_param(txtOEMCode, "Oem") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtFreqBand, "FreqBand") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtTransPower, "TransmitPower") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtFreqComp, "FreqComp") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtGainComp, "GainComp") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtPhaseComp, "PhaseComp") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtChnNr, "ChannelNo") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtChnStart, "ChannelStart") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtChnStop, "ChannelStop") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtChnBlockStart, "ChannelBStart") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtChnBlockStop, "ChannelBStop") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtSquelchTime, "SquelshTime") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtTelegramTime, "TelegramTime") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtEmergTime, "TimeNotAus") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtRSSI, "RSSIThreshold") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1


            If Not read_single_param(txtBDDS, "BDDS_Release") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtRadioBaudrate, "RadioBaudRate") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not read_single_param(txtTranceiverMode, "TranscMode") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            ' The key value19 is used as it stands; it is the twentieth and last setting, and its
            ' increment fills the bar to its maximum of 20.
            If Not read_single_param(txtSBD, "value19") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

        End If
L1:
        ' Reaching L1 by the normal end or by a cancel, with no error raised, leaves the counter
        ' unchanged; only a runtime error adds one here.
        If Err.Number <> 0 Then error_counter = error_counter + 1

        If error_counter > 0 Then

            ' One failure among 20 successes is enough to close the port and show the message. A
            ' cancel with no failures does neither.
            CloseRS232()

            MsgBox("Error occurred, please try again!", vbCritical + vbOKOnly, "Attention!")

        End If

        ' The bar is cleared on every path so the next transfer starts from 0.
        ToolStripProgressBar1.Value = 0

        ' The count and the direction word are passed on whether or not anything failed.
        get_result(error_counter, "read")

        EnableAllKeys()

        Return error_counter

    End Function

    ''' <summary>
    ''' Writes the same 20 system settings from their boxes, in the same order and with the same
    ''' cancel and error handling as read_system_daten, and returns the number of failures.
    ''' </summary>
    Private Function write_system_daten() As Integer

        On Error GoTo L1

        Dim error_counter As Integer

        error_counter = 0

        ToolStripProgressBar1.Maximum = 20
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        If Not write_single_param(txtSystemAdd, "SysAdd") Then error_counter = error_counter + 1

        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

        ' As in the read function, a cancel after the first parameter skips the Else branch and
        ' goes straight to the L1 handling.
        If msgbox_rtr = vbCancel Then

        Else

            If Not write_single_param(txtOEMCode, "Oem") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtFreqBand, "FreqBand") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtTransPower, "TransmitPower") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtFreqComp, "FreqComp") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtGainComp, "GainComp") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtPhaseComp, "PhaseComp") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtChnNr, "ChannelNo") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtChnStart, "ChannelStart") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtChnStop, "ChannelStop") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtChnBlockStart, "ChannelBStart") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtChnBlockStop, "ChannelBStop") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtSquelchTime, "SquelshTime") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtTelegramTime, "TelegramTime") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtEmergTime, "TimeNotAus") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtRSSI, "RSSIThreshold") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtBDDS, "BDDS_Release") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtRadioBaudrate, "RadioBaudRate") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtTranceiverMode, "TranscMode") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

            If Not write_single_param(txtSBD, "value19") Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then GoTo L1

        End If

L1:
        ' A cancel through GoTo L1 arrives here with no error raised, so only the writes that
        ' already failed are counted.
        If Err.Number <> 0 Then error_counter = error_counter + 1
        If error_counter > 0 Then

            CloseRS232()

            MsgBox("Error occurred, please try again!", vbCritical + vbOKOnly, "Attention!")

        End If

        ToolStripProgressBar1.Value = 0

        get_result(error_counter, "write")

        ' The count is stored in the function's return variable before WriteProductionDate runs,
        ' and the final Return uses this stored value. The result therefore reflects only the
        ' parameter writes.
        write_system_daten = error_counter

        ' Nothing before this call checks the counter, so WriteProductionDate runs after a cancel
        ' or after failed writes as well as after success.
        Call WriteProductionDate()

        EnableAllKeys()

        Return write_system_daten

    End Function

    ''' <summary>
    ''' Reads the 16 application parameters into the boxes on TabPage3 and returns the number of
    ''' failures, plus one if a runtime error occurred.
    ''' </summary>
    Private Function read_application_daten() As Integer

        On Error GoTo L0

        Dim error_counter As Integer

        error_counter = 0

        ' One step per parameter: 16 reads fill the bar exactly.
        ToolStripProgressBar1.Maximum = 16
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        ' Keys count from 0 and boxes count from 1. For example, n = 0 reads AppliPar_0 into
        ' txtApplParam1, and n = 15 reads AppliPar_15 into txtApplParam16.
        For n = 0 To 15

            ' Find with False searches only the direct children of TabPage3, so a box placed
            ' inside a nested container is not found. The (0) index then raises an error and
            ' control jumps to L0.
            If Not read_single_param(Me.TabPage3.Controls.Find("txtApplParam" & (n + 1), False)(0), "AppliPar_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            ' Exit For reaches L0 by falling out of the loop, with no error raised, so a cancel
            ' adds nothing to the count.
            If msgbox_rtr = vbCancel Then Exit For

        Next

L0:
        If Err.Number <> 0 Then error_counter = error_counter + 1

        If error_counter > 0 Then

            ' Any failed read or runtime error closes the port here, the same way as in the system
            ' functions.
            CloseRS232()

            MsgBox("Error occurred, please try again!", vbCritical + vbOKOnly, "Attention!")

        End If

        ToolStripProgressBar1.Value = 0

        get_result(error_counter, "read")

        EnableAllKeys()

        Return error_counter

    End Function

    ''' <summary>
    ''' Writes the 16 application parameters from the boxes on TabPage3 and returns the number of
    ''' failures, plus one if a runtime error occurred.
    ''' </summary>
    Private Function write_application_daten() As Integer

        On Error GoTo L0

        Dim error_counter As Integer

        error_counter = 0

        ToolStripProgressBar1.Maximum = 16
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        For n = 0 To 15
            ' Uses the same offset as the read loop: the box suffix is n + 1 and the key suffix is
            ' n. For example, n = 7 writes txtApplParam8 to AppliPar_7.
            If Not write_single_param(Me.TabPage3.Controls.Find("txtApplParam" & (n + 1), False)(0), "AppliPar_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            ' A cancel leaves the remaining parameters unwritten, and the count covers only those
            ' attempted.
            If msgbox_rtr = vbCancel Then Exit For
        Next


L0:
        If Err.Number <> 0 Then error_counter = error_counter + 1

        If error_counter > 0 Then

            CloseRS232()

            MsgBox("Error occurred, please try again!", vbCritical + vbOKOnly, "Attention!")

        End If

        ToolStripProgressBar1.Value = 0

        get_result(error_counter, "write")

        ' The failure count is stored before WriteProductionDate runs, so the returned value is
        ' not affected by that call.
        write_application_daten = error_counter

        ' Called on every path, including after a cancel or failed writes.
        Call WriteProductionDate()

        EnableAllKeys()

        Return write_application_daten

    End Function

    ''' <summary>
    ''' Reads four limit values (MinA, MaxA, MinB, MaxB) for each of 20 channels from the boxes on
    ''' TabPage4, 80 reads in all, and returns the failure count.
    ''' </summary>
    Private Function read_pwmoutput_daten() As Integer

        On Error GoTo L0

        Dim error_counter As Integer

        error_counter = 0

        ' 20 channels times 4 values gives 80, one increment per read.
        ToolStripProgressBar1.Maximum = 80
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        For n = 1 To 20

            ' Here the box suffix and the key suffix are both the channel number, e.g. n = 3 reads
            ' txtMinAChannel3 from Par_MinA_3. Find searches only the direct children of TabPage4.
            ' If no box matches, the (0) index raises an error and control jumps to L0, which counts
            ' it as a failure.
            If Not read_single_param(Me.TabPage4.Controls.Find("txtMinAChannel" & n, False)(0), "Par_MinA_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            ' An Exit For after any of the four reads drops the rest of this channel and all later
            ' channels. For example, a cancel after MaxA of channel 5 leaves the bar at 18: 16
            ' steps for channels 1 to 4, plus 2. The bar is then reset.
            If msgbox_rtr = vbCancel Then Exit For

            If Not read_single_param(Me.TabPage4.Controls.Find("txtMaxAChannel" & n, False)(0), "Par_MaxA_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then Exit For

            If Not read_single_param(Me.TabPage4.Controls.Find("txtMinBChannel" & n, False)(0), "Par_MinB_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then Exit For

            If Not read_single_param(Me.TabPage4.Controls.Find("txtMaxBChannel" & n, False)(0), "Par_MaxB_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then Exit For

        Next

L0:
        ' Only a runtime error, such as a missing box, adds here; a cancel does not.
        If Err.Number <> 0 Then error_counter = error_counter + 1

        If error_counter > 0 Then

            CloseRS232()

            MsgBox("Error occurred, please try again!", vbCritical + vbOKOnly, "Attention!")

        End If

        ToolStripProgressBar1.Value = 0

        get_result(error_counter, "read")

        EnableAllKeys()

        Return error_counter

    End Function

    ''' <summary>
    ''' Writes the four limit values for each of 20 channels from the boxes on TabPage4 to the
    ''' device and returns the failure count, plus one if a runtime error occurred.
    ''' </summary>
    Private Function write_pwmoutput_daten() As Integer

        On Error GoTo L0

        Dim error_counter As Integer

        error_counter = 0

        ToolStripProgressBar1.Maximum = 80
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        ' Channel order and per-channel order match the read loop. The last write, n = 20 MaxB,
        ' sends txtMaxBChannel20 to Par_MaxB_20 and brings the bar to 80.
        For n = 1 To 20

            ' As in the read loop, a missing box makes the (0) index raise an error, which jumps
            ' to L0 and skips all remaining channels.
            If Not write_single_param(Me.TabPage4.Controls.Find("txtMinAChannel" & n, False)(0), "Par_MinA_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then Exit For

            If Not write_single_param(Me.TabPage4.Controls.Find("txtMaxAChannel" & n, False)(0), "Par_MaxA_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then Exit For

            If Not write_single_param(Me.TabPage4.Controls.Find("txtMinBChannel" & n, False)(0), "Par_MinB_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then Exit For

            If Not write_single_param(Me.TabPage4.Controls.Find("txtMaxBChannel" & n, False)(0), "Par_MaxB_" & n) Then error_counter = error_counter + 1

            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1

            If msgbox_rtr = vbCancel Then Exit For


        Next

L0:
        If Err.Number <> 0 Then error_counter = error_counter + 1

        If error_counter > 0 Then

            CloseRS232()

            MsgBox("Error occurred, please try again!", vbCritical + vbOKOnly, "Attention!")

        End If

        ToolStripProgressBar1.Value = 0

        get_result(error_counter, "write")

        ' Stored before WriteProductionDate runs, so the returned count reflects only the channel
        ' writes.
        write_pwmoutput_daten = error_counter

        ' Runs after a cancel or failed writes as well, since nothing before it checks the
        ' counter.
        Call WriteProductionDate()

        EnableAllKeys()

        Return write_pwmoutput_daten

    End Function

End Class
