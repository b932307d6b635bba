Partial Module EmpfParam

    ''' <summary>
    ''' Looks up one PWM option (array 5) or one per-channel dither, filter or slope value
    ''' (arrays 6 to 9, channel n at element n - 1) by name and returns the field chosen by
    ''' StringType, like SelectValues_DCOut.
    ''' </summary>
    Function SelectValues_PWMOpt(StringVal, StringType)
        Dim ArrNr, ElemNr As Integer
        Dim DataType As String
        Dim NonInitVal, SafeInitVal As String
        Dim AckValRead, AckValWrite As Integer
        Dim KeyParam, KeyParamAnswer As Integer
        Dim FileSection, FileName As String
        Dim InfoD As String
        Dim InfoE As String
        Dim Name As String
        Dim Nr As Integer
        Dim ValueFound As Boolean
        ' Appending "" turns a Nothing argument into an empty string, so the InStr and Mid calls
        ' below always work on a string. Channel stays 0 when there is no underscore, and only the
        ' "_n" groups read it.
        Dim Group As String = StringVal & ""
        Dim Channel As Integer = 0

        ' A channel name is the group, "_" and the channel 1 to 20, plain or zero-padded:
        ' "Dither_7" and "Dither_07" pick the same entry, and both become the group "Dither_n".
        If InStr(Group, "_") > 0 Then
            ' Val reads only the leading digits, so "Dither_7x" yields 7. The check on the next
            ' line then rejects it, because "7x" matches neither "7" nor "07".
            Channel = Val(Mid(Group, InStr(Group, "_") + 1))
            ' For example, "Filter_007" gives Channel 7, but "007" is neither "7" nor "07".
            ' "Filter_21" is out of range. Both end up as the empty group and so fall to Case
            ' Else.
            If Channel >= 1 And Channel <= 20 And (Mid(Group, InStr(Group, "_") + 1) = CStr(Channel) Or Mid(Group, InStr(Group, "_") + 1) = Format(Channel, "00")) Then
                ' Any name with a valid channel becomes its prefix plus "n". So "TimeReload_3"
                ' becomes "TimeReload_n", which no Case matches, and it is reported as not found.
                Group = Left(Group, InStr(Group, "_")) & "n"
            Else
                Group = ""
            End If
        End If

        ' The options share one array and their fields; each Case below sets what differs.
        ValueFound = True
        Name = Group
        FileName = Group
        FileSection = "PWM_Options"
        InfoD = Group
        InfoE = Group
        ArrNr = 5
        DataType = "WORD"
        NonInitVal = "65535"
        SafeInitVal = "0"
        AckValRead = 5
        AckValWrite = 5
        KeyParam = 197
        KeyParamAnswer = 195
        Select Case Group
            Case "TimeReload"
                Nr = cv_TimeReload
                ElemNr = 0
            Case "TriggerCount"
                Nr = cv_TriggerCount
                ElemNr = 1
            Case "DitherAmp"
                Nr = cv_DitherAmp
                ElemNr = 2
            Case "DitherFreq"
                Nr = cv_DitherFreq
                ElemNr = 3
            Case "Polarity"
                Nr = cv_Polarity
                ElemNr = 4
            Case "FilterPeriod"
                Nr = cv_FilterPeriod
                ElemNr = 5
            Case "SlopeInc"
                Nr = cv_SlopeInc
                ElemNr = 6
            Case "SlopeDec"
                Nr = cv_SlopeDec
                ElemNr = 7
            Case "MinStep"
                Nr = cv_MinStep
                ElemNr = 8
            Case "SlopeStep"
                Nr = cv_SlopeStep
                ElemNr = 9
            Case "SlopeMax"
                Nr = cv_SlopeMax
                ElemNr = 10
            Case "Dither_n", "Filter_n", "PSlope_n", "NSlope_n"
                ' The cv_ numbers of each group run on by one per channel.
                Select Case Group
                    Case "Dither_n"
                        Nr = cv_Dither_1 + Channel - 1
                        ArrNr = 6
                    Case "Filter_n"
                        Nr = cv_Filter_1 + Channel - 1
                        ArrNr = 7
                    Case "PSlope_n"
                        Nr = cv_PSlope_1 + Channel - 1
                        ArrNr = 8
                    Case Else
                        Nr = cv_NSlope_1 + Channel - 1
                        ArrNr = 9
                End Select
                ' Dropping the trailing "n" and appending the unpadded channel normalises the
                ' name. "NSlope_05" gives Name "NSlope_5", InfoD "NSlope 5", Nr cv_NSlope_1 + 4,
                ' ArrNr 9 and ElemNr 4.
                Name = Left(Group, Len(Group) - 1) & Channel
                FileName = Name
                FileSection = "PWM_Filter_Slope"
                InfoD = Replace(Name, "_", " ")
                InfoE = InfoD
                ' Channels 1 to 20 map to elements 0 to 19 of the group's array.
                ElemNr = Channel - 1
            Case Else
                ' An unknown name clears every string field, puts ArrNr and ElemNr at 255 and
                ' DataType at "NONE", but keeps the same two key values as the found case.
                Nr = 0
                Name = ""
                FileName = ""
                FileSection = ""
                InfoD = ""
                InfoE = ""
                ArrNr = 255
                ElemNr = 255
                DataType = "NONE"
                NonInitVal = ""
                SafeInitVal = ""
                ' Assigning Nothing to an Integer stores 0, so both ack values read as 0 here.
                AckValRead = Nothing
                AckValWrite = Nothing
                KeyParam = 197
                KeyParamAnswer = 195
                ValueFound = False
        End Select

        ' This is set on every call, whatever StringType asks for, so a caller can request any
        ' field and then check this flag.
        ValueFound_PWMOpt = ValueFound

        ' The function has no declared return type, so it hands back an Integer, a String or a
        ' Boolean depending on the field asked for.
        If StringType = "Nr" Then
            SelectValues_PWMOpt = Nr
        ElseIf StringType = "Name" Then
            SelectValues_PWMOpt = Name
        ElseIf StringType = "FileName" Then
            SelectValues_PWMOpt = FileName
        ElseIf StringType = "FileSection" Then
            SelectValues_PWMOpt = FileSection
        ElseIf StringType = "InfoD" Then
            SelectValues_PWMOpt = InfoD
        ElseIf StringType = "InfoE" Then
            SelectValues_PWMOpt = InfoE
        ElseIf StringType = "ArrNr" Then
            SelectValues_PWMOpt = ArrNr
        ElseIf StringType = "ElemNr" Then
            SelectValues_PWMOpt = ElemNr
        ElseIf StringType = "DataType" Then
            SelectValues_PWMOpt = DataType
        ElseIf StringType = "NonInitVal" Then
            SelectValues_PWMOpt = NonInitVal
        ElseIf StringType = "SafeInitVal" Then
            SelectValues_PWMOpt = SafeInitVal
        ElseIf StringType = "AckValRead" Then
            SelectValues_PWMOpt = AckValRead
        ElseIf StringType = "AckValWrite" Then
            SelectValues_PWMOpt = AckValWrite
        ElseIf StringType = "KeyParam" Then
            SelectValues_PWMOpt = KeyParam
        ElseIf StringType = "KeyParamAnswer" Then
            SelectValues_PWMOpt = KeyParamAnswer
        Else
            ' Any StringType not listed above returns the found flag itself, the same value
            ' written to ValueFound_PWMOpt.
            SelectValues_PWMOpt = ValueFound
        End If

    End Function

End Module
