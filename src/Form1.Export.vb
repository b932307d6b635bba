Imports System
Imports System.Drawing
Imports System.Reflection.Emit
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Menu"


    ''' <summary>
    ''' Writes every non-empty parameter box on the form to a text report the user picks. Nothing is
    ''' written if the dialog is cancelled. The row order is fixed: header, Overview, System,
    ''' Application, the PWM blocks, Analog Output, Analog Input and CAN Bus.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        ' Sr holds one formatted row at a time. Each row is built in full and written before the
        ' next box is checked, so no text carries over from one row to the next. If every box on
        ' the form is empty, Sr is never assigned, and only the header, section and dashed lines
        ' reach the file.
        Dim Sr As String
        ' Both branches below leave checksum holding text. In the random branch, joining three
        ' Integers with & yields a String. The other branch stores the result of
        ' get_checksum_from_Form. The value is used once, at the end of the "Made on" header line.
        Dim checksum As String

        ' This title appears only in the dialog caption. It does not affect the file.
        SaveFileDialog1.Title = "export File Dialog"
        ' This sets only the folder the dialog opens in; the user can still browse anywhere. The
        ' chosen path is read back from SaveFileDialog1.FileName twice: when the StreamWriter
        ' opens the file and in the closing message box.
        SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyComputer)
        ' Only text files are offered. With the dialog's default AddExtension setting, ".txt" is
        ' added when the user types a name without an extension.
        SaveFileDialog1.Filter = "Text File (*.txt)|*.txt"
        ' The dialog restores the process working directory when it closes. The licence lookup
        ' below builds its ini path from Environment.CurrentDirectory, so this setting keeps that
        ' path pointing at the same folder whichever folder the user browsed to.
        SaveFileDialog1.RestoreDirectory = True
        ' SaveFileDialog1 is a form member and keeps the name from the last export. Clearing it
        ' makes each export start without a preselected file.
        SaveFileDialog1.FileName = ""

        ' ShowDialog blocks the form until the dialog closes, and the result must be exactly
        ' DialogResult.OK to go on. Every header value is computed after that, including the time
        ' on the "Made on" line, so it shows when the file was written, not when the menu was
        ' opened. Unlike BT_ReadAll_Click and BT_WriteAll_Click, this handler checks neither
        ' COMPORT nor COMBAUDRATE, so an export runs without any port setting.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' This guards the StreamWriter from being built with an empty path, so no file is
            ' created unless a name was chosen.
            If SaveFileDialog1.FileName <> "" Then

                ' False opens the file in overwrite mode. An existing file with this name is
                ' truncated here, before any header or value is written. StreamWriter writes UTF-8
                ' by default, so non-ASCII text from the boxes is stored as multi-byte sequences.
                Dim m_SaveFile As New System.IO.StreamWriter(SaveFileDialog1.FileName, False)

                ' The header is framed by two identical star lines. The five key lines in between
                ' use ":=" as the separator, unlike the parameter rows, which use brackets.
                m_SaveFile.WriteLine("*********************************************")
                ' The first two key lines are fixed literals and read the same in every report
                ' this program writes. Only the version, licence and "Made on" lines are computed
                ' at export time.
                m_SaveFile.WriteLine("Company  :=  Example Devices Ltd")
                ' The program name is a literal, not taken from the running executable, so
                ' renaming the executable file leaves this line unchanged.
                m_SaveFile.WriteLine("Prg.Name :=  QuickParam.exe")
                ' vision_nr is joined as is. Whatever text it converts to appears after the word
                ' "Version".
                m_SaveFile.WriteLine("Ver.No.  :=  Version " & vision_nr)
                ' The ini path is resolved against the working directory at the moment of export,
                ' not against the folder of the executable. It only finds the file when the
                ' program runs with that folder as its working directory.
                m_SaveFile.WriteLine("Licence  :=  " & get_licence_from_init_file(System.Environment.CurrentDirectory & "\QuickParam.ini"))

                ' Both branches of the If below assign checksum, so this empty value never reaches
                ' the file. It only gives the variable a value before the branch.
                checksum = ""
                ' Only a Software_Type of exactly 1 takes the random branch. Every other value,
                ' including 0, takes the checksum from the form.
                If (Software_Type = 1) Then
                    ' Rnd returns a value in [0, 1), so each Floor(10 * Rnd()) is a single digit
                    ' from 0 to 9. Joining three Integers with & always gives a three-character
                    ' string, for example 4, 0 and 7 give "407", and a leading zero is kept.
                    checksum = CInt(Math.Floor(10 * Rnd())) & CInt(Math.Floor(10 * Rnd())) & CInt(Math.Floor(10 * Rnd()))
                Else
                    ' The checksum is computed here, after the first four header lines have been
                    ' written and before any parameter row. Any form values it reads are the same
                    ' ones exported below, because nothing on the form changes during this
                    ' handler.
                    checksum = get_checksum_from_Form()
                End If
                ' The checksum is appended after the long time with an extra colon, for example
                ' "..., 14:05:09:407". The long time already contains colons and its exact form
                ' depends on the culture, so a reader has to take the text after the last colon as
                ' the checksum.
                m_SaveFile.WriteLine("Made on  :=  " & Format(Now, "Long Date") & ", " & Format(Now, "Long Time") & ":" & checksum)

                ' This is the same literal as the opening star line. A reader that splits the
                ' header from the body has to treat the second star line, not the first, as the
                ' end of the header.
                m_SaveFile.WriteLine("*********************************************")
                ' This line holds a single space, not an empty string. A reader that skips only
                ' empty lines will still see it.
                m_SaveFile.WriteLine(" ")

                ' Section header and separator lines are written even when every box under them is
                ' empty. A header can therefore be followed directly by the next header, and
                ' readers must not expect any particular key to be present.
                m_SaveFile.WriteLine("------Overview-----------------------------")
                ' A box is skipped only when its text is exactly empty. A box holding spaces still
                ' produces a row, for example "[ ]", so the brackets show where a value starts and
                ' ends.
                If txtSerialNumber.Text <> "" Then
                    ' Every row has the same shape: the control name in parentheses, a dash, a
                    ' padded label, a tab, then the raw text in brackets. For example, a FreqBand
                    ' box holding 5 gives "(txtFreqBand)       - FreqBand     <tab>[5]". The text
                    ' is written as typed, with no trimming or validation.
                    Sr = "(txtSerialNumber)    -             " & Chr(9) & "[" & txtSerialNumber.Text & "]"
                    ' The serial-number row has blanks where every other row has a label, so only
                    ' the "(txtSerialNumber)" part identifies it. WriteLine ends each row with the
                    ' writer's NewLine. By default that is Environment.NewLine, a CR LF pair on
                    ' Windows, so every row and header line ends the same way.
                    m_SaveFile.WriteLine(Sr)
                End If
                ' An empty box produces no row at all. The report therefore cannot show that a
                ' value was blank, only that its key is missing, and a reader has to treat a
                ' missing key as "no value" rather than as zero.
                If txtProductionNumber.Text <> "" Then
                    ' The parenthesised name here is 21 characters with no padding, and "ProdNr"
                    ' is padded to 12. The text before the tab is 21 + 2 + 12 = 35 characters, the
                    ' same total as the System rows, which use 20 for the name and 13 for the
                    ' label.
                    Sr = "(txtProductionNumber)- ProdNr      " & Chr(9) & "[" & txtProductionNumber.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If

                ' The System rows follow the order of the boxes below. The labels are the keys a
                ' reader sees, and some differ from the control names, for example txtEmergTime is
                ' written as TimeNotAus.
                m_SaveFile.WriteLine("------System-------------------------------")
                ' In VB, <> "" treats Nothing as equal to an empty string, so a Text of Nothing
                ' would be skipped like an empty box. Each box's Text is read twice, here and when
                ' the row is built. Both reads run on the form's thread inside this handler, so
                ' they see the same text.
                If txtSystemAdd.Text <> "" Then
                    ' Every System row is 35 characters before the tab. In this row
                    ' "(txtSystemAdd)" is 14 characters plus 6 spaces, making 20. Then comes "- ",
                    ' then "SysAdd" plus 7 spaces, making 13. Keeping those widths keeps the tab
                    ' at the same position in each row.
                    Sr = "(txtSystemAdd)      - SysAdd       " & Chr(9) & "[" & txtSystemAdd.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtOEMCode.Text <> "" Then
                    ' The box text goes between the brackets unchanged. If it contains "]" itself,
                    ' the row holds more than one closing bracket, so a reader should take the
                    ' value up to the last "]" on the row, not the first.
                    Sr = "(txtOEMCode)        - Oem          " & Chr(9) & "[" & txtOEMCode.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFreqBand.Text <> "" Then
                    ' The key FreqBand keeps the control name minus its "txt" prefix. This is not
                    ' true of every System row, so a reader has to match the exact labels written
                    ' here rather than derive them from the control names.
                    Sr = "(txtFreqBand)       - FreqBand     " & Chr(9) & "[" & txtFreqBand.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtTransPower.Text <> "" Then
                    ' "TransmitPower" is exactly 13 characters, so it needs no trailing spaces. A
                    ' label longer than 13 would move the tab one column right and break the
                    ' 35-character width shared by the System rows.
                    Sr = "(txtTransPower)     - TransmitPower" & Chr(9) & "[" & txtTransPower.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFreqComp.Text <> "" Then
                    ' The three compensation values FreqComp, GainComp and PhaseComp are written
                    ' one after another, each under its control name without the "txt" prefix.
                    Sr = "(txtFreqComp)       - FreqComp     " & Chr(9) & "[" & txtFreqComp.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtGainComp.Text <> "" Then
                    Sr = "(txtGainComp)       - GainComp     " & Chr(9) & "[" & txtGainComp.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPhaseComp.Text <> "" Then
                    Sr = "(txtPhaseComp)      - PhaseComp    " & Chr(9) & "[" & txtPhaseComp.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtChnNr.Text <> "" Then
                    ' From here to ChannelBStop, the abbreviation "Chn" in the control names
                    ' becomes "Channel" in the labels. txtChnNr is written as ChannelNo, not as
                    ' ChnNr.
                    Sr = "(txtChnNr)          - ChannelNo    " & Chr(9) & "[" & txtChnNr.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtChnStart.Text <> "" Then
                    Sr = "(txtChnStart)       - ChannelStart " & Chr(9) & "[" & txtChnStart.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtChnStop.Text <> "" Then
                    Sr = "(txtChnStop)        - ChannelStop  " & Chr(9) & "[" & txtChnStop.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtChnBlockStart.Text <> "" Then
                    ' "ChannelBStart" fills the 13-character label exactly, while "ChannelBStop"
                    ' needs one space. Both stand for the txtChnBlock boxes, with "Block"
                    ' shortened to "B" in the key.
                    Sr = "(txtChnBlockStart)  - ChannelBStart" & Chr(9) & "[" & txtChnBlockStart.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtChnBlockStop.Text <> "" Then
                    Sr = "(txtChnBlockStop)   - ChannelBStop " & Chr(9) & "[" & txtChnBlockStop.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtSquelchTime.Text <> "" Then
                    ' The label is spelled SquelshTime in the file. Changing it changes the key
                    ' that any existing reader of these reports has to match.
                    Sr = "(txtSquelchTime)    - SquelshTime  " & Chr(9) & "[" & txtSquelchTime.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtTelegramTime.Text <> "" Then
                    ' TelegramTime is written under its own name. In this group only the squelch
                    ' and emergency keys differ from their controls, as noted above.
                    Sr = "(txtTelegramTime)   - TelegramTime " & Chr(9) & "[" & txtTelegramTime.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtEmergTime.Text <> "" Then
                    Sr = "(txtEmergTime)      - TimeNotAus   " & Chr(9) & "[" & txtEmergTime.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtRSSI.Text <> "" Then
                    ' "RSSIThreshold" also fills all 13 label characters. The key carries the word
                    ' Threshold, which the control name txtRSSI does not.
                    Sr = "(txtRSSI)           - RSSIThreshold" & Chr(9) & "[" & txtRSSI.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtBDDS.Text <> "" Then
                    ' txtBDDS is written as BDDS_Release. The suffix appears only in the report
                    ' key, not in the control name.
                    Sr = "(txtBDDS)           - BDDS_Release " & Chr(9) & "[" & txtBDDS.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtRadioBaudrate.Text <> "" Then
                    ' This row exports the text of the txtRadioBaudrate box. The serial-port speed
                    ' chosen in COMBAUDRATE for transfers does not appear anywhere in the report.
                    Sr = "(txtRadioBaudrate)  - RadioBaudRate" & Chr(9) & "[" & txtRadioBaudrate.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtTranceiverMode.Text <> "" Then
                    ' At 17 characters, txtTranceiverMode is the longest control name in the
                    ' System section, so "(txtTranceiverMode)" leaves room for one space before
                    ' the dash. The key is shortened to TranscMode.
                    Sr = "(txtTranceiverMode) - TranscMode   " & Chr(9) & "[" & txtTranceiverMode.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtSBD.Text <> "" Then
                    ' This row is written under the label value19, not under a name derived from
                    ' txtSBD. A reader keyed on labels has to look for value19.
                    Sr = "(txtSBD)            - value19      " & Chr(9) & "[" & txtSBD.Text & "]"
                    ' txtSBD is the twentieth and last System box, so this section holds at most
                    ' twenty rows before the Application header.
                    m_SaveFile.WriteLine(Sr)
                End If
                m_SaveFile.WriteLine("------Application--------------------------")
                ' The Application labels count from zero while the control names count from one:
                ' txtApplParam1 is written as AppliPar_0 and txtApplParam16 as AppliPar_15.
                ' Renumbering either side shifts every key in this section.
                If txtApplParam1.Text <> "" Then
                    ' "(txtApplParam1)" is 15 characters plus 5 spaces, and "AppliPar_0" is 10
                    ' characters plus 3 spaces, so Application rows keep the 35-character width
                    ' before the tab.
                    Sr = "(txtApplParam1)     - AppliPar_0   " & Chr(9) & "[" & txtApplParam1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam2.Text <> "" Then
                    Sr = "(txtApplParam2)     - AppliPar_1   " & Chr(9) & "[" & txtApplParam2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam3.Text <> "" Then
                    Sr = "(txtApplParam3)     - AppliPar_2   " & Chr(9) & "[" & txtApplParam3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam4.Text <> "" Then
                    Sr = "(txtApplParam4)     - AppliPar_3   " & Chr(9) & "[" & txtApplParam4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam5.Text <> "" Then
                    Sr = "(txtApplParam5)     - AppliPar_4   " & Chr(9) & "[" & txtApplParam5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam6.Text <> "" Then
                    Sr = "(txtApplParam6)     - AppliPar_5   " & Chr(9) & "[" & txtApplParam6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam7.Text <> "" Then
                    Sr = "(txtApplParam7)     - AppliPar_6   " & Chr(9) & "[" & txtApplParam7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam8.Text <> "" Then
                    Sr = "(txtApplParam8)     - AppliPar_7   " & Chr(9) & "[" & txtApplParam8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam9.Text <> "" Then
                    Sr = "(txtApplParam9)     - AppliPar_8   " & Chr(9) & "[" & txtApplParam9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam10.Text <> "" Then
                    ' This is the row where the control number already has two digits but the
                    ' label still has one: txtApplParam10 is written as AppliPar_9. The name part
                    ' loses a padding space, 16 characters plus 4, while the label keeps its 3.
                    Sr = "(txtApplParam10)    - AppliPar_9   " & Chr(9) & "[" & txtApplParam10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam11.Text <> "" Then
                    ' From here both the control number and the label number have two digits.
                    ' "AppliPar_10" is 11 characters plus 2 spaces, still 13 in all.
                    Sr = "(txtApplParam11)    - AppliPar_10  " & Chr(9) & "[" & txtApplParam11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam12.Text <> "" Then
                    Sr = "(txtApplParam12)    - AppliPar_11  " & Chr(9) & "[" & txtApplParam12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam13.Text <> "" Then
                    Sr = "(txtApplParam13)    - AppliPar_12  " & Chr(9) & "[" & txtApplParam13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam14.Text <> "" Then
                    Sr = "(txtApplParam14)    - AppliPar_13  " & Chr(9) & "[" & txtApplParam14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam15.Text <> "" Then
                    Sr = "(txtApplParam15)    - AppliPar_14  " & Chr(9) & "[" & txtApplParam15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtApplParam16.Text <> "" Then
                    ' This is the last Application row. There is no AppliPar_16 key, so the
                    ' section holds at most sixteen rows, keyed AppliPar_0 to AppliPar_15.
                    Sr = "(txtApplParam16)    - AppliPar_15  " & Chr(9) & "[" & txtApplParam16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' This section holds four blocks of 20 channels each, in order MinA, MaxA, MinB
                ' and MaxB. Here the label number matches the control number, 1 to 20. Only the
                ' first block has a titled header; the others follow dashed lines.
                m_SaveFile.WriteLine("------PWM Output---------------------------")
                ' The PWM Output section holds at most 80 rows across its four blocks.
                ' "(txtMinAChannel1)" is 17 characters plus 3 spaces, and "Par_MinA_1" is 10
                ' characters plus 3 spaces.
                If txtMinAChannel1.Text <> "" Then
                    Sr = "(txtMinAChannel1)   - Par_MinA_1   " & Chr(9) & "[" & txtMinAChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel2.Text <> "" Then
                    Sr = "(txtMinAChannel2)   - Par_MinA_2   " & Chr(9) & "[" & txtMinAChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel3.Text <> "" Then
                    Sr = "(txtMinAChannel3)   - Par_MinA_3   " & Chr(9) & "[" & txtMinAChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel4.Text <> "" Then
                    Sr = "(txtMinAChannel4)   - Par_MinA_4   " & Chr(9) & "[" & txtMinAChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel5.Text <> "" Then
                    Sr = "(txtMinAChannel5)   - Par_MinA_5   " & Chr(9) & "[" & txtMinAChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel6.Text <> "" Then
                    Sr = "(txtMinAChannel6)   - Par_MinA_6   " & Chr(9) & "[" & txtMinAChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel7.Text <> "" Then
                    Sr = "(txtMinAChannel7)   - Par_MinA_7   " & Chr(9) & "[" & txtMinAChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel8.Text <> "" Then
                    Sr = "(txtMinAChannel8)   - Par_MinA_8   " & Chr(9) & "[" & txtMinAChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel9.Text <> "" Then
                    Sr = "(txtMinAChannel9)   - Par_MinA_9   " & Chr(9) & "[" & txtMinAChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel10.Text <> "" Then
                    ' From channel 10 on, "(txtMinAChannel10)" is 18 characters with 2 spaces, and
                    ' "Par_MinA_10" is 11 with 2. The width before the tab stays at 35.
                    Sr = "(txtMinAChannel10)  - Par_MinA_10  " & Chr(9) & "[" & txtMinAChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel11.Text <> "" Then
                    Sr = "(txtMinAChannel11)  - Par_MinA_11  " & Chr(9) & "[" & txtMinAChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel12.Text <> "" Then
                    Sr = "(txtMinAChannel12)  - Par_MinA_12  " & Chr(9) & "[" & txtMinAChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel13.Text <> "" Then
                    Sr = "(txtMinAChannel13)  - Par_MinA_13  " & Chr(9) & "[" & txtMinAChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel14.Text <> "" Then
                    Sr = "(txtMinAChannel14)  - Par_MinA_14  " & Chr(9) & "[" & txtMinAChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel15.Text <> "" Then
                    Sr = "(txtMinAChannel15)  - Par_MinA_15  " & Chr(9) & "[" & txtMinAChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel16.Text <> "" Then
                    Sr = "(txtMinAChannel16)  - Par_MinA_16  " & Chr(9) & "[" & txtMinAChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel17.Text <> "" Then
                    Sr = "(txtMinAChannel17)  - Par_MinA_17  " & Chr(9) & "[" & txtMinAChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel18.Text <> "" Then
                    Sr = "(txtMinAChannel18)  - Par_MinA_18  " & Chr(9) & "[" & txtMinAChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel19.Text <> "" Then
                    Sr = "(txtMinAChannel19)  - Par_MinA_19  " & Chr(9) & "[" & txtMinAChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinAChannel20.Text <> "" Then
                    ' Channel 20 ends the MinA block. No block in this section has a channel 0 or
                    ' a channel 21.
                    Sr = "(txtMinAChannel20)  - Par_MinA_20  " & Chr(9) & "[" & txtMinAChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If

                ' This untitled separator starts the MaxA block. Only the labels tell it apart
                ' from the MinA block above.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtMaxAChannel1.Text <> "" Then
                    ' Within each PWM Output block the rows go up by channel number. Every label
                    ' carries its block name, for example Par_MaxA_1 against Par_MinA_1, so a
                    ' reader keyed on labels does not need to count the dashed lines.
                    Sr = "(txtMaxAChannel1)   - Par_MaxA_1   " & Chr(9) & "[" & txtMaxAChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel2.Text <> "" Then
                    Sr = "(txtMaxAChannel2)   - Par_MaxA_2   " & Chr(9) & "[" & txtMaxAChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel3.Text <> "" Then
                    Sr = "(txtMaxAChannel3)   - Par_MaxA_3   " & Chr(9) & "[" & txtMaxAChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel4.Text <> "" Then
                    Sr = "(txtMaxAChannel4)   - Par_MaxA_4   " & Chr(9) & "[" & txtMaxAChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel5.Text <> "" Then
                    Sr = "(txtMaxAChannel5)   - Par_MaxA_5   " & Chr(9) & "[" & txtMaxAChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel6.Text <> "" Then
                    Sr = "(txtMaxAChannel6)   - Par_MaxA_6   " & Chr(9) & "[" & txtMaxAChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel7.Text <> "" Then
                    Sr = "(txtMaxAChannel7)   - Par_MaxA_7   " & Chr(9) & "[" & txtMaxAChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel8.Text <> "" Then
                    Sr = "(txtMaxAChannel8)   - Par_MaxA_8   " & Chr(9) & "[" & txtMaxAChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel9.Text <> "" Then
                    Sr = "(txtMaxAChannel9)   - Par_MaxA_9   " & Chr(9) & "[" & txtMaxAChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel10.Text <> "" Then
                    ' The MaxA block follows the same two-digit padding as MinA from channel 10,
                    ' with the label Par_MaxA_10 at 11 characters plus 2 spaces.
                    Sr = "(txtMaxAChannel10)  - Par_MaxA_10  " & Chr(9) & "[" & txtMaxAChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel11.Text <> "" Then
                    Sr = "(txtMaxAChannel11)  - Par_MaxA_11  " & Chr(9) & "[" & txtMaxAChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel12.Text <> "" Then
                    Sr = "(txtMaxAChannel12)  - Par_MaxA_12  " & Chr(9) & "[" & txtMaxAChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel13.Text <> "" Then
                    Sr = "(txtMaxAChannel13)  - Par_MaxA_13  " & Chr(9) & "[" & txtMaxAChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel14.Text <> "" Then
                    Sr = "(txtMaxAChannel14)  - Par_MaxA_14  " & Chr(9) & "[" & txtMaxAChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel15.Text <> "" Then
                    Sr = "(txtMaxAChannel15)  - Par_MaxA_15  " & Chr(9) & "[" & txtMaxAChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel16.Text <> "" Then
                    Sr = "(txtMaxAChannel16)  - Par_MaxA_16  " & Chr(9) & "[" & txtMaxAChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel17.Text <> "" Then
                    Sr = "(txtMaxAChannel17)  - Par_MaxA_17  " & Chr(9) & "[" & txtMaxAChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel18.Text <> "" Then
                    Sr = "(txtMaxAChannel18)  - Par_MaxA_18  " & Chr(9) & "[" & txtMaxAChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel19.Text <> "" Then
                    Sr = "(txtMaxAChannel19)  - Par_MaxA_19  " & Chr(9) & "[" & txtMaxAChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxAChannel20.Text <> "" Then
                    ' This is the last MaxA row. The next line is the dashed separator before
                    ' MinB, written whether or not any MaxA row appeared.
                    Sr = "(txtMaxAChannel20)  - Par_MaxA_20  " & Chr(9) & "[" & txtMaxAChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' This untitled separator starts the MinB block, again 20 channels numbered 1 to
                ' 20.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtMinBChannel1.Text <> "" Then
                    ' The A and B blocks reuse the same channel numbers 1 to 20. Par_MinA_5 and
                    ' Par_MinB_5 are therefore two separate rows that both carry the number 5,
                    ' told apart only by the letter in the label.
                    Sr = "(txtMinBChannel1)   - Par_MinB_1   " & Chr(9) & "[" & txtMinBChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel2.Text <> "" Then
                    Sr = "(txtMinBChannel2)   - Par_MinB_2   " & Chr(9) & "[" & txtMinBChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel3.Text <> "" Then
                    Sr = "(txtMinBChannel3)   - Par_MinB_3   " & Chr(9) & "[" & txtMinBChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel4.Text <> "" Then
                    Sr = "(txtMinBChannel4)   - Par_MinB_4   " & Chr(9) & "[" & txtMinBChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel5.Text <> "" Then
                    Sr = "(txtMinBChannel5)   - Par_MinB_5   " & Chr(9) & "[" & txtMinBChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel6.Text <> "" Then
                    Sr = "(txtMinBChannel6)   - Par_MinB_6   " & Chr(9) & "[" & txtMinBChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel7.Text <> "" Then
                    Sr = "(txtMinBChannel7)   - Par_MinB_7   " & Chr(9) & "[" & txtMinBChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel8.Text <> "" Then
                    Sr = "(txtMinBChannel8)   - Par_MinB_8   " & Chr(9) & "[" & txtMinBChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel9.Text <> "" Then
                    Sr = "(txtMinBChannel9)   - Par_MinB_9   " & Chr(9) & "[" & txtMinBChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel10.Text <> "" Then
                    ' From channel 10 the MinB rows switch to the two-digit padding,
                    ' "(txtMinBChannel10)" with 2 spaces and "Par_MinB_10" with 2.
                    Sr = "(txtMinBChannel10)  - Par_MinB_10  " & Chr(9) & "[" & txtMinBChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel11.Text <> "" Then
                    Sr = "(txtMinBChannel11)  - Par_MinB_11  " & Chr(9) & "[" & txtMinBChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel12.Text <> "" Then
                    Sr = "(txtMinBChannel12)  - Par_MinB_12  " & Chr(9) & "[" & txtMinBChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel13.Text <> "" Then
                    Sr = "(txtMinBChannel13)  - Par_MinB_13  " & Chr(9) & "[" & txtMinBChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel14.Text <> "" Then
                    Sr = "(txtMinBChannel14)  - Par_MinB_14  " & Chr(9) & "[" & txtMinBChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel15.Text <> "" Then
                    Sr = "(txtMinBChannel15)  - Par_MinB_15  " & Chr(9) & "[" & txtMinBChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel16.Text <> "" Then
                    Sr = "(txtMinBChannel16)  - Par_MinB_16  " & Chr(9) & "[" & txtMinBChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel17.Text <> "" Then
                    Sr = "(txtMinBChannel17)  - Par_MinB_17  " & Chr(9) & "[" & txtMinBChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel18.Text <> "" Then
                    Sr = "(txtMinBChannel18)  - Par_MinB_18  " & Chr(9) & "[" & txtMinBChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel19.Text <> "" Then
                    Sr = "(txtMinBChannel19)  - Par_MinB_19  " & Chr(9) & "[" & txtMinBChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinBChannel20.Text <> "" Then
                    ' This is the last MinB row. Only MaxB remains in the PWM Output section after
                    ' the next dashed line.
                    Sr = "(txtMinBChannel20)  - Par_MinB_20  " & Chr(9) & "[" & txtMinBChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If

                ' This untitled separator starts the MaxB block, the last of the four PWM output
                ' groups.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtMaxBChannel1.Text <> "" Then
                    ' MaxB is the fourth block of up to 20 rows, labelled Par_MaxB_1 to
                    ' Par_MaxB_20.
                    Sr = "(txtMaxBChannel1)   - Par_MaxB_1   " & Chr(9) & "[" & txtMaxBChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel2.Text <> "" Then
                    Sr = "(txtMaxBChannel2)   - Par_MaxB_2   " & Chr(9) & "[" & txtMaxBChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel3.Text <> "" Then
                    Sr = "(txtMaxBChannel3)   - Par_MaxB_3   " & Chr(9) & "[" & txtMaxBChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel4.Text <> "" Then
                    Sr = "(txtMaxBChannel4)   - Par_MaxB_4   " & Chr(9) & "[" & txtMaxBChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel5.Text <> "" Then
                    Sr = "(txtMaxBChannel5)   - Par_MaxB_5   " & Chr(9) & "[" & txtMaxBChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel6.Text <> "" Then
                    Sr = "(txtMaxBChannel6)   - Par_MaxB_6   " & Chr(9) & "[" & txtMaxBChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel7.Text <> "" Then
                    Sr = "(txtMaxBChannel7)   - Par_MaxB_7   " & Chr(9) & "[" & txtMaxBChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel8.Text <> "" Then
                    Sr = "(txtMaxBChannel8)   - Par_MaxB_8   " & Chr(9) & "[" & txtMaxBChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel9.Text <> "" Then
                    Sr = "(txtMaxBChannel9)   - Par_MaxB_9   " & Chr(9) & "[" & txtMaxBChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel10.Text <> "" Then
                    Sr = "(txtMaxBChannel10)  - Par_MaxB_10  " & Chr(9) & "[" & txtMaxBChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel11.Text <> "" Then
                    Sr = "(txtMaxBChannel11)  - Par_MaxB_11  " & Chr(9) & "[" & txtMaxBChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel12.Text <> "" Then
                    Sr = "(txtMaxBChannel12)  - Par_MaxB_12  " & Chr(9) & "[" & txtMaxBChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel13.Text <> "" Then
                    Sr = "(txtMaxBChannel13)  - Par_MaxB_13  " & Chr(9) & "[" & txtMaxBChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel14.Text <> "" Then
                    Sr = "(txtMaxBChannel14)  - Par_MaxB_14  " & Chr(9) & "[" & txtMaxBChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel15.Text <> "" Then
                    Sr = "(txtMaxBChannel15)  - Par_MaxB_15  " & Chr(9) & "[" & txtMaxBChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel16.Text <> "" Then
                    Sr = "(txtMaxBChannel16)  - Par_MaxB_16  " & Chr(9) & "[" & txtMaxBChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel17.Text <> "" Then
                    Sr = "(txtMaxBChannel17)  - Par_MaxB_17  " & Chr(9) & "[" & txtMaxBChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel18.Text <> "" Then
                    Sr = "(txtMaxBChannel18)  - Par_MaxB_18  " & Chr(9) & "[" & txtMaxBChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel19.Text <> "" Then
                    Sr = "(txtMaxBChannel19)  - Par_MaxB_19  " & Chr(9) & "[" & txtMaxBChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxBChannel20.Text <> "" Then
                    ' This is the last MaxB row, and the last of up to 80 PWM Output rows. The PWM
                    ' Options header follows even if all 80 boxes are empty.
                    Sr = "(txtMaxBChannel20)  - Par_MaxB_20  " & Chr(9) & "[" & txtMaxBChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' These eleven option rows are single values, not per channel. Some labels differ
                ' from the control names, for example txtFreqPWM is written as TimeReload and
                ' txtSlopeStepMin as MinStep.
                m_SaveFile.WriteLine("------PWM Options--------------------------")
                ' The PWM Options section holds eleven boxes with no channel numbers, so each key
                ' appears at most once in the file.
                If txtFreqPWM.Text <> "" Then
                    ' The key in the file is TimeReload. A reader looking for a "FreqPWM" key will
                    ' not find this value.
                    Sr = "(txtFreqPWM)        - TimeReload   " & Chr(9) & "[" & txtFreqPWM.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtTrigCount.Text <> "" Then
                    ' "TriggerCount" is 12 characters with one trailing space. The key uses the
                    ' full word, while the control name shortens it to Trig.
                    Sr = "(txtTrigCount)      - TriggerCount " & Chr(9) & "[" & txtTrigCount.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDithAmp.Text <> "" Then
                    Sr = "(txtDithAmp)        - DitherAmp    " & Chr(9) & "[" & txtDithAmp.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDithFreq.Text <> "" Then
                    Sr = "(txtDithFreq)       - DitherFreq   " & Chr(9) & "[" & txtDithFreq.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPolChkIns.Text <> "" Then
                    ' txtPolChkIns is written as Polarity. No part of "ChkIns" appears in the key.
                    Sr = "(txtPolChkIns)      - Polarity     " & Chr(9) & "[" & txtPolChkIns.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilterPeriod.Text <> "" Then
                    ' FilterPeriod is a single option value. The per-channel Filter_1 to Filter_20
                    ' rows under PWM Filter/Slope are separate keys and are not related to this
                    ' row by name.
                    Sr = "(txtFilterPeriod)   - FilterPeriod " & Chr(9) & "[" & txtFilterPeriod.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtSlopeInc.Text <> "" Then
                    ' SlopeInc and SlopeDec keep their control names without the "txt" prefix.
                    ' Unlike the three step boxes below, nothing is renamed for these two.
                    Sr = "(txtSlopeInc)       - SlopeInc     " & Chr(9) & "[" & txtSlopeInc.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtSlopeDec.Text <> "" Then
                    Sr = "(txtSlopeDec)       - SlopeDec     " & Chr(9) & "[" & txtSlopeDec.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtSlopeStepMin.Text <> "" Then
                    ' The three step boxes are written as MinStep, SlopeStep and SlopeMax. The key
                    ' SlopeStep holds txtSlopeStepInter. MinStep puts "Min" first, while SlopeMax
                    ' puts "Max" last.
                    Sr = "(txtSlopeStepMin)   - MinStep      " & Chr(9) & "[" & txtSlopeStepMin.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtSlopeStepInter.Text <> "" Then
                    Sr = "(txtSlopeStepInter) - SlopeStep    " & Chr(9) & "[" & txtSlopeStepInter.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtSlopeStepMax.Text <> "" Then
                    ' This is the last of the eleven option rows. The PWM Filter/Slope header
                    ' comes next, even if every option box is empty.
                    Sr = "(txtSlopeStepMax)   - SlopeMax     " & Chr(9) & "[" & txtSlopeStepMax.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' This titled header is followed by four untitled blocks of 20 channels each:
                ' Dither, Filter, PSlope and NSlope, in that order.
                m_SaveFile.WriteLine("------PWM Filter/Slope---------------------")
                If txtDitherChannel1.Text <> "" Then
                    ' "(txtDitherChannel1)" is 19 characters, leaving one space before the dash.
                    ' "Dither_1" is 8 characters plus 5 spaces.
                    Sr = "(txtDitherChannel1) - Dither_1     " & Chr(9) & "[" & txtDitherChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel2.Text <> "" Then
                    Sr = "(txtDitherChannel2) - Dither_2     " & Chr(9) & "[" & txtDitherChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel3.Text <> "" Then
                    Sr = "(txtDitherChannel3) - Dither_3     " & Chr(9) & "[" & txtDitherChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel4.Text <> "" Then
                    Sr = "(txtDitherChannel4) - Dither_4     " & Chr(9) & "[" & txtDitherChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel5.Text <> "" Then
                    Sr = "(txtDitherChannel5) - Dither_5     " & Chr(9) & "[" & txtDitherChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel6.Text <> "" Then
                    Sr = "(txtDitherChannel6) - Dither_6     " & Chr(9) & "[" & txtDitherChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel7.Text <> "" Then
                    Sr = "(txtDitherChannel7) - Dither_7     " & Chr(9) & "[" & txtDitherChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel8.Text <> "" Then
                    Sr = "(txtDitherChannel8) - Dither_8     " & Chr(9) & "[" & txtDitherChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel9.Text <> "" Then
                    Sr = "(txtDitherChannel9) - Dither_9     " & Chr(9) & "[" & txtDitherChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel10.Text <> "" Then
                    ' From channel 10 on, the control name is one character longer and the padding
                    ' before the dash disappears. The tab still separates the label from the
                    ' value.
                    Sr = "(txtDitherChannel10)- Dither_10    " & Chr(9) & "[" & txtDitherChannel10.Text & "]"
                    ' "Dither_10" is 9 characters plus 4 spaces, so the label still fills 13 and
                    ' the text before the tab stays at 35.
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel11.Text <> "" Then
                    Sr = "(txtDitherChannel11)- Dither_11    " & Chr(9) & "[" & txtDitherChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel12.Text <> "" Then
                    Sr = "(txtDitherChannel12)- Dither_12    " & Chr(9) & "[" & txtDitherChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel13.Text <> "" Then
                    Sr = "(txtDitherChannel13)- Dither_13    " & Chr(9) & "[" & txtDitherChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel14.Text <> "" Then
                    Sr = "(txtDitherChannel14)- Dither_14    " & Chr(9) & "[" & txtDitherChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel15.Text <> "" Then
                    Sr = "(txtDitherChannel15)- Dither_15    " & Chr(9) & "[" & txtDitherChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel16.Text <> "" Then
                    Sr = "(txtDitherChannel16)- Dither_16    " & Chr(9) & "[" & txtDitherChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel17.Text <> "" Then
                    Sr = "(txtDitherChannel17)- Dither_17    " & Chr(9) & "[" & txtDitherChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel18.Text <> "" Then
                    Sr = "(txtDitherChannel18)- Dither_18    " & Chr(9) & "[" & txtDitherChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel19.Text <> "" Then
                    Sr = "(txtDitherChannel19)- Dither_19    " & Chr(9) & "[" & txtDitherChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDitherChannel20.Text <> "" Then
                    ' This is the last Dither row, Dither_20. The Dither block has at most twenty
                    ' rows.
                    Sr = "(txtDitherChannel20)- Dither_20    " & Chr(9) & "[" & txtDitherChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' Exactly one dashed line always separates Dither_20 from Filter_1, whichever
                ' boxes are empty. If the whole Dither block is empty, this line directly follows
                ' the PWM Filter/Slope header.
                m_SaveFile.WriteLine("-------------------------------------------")
                ' The Filter block follows the Dither block after an untitled dashed line. Its
                ' labels run Filter_1 to Filter_20.
                If txtFilerChannel1.Text <> "" Then
                    ' The control names are spelled "Filer" while the labels say "Filter". The
                    ' boxes are txtFilerChannel1 to txtFilerChannel20, and a search for
                    ' "txtFilterChannel" finds none of them.
                    Sr = "(txtFilerChannel1)  - Filter_1     " & Chr(9) & "[" & txtFilerChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel2.Text <> "" Then
                    Sr = "(txtFilerChannel2)  - Filter_2     " & Chr(9) & "[" & txtFilerChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel3.Text <> "" Then
                    Sr = "(txtFilerChannel3)  - Filter_3     " & Chr(9) & "[" & txtFilerChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel4.Text <> "" Then
                    Sr = "(txtFilerChannel4)  - Filter_4     " & Chr(9) & "[" & txtFilerChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel5.Text <> "" Then
                    Sr = "(txtFilerChannel5)  - Filter_5     " & Chr(9) & "[" & txtFilerChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel6.Text <> "" Then
                    Sr = "(txtFilerChannel6)  - Filter_6     " & Chr(9) & "[" & txtFilerChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel7.Text <> "" Then
                    Sr = "(txtFilerChannel7)  - Filter_7     " & Chr(9) & "[" & txtFilerChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel8.Text <> "" Then
                    Sr = "(txtFilerChannel8)  - Filter_8     " & Chr(9) & "[" & txtFilerChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel9.Text <> "" Then
                    Sr = "(txtFilerChannel9)  - Filter_9     " & Chr(9) & "[" & txtFilerChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel10.Text <> "" Then
                    ' "(txtFilerChannel10)" is only 19 characters. Unlike the Dither, PSlope and
                    ' NSlope rows, a space still remains before the dash from channel 10 on.
                    Sr = "(txtFilerChannel10) - Filter_10    " & Chr(9) & "[" & txtFilerChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel11.Text <> "" Then
                    Sr = "(txtFilerChannel11) - Filter_11    " & Chr(9) & "[" & txtFilerChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel12.Text <> "" Then
                    Sr = "(txtFilerChannel12) - Filter_12    " & Chr(9) & "[" & txtFilerChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel13.Text <> "" Then
                    Sr = "(txtFilerChannel13) - Filter_13    " & Chr(9) & "[" & txtFilerChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel14.Text <> "" Then
                    Sr = "(txtFilerChannel14) - Filter_14    " & Chr(9) & "[" & txtFilerChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel15.Text <> "" Then
                    Sr = "(txtFilerChannel15) - Filter_15    " & Chr(9) & "[" & txtFilerChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel16.Text <> "" Then
                    Sr = "(txtFilerChannel16) - Filter_16    " & Chr(9) & "[" & txtFilerChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel17.Text <> "" Then
                    Sr = "(txtFilerChannel17) - Filter_17    " & Chr(9) & "[" & txtFilerChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel18.Text <> "" Then
                    Sr = "(txtFilerChannel18) - Filter_18    " & Chr(9) & "[" & txtFilerChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel19.Text <> "" Then
                    Sr = "(txtFilerChannel19) - Filter_19    " & Chr(9) & "[" & txtFilerChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtFilerChannel20.Text <> "" Then
                    ' This is the last Filter row, Filter_20, closing the second of the four
                    ' per-channel blocks under PWM Filter/Slope.
                    Sr = "(txtFilerChannel20) - Filter_20    " & Chr(9) & "[" & txtFilerChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' The PSlope block follows after an untitled dashed line, with channels numbered 1
                ' to 20 in both the control name and the label.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtPSlopeChannel1.Text <> "" Then
                    ' "(txtPSlopeChannel1)" is 19 characters plus one space, and "PSlope_1" is 8
                    ' plus 5, keeping the usual 35-character width.
                    Sr = "(txtPSlopeChannel1) - PSlope_1     " & Chr(9) & "[" & txtPSlopeChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel2.Text <> "" Then
                    Sr = "(txtPSlopeChannel2) - PSlope_2     " & Chr(9) & "[" & txtPSlopeChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel3.Text <> "" Then
                    Sr = "(txtPSlopeChannel3) - PSlope_3     " & Chr(9) & "[" & txtPSlopeChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel4.Text <> "" Then
                    Sr = "(txtPSlopeChannel4) - PSlope_4     " & Chr(9) & "[" & txtPSlopeChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel5.Text <> "" Then
                    Sr = "(txtPSlopeChannel5) - PSlope_5     " & Chr(9) & "[" & txtPSlopeChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel6.Text <> "" Then
                    Sr = "(txtPSlopeChannel6) - PSlope_6     " & Chr(9) & "[" & txtPSlopeChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel7.Text <> "" Then
                    Sr = "(txtPSlopeChannel7) - PSlope_7     " & Chr(9) & "[" & txtPSlopeChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel8.Text <> "" Then
                    Sr = "(txtPSlopeChannel8) - PSlope_8     " & Chr(9) & "[" & txtPSlopeChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel9.Text <> "" Then
                    Sr = "(txtPSlopeChannel9) - PSlope_9     " & Chr(9) & "[" & txtPSlopeChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel10.Text <> "" Then
                    ' From channel 10, "(txtPSlopeChannel10)" fills all 20 name characters, so no
                    ' space remains before the dash.
                    Sr = "(txtPSlopeChannel10)- PSlope_10    " & Chr(9) & "[" & txtPSlopeChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel11.Text <> "" Then
                    Sr = "(txtPSlopeChannel11)- PSlope_11    " & Chr(9) & "[" & txtPSlopeChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel12.Text <> "" Then
                    Sr = "(txtPSlopeChannel12)- PSlope_12    " & Chr(9) & "[" & txtPSlopeChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel13.Text <> "" Then
                    Sr = "(txtPSlopeChannel13)- PSlope_13    " & Chr(9) & "[" & txtPSlopeChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel14.Text <> "" Then
                    Sr = "(txtPSlopeChannel14)- PSlope_14    " & Chr(9) & "[" & txtPSlopeChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel15.Text <> "" Then
                    Sr = "(txtPSlopeChannel15)- PSlope_15    " & Chr(9) & "[" & txtPSlopeChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel16.Text <> "" Then
                    Sr = "(txtPSlopeChannel16)- PSlope_16    " & Chr(9) & "[" & txtPSlopeChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel17.Text <> "" Then
                    Sr = "(txtPSlopeChannel17)- PSlope_17    " & Chr(9) & "[" & txtPSlopeChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel18.Text <> "" Then
                    Sr = "(txtPSlopeChannel18)- PSlope_18    " & Chr(9) & "[" & txtPSlopeChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel19.Text <> "" Then
                    Sr = "(txtPSlopeChannel19)- PSlope_19    " & Chr(9) & "[" & txtPSlopeChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtPSlopeChannel20.Text <> "" Then
                    ' This is the last PSlope row. The NSlope block follows after one dashed line.
                    Sr = "(txtPSlopeChannel20)- PSlope_20    " & Chr(9) & "[" & txtPSlopeChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' The NSlope block is the last of the four per-channel groups under the
                ' Filter/Slope header.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtNSlopeChannel1.Text <> "" Then
                    ' NSlope uses the same widths as PSlope: 19 characters plus one space for
                    ' channels 1 to 9, and a full 20 from channel 10.
                    Sr = "(txtNSlopeChannel1) - NSlope_1     " & Chr(9) & "[" & txtNSlopeChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel2.Text <> "" Then
                    Sr = "(txtNSlopeChannel2) - NSlope_2     " & Chr(9) & "[" & txtNSlopeChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel3.Text <> "" Then
                    Sr = "(txtNSlopeChannel3) - NSlope_3     " & Chr(9) & "[" & txtNSlopeChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel4.Text <> "" Then
                    Sr = "(txtNSlopeChannel4) - NSlope_4     " & Chr(9) & "[" & txtNSlopeChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel5.Text <> "" Then
                    Sr = "(txtNSlopeChannel5) - NSlope_5     " & Chr(9) & "[" & txtNSlopeChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel6.Text <> "" Then
                    Sr = "(txtNSlopeChannel6) - NSlope_6     " & Chr(9) & "[" & txtNSlopeChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel7.Text <> "" Then
                    Sr = "(txtNSlopeChannel7) - NSlope_7     " & Chr(9) & "[" & txtNSlopeChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel8.Text <> "" Then
                    Sr = "(txtNSlopeChannel8) - NSlope_8     " & Chr(9) & "[" & txtNSlopeChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel9.Text <> "" Then
                    Sr = "(txtNSlopeChannel9) - NSlope_9     " & Chr(9) & "[" & txtNSlopeChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel10.Text <> "" Then
                    Sr = "(txtNSlopeChannel10)- NSlope_10    " & Chr(9) & "[" & txtNSlopeChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel11.Text <> "" Then
                    Sr = "(txtNSlopeChannel11)- NSlope_11    " & Chr(9) & "[" & txtNSlopeChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel12.Text <> "" Then
                    Sr = "(txtNSlopeChannel12)- NSlope_12    " & Chr(9) & "[" & txtNSlopeChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel13.Text <> "" Then
                    Sr = "(txtNSlopeChannel13)- NSlope_13    " & Chr(9) & "[" & txtNSlopeChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel14.Text <> "" Then
                    Sr = "(txtNSlopeChannel14)- NSlope_14    " & Chr(9) & "[" & txtNSlopeChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel15.Text <> "" Then
                    Sr = "(txtNSlopeChannel15)- NSlope_15    " & Chr(9) & "[" & txtNSlopeChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel16.Text <> "" Then
                    Sr = "(txtNSlopeChannel16)- NSlope_16    " & Chr(9) & "[" & txtNSlopeChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel17.Text <> "" Then
                    Sr = "(txtNSlopeChannel17)- NSlope_17    " & Chr(9) & "[" & txtNSlopeChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel18.Text <> "" Then
                    Sr = "(txtNSlopeChannel18)- NSlope_18    " & Chr(9) & "[" & txtNSlopeChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel19.Text <> "" Then
                    Sr = "(txtNSlopeChannel19)- NSlope_19    " & Chr(9) & "[" & txtNSlopeChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtNSlopeChannel20.Text <> "" Then
                    ' This is the last NSlope row, and with it the last of up to 80 rows under PWM
                    ' Filter/Slope.
                    Sr = "(txtNSlopeChannel20)- NSlope_20    " & Chr(9) & "[" & txtNSlopeChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' The Analog Output labels are padded one character shorter than those in the PWM
                ' sections. For example, "MinDC_1     " is 12 characters while "Par_MinA_1   " is
                ' 13, so the tab lands in a different column. Readers should split rows on the tab
                ' and brackets, not on fixed positions.
                m_SaveFile.WriteLine("------Analog Output------------------------")
                If txtMinDCChannel1.Text <> "" Then
                    ' MinDC rows are 34 characters before the tab. "(txtMinDCChannel1)" is 18
                    ' characters plus 2 spaces, then "- ", then "MinDC_1" at 7 characters plus 5
                    ' spaces, 12 in all.
                    Sr = "(txtMinDCChannel1)  - MinDC_1     " & Chr(9) & "[" & txtMinDCChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel2.Text <> "" Then
                    Sr = "(txtMinDCChannel2)  - MinDC_2     " & Chr(9) & "[" & txtMinDCChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel3.Text <> "" Then
                    Sr = "(txtMinDCChannel3)  - MinDC_3     " & Chr(9) & "[" & txtMinDCChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel4.Text <> "" Then
                    Sr = "(txtMinDCChannel4)  - MinDC_4     " & Chr(9) & "[" & txtMinDCChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel5.Text <> "" Then
                    Sr = "(txtMinDCChannel5)  - MinDC_5     " & Chr(9) & "[" & txtMinDCChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel6.Text <> "" Then
                    Sr = "(txtMinDCChannel6)  - MinDC_6     " & Chr(9) & "[" & txtMinDCChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel7.Text <> "" Then
                    Sr = "(txtMinDCChannel7)  - MinDC_7     " & Chr(9) & "[" & txtMinDCChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel8.Text <> "" Then
                    Sr = "(txtMinDCChannel8)  - MinDC_8     " & Chr(9) & "[" & txtMinDCChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel9.Text <> "" Then
                    Sr = "(txtMinDCChannel9)  - MinDC_9     " & Chr(9) & "[" & txtMinDCChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel10.Text <> "" Then
                    ' "MinDC_10" is 8 characters plus 4 spaces, so the label width stays at 12 for
                    ' two-digit channels.
                    Sr = "(txtMinDCChannel10) - MinDC_10    " & Chr(9) & "[" & txtMinDCChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel11.Text <> "" Then
                    Sr = "(txtMinDCChannel11) - MinDC_11    " & Chr(9) & "[" & txtMinDCChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel12.Text <> "" Then
                    Sr = "(txtMinDCChannel12) - MinDC_12    " & Chr(9) & "[" & txtMinDCChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel13.Text <> "" Then
                    Sr = "(txtMinDCChannel13) - MinDC_13    " & Chr(9) & "[" & txtMinDCChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel14.Text <> "" Then
                    Sr = "(txtMinDCChannel14) - MinDC_14    " & Chr(9) & "[" & txtMinDCChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel15.Text <> "" Then
                    Sr = "(txtMinDCChannel15) - MinDC_15    " & Chr(9) & "[" & txtMinDCChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel16.Text <> "" Then
                    Sr = "(txtMinDCChannel16) - MinDC_16    " & Chr(9) & "[" & txtMinDCChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel17.Text <> "" Then
                    Sr = "(txtMinDCChannel17) - MinDC_17    " & Chr(9) & "[" & txtMinDCChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel18.Text <> "" Then
                    Sr = "(txtMinDCChannel18) - MinDC_18    " & Chr(9) & "[" & txtMinDCChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel19.Text <> "" Then
                    Sr = "(txtMinDCChannel19) - MinDC_19    " & Chr(9) & "[" & txtMinDCChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinDCChannel20.Text <> "" Then
                    ' This is the last MinDC row. Up to 20 MinDC values come before the first
                    ' dashed line of Analog Output.
                    Sr = "(txtMinDCChannel20) - MinDC_20    " & Chr(9) & "[" & txtMinDCChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' The MaxDC block follows after an untitled dashed line, with 20 channels numbered
                ' 1 to 20.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtMaxDCChannel1.Text <> "" Then
                    ' MaxDC uses the same 12-character label width as MinDC, so these rows are
                    ' also 34 characters before the tab.
                    Sr = "(txtMaxDCChannel1)  - MaxDC_1     " & Chr(9) & "[" & txtMaxDCChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel2.Text <> "" Then
                    Sr = "(txtMaxDCChannel2)  - MaxDC_2     " & Chr(9) & "[" & txtMaxDCChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel3.Text <> "" Then
                    Sr = "(txtMaxDCChannel3)  - MaxDC_3     " & Chr(9) & "[" & txtMaxDCChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel4.Text <> "" Then
                    Sr = "(txtMaxDCChannel4)  - MaxDC_4     " & Chr(9) & "[" & txtMaxDCChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel5.Text <> "" Then
                    Sr = "(txtMaxDCChannel5)  - MaxDC_5     " & Chr(9) & "[" & txtMaxDCChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel6.Text <> "" Then
                    Sr = "(txtMaxDCChannel6)  - MaxDC_6     " & Chr(9) & "[" & txtMaxDCChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel7.Text <> "" Then
                    Sr = "(txtMaxDCChannel7)  - MaxDC_7     " & Chr(9) & "[" & txtMaxDCChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel8.Text <> "" Then
                    Sr = "(txtMaxDCChannel8)  - MaxDC_8     " & Chr(9) & "[" & txtMaxDCChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel9.Text <> "" Then
                    Sr = "(txtMaxDCChannel9)  - MaxDC_9     " & Chr(9) & "[" & txtMaxDCChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel10.Text <> "" Then
                    Sr = "(txtMaxDCChannel10) - MaxDC_10    " & Chr(9) & "[" & txtMaxDCChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel11.Text <> "" Then
                    Sr = "(txtMaxDCChannel11) - MaxDC_11    " & Chr(9) & "[" & txtMaxDCChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel12.Text <> "" Then
                    Sr = "(txtMaxDCChannel12) - MaxDC_12    " & Chr(9) & "[" & txtMaxDCChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel13.Text <> "" Then
                    Sr = "(txtMaxDCChannel13) - MaxDC_13    " & Chr(9) & "[" & txtMaxDCChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel14.Text <> "" Then
                    Sr = "(txtMaxDCChannel14) - MaxDC_14    " & Chr(9) & "[" & txtMaxDCChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel15.Text <> "" Then
                    Sr = "(txtMaxDCChannel15) - MaxDC_15    " & Chr(9) & "[" & txtMaxDCChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel16.Text <> "" Then
                    Sr = "(txtMaxDCChannel16) - MaxDC_16    " & Chr(9) & "[" & txtMaxDCChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel17.Text <> "" Then
                    Sr = "(txtMaxDCChannel17) - MaxDC_17    " & Chr(9) & "[" & txtMaxDCChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel18.Text <> "" Then
                    Sr = "(txtMaxDCChannel18) - MaxDC_18    " & Chr(9) & "[" & txtMaxDCChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel19.Text <> "" Then
                    Sr = "(txtMaxDCChannel19) - MaxDC_19    " & Chr(9) & "[" & txtMaxDCChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxDCChannel20.Text <> "" Then
                    ' This is the last MaxDC row. The next two blocks use the wider 13-character
                    ' labels.
                    Sr = "(txtMaxDCChannel20) - MaxDC_20    " & Chr(9) & "[" & txtMaxDCChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' The DCType block follows after an untitled dashed line, with 20 channels
                ' numbered 1 to 20.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtDCTypeChannel1.Text <> "" Then
                    ' The DCType labels return to 13 characters, "DCType_1" plus 5 spaces. DCType
                    ' rows are 35 characters before the tab, one more than the MinDC and MaxDC
                    ' rows.
                    Sr = "(txtDCTypeChannel1) - DCType_1     " & Chr(9) & "[" & txtDCTypeChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel2.Text <> "" Then
                    Sr = "(txtDCTypeChannel2) - DCType_2     " & Chr(9) & "[" & txtDCTypeChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel3.Text <> "" Then
                    Sr = "(txtDCTypeChannel3) - DCType_3     " & Chr(9) & "[" & txtDCTypeChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel4.Text <> "" Then
                    Sr = "(txtDCTypeChannel4) - DCType_4     " & Chr(9) & "[" & txtDCTypeChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel5.Text <> "" Then
                    Sr = "(txtDCTypeChannel5) - DCType_5     " & Chr(9) & "[" & txtDCTypeChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel6.Text <> "" Then
                    Sr = "(txtDCTypeChannel6) - DCType_6     " & Chr(9) & "[" & txtDCTypeChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel7.Text <> "" Then
                    Sr = "(txtDCTypeChannel7) - DCType_7     " & Chr(9) & "[" & txtDCTypeChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel8.Text <> "" Then
                    Sr = "(txtDCTypeChannel8) - DCType_8     " & Chr(9) & "[" & txtDCTypeChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel9.Text <> "" Then
                    Sr = "(txtDCTypeChannel9) - DCType_9     " & Chr(9) & "[" & txtDCTypeChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel10.Text <> "" Then
                    ' "(txtDCTypeChannel10)" fills all 20 name characters, so from channel 10 the
                    ' dash follows the closing parenthesis directly.
                    Sr = "(txtDCTypeChannel10)- DCType_10    " & Chr(9) & "[" & txtDCTypeChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel11.Text <> "" Then
                    Sr = "(txtDCTypeChannel11)- DCType_11    " & Chr(9) & "[" & txtDCTypeChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel12.Text <> "" Then
                    Sr = "(txtDCTypeChannel12)- DCType_12    " & Chr(9) & "[" & txtDCTypeChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel13.Text <> "" Then
                    Sr = "(txtDCTypeChannel13)- DCType_13    " & Chr(9) & "[" & txtDCTypeChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel14.Text <> "" Then
                    Sr = "(txtDCTypeChannel14)- DCType_14    " & Chr(9) & "[" & txtDCTypeChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel15.Text <> "" Then
                    Sr = "(txtDCTypeChannel15)- DCType_15    " & Chr(9) & "[" & txtDCTypeChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel16.Text <> "" Then
                    Sr = "(txtDCTypeChannel16)- DCType_16    " & Chr(9) & "[" & txtDCTypeChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel17.Text <> "" Then
                    Sr = "(txtDCTypeChannel17)- DCType_17    " & Chr(9) & "[" & txtDCTypeChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel18.Text <> "" Then
                    Sr = "(txtDCTypeChannel18)- DCType_18    " & Chr(9) & "[" & txtDCTypeChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel19.Text <> "" Then
                    Sr = "(txtDCTypeChannel19)- DCType_19    " & Chr(9) & "[" & txtDCTypeChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCTypeChannel20.Text <> "" Then
                    ' This is the last DCType row, DCType_20.
                    Sr = "(txtDCTypeChannel20)- DCType_20    " & Chr(9) & "[" & txtDCTypeChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' The zero-point boxes are written under labels spelled DC_Null_1 to DC_Null_20,
                ' not under the control names.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtDCZeroChannel1.Text <> "" Then
                    ' "DC_Null_1" plus 4 spaces is 13 characters, the same label width as DCType.
                    Sr = "(txtDCZeroChannel1) - DC_Null_1    " & Chr(9) & "[" & txtDCZeroChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel2.Text <> "" Then
                    Sr = "(txtDCZeroChannel2) - DC_Null_2    " & Chr(9) & "[" & txtDCZeroChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel3.Text <> "" Then
                    Sr = "(txtDCZeroChannel3) - DC_Null_3    " & Chr(9) & "[" & txtDCZeroChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel4.Text <> "" Then
                    Sr = "(txtDCZeroChannel4) - DC_Null_4    " & Chr(9) & "[" & txtDCZeroChannel4.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel5.Text <> "" Then
                    Sr = "(txtDCZeroChannel5) - DC_Null_5    " & Chr(9) & "[" & txtDCZeroChannel5.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel6.Text <> "" Then
                    Sr = "(txtDCZeroChannel6) - DC_Null_6    " & Chr(9) & "[" & txtDCZeroChannel6.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel7.Text <> "" Then
                    Sr = "(txtDCZeroChannel7) - DC_Null_7    " & Chr(9) & "[" & txtDCZeroChannel7.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel8.Text <> "" Then
                    Sr = "(txtDCZeroChannel8) - DC_Null_8    " & Chr(9) & "[" & txtDCZeroChannel8.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel9.Text <> "" Then
                    Sr = "(txtDCZeroChannel9) - DC_Null_9    " & Chr(9) & "[" & txtDCZeroChannel9.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel10.Text <> "" Then
                    ' "DC_Null_10" plus 3 spaces keeps the 13-character label for two-digit
                    ' channels.
                    Sr = "(txtDCZeroChannel10)- DC_Null_10   " & Chr(9) & "[" & txtDCZeroChannel10.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel11.Text <> "" Then
                    Sr = "(txtDCZeroChannel11)- DC_Null_11   " & Chr(9) & "[" & txtDCZeroChannel11.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel12.Text <> "" Then
                    Sr = "(txtDCZeroChannel12)- DC_Null_12   " & Chr(9) & "[" & txtDCZeroChannel12.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel13.Text <> "" Then
                    Sr = "(txtDCZeroChannel13)- DC_Null_13   " & Chr(9) & "[" & txtDCZeroChannel13.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel14.Text <> "" Then
                    Sr = "(txtDCZeroChannel14)- DC_Null_14   " & Chr(9) & "[" & txtDCZeroChannel14.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel15.Text <> "" Then
                    Sr = "(txtDCZeroChannel15)- DC_Null_15   " & Chr(9) & "[" & txtDCZeroChannel15.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel16.Text <> "" Then
                    Sr = "(txtDCZeroChannel16)- DC_Null_16   " & Chr(9) & "[" & txtDCZeroChannel16.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel17.Text <> "" Then
                    Sr = "(txtDCZeroChannel17)- DC_Null_17   " & Chr(9) & "[" & txtDCZeroChannel17.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel18.Text <> "" Then
                    Sr = "(txtDCZeroChannel18)- DC_Null_18   " & Chr(9) & "[" & txtDCZeroChannel18.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel19.Text <> "" Then
                    Sr = "(txtDCZeroChannel19)- DC_Null_19   " & Chr(9) & "[" & txtDCZeroChannel19.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtDCZeroChannel20.Text <> "" Then
                    ' This is the last DC_Null row. Analog Output holds at most 80 rows: four
                    ' blocks of twenty.
                    Sr = "(txtDCZeroChannel20)- DC_Null_20   " & Chr(9) & "[" & txtDCZeroChannel20.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' Analog Input has four blocks, Imax_n, Imin_n, Imax_p and Imin_p, each with only
                ' four channels numbered 0 to 3. Both the control names and the labels count from
                ' zero here, unlike the output sections, which count from one.
                m_SaveFile.WriteLine("------Analog Input-------------------------")
                If txtMaxNChannel0.Text <> "" Then
                    ' These keys are the same names that read_analoginput_daten and
                    ' write_analoginput_daten pass to read_single_param and write_single_param:
                    ' "Imax_n_" & i for i from 0 to 3 gives Imax_n_0 to Imax_n_3. This handler
                    ' uses the boxes as fields, while those functions find them on TabPage8 by
                    ' name with Controls.Find. Renaming a box therefore breaks this code when it
                    ' is compiled, but breaks the transfer only at run time, where the failed
                    ' lookup is counted as one failure.
                    Sr = "(txtMaxNChannel0)   - Imax_n_0     " & Chr(9) & "[" & txtMaxNChannel0.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxNChannel1.Text <> "" Then
                    Sr = "(txtMaxNChannel1)   - Imax_n_1     " & Chr(9) & "[" & txtMaxNChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxNChannel2.Text <> "" Then
                    Sr = "(txtMaxNChannel2)   - Imax_n_2     " & Chr(9) & "[" & txtMaxNChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxNChannel3.Text <> "" Then
                    Sr = "(txtMaxNChannel3)   - Imax_n_3     " & Chr(9) & "[" & txtMaxNChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' This untitled separator starts the Imin_n block, with channels 0 to 3.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtMinNChannel0.Text <> "" Then
                    ' "(txtMinNChannel0)" is 17 characters plus 3 spaces, and "Imin_n_0" is 8 plus
                    ' 5. The Imin_n block holds at most four rows.
                    Sr = "(txtMinNChannel0)   - Imin_n_0     " & Chr(9) & "[" & txtMinNChannel0.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinNChannel1.Text <> "" Then
                    Sr = "(txtMinNChannel1)   - Imin_n_1     " & Chr(9) & "[" & txtMinNChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinNChannel2.Text <> "" Then
                    Sr = "(txtMinNChannel2)   - Imin_n_2     " & Chr(9) & "[" & txtMinNChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinNChannel3.Text <> "" Then
                    Sr = "(txtMinNChannel3)   - Imin_n_3     " & Chr(9) & "[" & txtMinNChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' This untitled separator starts the Imax_p block, with channels 0 to 3.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtMaxPChannel0.Text <> "" Then
                    ' The export goes block by block: all Imax_n, then Imin_n, Imax_p and Imin_p.
                    ' The transfer functions go channel by channel, and within a channel they
                    ' handle Imin_p before Imax_p. Row order in the report is therefore not the
                    ' transfer order.
                    Sr = "(txtMaxPChannel0)   - Imax_p_0     " & Chr(9) & "[" & txtMaxPChannel0.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxPChannel1.Text <> "" Then
                    Sr = "(txtMaxPChannel1)   - Imax_p_1     " & Chr(9) & "[" & txtMaxPChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxPChannel2.Text <> "" Then
                    Sr = "(txtMaxPChannel2)   - Imax_p_2     " & Chr(9) & "[" & txtMaxPChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMaxPChannel3.Text <> "" Then
                    Sr = "(txtMaxPChannel3)   - Imax_p_3     " & Chr(9) & "[" & txtMaxPChannel3.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                ' This untitled separator starts the Imin_p block, the last of the Analog Input
                ' groups.
                m_SaveFile.WriteLine("-------------------------------------------")
                If txtMinPChannel0.Text <> "" Then
                    ' Imin_p is the fourth and last Analog Input block, channels 0 to 3. In the
                    ' transfer order it comes third within each channel.
                    Sr = "(txtMinPChannel0)   - Imin_p_0     " & Chr(9) & "[" & txtMinPChannel0.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinPChannel1.Text <> "" Then
                    Sr = "(txtMinPChannel1)   - Imin_p_1     " & Chr(9) & "[" & txtMinPChannel1.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinPChannel2.Text <> "" Then
                    Sr = "(txtMinPChannel2)   - Imin_p_2     " & Chr(9) & "[" & txtMinPChannel2.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtMinPChannel3.Text <> "" Then
                    Sr = "(txtMinPChannel3)   - Imin_p_3     " & Chr(9) & "[" & txtMinPChannel3.Text & "]"
                    ' This is the last Analog Input row. The section holds at most sixteen rows:
                    ' four blocks of four.
                    m_SaveFile.WriteLine(Sr)
                End If
                ' The two CAN values are keyed by position: txtCANA is written as CAN_Par_0 and
                ' txtCANB as CAN_Par_1.
                m_SaveFile.WriteLine("------CAN Bus------------------------------")
                If txtCANA.Text <> "" Then
                    ' CAN_Par_0 is the same name that read_canbus_daten and write_canbus_daten use
                    ' with txtCANA, so a report key and the transfer parameter for this box match.
                    Sr = "(txtCANA)           - CAN_Par_0    " & Chr(9) & "[" & txtCANA.Text & "]"
                    m_SaveFile.WriteLine(Sr)
                End If
                If txtCANB.Text <> "" Then
                    Sr = "(txtCANB)           - CAN_Par_1    " & Chr(9) & "[" & txtCANB.Text & "]"
                    ' This is the last possible row in the file. A report always has 29 fixed
                    ' lines: 8 header lines, 9 titled section lines and 12 dashed lines. It holds
                    ' at most 307 value rows: 2 + 20 + 16 + 80 + 11 + 80 + 80 + 16 + 2. That gives
                    ' 29 to 336 lines in all.
                    m_SaveFile.WriteLine(Sr)
                End If
                ' Close flushes the buffered writer. Until this line runs, some rows may exist
                ' only in memory. The message box comes after it, so the file is complete by the
                ' time the user is told it was written.
                m_SaveFile.Close()
                ' Chr(13) & Chr(10) is a CR LF pair. It puts the full path on its own line in the
                ' message box.
                MsgBox("All Values exported in " & Chr(13) & Chr(10) & SaveFileDialog1.FileName)
            End If
        End If
    End Sub

#End Region


End Class
