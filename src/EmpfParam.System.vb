' Looks up one property of a named system, radio, channel, time, application, CAN or production
' parameter. SelectValues_System does this in two steps. The first Select Case matches the alias
' in StringVal and fills a full set of locals: number, name, file key and section, German and
' English info text, array and element position, data type, non-init and safe init values, two
' offsets and a key position. The second Select Case returns the one property named by StringType.
' Each call also stores in ValueFound_System whether the alias was recognised. Reading several
' properties of one parameter takes one call per property, and each call repeats the whole lookup.
Partial Module EmpfParam

''' <summary>
''' StringVal is a parameter name or one of its aliases, and StringType names the property to
''' return. Neither has a declared type, so the arguments and the result are Object. The result is
''' an Integer, String or Boolean, depending on StringType. Example: ("TransmPow", "SafeInitVal")
''' returns the string "27", while ("TransmPow", "ElemNr") returns the Integer 2.
''' </summary>
Function SelectValues_System(ByVal StringVal, ByVal StringType)
    'Spalten und Zeilen d. KeyFelder im Leseauftrag
    Const EAddCol = 6
    ' EAddCol and EAddRow, both 6, are the default values returned for AckValRead and AckValWrite.
    ' The application and CAN parameters use 6 - 1 = 5 instead, and the production items use 0.
    Const EAddRow = 6
    ' EKeyCol and EKeyRow, 197 and 195, are returned for KeyParam and KeyParamAnswer by every case
    ' except the production items. The unknown-name case returns them too.
    Const EKeyCol = 197
    Const EKeyRow = 195
    ' i receives the cv_ value of the matched parameter and is what a "Nr" query returns.
    Dim i As Integer
    Dim ArrNr As Integer
    Dim ElemNr As Integer
    Dim Datatype As String
    Dim LabNameP As String
    Dim KeyParamAnswer As String
    Dim Name As String
    Dim FileName As String
    Dim FileSection As String
    Dim InfoD As String
    Dim InfoE As String
    Dim NonInitVal As String
    Dim SafeInitVal As String
    Dim AddColP As Integer
    Dim AddRowP As Integer
    Dim KeyCol As Integer
    Dim KeyRow As Integer
    ' Starts True, and only the Case Else branch sets it False, so any listed alias counts as
    ' found.
    Dim ValueFound As Boolean = True

    ' Each case lists its accepted aliases, and the first matching case sets every local. A name
    ' that no case lists falls through to Case Else.
    Select Case StringVal
        Case "SystemAddress", "SysAddress", "SysAdd"
            i = cv_SysAddress
            Name = "SystemAddress"
            FileName = "SysAddress"
            FileSection = "Address"
            InfoD = "Systemadresse im PRITEVIO-Format"
            InfoE = "System address in PRITEVIO format"

            ' For the items with ArrNr 0, ElemNr rises with the order of the cases, from 0 here up
            ' to 19 for value19.
            ElemNr = 0
            ArrNr = 0
            ' SystemAddress is the only WORD item, and its NonInitVal 65535 is the largest WORD
            ' value, just as 255 is the largest value of the BYTE items below.
            Datatype = "WORD"
            NonInitVal = "65535"
            ' NonInitVal and SafeInitVal are kept as strings, so a caller that needs a number must
            ' convert them. ArrNr, ElemNr and the offsets come back as Integer.
            SafeInitVal = "1"

            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow
            LabNameP = "txtSystemSystemAddress"
            KeyParamAnswer = "-"

        Case "OemCode", "Oem"
            ' OemCode shares the Address section with SystemAddress and follows it as element 1.
            i = cv_OemCode
            Name = "OemCode"
            FileName = "OemCode"
            FileSection = "Address"
            InfoD = "OemCode im PRITEVIO-Format"
            InfoE = "OemCode in PRITEVIO format"

            ElemNr = 1
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "1"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "TransmitPower", "TransmPow"
            i = cv_TransmitPower
            Name = "TransmitPower"
            FileName = "TransmitPower"
            ' Items of different cases share a FileSection and are told apart within it by
            ' FileName.
            FileSection = "Radio Data"
            InfoD = "Sendeleistung"
            InfoE = "Transmit Power"

            ElemNr = 2
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "27"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "ChannelNumber", "ChannelNo"
            ' Nr does not follow the case order. FreqComp, for example, is 4 and comes after the
            ' channel items.
            i = cv_ChannelNo
            ' Name and FileName are set to the short form ChannelNo, whichever alias matched, so a
            ' caller always gets this spelling back.
            Name = "ChannelNo"
            FileName = "ChannelNo"
            FileSection = "Channel Data"
            InfoD = "ChannelNumber"
            InfoE = "ChannelNumber"

            ElemNr = 3
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "1"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "ChannelStart", "ChannelStart", "ChStart"
            i = cv_ChStart
            ' Name and FileName are both the short form, so a query by either alias yields
            ' ChStart.
            Name = "ChStart"
            FileName = "ChStart"
            FileSection = "Channel Data"
            InfoD = "ChannelStart"
            InfoE = "ChannelStart"

            ElemNr = 4
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "1"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "ChannelStop", "ChannelStop", "ChStop"
            i = cv_ChStop
            Name = "ChStop"
            FileName = "ChStop"
            FileSection = "Channel Data"
            InfoD = "ChannelStop"
            InfoE = "ChannelStop"

            ElemNr = 5
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "67"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "ChannelBlockStart", "ChannelBStart", "ChBlockStart"
            i = cv_ChBlockStart
            Name = "ChBlockStart"
            FileName = "ChBlockStart"
            FileSection = "Channel Data"
            InfoD = "ChBlockStart"
            InfoE = "ChBlockStart"

            ElemNr = 6
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "68"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "ChannelBlockStop", "ChannelBStop", "ChBlockStop"
            i = cv_ChBlockStop
            Name = "ChBlockStop"
            FileName = "ChBlockStop"
            FileSection = "Channel Data"
            InfoD = "ChBlockStop"
            InfoE = "ChBlockStop"

            ElemNr = 7
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "68"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "FrequencyCompensation", "FreqComp"
            i = cv_FreqComp
            Name = "FreqComp"
            ' FileName can differ from Name. Here it has a dot, and for RSSI Threshold and BDDS
            ' Release it has a space, so a lookup by file key must use FileName rather than Name.
            FileName = "Freq.Comp"
            FileSection = "Radio Data"
            InfoD = "Frequenzkompensation"
            InfoE = "frequency compensation"

            ElemNr = 8
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "10"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        ' The second alias contains a space and matches only a name written with that space.
        Case "RSSIThreshold", "RSSI Threshold"
            i = cv_RSSI_Threshold
            Name = "RSSI Threshold"
            FileName = "RSSI Threshold"
            FileSection = "Radio Data"
            InfoD = "RSSI Empfangsschwelle"
            InfoE = "RSSI Threshold"

            ElemNr = 9
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "27"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "BDDS_Release", "BDDS"
            i = cv_BDDS_Release
            Name = "BDDS_Release"
            ' FileName has a space where Name has an underscore.
            FileName = "BDDS Release"
            FileSection = "BDDS"
            InfoD = "BDDS (Rueckmeldung)"
            InfoE = "BDDS (Feedback)"

            ElemNr = 10
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "1"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "TimeSquelsh", "SquelshTime", "T_Squelsh"
            i = cv_TimeSquelsh
            Name = "TimeSquelsh"
            FileName = "TimeSquelsh"
            FileSection = "Time Data"
            InfoD = "Squelsh-Zeit"
            InfoE = "Squelsh Time"

            ElemNr = 11
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "3"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "TimeTelegram", "TelegramTime", "T_Tele"
            i = cv_TimeTelegram
            Name = "TimeTelegram"
            FileName = "TimeTelegram"
            FileSection = "Time Data"
            InfoD = "Telegramm-Zeit"
            InfoE = "Telegram Time"

            ElemNr = 12
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            ' TimeTelegram and TimeNotAus both give SafeInitVal "100", while TimeSquelsh gives
            ' "3".
            SafeInitVal = "100"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "TimeNotAus", "TimeNotAus", "T_Notaus"
            i = cv_TimeNotAus
            Name = "TimeNotAus"
            FileName = "TimeNotAus"
            FileSection = "Time Data"
            InfoD = "NotAus-Zeit"
            InfoE = "NotAus Time"

            ElemNr = 13
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "100"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "PhaseCompensation", "PhaseComp"
            i = cv_PhaseComp
            Name = "PhaseComp"
            FileName = "PhaseComp"
            FileSection = "Radio Data"
            InfoD = "Phasenkompensation"
            InfoE = "Phase Compensation"

            ElemNr = 14
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            ' PhaseComp and GainComp both have the safe value "0", unlike the other Radio Data
            ' items.
            SafeInitVal = "0"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "GainCompensation", "GainComp"
            i = cv_GainComp
            Name = "GainComp"
            FileName = "GainComp"
            FileSection = "Radio Data"
            InfoD = "Gewinn-Kompensation"
            InfoE = "Gain Compensation"

            ElemNr = 15
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        ' RadioBaudRate accepts a single spelling only.
        Case "RadioBaudRate"
            i = cv_RadioBaudRate
            Name = "RadioBaudRate"
            FileName = "RadioBaudRate"
            FileSection = "Radio Data"
            InfoD = "Radio BaudRate"
            InfoE = "Radio BaudRate"

            ElemNr = 16
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "2"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "TransceiverMode", "TranscMode"
            i = cv_TranscMode
            Name = "TranscMode"
            FileName = "TranscMode"
            FileSection = "Radio Data"
            InfoD = "TranscMode"
            InfoE = "TranscMode"

            ElemNr = 17
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "2"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow
        ' value18, FreqBand and value19 sit in the "free" section with type BYTE and safe value
        ' "0".
        Case "value18"
            i = cv_value18
            Name = "value18"
            FileName = "value18"
            FileSection = "free"
            InfoD = "value18"
            InfoE = "value18"

            ElemNr = 18
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "FreqBand"
            i = cv_FreqBand
            Name = "FreqBand"
            FileName = "FreqBand"
            FileSection = "free"
            InfoD = "Frequenzband"
            InfoE = "Frequency Band"

            ElemNr = 18
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow
        Case "value19"
            i = cv_value19
            Name = "value19"
            FileName = "value19"
            FileSection = "free"
            InfoD = "RSSI Empfangsschwelle"
            InfoE = "RSSI Threshold"

            ElemNr = 19
            ArrNr = 0
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol
            AddRowP = EAddRow
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        ' Each application parameter accepts three spellings, for example AppliPar_3, AppPar_3 and
        ' AppPar03. All three give back Name and FileName AppPar_3.
        Case "AppliPar_0", "AppPar_0", "AppPar00"
            i = cv_AppPar_0
            Name = "AppPar_0"
            FileName = "AppPar_0"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 0"
            InfoE = "Application Parameter 0"

            ' ElemNr equals the parameter's own index, so "AppPar03" gives ArrNr 18 and ElemNr 3.
            ElemNr = 0
            ' All sixteen application parameters share this ArrNr and are told apart by ElemNr.
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            ' These offsets are one less than the defaults, 6 - 1 = 5, for both AckValRead and
            ' AckValWrite.
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_1", "AppPar_1", "AppPar01"
            i = cv_AppPar_1
            Name = "AppPar_1"
            FileName = "AppPar_1"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 1"
            InfoE = "Application Parameter 1"

            ElemNr = 1
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_2", "AppPar_2", "AppPar02"
            i = cv_AppPar_2
            Name = "AppPar_2"
            FileName = "AppPar_2"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 2"
            InfoE = "Application Parameter 2"

            ElemNr = 2
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_3", "AppPar_3", "AppPar03"
            i = cv_AppPar_3
            Name = "AppPar_3"
            FileName = "AppPar_3"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 3"
            InfoE = "Application Parameter 3"

            ElemNr = 3
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_4", "AppPar_4", "AppPar04"
            i = cv_AppPar_4
            Name = "AppPar_4"
            FileName = "AppPar_4"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 4"
            InfoE = "Application Parameter 4"

            ElemNr = 4
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_5", "AppPar_5", "AppPar05"
            i = cv_AppPar_5
            Name = "AppPar_5"
            FileName = "AppPar_5"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 5"
            InfoE = "Application Parameter 5"

            ElemNr = 5
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_6", "AppPar_6", "AppPar06"
            i = cv_AppPar_6
            Name = "AppPar_6"
            FileName = "AppPar_6"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 6"
            InfoE = "Application Parameter 6"

            ElemNr = 6
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_7", "AppPar_7", "AppPar07"
            i = cv_AppPar_7
            Name = "AppPar_7"
            FileName = "AppPar_7"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 7"
            InfoE = "Application Parameter 7"

            ElemNr = 7
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_8", "AppPar_8", "AppPar08"
            i = cv_AppPar_8
            Name = "AppPar_8"
            FileName = "AppPar_8"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 8"
            InfoE = "Application Parameter 8"

            ElemNr = 8
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_9", "AppPar_9", "AppPar09"
            i = cv_AppPar_9
            Name = "AppPar_9"
            FileName = "AppPar_9"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 9"
            InfoE = "Application Parameter 9"

            ElemNr = 9
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_10", "AppPar_10", "AppPar10"
            i = cv_AppPar_10
            Name = "AppPar_10"
            FileName = "AppPar_10"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 10"
            InfoE = "Application Parameter 10"

            ElemNr = 10
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_11", "AppPar_11", "AppPar11"
            i = cv_AppPar_11
            Name = "AppPar_11"
            FileName = "AppPar_11"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 11"
            InfoE = "Application Parameter 11"

            ElemNr = 11
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_12", "AppPar_12", "AppPar12"
            i = cv_AppPar_12
            Name = "AppPar_12"
            FileName = "AppPar_12"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 12"
            InfoE = "Application Parameter 12"

            ElemNr = 12
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_13", "AppPar_13", "AppPar13"
            i = cv_AppPar_13
            Name = "AppPar_13"
            FileName = "AppPar_13"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 13"
            InfoE = "Application Parameter 13"

            ElemNr = 13
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_14", "AppPar_14", "AppPar14"
            i = cv_AppPar_14
            Name = "AppPar_14"
            FileName = "AppPar_14"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 14"
            InfoE = "Application Parameter 14"

            ElemNr = 14
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "AppliPar_15", "AppPar_15", "AppPar15"
            i = cv_AppPar_15
            Name = "AppPar_15"
            FileName = "AppPar_15"
            FileSection = "APPLI_Par"
            InfoD = "Application Parameter 15"
            InfoE = "Application Parameter 15"

            ' AppPar_15 is the last one, so ElemNr runs from 0 to 15 under ArrNr 18.
            ElemNr = 15
            ArrNr = 18
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        ' The two CAN parameters form their own array under ArrNr 15, as elements 0 and 1.
        Case "CAN_Par_0"
            ' Each CAN name has one spelling. Its FileName drops the underscore before the index,
            ' as in Can_par0.
            i = cv_Can_par0
            Name = "CAN_Par_0"
            FileName = "Can_par0"
            FileSection = "CAN_BUS_Par"
            InfoD = "CAN Bus Parameter 0"
            InfoE = "CAN Bus Parameter 0"

            ElemNr = 0
            ArrNr = 15
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            ' The CAN items use the same reduced offsets of 5 as the application parameters.
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        Case "CAN_Par_1"
            i = cv_Can_par1
            Name = "CAN_Par_1"
            FileName = "Can_par1"
            FileSection = "CAN_BUS_Par"
            InfoD = "CAN Bus Parameter 1"
            InfoE = "CAN Bus Parameter 1"

            ElemNr = 1
            ArrNr = 15
            Datatype = "BYTE"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = EAddCol - 1
            AddRowP = EAddRow - 1
            KeyCol = EKeyCol
            KeyRow = EKeyRow

        ' Production items do not use the EAdd and EKey constants. Both offsets are 0 and the key
        ' position is their own. ProdDate is the only one with ArrNr 1.
        Case "ProdDate"
            i = cv_ProdDate
            Name = "ProdDate"
            FileName = "ProdDate"
            FileSection = "Prod_Par"
            InfoD = "Produktionsdatum"
            InfoE = "Production Date"

            ElemNr = 0
            ArrNr = 1
            ' The Datatype strings SPECIAL_3, SPECIAL_4 and SPECIAL_14 are returned as they stand,
            ' and this function gives them no further meaning.
            Datatype = "SPECIAL_3"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = 0
            AddRowP = 0
            ' ProdDate and ProdNr share key column 215 and key row 217.
            KeyCol = 215
            KeyRow = 217
        Case "ProdNr"
            i = cv_ProdNr
            Name = "ProdNr"
            FileName = "ProdNr"
            FileSection = "Prod_Par"
            InfoD = "Produktionsnummer"
            InfoE = "Production Number"

            ElemNr = 0
            ArrNr = 0
            Datatype = "SPECIAL_4"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = 0
            AddRowP = 0
            KeyCol = 215
            KeyRow = 217
        Case "HWCode"
            i = cv_HW_Code
            Name = "HWCode"
            FileName = "HWCode"
            ' HWCode is in the same Prod_Par section as ProdDate and ProdNr and, like them, has
            ' offsets of 0.
            FileSection = "Prod_Par"
            InfoD = "Hardware Code"
            InfoE = "Hardware Code"

            ElemNr = 0
            ArrNr = 0
            Datatype = "SPECIAL_14"
            NonInitVal = "255"
            SafeInitVal = "0"
            AddColP = 0
            AddRowP = 0
            KeyCol = 201
            ' HWCode has a key column and key row of its own, unlike the other production items.
            KeyRow = 199

        Case Else
            ' For an unknown name, a "Nr" query returns 0 and the name, file and info fields
            ' return empty strings.
            i = 0
            Name = ""
            FileName = ""
            FileSection = ""
            InfoD = ""
            InfoE = ""
            ' An unknown name gets 255 for both ArrNr and ElemNr.
            ArrNr = 255
            ElemNr = 255
            ' "NONE" is the only non-empty text field returned for an unknown name.
            Datatype = "NONE"
            NonInitVal = ""
            SafeInitVal = ""
            AddColP = 0
            AddRowP = 0
            ' The unknown case still returns key position 197/195 and offsets 0. A KeyParam or
            ' AckValRead result alone therefore cannot show a miss, and the caller has to check
            ' ValueFound.
            KeyCol = EKeyCol
            KeyRow = EKeyRow
            ValueFound = False
    End Select
    ' This is written on every call, whatever StringType asks for. After any query,
    ' ValueFound_System tells whether StringVal was recognised, until the next call overwrites it.
    ValueFound_System = ValueFound

    ' Only one property leaves the function, and every other value computed above is discarded.
    Select Case StringType
        Case "Nr"
            ' A "Nr" query returns the cv_ value taken into i, or 0 for an unknown name.
            SelectValues_System = i
        Case "Name"
            SelectValues_System = Name
        Case "FileName"
            SelectValues_System = FileName
        Case "FileSection"
            SelectValues_System = FileSection
        Case "InfoD"
            SelectValues_System = InfoD
        Case "InfoE"
            SelectValues_System = InfoE
        Case "ArrNr"
            ' For "AppPar03" this returns 18, and for any item with ArrNr 0 it returns 0.
            SelectValues_System = ArrNr
        Case "ElemNr"
            SelectValues_System = ElemNr
        Case "DataType"
            SelectValues_System = Datatype
        Case "NonInitVal"
            SelectValues_System = NonInitVal
        Case "SafeInitVal"
            SelectValues_System = SafeInitVal
        ' The property names do not match the locals: AckValRead returns AddColP, AckValWrite
        ' returns AddRowP, KeyParam returns KeyCol and KeyParamAnswer returns KeyRow. For
        ' "AppPar05", AckValRead gives 5 and KeyParam gives 197.
        Case "AckValRead"
            SelectValues_System = AddColP
        Case "AckValWrite"
            SelectValues_System = AddRowP
        Case "KeyParam"
            SelectValues_System = KeyCol
        Case "KeyParamAnswer"
            SelectValues_System = KeyRow
        ' Returns the same flag that was just stored in ValueFound_System for this call.
        Case "ValueFound"
            SelectValues_System = ValueFound
        ' An unrecognised StringType also returns the found flag, so a misspelt property name
        ' yields True or False instead of raising an error.
        Case Else
            SelectValues_System = ValueFound
    End Select
End Function

End Module
