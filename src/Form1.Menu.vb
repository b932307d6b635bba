' Handles the main form's menu commands and the device tasks behind them: opening the licence and
' serial-number tool windows while this form is disabled, showing version information, turning a
' 10-character serial number into address, code and DIP-switch picture, restoring factory
' settings, importing a parameter text file, summing form fields, and choosing the serial port and
' baud rate. Device work runs between DisableAllKeys and EnableAllKeys. The import reads its file
' twice: the first pass checks a digit sum against the number in the "Made on" line, and only a
' match lets the second pass write each value to the device. msgbox_rtr is shared with the write
' routines; vbCancel there stops the import, and it is set back to vbNo afterwards.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Ends the program directly: Mono refuses to close the licence window while this window
        ' runs as its modal dialog.
        Application.Exit()
    End Sub

    Private Sub LicenceManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenceManagerToolStripMenuItem.Click
        ' This form is disabled while the licence window is open, which is placed 50 pixels below
        ' and 322 to the right of this form's top-left corner. Its licence text box is cleared on
        ' each opening.
        Me.Enabled = False
        License.Top = Me.Top + 50
        License.Left = Me.Left + 322
        License.Show()
        License.Enabled = True
        License.Visible = True
        License.BringToFront()
        License.txtLicence.Text = ""
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim f As String
        ' Software_Type 0 picks the first label and any other value picks the second.
        If Software_Type = 0 Then
            f = "PRITEVIO Version "
        Else
            f = "Kunden Version "
        End If
        ' The message shows the current year, the chosen label followed by vision_nr, and today's
        ' date.
        MsgBox("©" + CStr(Now.Year) + " PRITEVIO Controls + Components GmbH" + vbCrLf + vbCrLf + f + vision_nr + vbCrLf & Now.Date, , )
    End Sub

    Private Sub txtSerialNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerialNumber.TextChanged
        ' Only a text of exactly 10 characters is decoded. Any other length, including while
        ' typing, hides the DIP picture and its caption.
        If Len(txtSerialNumber.Text) = 10 Then
            txtSystemAdd.Text = SerialToAddress(txtSerialNumber.Text)
            txtOEMCode.Text = SerialToOem(txtSerialNumber.Text)
            SerialToProdGrp(txtSerialNumber.Text)
            ' Val reads the leading number of the address text, so text that does not start with
            ' digits draws address 0.
            DrawDip(Val(txtSystemAdd.Text))
        Else
            txtDipVals.Visible = False
            pbxDip.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Changes the form height one pixel per step from start_value to end_value inclusive, letting
    ''' the form repaint between steps. The step sign follows the direction. With equal values the
    ''' loop runs once with step -1.
    ''' </summary>
    Private Sub window_size_animation(start_value As Integer, end_value As Integer)
        Dim dir As Integer = IIf(end_value > start_value, 1, -1)
        Dim counter As Integer

        For counter = start_value To end_value Step dir
            Me.Height = counter
            Application.DoEvents()
        Next


    End Sub
    ''' <summary>
    ''' Draws two blocks of eight switches for the low and high byte of a 16-bit address into a new
    ''' bitmap. The width is split into 18 columns: bits 0 to 7 use columns 0 to 7, columns 8 and 9
    ''' stay empty, and bits 8 to 15 use columns 10 to 17. For example, a 190-pixel box gives xwidth
    ''' 180 and curwidth 10, so bit 0 is at x = 2 and bit 8 at x = 102.
    ''' </summary>
    Public Sub DrawDip(ByVal lngAddress As Long)

        Dim bm As New Bitmap(pbxDip.Width, pbxDip.Height)
        Dim g As Graphics = Graphics.FromImage(bm)
        Dim i As Integer
        Dim n As Integer
        Dim xwidth As Long
        Dim ywidth As Integer
        Dim curwidth As Integer
        Dim myPen As Pen
        Dim myPen2 As Pen

        ' The bitmap is attached before drawing, and all later drawing goes into this same bitmap.
        ' The previous one is released first.
        If pbxDip.Image IsNot Nothing Then pbxDip.Image.Dispose()
        pbxDip.Image = bm

        xwidth = pbxDip.Width - 10
        ywidth = pbxDip.Height - 10

        curwidth = CInt(xwidth / (16 + 2))

        ' Addresses of 65536 or more leave the new bitmap blank and do not change the caption or
        ' visibility.
        If lngAddress < 65536 Then
            For i = 0 To 7
                ' Each switch is one vertical line split at half height. A set bit draws the upper
                ' half blue and the lower half gray, and a clear bit draws the reverse.
                If BitTest(lngAddress, i) Then
                    myPen = New Pen(Color.Blue, 5)
                    myPen2 = New Pen(Color.Gray, 5)
                Else
                    myPen = New Pen(Color.Gray, 5)
                    myPen2 = New Pen(Color.Blue, 5)
                End If
                g.DrawLine(myPen, (curwidth * i) + 2, 0, (curwidth * i) + 2, CInt(ywidth / 2))
                g.DrawLine(myPen2, (curwidth * i) + 2, CInt(ywidth / 2), (curwidth * i) + 2, ywidth)
                ' Both pens are created for each switch and released once its two halves are
                ' drawn.
                myPen.Dispose()
                myPen2.Dispose()
            Next i

            ' Column n shows bit n - 2, so columns 10 to 17 show bits 8 to 15.
            For n = 10 To 16 + 2 - 1
                If BitTest(lngAddress, n - 2) Then
                    myPen = New Pen(Color.Blue, 5)
                    myPen2 = New Pen(Color.Gray, 5)
                Else
                    myPen = New Pen(Color.Gray, 5)
                    myPen2 = New Pen(Color.Blue, 5)
                End If
                g.DrawLine(myPen, (curwidth * n) + 2, 0, (curwidth * n) + 2, CInt(ywidth / 2))
                g.DrawLine(myPen2, (curwidth * n) + 2, CInt(ywidth / 2), (curwidth * n) + 2, ywidth)
                myPen.Dispose()
                myPen2.Dispose()
            Next n

            txtDipVals.Text = "low: S1 ... S8     high: S1 ... S8"
            txtDipVals.Visible = True
            pbxDip.Visible = True
        End If
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Builds the mask 2^b as a Long and reports whether that bit is set in v. For example, v = 5
    ''' and b = 2 give mask 4, and 5 And 4 = 4 &gt; 0, so the result is True.
    ''' </summary>
    Public Function BitTest(ByVal v As Long, ByVal b As Integer) As Boolean
        Dim val As Long
        val = CLng(2 ^ b)
        BitTest = (v And val) > 0

    End Function

    Private Sub SerialNumberCaculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerialNumberCaculatorToolStripMenuItem.Click
        Me.Enabled = False
        ' This uses the same pattern as the licence window, with this form disabled, but the
        ' window is offset 200 pixels to the right.
        Tool_1.Top = Me.Top + 50
        Tool_1.Left = Me.Left + 200
        Tool_1.Show()
        Tool_1.Enabled = True
        Tool_1.Visible = True
        Tool_1.BringToFront()
    End Sub

    Private Sub BT_FACT_INI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_FACT_INI.Click
        Dim r_value As Object
        r_value = MsgBox("All Parameters of Hardware will be deleted und replaced by factory setting." + vbCrLf + "All calibrations will be lost!!!" + vbCrLf + "Do you really want?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Attention !!!")
        ' Nothing is sent unless the user answers Yes.
        If r_value = vbYes Then
            DisableAllKeys()
            ' Reads during HardwareInit may wait up to 7 seconds. The normal 2.5-second timeout is
            ' restored before the production date is written after a 10 ms pause.
            SerialPort1.ReadTimeout = 7000
            HardwareInit()
            SerialPort1.ReadTimeout = 2500
            Delay_ms(10)
            WriteProductionDate()
            ' The keys are enabled again only after both the init and the date write have
            ' returned.
            EnableAllKeys()
        End If
    End Sub

    Private Sub ParameterSettingsOfNBBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParameterSettingsOfNBBToolStripMenuItem.Click
        Dim cnt_all As Integer = 0
        Dim r_value As Object
        Dim cnt_write As Long = 0
        Dim cnt_all_write As Long = 0
        Dim file_read As System.IO.StreamReader = Nothing

        ' FileName is cleared so that no earlier name is offered, and only .txt files are listed.
        OpenFileDialog1.Title = "import File Dialog"
        ' Set Filters 
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyComputer)
        OpenFileDialog1.Filter = _
        "Text File (*.txt)|*.txt"
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A confirmed dialog with an empty name does nothing.
            If OpenFileDialog1.FileName = "" Then
            Else

                Dim text_line As String
                Dim n_tmp As Integer
                Dim line_cs_str1, line_cs_str2 As String
                Dim line_cs_sum_calc As Long = 0
                Dim line_cs_sum_file As String = ""
                Dim i, k As Integer
                Dim temp_str1 As String
                Dim temp_str2 As String = ""

                r_value = MsgBox("All Paramters in Device will be overwrited!" + vbCrLf + "Are you sure?", MsgBoxStyle.OkCancel + vbCritical, "Attention !!!")
                If r_value = vbCancel Then
                    ' Cancelling sets msgbox_rtr to vbNo and leaves before any key is disabled or
                    ' any file is opened.
                    msgbox_rtr = vbNo
                    Exit Sub
                End If

                ' Keys are disabled only after the user confirms. The earlier Exit Sub leaves them
                ' untouched, and every path below ends at import_end, which enables them again. A
                ' runtime error, from a line that the digit sum or Mid cannot take, ends there too.
                On Error GoTo import_end
                DisableAllKeys()
                file_read = New System.IO.StreamReader(OpenFileDialog1.FileName)
                text_line = ""
                line_cs_sum_calc = 0
                line_cs_sum_file = ""
                line_cs_str1 = ""

                ' The first pass only computes the digit sum and counts lines that contain "[";
                ' nothing is written to the device.
                Do While file_read.Peek() >= 0
                    text_line = file_read.ReadLine
                    ' The checksum text is everything after the last colon of a line starting with
                    ' "Made on". If several such lines exist, the last one counts; if none exists,
                    ' the text stays empty and cannot match.
                    If Strings.Left(text_line, 7) = "Made on" Then
                        n_tmp = InStrRev(text_line, ":")
                        line_cs_sum_file = Mid(text_line, n_tmp + 1)
                    End If
                    n_tmp = InStr(1, text_line, "[")
                    If n_tmp > 0 Then
                        cnt_all_write += 1
                        k = InStr(1, text_line, "]")
                        ' The value is the text between the first "[" and the first "]" of the
                        ' line.
                        line_cs_str2 = Mid(text_line, n_tmp + 1, k - n_tmp - 1)
                        If line_cs_str2 <> "" Then
                            For i = 1 To Len(line_cs_str2)
                                ' Each character inside the brackets is converted to a number and
                                ' added, so "[120]" adds 1+2+0 = 3. A non-digit character between
                                ' the brackets throws here and ends at import_end.
                                line_cs_sum_calc += Mid(line_cs_str2, i, 1)
                            Next i
                        End If
                    End If

                Loop
                file_read.Close()

                ' The sum is compared as an exact string, so the checksum text must be only the
                ' decimal digits of the sum. For example, sums of 3 and 4 give "7", which must
                ' equal the file text.
                line_cs_str1 = CStr(line_cs_sum_calc)
                If (String.Compare(line_cs_str1, line_cs_sum_file) <> 0) Then
                    MsgBox("Wrong File Format from PRITEVIO Parameter Settings!")
                Else
                    ' The progress maximum is the number of bracketed lines, while the second pass
                    ' advances once per line containing "(".
                    ToolStripProgressBar1.Maximum = cnt_all_write
                    ToolStripProgressBar1.Value = 0
                    ' The file is opened again for the second pass, which writes one value per
                    ' line containing "(".
                    file_read = New System.IO.StreamReader(OpenFileDialog1.FileName)
                    Do While file_read.Peek() >= 0
                        text_line = file_read.ReadLine
                        n_tmp = InStr(1, text_line, "(")
                        If n_tmp > 0 Then
                            cnt_write = cnt_write + 1
                            ToolStripProgressBar1.Value = cnt_write

                            k = InStr(1, text_line, ")")
                            ' The name between the first "(" and ")" is kept in line_cs_str1,
                            ' which is reused here, and is used only when the key is empty.
                            line_cs_str1 = Mid(text_line, n_tmp + 1, k - n_tmp - 1)

                            n_tmp = InStr(1, text_line, "- ")
                            ' The key ends at the first tab after "- ". A line with "(" but no "-
                            ' " or no tab gives a bad length for Mid and throws, ending at
                            ' import_end.
                            k = InStr(n_tmp, text_line, vbTab)
                            ' The key lies between "- " and the first tab after it; inner spaces
                            ' and tabs are then removed. For example, "(a) - K 1<tab>[12]" gives
                            ' name "a", key "K1" and value "12".
                            temp_str1 = Trim(Mid(text_line, n_tmp + 2, k - n_tmp - 2))
                            temp_str1 = temp_str1.Replace(vbTab, "")
                            temp_str1 = temp_str1.Replace(" ", "")

                            n_tmp = InStr(1, text_line, "[")
                            k = InStr(1, text_line, "]")
                            temp_str2 = Mid(text_line, n_tmp + 1, k - n_tmp - 1)

                            ' An empty key writes the serial number only when the name is
                            ' txtSerialNumber; other empty-key lines are skipped. The key "ProdNr"
                            ' writes the production number, and any other key is sent through
                            ' FileTextBox to write_single_param. Each False result counts one
                            ' failure.
                            Select Case temp_str1
                                Case ""
                                    Select Case line_cs_str1
                                        Case "txtSerialNumber"
                                            If Not WriteSeriennummer(temp_str2) Then cnt_all += 1
                                    End Select
                                Case "ProdNr"
                                    If Not WriteProductionNr(temp_str2) Then cnt_all += 1
                                Case Else
                                    FileTextBox.Text = temp_str2
                                    If Not write_single_param(FileTextBox, temp_str1) Then cnt_all += 1
                            End Select

                            ' A write routine that sets msgbox_rtr to vbCancel stops the import at
                            ' once and goes to the shared cleanup.
                            If msgbox_rtr = vbCancel Then GoTo import_end
                        End If
                    Loop
                    file_read.Close()

                    MsgBox("All Values in Device were writed!")
                    ' The production date is written after all values, and its failure is counted
                    ' before get_result reports the total.
                    If Not WriteProductionDate() Then cnt_all += 1
                    get_result(cnt_all, "write")
                End If

            End If
        End If

import_end:
        ' The file is closed on every path, and a runtime error is reported as one more failure.
        If file_read IsNot Nothing Then file_read.Close()
        If Err.Number <> 0 Then get_result(cnt_all + 1, "write")
        ' Resetting msgbox_rtr keeps a cancel from this import from affecting the next operation.
        ToolStripProgressBar1.Value = 0
        msgbox_rtr = vbNo
        EnableAllKeys()
    End Sub
    ''' <summary>
    ''' Returns, as a decimal string, the sum of all digits in every listed field whose text is a
    ''' number above zero. This matches the way the import sums its bracketed values. Empty, zero
    ''' and negative fields add nothing; for example, "120" adds 3 and "-5" is skipped.
    ''' </summary>
    Private Function get_checksum_from_Form() As String
        Dim i, n As Integer
        Dim object_found As Object
        Dim line_cs_str As String
        Dim line_cs_sum_calc As Long = 0
        Dim params As String() = New String() {"txtSerialNumber", _
        "txtProductionNumber", _
         "txtSystemAdd", _
         "txtOEMCode", _
         "txtFreqBand", _
         "txtTransPower", _
         "txtFreqComp", _
         "txtGainComp", _
         "txtPhaseComp", _
         "txtChnNr", _
         "txtChnStart", _
         "txtChnStop", _
         "txtChnBlockStart", _
         "txtChnBlockStop", _
         "txtSquelchTime", _
         "txtTelegramTime", _
         "txtEmergTime", _
         "txtRSSI", _
         "txtBDDS", _
         "txtRadioBaudrate", _
         "txtTranceiverMode", _
         "txtSBD", _
         "txtApplParam1", _
         "txtApplParam2", _
         "txtApplParam3", _
         "txtApplParam4", _
         "txtApplParam5", _
         "txtApplParam6", _
         "txtApplParam7", _
         "txtApplParam8", _
         "txtApplParam9", _
         "txtApplParam10", _
         "txtApplParam11", _
         "txtApplParam12", _
         "txtApplParam13", _
         "txtApplParam14", _
         "txtApplParam15", _
         "txtApplParam16", _
         "txtMinAChannel1", _
         "txtMinAChannel2", _
         "txtMinAChannel3", _
         "txtMinAChannel4", _
         "txtMinAChannel5", _
         "txtMinAChannel6", _
         "txtMinAChannel7", _
         "txtMinAChannel8", _
         "txtMinAChannel9", _
         "txtMinAChannel10", _
         "txtMinAChannel11", _
         "txtMinAChannel12", _
         "txtMinAChannel13", _
         "txtMinAChannel14", _
         "txtMinAChannel15", _
         "txtMinAChannel16", _
         "txtMinAChannel17", _
         "txtMinAChannel18", _
         "txtMinAChannel19", _
         "txtMinAChannel20", _
         "txtMaxAChannel1", _
         "txtMaxAChannel2", _
         "txtMaxAChannel3", _
         "txtMaxAChannel4", _
         "txtMaxAChannel5", _
         "txtMaxAChannel6", _
         "txtMaxAChannel7", _
         "txtMaxAChannel8", _
         "txtMaxAChannel9", _
         "txtMaxAChannel10", _
         "txtMaxAChannel11", _
         "txtMaxAChannel12", _
         "txtMaxAChannel13", _
         "txtMaxAChannel14", _
         "txtMaxAChannel15", _
         "txtMaxAChannel16", _
         "txtMaxAChannel17", _
         "txtMaxAChannel18", _
         "txtMaxAChannel19", _
         "txtMaxAChannel20", _
         "txtMinBChannel1", _
         "txtMinBChannel2", _
         "txtMinBChannel3", _
         "txtMinBChannel4", _
         "txtMinBChannel5", _
         "txtMinBChannel6", _
         "txtMinBChannel7", _
         "txtMinBChannel8", _
         "txtMinBChannel9", _
         "txtMinBChannel10", _
         "txtMinBChannel11", _
         "txtMinBChannel12", _
         "txtMinBChannel13", _
         "txtMinBChannel14", _
         "txtMinBChannel15", _
         "txtMinBChannel16", _
         "txtMinBChannel17", _
         "txtMinBChannel18", _
         "txtMinBChannel19", _
         "txtMinBChannel20", _
         "txtMaxBChannel1", _
         "txtMaxBChannel2", _
         "txtMaxBChannel3", _
         "txtMaxBChannel4", _
         "txtMaxBChannel5", _
         "txtMaxBChannel6", _
         "txtMaxBChannel7", _
         "txtMaxBChannel8", _
         "txtMaxBChannel9", _
         "txtMaxBChannel10", _
         "txtMaxBChannel11", _
         "txtMaxBChannel12", _
         "txtMaxBChannel13", _
         "txtMaxBChannel14", _
         "txtMaxBChannel15", _
         "txtMaxBChannel16", _
         "txtMaxBChannel17", _
         "txtMaxBChannel18", _
         "txtMaxBChannel19", _
         "txtMaxBChannel20", _
         "txtFreqPWM", _
         "txtTrigCount", _
         "txtDithAmp", _
         "txtDithFreq", _
         "txtPolChkIns", _
         "txtFilterPeriod", _
         "txtSlopeInc", _
         "txtSlopeDec", _
         "txtSlopeStepMin", _
         "txtSlopeStepInter", _
         "txtSlopeStepMax", _
         "txtDitherChannel1", _
         "txtDitherChannel2", _
         "txtDitherChannel3", _
         "txtDitherChannel4", _
         "txtDitherChannel5", _
         "txtDitherChannel6", _
         "txtDitherChannel7", _
         "txtDitherChannel8", _
         "txtDitherChannel9", _
         "txtDitherChannel10", _
         "txtDitherChannel11", _
         "txtDitherChannel12", _
         "txtDitherChannel13", _
         "txtDitherChannel14", _
         "txtDitherChannel15", _
         "txtDitherChannel16", _
         "txtDitherChannel17", _
         "txtDitherChannel18", _
         "txtDitherChannel19", _
         "txtDitherChannel20", _
         "txtFilerChannel1", _
         "txtFilerChannel2", _
         "txtFilerChannel3", _
         "txtFilerChannel4", _
         "txtFilerChannel5", _
         "txtFilerChannel6", _
         "txtFilerChannel7", _
         "txtFilerChannel8", _
         "txtFilerChannel9", _
         "txtFilerChannel10", _
         "txtFilerChannel11", _
         "txtFilerChannel12", _
         "txtFilerChannel13", _
         "txtFilerChannel14", _
         "txtFilerChannel15", _
         "txtFilerChannel16", _
         "txtFilerChannel17", _
         "txtFilerChannel18", _
         "txtFilerChannel19", _
         "txtFilerChannel20", _
         "txtPSlopeChannel1", _
         "txtPSlopeChannel2", _
         "txtPSlopeChannel3", _
         "txtPSlopeChannel4", _
         "txtPSlopeChannel5", _
         "txtPSlopeChannel6", _
         "txtPSlopeChannel7", _
         "txtPSlopeChannel8", _
         "txtPSlopeChannel9", _
         "txtPSlopeChannel10", _
         "txtPSlopeChannel11", _
         "txtPSlopeChannel12", _
         "txtPSlopeChannel13", _
         "txtPSlopeChannel14", _
         "txtPSlopeChannel15", _
         "txtPSlopeChannel16", _
         "txtPSlopeChannel17", _
         "txtPSlopeChannel18", _
         "txtPSlopeChannel19", _
         "txtPSlopeChannel20", _
         "txtNSlopeChannel1", _
         "txtNSlopeChannel2", _
         "txtNSlopeChannel3", _
         "txtNSlopeChannel4", _
         "txtNSlopeChannel5", _
         "txtNSlopeChannel6", _
         "txtNSlopeChannel7", _
         "txtNSlopeChannel8", _
         "txtNSlopeChannel9", _
         "txtNSlopeChannel10", _
         "txtNSlopeChannel11", _
         "txtNSlopeChannel12", _
         "txtNSlopeChannel13", _
         "txtNSlopeChannel14", _
         "txtNSlopeChannel15", _
         "txtNSlopeChannel16", _
         "txtNSlopeChannel17", _
         "txtNSlopeChannel18", _
         "txtNSlopeChannel19", _
         "txtNSlopeChannel20", _
         "txtMinDCChannel1", _
         "txtMinDCChannel2", _
         "txtMinDCChannel3", _
         "txtMinDCChannel4", _
         "txtMinDCChannel5", _
         "txtMinDCChannel6", _
         "txtMinDCChannel7", _
         "txtMinDCChannel8", _
         "txtMinDCChannel9", _
         "txtMinDCChannel10", _
         "txtMinDCChannel11", _
         "txtMinDCChannel12", _
         "txtMinDCChannel13", _
         "txtMinDCChannel14", _
         "txtMinDCChannel15", _
         "txtMinDCChannel16", _
         "txtMinDCChannel17", _
         "txtMinDCChannel18", _
         "txtMinDCChannel19", _
         "txtMinDCChannel20", _
         "txtMaxDCChannel1", _
         "txtMaxDCChannel2", _
         "txtMaxDCChannel3", _
         "txtMaxDCChannel4", _
         "txtMaxDCChannel5", _
         "txtMaxDCChannel6", _
         "txtMaxDCChannel7", _
         "txtMaxDCChannel8", _
         "txtMaxDCChannel9", _
         "txtMaxDCChannel10", _
         "txtMaxDCChannel11", _
         "txtMaxDCChannel12", _
         "txtMaxDCChannel13", _
         "txtMaxDCChannel14", _
         "txtMaxDCChannel15", _
         "txtMaxDCChannel16", _
         "txtMaxDCChannel17", _
         "txtMaxDCChannel18", _
         "txtMaxDCChannel19", _
         "txtMaxDCChannel20", _
         "txtDCTypeChannel1", _
         "txtDCTypeChannel2", _
         "txtDCTypeChannel3", _
         "txtDCTypeChannel4", _
         "txtDCTypeChannel5", _
         "txtDCTypeChannel6", _
         "txtDCTypeChannel7", _
         "txtDCTypeChannel8", _
         "txtDCTypeChannel9", _
         "txtDCTypeChannel10", _
         "txtDCTypeChannel11", _
         "txtDCTypeChannel12", _
         "txtDCTypeChannel13", _
         "txtDCTypeChannel14", _
         "txtDCTypeChannel15", _
         "txtDCTypeChannel16", _
         "txtDCTypeChannel17", _
         "txtDCTypeChannel18", _
         "txtDCTypeChannel19", _
         "txtDCTypeChannel20", _
         "txtDCZeroChannel1", _
         "txtDCZeroChannel2", _
         "txtDCZeroChannel3", _
         "txtDCZeroChannel4", _
         "txtDCZeroChannel5", _
         "txtDCZeroChannel6", _
         "txtDCZeroChannel7", _
         "txtDCZeroChannel8", _
         "txtDCZeroChannel9", _
         "txtDCZeroChannel10", _
         "txtDCZeroChannel11", _
         "txtDCZeroChannel12", _
         "txtDCZeroChannel13", _
         "txtDCZeroChannel14", _
         "txtDCZeroChannel15", _
         "txtDCZeroChannel16", _
         "txtDCZeroChannel17", _
         "txtDCZeroChannel18", _
         "txtDCZeroChannel19", _
         "txtDCZeroChannel20", _
         "txtMaxNChannel0", _
         "txtMaxNChannel1", _
         "txtMaxNChannel2", _
         "txtMaxNChannel3", _
         "txtMinNChannel0", _
         "txtMinNChannel1", _
         "txtMinNChannel2", _
         "txtMinNChannel3", _
         "txtMaxPChannel0", _
         "txtMaxPChannel1", _
         "txtMaxPChannel2", _
         "txtMaxPChannel3", _
         "txtMinPChannel0", _
         "txtMinPChannel1", _
         "txtMinPChannel2", _
         "txtMinPChannel3", _
         "txtCANA", _
         "txtCANB"}
        line_cs_str = ""
        line_cs_sum_calc = 0
        ' The loop covers all 307 entries of params, indices 0 to 306.
        For i = 0 To 306
            ' Each page is searched itself, so the fields of a page that the licence removed, which
            ' Export writes all the same, are counted too.
            object_found = {TabPage1, TabPage2, TabPage3, TabPage4, TabPage5, TabPage6, TabPage7, TabPage8, TabPage9}.SelectMany(Function(page) page.Controls.Find(params(i), True)).ToArray()
            ' The first match across the pages is used, so each listed name must exist on at least
            ' one of the nine pages, or indexing the empty result throws.
            line_cs_str = object_found(0).text
            If line_cs_str <> "" Then
                ' Text that CDbl cannot read throws here, and this function has no handler for it.
                If CDbl(line_cs_str) > 0 Then
                    For n = 1 To Len(line_cs_str)
                        line_cs_sum_calc += Mid(line_cs_str, n, 1)
                    Next n
                End If
            End If
        Next i

        Return CStr(line_cs_sum_calc)
    End Function

    Private Sub COMPORT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMPORT.SelectedIndexChanged
        ' The chosen port is shown in the status bar, applied to SerialPort1, and saved with the
        ' current baud text.
        ToolStripStatusLabel1.Text = COMPORT.SelectedItem & " selected"
        SerialPort1.PortName = COMPORT.SelectedItem
        edit_init_file(COMPORT.Text, COMBAUDRATE.Text, "")
    End Sub

    Private Sub COMBAUDRATE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMBAUDRATE.SelectedIndexChanged
        ' Index N gives 1200 * 2^(N+3): 0 -> 9600, 1 -> 19200, 2 -> 38400. Index 3 is 76800,
        ' times 3 / 2 on the next line: 115200, as its item says.
        SerialPort1.BaudRate = CInt(Math.Pow(2, (COMBAUDRATE.SelectedIndex + 3)) * 1200)
        If COMBAUDRATE.SelectedIndex = 3 Then SerialPort1.BaudRate = SerialPort1.BaudRate * 3 / 2
        ' Both handlers save port and baud text together, so the settings file always receives the
        ' pair as shown in the two boxes.
        edit_init_file(COMPORT.Text, COMBAUDRATE.Text, "")
    End Sub

End Class
