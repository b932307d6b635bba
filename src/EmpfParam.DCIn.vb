' Looks up the fixed descriptor of sixteen DC input parameters: four groups (Imax_n, Imin_n,
' Imin_p, Imax_p) of four channels numbered 0 to 3. SelectValues_DCIn takes a parameter key and
' the name of one field. It fills every field for that key, records in ValueFound_DCIn whether the
' key matched, and then returns only the field that was asked for. A caller that needs several
' fields of one parameter calls it once per field. Each of those calls overwrites ValueFound_DCIn.
Partial Module EmpfParam


    ''' <summary>
    ''' Both parameters and the return value are untyped, so they are Object: text fields come back
    ''' as String, numeric fields as Integer and the match flag as Boolean. Example: ("Imax_p_1",
    ''' "ArrNr") returns 22, and ("Imax_p_1", "FileSection") returns "IMAX_P_Par".
    ''' </summary>
    Function SelectValues_DCIn(StringVal, StringType)

        Dim Nr As Integer
        Dim Name, FileName, FileSection, InfoD, InfoE As String
        Dim ArrNr, ElemNr As Integer
        Dim DataType, NonInitVal, SafeInitVal As String
        Dim AckValRead, AckValWrite As Integer
        Dim KeyParam, KeyParamAnswer As Integer
        Dim ValueFound As Boolean
        ' Starts as True, and only the Case Else branch clears it, so any listed key counts as
        ' found.
        ValueFound = True


        ' Every field is assigned in each branch, so the selector below never reads an unset
        ' local. Within a group, the entries share FileSection and ArrNr, and ElemNr is the
        ' channel digit at the end of the key. Example: "Imin_p_2" gives ArrNr 21, ElemNr 2 and
        ' FileSection "IMIN_P_Par".
        Select Case StringVal

            Case "Imax_n_0"
                ' Nr is the only field taken from a cv_ constant rather than a literal. Name and
                ' FileName repeat the key text exactly, so adding an entry means keeping all three
                ' in step.
                Nr = cv_Imax_n_0
                Name = "Imax_n_0"
                FileName = "Imax_n_0"
                FileSection = "IMAX_N_Par"
                InfoD = "ADC I Max Negativ 0"
                InfoE = "ADC I Max Negativ 0"
                ArrNr = 19
                ElemNr = 0
                ' All sixteen entries are 16-bit WORD values. NonInitVal is "65535", which is the
                ' all-ones WORD value, while SafeInitVal is "0". Both are kept as strings rather
                ' than numbers.
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                ' Both acknowledge values, plus KeyParam 197 and KeyParamAnswer 195, are the same
                ' in every listed entry, so no channel is told apart by them.
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imax_n_1"
                Nr = cv_Imax_n_1
                Name = "Imax_n_1"
                FileName = "Imax_n_1"
                FileSection = "IMAX_N_Par"
                InfoD = "ADC I Max Negativ 1"
                InfoE = "ADC I Max Negativ 1"
                ArrNr = 19
                ElemNr = 1
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imax_n_2"
                Nr = cv_Imax_n_2
                Name = "Imax_n_2"
                FileName = "Imax_n_2"
                FileSection = "IMAX_N_Par"
                InfoD = "ADC I Max Negativ 2"
                InfoE = "ADC I Max Negativ 2"
                ArrNr = 19
                ElemNr = 2
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imax_n_3"
                Nr = cv_Imax_n_3
                Name = "Imax_n_3"
                FileName = "Imax_n_3"
                FileSection = "IMAX_N_Par"
                InfoD = "ADC I Max Negativ 3"
                InfoE = "ADC I Max Negativ 3"
                ArrNr = 19
                ElemNr = 3
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imin_n_0"
                Nr = cv_Imin_n_0
                Name = "Imin_n_0"
                FileName = "Imin_n_0"
                FileSection = "IMIN_N_Par"
                InfoD = "ADC I Min Negativ 0"
                InfoE = "ADC I Min Negativ 0"
                ' This uses array 20, not the 19 that the Imax_n entries use.
                ArrNr = 20
                ElemNr = 0
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imin_n_1"
                Nr = cv_Imin_n_1
                Name = "Imin_n_1"
                FileName = "Imin_n_1"
                FileSection = "IMIN_N_Par"
                InfoD = "ADC I Min Negativ 1"
                InfoE = "ADC I Min Negativ 1"
                ArrNr = 20
                ElemNr = 1
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imin_n_2"
                Nr = cv_Imin_n_2
                Name = "Imin_n_2"
                FileName = "Imin_n_2"
                FileSection = "IMIN_N_Par"
                InfoD = "ADC I Min Negativ 2"
                InfoE = "ADC I Min Negativ 2"
                ArrNr = 20
                ElemNr = 2
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imin_n_3"
                Nr = cv_Imin_n_3
                Name = "Imin_n_3"
                FileName = "Imin_n_3"
                FileSection = "IMIN_N_Par"
                InfoD = "ADC I Min Negativ 3"
                InfoE = "ADC I Min Negativ 3"
                ArrNr = 20
                ElemNr = 3
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imin_p_0"
                Nr = cv_Imin_p_0
                Name = "Imin_p_0"
                FileName = "Imin_p_0"
                FileSection = "IMIN_P_Par"
                InfoD = "ADC I Min Positiv 0"
                InfoE = "ADC I Min Positiv 0"
                ' Imin_p entries use array 21. The channel index still restarts at 0 in the new
                ' array.
                ArrNr = 21
                ElemNr = 0
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imin_p_1"
                Nr = cv_Imin_p_1
                Name = "Imin_p_1"
                FileName = "Imin_p_1"
                FileSection = "IMIN_P_Par"
                InfoD = "ADC I Min Positiv 1"
                InfoE = "ADC I Min Positiv 1"
                ArrNr = 21
                ElemNr = 1
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imin_p_2"
                Nr = cv_Imin_p_2
                Name = "Imin_p_2"
                FileName = "Imin_p_2"
                FileSection = "IMIN_P_Par"
                InfoD = "ADC I Min Positiv 2"
                InfoE = "ADC I Min Positiv 2"
                ArrNr = 21
                ElemNr = 2
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imin_p_3"
                Nr = cv_Imin_p_3
                Name = "Imin_p_3"
                FileName = "Imin_p_3"
                FileSection = "IMIN_P_Par"
                InfoD = "ADC I Min Positiv 3"
                InfoE = "ADC I Min Positiv 3"
                ArrNr = 21
                ElemNr = 3
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            ' Imax_p entries use array 22, which closes the run of arrays 19 to 22 that the four
            ' groups occupy.
            Case "Imax_p_0"
                Nr = cv_Imax_p_0
                Name = "Imax_p_0"
                FileName = "Imax_p_0"
                FileSection = "IMAX_P_Par"
                InfoD = "ADC I Max Positiv 0"
                InfoE = "ADC I Max Positiv 0"
                ArrNr = 22
                ElemNr = 0
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imax_p_1"
                Nr = cv_Imax_p_1
                Name = "Imax_p_1"
                FileName = "Imax_p_1"
                FileSection = "IMAX_P_Par"
                InfoD = "ADC I Max Positiv 1"
                InfoE = "ADC I Max Positiv 1"
                ArrNr = 22
                ElemNr = 1
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imax_p_2"
                Nr = cv_Imax_p_2
                Name = "Imax_p_2"
                FileName = "Imax_p_2"
                FileSection = "IMAX_P_Par"
                InfoD = "ADC I Max Positiv 2"
                InfoE = "ADC I Max Positiv 2"
                ArrNr = 22
                ElemNr = 2
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            Case "Imax_p_3"
                Nr = cv_Imax_p_3
                Name = "Imax_p_3"
                FileName = "Imax_p_3"
                FileSection = "IMAX_P_Par"
                InfoD = "ADC I Max Positiv 3"
                InfoE = "ADC I Max Positiv 3"
                ArrNr = 22
                ElemNr = 3
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195

            ' An unknown key, including a key with different capitalisation when string comparison
            ' is binary, ends here. Nr becomes 0, the text fields become empty, ArrNr and ElemNr
            ' become 255 and DataType becomes "NONE".
            Case Else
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
                AckValRead = 0
                AckValWrite = 0
                ' KeyParam and KeyParamAnswer keep the same 197 and 195 that real entries use, so
                ' a request for either field gives no sign that the key was missing. Only the
                ' ValueFound result or ValueFound_DCIn tells a caller that.
                KeyParam = 197
                KeyParamAnswer = 195
                ValueFound = False
        End Select

        ' The flag is stored outside the function so that a caller who asked for some other field
        ' can still check whether the key matched. It holds the result of the latest call only.
        ValueFound_DCIn = ValueFound


        ' The field name is matched as exact text against fifteen attribute names plus
        ' "ValueFound". A field name that matches none of them falls through to the final Else and
        ' returns the match flag.
        If StringType = "Nr" Then
            SelectValues_DCIn = Nr
        ElseIf StringType = "Name" Then
            SelectValues_DCIn = Name
        ElseIf StringType = "FileName" Then
            SelectValues_DCIn = FileName
        ElseIf StringType = "FileSection" Then
            SelectValues_DCIn = FileSection
        ElseIf StringType = "InfoD" Then
            SelectValues_DCIn = InfoD
        ElseIf StringType = "InfoE" Then
            SelectValues_DCIn = InfoE
        ElseIf StringType = "ArrNr" Then
            ' ArrNr and ElemNr come back boxed as Integer. For an unknown key both are 255, so a
            ' caller that indexes with them without first checking the match flag gets 255 instead
            ' of an error.
            SelectValues_DCIn = ArrNr
        ElseIf StringType = "ElemNr" Then
            SelectValues_DCIn = ElemNr
        ElseIf StringType = "DataType" Then
            SelectValues_DCIn = DataType
        ElseIf StringType = "NonInitVal" Then
            SelectValues_DCIn = NonInitVal
        ElseIf StringType = "SafeInitVal" Then
            SelectValues_DCIn = SafeInitVal
        ElseIf StringType = "AckValRead" Then
            SelectValues_DCIn = AckValRead
        ElseIf StringType = "AckValWrite" Then
            SelectValues_DCIn = AckValWrite
        ElseIf StringType = "KeyParam" Then
            SelectValues_DCIn = KeyParam
        ElseIf StringType = "KeyParamAnswer" Then
            SelectValues_DCIn = KeyParamAnswer
        ElseIf StringType = "ValueFound" Then
            ' Returns the Boolean match flag, which is the same value just written to
            ' ValueFound_DCIn.
            SelectValues_DCIn = ValueFound
        Else
            ' An unrecognised field name still returns a Boolean. Example: ("Imax_p_1", "Typo")
            ' gives True, and ("Foo", "Typo") gives False, so a misspelled field looks like a
            ' valid answer rather than an error.
            SelectValues_DCIn = ValueFound
        End If

    End Function

End Module
