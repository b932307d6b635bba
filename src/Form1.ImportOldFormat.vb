' Imports settings from the old text format by taking one name=value line at a time and writing
' the value, unchanged, into the matching text box on the form. A single method does all the work.
' It splits the line at its first equals sign, skips lines that have no equals sign or that
' contain a colon anywhere, and dispatches on the name through one Select Case. The prefix
' argument matters only for the Channel_1 to Channel_20 names, where it chooses which of four sets
' of boxes receives the value. The method keeps no state of its own and changes only the text
' boxes. Calling it once per line therefore leaves, for each name, the last value seen in its box.
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes one line of text per call, and prefix is compared only inside the Channel_N cases. No
    ''' exception path is coded. A line that fails the checks below, or whose name has no Case,
    ''' leaves every text box as it was. Both arguments are used as given, with no trimming, so
    ''' leading or trailing spaces become part of the name or the value and can stop a name from
    ''' matching.
    ''' </summary>
    Private Sub old_format(prefix As String, myString As String)
        Dim Separation As Integer
        ' InStr is one-based and returns 0 when the text has no '=', so Separation holds the
        ' position of the first '=' or 0; for "ChStart=5" it is 8.
        Separation = InStr(myString, "=")

        ' A line is processed only when it has an '=' and contains no ':' anywhere, in either the
        ' name or the value, so a line such as "SysAddress=12:34" is skipped entirely and its box
        ' keeps its old text.
        If (Separation <> 0) And (InStr(myString, ":") = 0) Then
            ' The name is everything before the first '='. For "ChStart=5", a length of Separation
            ' - 1 = 7 gives "ChStart". A line beginning with '=' yields a zero-length name, which
            ' matches no Case.
            Dim name As String = Mid(myString, 1, Separation - 1)
            ' The value is everything after the first '=', taken verbatim, so any further '='
            ' signs stay in it: "GainComp=a=b" gives Separation 9 and value "a=b". A line ending
            ' in '=' gives a zero-length value, which still overwrites the box.
            Dim value As String = Mid(myString, Separation + 1)
            ' Names must match whole and as written, including the space in "RSSI Threshold" and
            ' "BDDS Release" and the dot in "Freq.Comp". Each value goes into its box as text with
            ' no numeric check, so any validation has to happen wherever the boxes are later read.
            Select Case name
                ' From here down to the Channel cases, each name maps to exactly one box whatever
                ' the prefix. The same name arriving under different prefixes therefore overwrites
                ' the same box, and the last one processed wins.
                Case "SysAddress"
                    txtSystemAdd.Text = value
                Case "OEMCode"
                    txtOEMCode.Text = value
                Case "TransmitPower"
                    txtTransPower.Text = value
                Case "Freq.Comp"
                    txtFreqComp.Text = value
                Case "RSSI Threshold"
                    txtRSSI.Text = value
                Case "PhaseComp"
                    txtPhaseComp.Text = value
                Case "GainComp"
                    txtGainComp.Text = value
                Case "RadioBaudRate"
                    txtRadioBaudrate.Text = value
                Case "TranscMode"
                    txtTranceiverMode.Text = value
                Case "ChannelNo"
                    txtChnNr.Text = value
                Case "ChStart"
                    txtChnStart.Text = value
                Case "ChStop"
                    txtChnStop.Text = value
                Case "ChBlockStart"
                    txtChnBlockStart.Text = value
                Case "ChBlockStop"
                    txtChnBlockStop.Text = value
                Case "BDDS Release"
                    txtBDDS.Text = value
                Case "TimeSquelsh"
                    txtSquelchTime.Text = value
                Case "TimeTelegram"
                    txtTelegramTime.Text = value
                Case "TimeNotAus"
                    txtEmergTime.Text = value
                ' These two names are matched literally as value18 and value19; a line that spells
                ' these settings any other way will not reach txtFreqBand or txtSBD.
                Case "value18"
                    txtFreqBand.Text = value
                Case "value19"
                    txtSBD.Text = value
                ' For Channel_1 through Channel_20, the prefix picks one of four boxes for the
                ' same channel number. The four If tests are independent, but prefix can equal at
                ' most one of the four strings, so at most one box is written. Any other prefix
                ' writes nothing for a Channel line.
                Case "Channel_1"
                    ' Example: with prefix "Par_Max_B" and the line "Channel_1=40", the first,
                    ' second and fourth tests fail and "40" goes into txtMaxBChannel1 only.
                    If prefix = "Par_Min_A" Then txtMinAChannel1.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel1.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel1.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel1.Text = value
                Case "Channel_2"
                    If prefix = "Par_Min_A" Then txtMinAChannel2.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel2.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel2.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel2.Text = value
                Case "Channel_3"
                    If prefix = "Par_Min_A" Then txtMinAChannel3.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel3.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel3.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel3.Text = value
                Case "Channel_4"
                    If prefix = "Par_Min_A" Then txtMinAChannel4.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel4.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel4.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel4.Text = value
                Case "Channel_5"
                    If prefix = "Par_Min_A" Then txtMinAChannel5.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel5.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel5.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel5.Text = value
                Case "Channel_6"
                    If prefix = "Par_Min_A" Then txtMinAChannel6.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel6.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel6.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel6.Text = value
                Case "Channel_7"
                    If prefix = "Par_Min_A" Then txtMinAChannel7.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel7.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel7.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel7.Text = value
                Case "Channel_8"
                    If prefix = "Par_Min_A" Then txtMinAChannel8.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel8.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel8.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel8.Text = value
                Case "Channel_9"
                    If prefix = "Par_Min_A" Then txtMinAChannel9.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel9.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel9.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel9.Text = value
                ' Two-digit channel names are separate Case strings, and the whole name must
                ' match, so "Channel_10" never lands in a Channel_1 box.
                Case "Channel_10"
                    If prefix = "Par_Min_A" Then txtMinAChannel10.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel10.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel10.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel10.Text = value
                Case "Channel_11"
                    If prefix = "Par_Min_A" Then txtMinAChannel11.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel11.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel11.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel11.Text = value
                Case "Channel_12"
                    If prefix = "Par_Min_A" Then txtMinAChannel12.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel12.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel12.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel12.Text = value
                Case "Channel_13"
                    If prefix = "Par_Min_A" Then txtMinAChannel13.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel13.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel13.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel13.Text = value
                Case "Channel_14"
                    If prefix = "Par_Min_A" Then txtMinAChannel14.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel14.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel14.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel14.Text = value
                Case "Channel_15"
                    If prefix = "Par_Min_A" Then txtMinAChannel15.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel15.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel15.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel15.Text = value
                Case "Channel_16"
                    If prefix = "Par_Min_A" Then txtMinAChannel16.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel16.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel16.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel16.Text = value
                Case "Channel_17"
                    If prefix = "Par_Min_A" Then txtMinAChannel17.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel17.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel17.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel17.Text = value
                Case "Channel_18"
                    If prefix = "Par_Min_A" Then txtMinAChannel18.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel18.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel18.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel18.Text = value
                Case "Channel_19"
                    If prefix = "Par_Min_A" Then txtMinAChannel19.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel19.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel19.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel19.Text = value
                Case "Channel_20"
                    If prefix = "Par_Min_A" Then txtMinAChannel20.Text = value
                    If prefix = "Par_Max_A" Then txtMaxAChannel20.Text = value
                    If prefix = "Par_Min_B" Then txtMinBChannel20.Text = value
                    If prefix = "Par_Max_B" Then txtMaxBChannel20.Text = value
                ' Application parameters are numbered from 0 in the name but from 1 in the box:
                ' AppPar_0 goes to txtApplParam1 and AppPar_15 to txtApplParam16. New entries must
                ' keep this offset of one.
                Case "AppPar_0"
                    txtApplParam1.Text = value
                Case "AppPar_1"
                    txtApplParam2.Text = value
                Case "AppPar_2"
                    txtApplParam3.Text = value
                Case "AppPar_3"
                    txtApplParam4.Text = value
                Case "AppPar_4"
                    txtApplParam5.Text = value
                Case "AppPar_5"
                    txtApplParam6.Text = value
                Case "AppPar_6"
                    txtApplParam7.Text = value
                Case "AppPar_7"
                    txtApplParam8.Text = value
                Case "AppPar_8"
                    txtApplParam9.Text = value
                Case "AppPar_9"
                    txtApplParam10.Text = value
                Case "AppPar_10"
                    txtApplParam11.Text = value
                Case "AppPar_11"
                    txtApplParam12.Text = value
                Case "AppPar_12"
                    txtApplParam13.Text = value
                Case "AppPar_13"
                    txtApplParam14.Text = value
                Case "AppPar_14"
                    txtApplParam15.Text = value
                Case "AppPar_15"
                    txtApplParam16.Text = value
                ' The Imax and Imin names run from 0 to 3, and unlike AppPar the box number equals
                ' the name number. The n or p letter, together with max or min, selects one of
                ' four groups of four boxes.
                Case "Imax_n_0"
                    txtMaxNChannel0.Text = value
                Case "Imax_n_1"
                    txtMaxNChannel1.Text = value
                Case "Imax_n_2"
                    txtMaxNChannel2.Text = value
                Case "Imax_n_3"
                    txtMaxNChannel3.Text = value
                Case "Imin_n_0"
                    txtMinNChannel0.Text = value
                Case "Imin_n_1"
                    txtMinNChannel1.Text = value
                Case "Imin_n_2"
                    txtMinNChannel2.Text = value
                Case "Imin_n_3"
                    txtMinNChannel3.Text = value
                Case "Imax_p_0"
                    txtMaxPChannel0.Text = value
                Case "Imax_p_1"
                    txtMaxPChannel1.Text = value
                Case "Imax_p_2"
                    txtMaxPChannel2.Text = value
                Case "Imax_p_3"
                    txtMaxPChannel3.Text = value
                Case "Imin_p_0"
                    txtMinPChannel0.Text = value
                Case "Imin_p_1"
                    txtMinPChannel1.Text = value
                Case "Imin_p_2"
                    txtMinPChannel2.Text = value
                Case "Imin_p_3"
                    txtMinPChannel3.Text = value
                Case "Can_par0"
                    txtCANA.Text = value
                Case "Can_par1"
                    txtCANB.Text = value
                ' TimeReload fills txtFreqPWM, so the setting name and the box name differ. A
                ' search by one of them will not find the other.
                Case "TimeReload"
                    txtFreqPWM.Text = value
                Case "TriggerCount"
                    txtTrigCount.Text = value
                Case "DitherAmp"
                    txtDithAmp.Text = value
                Case "DitherFreq"
                    txtDithFreq.Text = value
                Case "SlopeInc"
                    txtSlopeInc.Text = value
                Case "SlopeDec"
                    txtSlopeDec.Text = value
                Case "MinStep"
                    txtSlopeStepMin.Text = value
                Case "Polarity"
                    txtPolChkIns.Text = value
                Case "FilterPeriod"
                    txtFilterPeriod.Text = value
                Case "SlopeStep"
                    txtSlopeStepInter.Text = value
                Case "SlopeMax"
                    txtSlopeStepMax.Text = value
                ' Dither, Filter, PSlope, NSlope, MinDC and MaxDC each run from 1 to 10, with box
                ' numbers equal to the name numbers. None of them consults prefix, unlike the
                ' Channel_N cases.
                Case "Dither_1"
                    txtDitherChannel1.Text = value
                Case "Dither_2"
                    txtDitherChannel2.Text = value
                Case "Dither_3"
                    txtDitherChannel3.Text = value
                Case "Dither_4"
                    txtDitherChannel4.Text = value
                Case "Dither_5"
                    txtDitherChannel5.Text = value
                Case "Dither_6"
                    txtDitherChannel6.Text = value
                Case "Dither_7"
                    txtDitherChannel7.Text = value
                Case "Dither_8"
                    txtDitherChannel8.Text = value
                Case "Dither_9"
                    txtDitherChannel9.Text = value
                Case "Dither_10"
                    txtDitherChannel10.Text = value
                Case "Filter_1"
                    txtFilerChannel1.Text = value
                Case "Filter_2"
                    txtFilerChannel2.Text = value
                Case "Filter_3"
                    txtFilerChannel3.Text = value
                Case "Filter_4"
                    txtFilerChannel4.Text = value
                Case "Filter_5"
                    txtFilerChannel5.Text = value
                Case "Filter_6"
                    txtFilerChannel6.Text = value
                Case "Filter_7"
                    txtFilerChannel7.Text = value
                Case "Filter_8"
                    txtFilerChannel8.Text = value
                Case "Filter_9"
                    txtFilerChannel9.Text = value
                Case "Filter_10"
                    txtFilerChannel10.Text = value
                Case "PSlope_1"
                    txtPSlopeChannel1.Text = value
                Case "PSlope_2"
                    txtPSlopeChannel2.Text = value
                Case "PSlope_3"
                    txtPSlopeChannel3.Text = value
                Case "PSlope_4"
                    txtPSlopeChannel4.Text = value
                Case "PSlope_5"
                    txtPSlopeChannel5.Text = value
                Case "PSlope_6"
                    txtPSlopeChannel6.Text = value
                Case "PSlope_7"
                    txtPSlopeChannel7.Text = value
                Case "PSlope_8"
                    txtPSlopeChannel8.Text = value
                Case "PSlope_9"
                    txtPSlopeChannel9.Text = value
                Case "PSlope_10"
                    txtPSlopeChannel10.Text = value
                Case "NSlope_1"
                    txtNSlopeChannel1.Text = value
                Case "NSlope_2"
                    txtNSlopeChannel2.Text = value
                Case "NSlope_3"
                    txtNSlopeChannel3.Text = value
                Case "NSlope_4"
                    txtNSlopeChannel4.Text = value
                Case "NSlope_5"
                    txtNSlopeChannel5.Text = value
                Case "NSlope_6"
                    txtNSlopeChannel6.Text = value
                Case "NSlope_7"
                    txtNSlopeChannel7.Text = value
                Case "NSlope_8"
                    txtNSlopeChannel8.Text = value
                Case "NSlope_9"
                    txtNSlopeChannel9.Text = value
                Case "NSlope_10"
                    txtNSlopeChannel10.Text = value
                ' MinDC_N and MaxDC_N are written independently. No cross-check between a
                ' channel's minimum and maximum is made here, so whatever pair the input holds
                ' ends up in the two boxes.
                Case "MinDC_1"
                    txtMinDCChannel1.Text = value
                Case "MinDC_2"
                    txtMinDCChannel2.Text = value
                Case "MinDC_3"
                    txtMinDCChannel3.Text = value
                Case "MinDC_4"
                    txtMinDCChannel4.Text = value
                Case "MinDC_5"
                    txtMinDCChannel5.Text = value
                Case "MinDC_6"
                    txtMinDCChannel6.Text = value
                Case "MinDC_7"
                    txtMinDCChannel7.Text = value
                Case "MinDC_8"
                    txtMinDCChannel8.Text = value
                Case "MinDC_9"
                    txtMinDCChannel9.Text = value
                Case "MinDC_10"
                    txtMinDCChannel10.Text = value
                Case "MaxDC_1"
                    txtMaxDCChannel1.Text = value
                Case "MaxDC_2"
                    txtMaxDCChannel2.Text = value
                Case "MaxDC_3"
                    txtMaxDCChannel3.Text = value
                Case "MaxDC_4"
                    txtMaxDCChannel4.Text = value
                Case "MaxDC_5"
                    txtMaxDCChannel5.Text = value
                Case "MaxDC_6"
                    txtMaxDCChannel6.Text = value
                Case "MaxDC_7"
                    txtMaxDCChannel7.Text = value
                Case "MaxDC_8"
                    txtMaxDCChannel8.Text = value
                Case "MaxDC_9"
                    txtMaxDCChannel9.Text = value
                Case "MaxDC_10"
                    ' A name with no matching Case falls out of the Select, because there is no
                    ' Case Else. Unknown keys are therefore dropped silently and the form is left
                    ' unchanged for that line.
                    txtMaxDCChannel10.Text = value
            End Select
        End If
    End Sub
End Class
