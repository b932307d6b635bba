Imports QuickParam

''' <summary>The parameter jobs of the main window against the device stand-in.</summary>
Public Class ParameterTests

    ''' <summary>
    ''' Pairs each System text box with the name under which its value is looked up in the device
    ''' memory. The names stand exactly as written, SquelshTime and value19 included.
    ''' </summary>
    Shared ReadOnly SystemFields As New Dictionary(Of String, String) From {
        {"txtSystemAdd", "SysAdd"}, {"txtOEMCode", "Oem"}, {"txtFreqBand", "FreqBand"}, {"txtTransPower", "TransmitPower"},
        {"txtFreqComp", "FreqComp"}, {"txtGainComp", "GainComp"}, {"txtPhaseComp", "PhaseComp"}, {"txtChnNr", "ChannelNo"},
        {"txtChnStart", "ChannelStart"}, {"txtChnStop", "ChannelStop"}, {"txtChnBlockStart", "ChannelBStart"},
        {"txtChnBlockStop", "ChannelBStop"}, {"txtSquelchTime", "SquelshTime"}, {"txtTelegramTime", "TelegramTime"},
        {"txtEmergTime", "TimeNotAus"}, {"txtRSSI", "RSSIThreshold"}, {"txtBDDS", "BDDS_Release"},
        {"txtRadioBaudrate", "RadioBaudRate"}, {"txtTranceiverMode", "TranscMode"}, {"txtSBD", "value19"}}

    Shared ReadOnly PWMOptionFields As New Dictionary(Of String, String) From {
        {"txtFreqPWM", "TimeReload"}, {"txtTrigCount", "TriggerCount"}, {"txtDithAmp", "DitherAmp"}, {"txtDithFreq", "DitherFreq"},
        {"txtPolChkIns", "Polarity"}, {"txtFilterPeriod", "FilterPeriod"}, {"txtSlopeInc", "SlopeInc"}, {"txtSlopeDec", "SlopeDec"},
        {"txtSlopeStepMin", "MinStep"}, {"txtSlopeStepInter", "SlopeStep"}, {"txtSlopeStepMax", "SlopeMax"}}

    ''' <summary>
    ''' Merges several box-to-name maps into one. ToDictionary throws on a box name that appears in
    ''' two groups, so the groups must not overlap.
    ''' </summary>
    Shared Function Join(ParamArray groups() As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Return groups.SelectMany(Function(g) g).ToDictionary(Function(f) f.Key, Function(f) f.Value)
    End Function

    <Fact>
    Sub SystemTabReadsAndWritesEveryField()
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "system", SystemFields))
    End Sub

    <Fact>
    Sub ApplicationTabReadsAndWritesEveryParameter()
        ' The boxes are numbered 1 to 16 and the parameters 0 to 15, so txtApplParam1 pairs with
        ' AppliPar_0.
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "application", Enumerable.Range(0, 16).ToDictionary(Function(n) "txtApplParam" & (n + 1), Function(n) "AppliPar_" & n)))
    End Sub

    <Fact>
    Sub PWMOutputTabReadsAndWritesEveryChannel()
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "pwmoutput", Join(Ui.Channels("txtMinAChannel", "Par_MinA_"), Ui.Channels("txtMaxAChannel", "Par_MaxA_"), Ui.Channels("txtMinBChannel", "Par_MinB_"), Ui.Channels("txtMaxBChannel", "Par_MaxB_"))))
    End Sub

    <Fact>
    Sub PWMOptionsTabReadsAndWritesEveryField()
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "pwmoptions", PWMOptionFields))
    End Sub

    <Fact>
    Sub PWMFilterSlopeTabReadsAndWritesEveryChannel()
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "pwmfilterslope", Join(Ui.Channels("txtDitherChannel", "Dither_"), Ui.Channels("txtFilerChannel", "Filter_"), Ui.Channels("txtPSlopeChannel", "PSlope_"), Ui.Channels("txtNSlopeChannel", "NSlope_"))))
    End Sub

    <Fact>
    Sub AnalogOutputTabReadsAndWritesEveryChannel()
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "analogoutput", Join(Ui.Channels("txtMinDCChannel", "MinDC_"), Ui.Channels("txtMaxDCChannel", "MaxDC_"), Ui.Channels("txtDCTypeChannel", "DCType_"), Ui.Channels("txtDCZeroChannel", "DC_Null_"))))
    End Sub

    <Fact>
    Sub AnalogInputTabReadsAndWritesEveryChannel()
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "analoginput", Join(Ui.Channels("txtMaxNChannel", "Imax_n_", 0, 3), Ui.Channels("txtMinNChannel", "Imin_n_", 0, 3), Ui.Channels("txtMinPChannel", "Imin_p_", 0, 3), Ui.Channels("txtMaxPChannel", "Imax_p_", 0, 3))))
    End Sub

    <Fact>
    Sub CANBusTabReadsAndWritesBothParameters()
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "canbus", New Dictionary(Of String, String) From {{"txtCANA", "CAN_Par_0"}, {"txtCANB", "CAN_Par_1"}}))
    End Sub

    <Fact>
    Sub OverviewReadsAddressSerialProductionAndHardwareInfo()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   ' The job returns its error count, 0 here. The failing tests below show the
                   ' status bar giving that same count.
                   Assert.Equal(0, Job(main, "read_overview_daten"))
                   Assert.Equal(Ui.Stored("SysAdd"), main.txtSystemAdd.Text)
                   Assert.Equal(Ui.Stored("Oem"), main.txtOEMCode.Text)
                   ' The serial is checked against the same conversion of the read address and OEM
                   ' code, with 96 as third argument, rather than against a fixed string.
                   Assert.Equal(functions.AddressToSerialnumber(CLng(main.txtSystemAdd.Text), CInt(main.txtOEMCode.Text), 96), main.txtSerialNumber.Text)
                   Dim prodNr = Ui.Memory()("D7 00 00")
                   ' The stored production number is padded with four zero bytes, and its first
                   ' four bytes are read low byte first. So a payload shorter than four bytes
                   ' still gives a number: 67 12 00 00 reads back as 4711.
                   Assert.Equal(BitConverter.ToInt32(prodNr.Concat(New Byte(3) {}).Take(4).ToArray(), 0).ToString(), main.txtProductionNumber.Text)
                   Dim hardware = Ui.Memory()("C9 00 00")
                   Assert.Contains(Text.Encoding.ASCII.GetString(hardware).TrimEnd(Chr(0)), main.txtHardwareInfos.Text)
                   Dim made = Ui.Memory()("D7 01 00")
                   ' The date bytes are day, month and years after 2000. The hardware box must end
                   ' with them in invariant "MMM dd yyyy" form, for example Jan 15 2024.
                   Assert.EndsWith(New Date(2000 + made(2), made(1), made(0)).ToString("MMM dd yyyy", Globalization.CultureInfo.InvariantCulture), main.txtHardwareInfos.Text)
                   ' An unprogrammed unit's month 0 reads as January.
                   functions.WriteData("ProdDate", New functions.WriteType With {.val1 = 15, .val2 = 0, .val3 = 24})
                   Assert.Equal(0, Job(main, "read_overview_daten"))
                   ' val1 is the day, val2 the month and val3 the year, as the expected Jan 15
                   ' 2024 shows.
                   Assert.EndsWith("Jan 15 2024", main.txtHardwareInfos.Text)
                   functions.WriteProductionDate()
               End Sub)
    End Sub

    <Fact>
    Sub OverviewWritesSerialProductionNumberAndDate()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   main.txtSerialNumber.Text = "9600100257"
                   main.txtProductionNumber.Text = "4242"
                   Assert.Equal(0, Job(main, "write_overview_daten"))
                   Assert.Equal("write OK", main.ToolStripStatusLabel3.Text)
                   Assert.Equal("257", Ui.Stored("SysAdd"))
                   Assert.Equal("1", Ui.Stored("Oem"))
                   ' 4242 is 0x1092, so the production number is stored low byte first as 92 10 00
                   ' 00. The date is today's day, month and year modulo 100.
                   Assert.Equal(New Byte() {&H92, &H10, 0, 0}, Ui.Memory()("D7 00 00").Take(4))
                   Assert.Equal(New Byte() {Now.Day, Now.Month, Now.Year Mod 100}, Ui.Memory()("D7 01 00").Take(3))
               End Sub)
    End Sub

    <Fact>
    Sub ReadAllAndWriteAllCoverTheTabsTheLicenceLeaves()
        Ui.Run(Sub()
                   ' The licence code removes the System tab, so Read All leaves txtSBD empty
                   ' while it still reads the CAN bus and PWM option fields.
                   Dim main = Ui.OpenMain(codes:="RW--RWRWRWRWRWRWRW")
                   Job(main, "BT_ReadAll_Click", main, EventArgs.Empty)
                   Assert.Equal("read OK", main.ToolStripStatusLabel3.Text)
                   Assert.Equal("", main.txtSBD.Text)
                   Assert.Equal(Ui.Stored("CAN_Par_1"), main.txtCANB.Text)
                   Assert.Equal(Ui.Stored("TimeReload"), main.txtFreqPWM.Text)
                   main.txtSerialNumber.Text = "9600100257"
                   main.txtCANB.Text = "99"
                   main.txtFreqPWM.Text = "1234"
                   Job(main, "BT_WriteAll_Click", main, EventArgs.Empty)
                   Assert.Equal("write OK", main.ToolStripStatusLabel3.Text)
                   ' Write All must carry the edited CAN and PWM option values into the device
                   ' memory.
                   Assert.Equal("99", Ui.Stored("CAN_Par_1"))
                   Assert.Equal("1234", Ui.Stored("TimeReload"))
               End Sub)
    End Sub

    <Fact>
    Sub FactoryInitClearsTheParametersAndWritesTheDate()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   Job(main, "FactInitToolStripMenuItem_Click", main, EventArgs.Empty)
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Hardware-Initialization done."))
                   Assert.DoesNotContain(Ui.Memory().Keys, Function(k) k.StartsWith("C5"))
                   Assert.Equal(New Byte() {Now.Day, Now.Month, Now.Year Mod 100}, Ui.Memory()("D7 01 00").Take(3))
               End Sub, DialogResult.Yes)
    End Sub

    <Fact>
    Sub ReadWithNoDeviceEndsInTimeoutAndErrorCount()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain(Ui.SilentPort)
                   ' The 200 ms timeout keeps each unanswered read short. The job returns 2, and
                   ' the status bar reads "2 read Errors", with the plural against the singular "1
                   ' read Error" further down.
                   main.SerialPort1.ReadTimeout = 200
                   Assert.Equal(2, Job(main, "read_overview_daten"))
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Timeout Error by Read!"))
                   Assert.Equal("2 read Errors", main.ToolStripStatusLabel3.Text)
                   ' The date, the serial and the production number are each counted when not echoed.
                   main.txtSerialNumber.Text = "9600100257"
                   main.txtProductionNumber.Text = "4242"
                   Assert.Equal(3, Job(main, "write_overview_daten"))
                   Assert.Equal("3 write Errors", main.ToolStripStatusLabel3.Text)
               End Sub)
    End Sub

    <Fact>
    Sub TransferOnAPortThatCannotOpenCountsAsAnError()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   ' As when the adapter is unplugged after it was chosen.
                   main.SerialPort1.PortName = "/dev/ttyUSB7"
                   ' Every read job stops at the port that cannot open. Each counts exactly one
                   ' error and shows the retry message, whatever number of values its tab holds.
                   For Each section In {"overview", "system", "application", "pwmoutput", "pwmoptions", "pwmfilterslope", "analogoutput", "analoginput", "canbus"}
                       Ui.Messages.Clear()
                       Assert.Equal(1, Job(main, "read_" & section & "_daten"))
                       Assert.Equal("1 read Error", main.ToolStripStatusLabel3.Text)
                       Assert.Contains(Ui.Messages, Function(m) m.Contains("Error occurred, please try again!"))
                   Next
                   ' Writing the overview on the same port likewise counts one error.
                   Assert.Equal(1, Job(main, "write_overview_daten"))
                   Assert.Equal("1 write Error", main.ToolStripStatusLabel3.Text)
               End Sub)
    End Sub
End Class
