Imports QuickParam

''' <summary>File > Export, File > Import and Tools > Load Parameter Settings into the device.</summary>
Public Class ParameterFileTests

    ''' <summary>Fields on several tabs, Analog Output's DC type included, with values to type.</summary>
    Shared ReadOnly Typed As New Dictionary(Of String, String) From {
        {"txtProductionNumber", "4711"}, {"txtApplParam4", "120"}, {"txtMaxBChannel7", "850"},
        {"txtDitherChannel2", "5"}, {"txtDCTypeChannel5", "3"}, {"txtDCZeroChannel12", "96"}, {"txtCANB", "250"}}

    ''' <summary>
    ''' Types every value of Typed into its box, searching all nested controls, then exports to
    ''' parameters.txt. The old file is deleted first, so a failed export cannot pass on a stale
    ''' one.
    ''' </summary>
    Shared Function Export(main As Form1) As String
        Dim exported = Path.GetFullPath("parameters.txt")
        File.Delete(exported)
        For Each field In Typed
            main.Controls.Find(field.Key, True)(0).Text = field.Value
        Next
        Ui.AnswerFile(main.SaveFileDialog1, exported)
        Job(main, "ExportToolStripMenuItem_Click", main, EventArgs.Empty)
        Return exported
    End Function

    <Fact>
    Sub ExportWritesTheFilledFieldsAndImportBringsThemBack()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   Dim exported = Export(main)
                   Dim rows = File.ReadAllLines(exported)
                   ' Each exported row holds the box name in parentheses, the parameter name
                   ' padded to a fixed width, a tab and the value in brackets. Exactly one such
                   ' row per typed field is expected, so no other field may produce one.
                   Assert.Contains("(txtDCTypeChannel5) - DCType_5     " & vbTab & "[3]", rows)
                   Assert.Contains("(txtMaxBChannel7)   - Par_MaxB_7   " & vbTab & "[850]", rows)
                   Assert.Equal(Typed.Count, rows.Count(Function(r) r.StartsWith("(")))
                   For Each field In Typed
                       main.Controls.Find(field.Key, True)(0).Text = ""
                   Next
                   Ui.AnswerFile(main.OpenFileDialog1, exported)
                   Job(main, "ImportToolStripMenuItem_Click", main, EventArgs.Empty)
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("All Values loaded"))
                   For Each field In Typed
                       Assert.Equal(field.Value, main.Controls.Find(field.Key, True)(0).Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub ImportFillsTheFieldsOfAnOldFormatFileByItsSections()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   Dim old = Path.GetFullPath("old.txt")
                   ' Channel_7 appears under two sections and goes to Max B or Min A by the
                   ' section above it. AppPar_3 and Dither_2 still reach their own fields, though
                   ' they follow [Par_Min_A].
                   File.WriteAllLines(old, {"[System]", "SysAddress=12", "Freq.Comp=7", "TimeTelegram=10:20",
                                            "[Par_Max_B]", "Channel_7=850", "[Par_Min_A]", "Channel_7=150", "AppPar_3=120", "Dither_2=5"})
                   Ui.AnswerFile(main.OpenFileDialog1, old)
                   Job(main, "ImportToolStripMenuItem_Click", main, EventArgs.Empty)
                   ' TimeTelegram=10:20 must leave the telegram time empty, and Max A channel 7
                   ' has no row and stays empty. AppPar_3 fills txtApplParam4 because the boxes
                   ' count from 1 and the parameters from 0.
                   Assert.Equal({"12", "7", "", "850", "150", "", "120", "5"},
                                {main.txtSystemAdd.Text, main.txtFreqComp.Text, main.txtTelegramTime.Text, main.txtMaxBChannel7.Text,
                                 main.txtMinAChannel7.Text, main.txtMaxAChannel7.Text, main.txtApplParam4.Text, main.txtDitherChannel2.Text})
               End Sub)
    End Sub

    <Fact>
    Sub LoadWritesAFileWhoseChecksumFitsAndRefusesOneWithADigitChanged()
        Ui.Run(Sub()
                   ' The licence removes the System tab, whose address field the serial still fills.
                   Dim main = Ui.OpenMain(codes:="RW--RWRWRWRWRWRWRW")
                   main.GetType().GetField("Software_Type", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(main, 0)
                   main.txtSerialNumber.Text = "9600100257"
                   Dim exported = Export(main)
                   Ui.AnswerFile(main.OpenFileDialog1, exported)
                   ' The load writes the exported values into the device, and the serial
                   ' 9600100257 must come out as address 257 and OEM code 1.
                   Job(main, "ParameterSettingsOfNBBToolStripMenuItem_Click", main, EventArgs.Empty)
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("All Values in Device were writed!"))
                   Assert.Equal("write OK", main.ToolStripStatusLabel3.Text)
                   Assert.Equal({"257", "1", "120", "850", "5", "3", "96", "250"},
                                {"SysAdd", "Oem", "AppliPar_3", "Par_MaxB_7", "Dither_2", "DCType_5", "DC_Null_12", "CAN_Par_1"}.Select(AddressOf Ui.Stored))
                   Assert.Equal(New Byte() {&H67, &H12, 0, 0}, Ui.Memory()("D7 00 00").Take(4))
                   Assert.Equal(New Byte() {Now.Day, Now.Month, Now.Year Mod 100}, Ui.Memory()("D7 01 00").Take(3))

                   ' Changing one digit breaks the file's checksum, so the load is refused and the
                   ' device keeps 850.
                   File.WriteAllText(exported, File.ReadAllText(exported).Replace("[850]", "[851]"))
                   Ui.Messages.Clear()
                   Ui.AnswerFile(main.OpenFileDialog1, exported)
                   Job(main, "ParameterSettingsOfNBBToolStripMenuItem_Click", main, EventArgs.Empty)
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Wrong File Format from PRITEVIO Parameter Settings!"))
                   Assert.Equal("850", Ui.Stored("Par_MaxB_7"))

                   ' A value the digit sum cannot take ends the load with an error, the keys enabled again.
                   File.WriteAllText(exported, File.ReadAllText(exported).Replace("[851]", "[-851]"))
                   Ui.AnswerFile(main.OpenFileDialog1, exported)
                   Job(main, "ParameterSettingsOfNBBToolStripMenuItem_Click", main, EventArgs.Empty)
                   ' The bad value is counted as one write error, the window is enabled again, and
                   ' Max B channel 7 still holds 850.
                   Assert.Equal("1 write Error", main.ToolStripStatusLabel3.Text)
                   Assert.True(main.Enabled)
                   Assert.Equal("850", Ui.Stored("Par_MaxB_7"))
               End Sub)
    End Sub
End Class
