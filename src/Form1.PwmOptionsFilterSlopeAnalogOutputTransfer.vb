' Moves PWM option values, per-channel dither/filter/slope values and per-channel analog output
' values between text boxes on the form and named parameters, one at a time, through
' read_single_param and write_single_param. All six functions follow one pattern. They disable
' keys, then step through a fixed list of control/parameter pairs while advancing
' ToolStripProgressBar1, and stop early when msgbox_rtr equals Cancel. Failures are counted in
' result, one per False return plus one for a trapped runtime error. A nonzero count calls
' CloseRS232 and shows an error box. Whether a function finishes or stops early, it resets the
' bar, reports through get_result, re-enables keys and returns the count, and the write functions
' also call WriteProductionDate.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls read_single_param for eleven text-box/parameter pairs in a fixed order and returns the
    ''' failure count, where 0 means every call returned True and nothing was trapped.
    ''' </summary>
    Private Function read_pwmoptions_daten() As Integer
        ' Any runtime error skips every remaining step and goes straight to L1, so only the
        ' parameters before it are read.
        On Error GoTo L1
        Dim result As Integer
        result = 0

        ' Maximum must equal the number of steps below (11). Setting Value above Maximum raises
        ' ArgumentOutOfRangeException, which On Error would turn into a jump to L1 partway
        ' through, counted as a failure, so raise it for every parameter added.
        ToolStripProgressBar1.Maximum = 11
        ToolStripProgressBar1.Value = 0

        ' Keys stay disabled until EnableAllKeys near the end. Fall-through, the Cancel jumps and
        ' the error jump all reach L1, so each of them passes EnableAllKeys.
        DisableAllKeys()

        ' A False return adds one to result but does not stop the sequence; only Cancel in
        ' msgbox_rtr or a runtime error ends it early.
        If read_single_param(txtFreqPWM, "TimeReload") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        ' msgbox_rtr is not set in this function, only read after every step. Cancel jumps to L1
        ' without adding to result, so a cancel with no earlier failure returns 0 and shows no
        ' error box.
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtTrigCount, "TriggerCount") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtDithAmp, "DitherAmp") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtDithFreq, "DitherFreq") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtPolChkIns, "Polarity") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtFilterPeriod, "FilterPeriod") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtSlopeInc, "SlopeInc") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtSlopeDec, "SlopeDec") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtSlopeStepMin, "MinStep") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtSlopeStepInter, "SlopeStep") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If read_single_param(txtSlopeStepMax, "SlopeMax") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

' Reached by normal fall-through, by a Cancel jump or by the error jump. Example: TriggerCount and
' SlopeMax return False and nothing throws, so result is 2, CloseRS232 runs and the message box
' appears.
L1:
        ' A trapped runtime error counts as one failure, however many steps it skipped.
        If Err.Number <> 0 Then result = result + 1
        If result > 0 Then
            ' Even one failed parameter is enough to close the connection before the user sees the
            ' message.
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Attention!")
        End If
        ' The bar reset and get_result run on success, failure and cancel alike, and get_result
        ' receives the same count that is returned.
        ToolStripProgressBar1.Value = 0
        get_result(result, "read")

        EnableAllKeys()

        read_pwmoptions_daten = result

    End Function

    ''' <summary>
    ''' Mirrors read_pwmoptions_daten with write_single_param over the same eleven pairs in the same
    ''' order. Maximum 11 must likewise equal the number of steps, for the same reason given there.
    ''' </summary>
    Private Function write_pwmoptions_daten() As Integer
        On Error GoTo L1
        Dim result As Integer
        result = 0

        ToolStripProgressBar1.Maximum = 11
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        ' A False return is counted and the next parameter is still written. A Cancel stops the
        ' sequence, but values already written are not undone.
        If write_single_param(txtFreqPWM, "TimeReload") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtTrigCount, "TriggerCount") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtDithAmp, "DitherAmp") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtDithFreq, "DitherFreq") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtPolChkIns, "Polarity") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtFilterPeriod, "FilterPeriod") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtSlopeInc, "SlopeInc") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtSlopeDec, "SlopeDec") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtSlopeStepMin, "MinStep") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtSlopeStepInter, "SlopeStep") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

        If write_single_param(txtSlopeStepMax, "SlopeMax") = False Then result = result + 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo L1
        End If

L1:
        If Err.Number <> 0 Then result = result + 1
        If result > 0 Then
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Attention!")
        End If

        ToolStripProgressBar1.Value = 0
        get_result(result, "write")
        ' Assigning the return value does not leave the function; WriteProductionDate and
        ' EnableAllKeys still run afterwards.
        write_pwmoptions_daten = result
        ' Called after every write attempt, including failed or cancelled ones, and before keys
        ' are re-enabled.
        WriteProductionDate()
        EnableAllKeys()

    End Function

    ''' <summary>
    ''' Reads four parameters for each of 20 channels into text boxes on TabPage6 that are found by
    ''' name at run time. The designer names must therefore follow the numbered pattern exactly.
    ''' </summary>
    Private Function read_pwmfilterslope_daten() As Integer

        On Error GoTo L0
        Dim result As Integer
        Dim i As Integer

        result = 0

        ' 80 = 20 channels × 4 parameters. Each read adds exactly one, so Value reaches Maximum
        ' only after the last channel.
        ToolStripProgressBar1.Maximum = 20 * 4
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        ' Order is channel-major: all four parameters of channel 1, then channel 2, and so on.
        For i = 1 To 20

            ' Controls.Find searches only the direct children of TabPage6, and the (0) index
            ' throws if no control has that exact name. That error jumps to L0, counts as a failure
            ' and ends the whole read. For i = 7 this looks up "txtDitherChannel7" and reads
            ' "Dither_7".
            If read_single_param(TabPage6.Controls.Find("txtDitherChannel" & i, False)(0), "Dither_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' Exit For lands on L0, because L0 directly follows the loop; this is the same place
            ' the error jump reaches.
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            ' The control prefix is txtFilerChannel while the parameter name is Filter_, so
            ' channel 3 pairs txtFilerChannel3 with Filter_3.
            If read_single_param(TabPage6.Controls.Find("txtFilerChannel" & i, False)(0), "Filter_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            If read_single_param(TabPage6.Controls.Find("txtPSlopeChannel" & i, False)(0), "PSlope_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            If read_single_param(TabPage6.Controls.Find("txtNSlopeChannel" & i, False)(0), "NSlope_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If
        Next

L0:
        ' A missing control on TabPage6 ends up here with one failure added for it. Channels after
        ' it are not read.
        If Err.Number <> 0 Then result = result + 1
        If result > 0 Then
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Attention!")
        End If

        ' The bar is zeroed here regardless of how far the loop got.
        ToolStripProgressBar1.Value = 0
        get_result(result, "read")
        EnableAllKeys()
        read_pwmfilterslope_daten = result

    End Function

    ''' <summary>
    ''' Write counterpart of read_pwmfilterslope_daten, visiting the same controls and parameter
    ''' names in the same channel-major order so the two stay paired.
    ''' </summary>
    Private Function write_pwmfilterslope_daten() As Integer

        On Error GoTo L0
        Dim result As Integer
        Dim i As Integer

        result = 0

        ToolStripProgressBar1.Maximum = 20 * 4
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        For i = 1 To 20

            ' A control name not found among the direct children of TabPage6 throws here as in the
            ' read loop. All later writes are then skipped, with one failure counted.
            If write_single_param(TabPage6.Controls.Find("txtDitherChannel" & i, False)(0), "Dither_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            ' A Cancel partway through channel i leaves channels before i fully written and
            ' channel i only partly written.
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            If write_single_param(TabPage6.Controls.Find("txtFilerChannel" & i, False)(0), "Filter_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            If write_single_param(TabPage6.Controls.Find("txtPSlopeChannel" & i, False)(0), "PSlope_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            If write_single_param(TabPage6.Controls.Find("txtNSlopeChannel" & i, False)(0), "NSlope_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If
        Next

L0:
        If Err.Number <> 0 Then result = result + 1
        If result > 0 Then
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Attention!")
        End If

        ToolStripProgressBar1.Value = 0
        get_result(result, "write")
        write_pwmfilterslope_daten = result
        ' Runs as in write_pwmoptions_daten, even after a cancel or a failure partway through the
        ' channels.
        WriteProductionDate()
        EnableAllKeys()

    End Function

    ''' <summary>
    ''' Same scheme as read_pwmfilterslope_daten, but on TabPage7, reading the MinDC, MaxDC, DCType
    ''' and DC_Null parameters for each channel.
    ''' </summary>
    Private Function read_analogoutput_daten() As Integer

        On Error GoTo L0
        Dim result As Integer
        Dim i As Integer

        result = 0

        ' Again 20 channels × 4 parameters, with one increment per read.
        ToolStripProgressBar1.Maximum = 20 * 4
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        For i = 1 To 20

            If read_single_param(TabPage7.Controls.Find("txtMinDCChannel" & i, False)(0), "MinDC_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            If read_single_param(TabPage7.Controls.Find("txtMaxDCChannel" & i, False)(0), "MaxDC_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            If read_single_param(TabPage7.Controls.Find("txtDCTypeChannel" & i, False)(0), "DCType_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            ' The control uses Zero while the parameter uses DC_Null_. For channel 20 that is
            ' txtDCZeroChannel20 and DC_Null_20, the 80th and last step.
            If read_single_param(TabPage7.Controls.Find("txtDCZeroChannel" & i, False)(0), "DC_Null_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If
        Next

L0:
        If Err.Number <> 0 Then result = result + 1
        ' Any nonzero count closes the connection, including a count that comes only from a
        ' missing TabPage7 control.
        If result > 0 Then
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Attention!")
        End If

        ToolStripProgressBar1.Value = 0
        get_result(result, "read")
        EnableAllKeys()
        read_analogoutput_daten = result

    End Function

    ''' <summary>
    ''' Writes the TabPage7 channel values in the same order read_analogoutput_daten reads them,
    ''' with the same control and parameter names.
    ''' </summary>
    Private Function write_analogoutput_daten() As Integer

        On Error GoTo L0
        Dim result As Integer
        Dim i As Integer

        result = 0

        ToolStripProgressBar1.Maximum = 20 * 4
        ToolStripProgressBar1.Value = 0

        DisableAllKeys()

        For i = 1 To 20

            ' Progress example: after channel 5 finishes, Value is 5 × 4 = 20 of 80.
            If write_single_param(TabPage7.Controls.Find("txtMinDCChannel" & i, False)(0), "MinDC_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            If write_single_param(TabPage7.Controls.Find("txtMaxDCChannel" & i, False)(0), "MaxDC_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            If write_single_param(TabPage7.Controls.Find("txtDCTypeChannel" & i, False)(0), "DCType_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If

            ' As in the read loop, the DC_Null_ parameter comes from the txtDCZeroChannel control.
            If write_single_param(TabPage7.Controls.Find("txtDCZeroChannel" & i, False)(0), "DC_Null_" & i) = False Then result = result + 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
            If msgbox_rtr = MsgBoxResult.Cancel Then
                Exit For
            End If
        Next

L0:
        If Err.Number <> 0 Then result = result + 1
        If result > 0 Then
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Attention!")
        End If

        ToolStripProgressBar1.Value = 0
        get_result(result, "write")
        write_analogoutput_daten = result
        ' Runs even when result is nonzero, after the error box has been dismissed.
        WriteProductionDate()
        EnableAllKeys()

    End Function

End Class
