Partial Module EmpfParam

    ''' <summary>
    ''' Looks up one DC output parameter by name and returns a single field of it, chosen by
    ''' StringType. Both arguments and the result are untyped, so the caller must convert the
    ''' result. Nr, ArrNr, ElemNr, AckValRead, AckValWrite, KeyParam and KeyParamAnswer are Integer,
    ''' ValueFound is Boolean, and the rest are String. The eighty entries cover twenty channels in
    ''' each of four groups: MinDC, MaxDC, DCType and DC_Null. Reading several fields of one
    ''' parameter takes one call per field, and each call runs the whole Select Case again.
    ''' </summary>
    Function SelectValues_DCOut(StringVal, StringType)
        ' String variables for Param-Commands
        Dim ArrNr, ElemNr As Integer
        ' DataType comes back as plain text: "BYTE" or "WORD" for a listed name and "NONE" for an
        ' unknown one. In this function it settles the other width-related fields. A BYTE entry
        ' carries NonInitVal "255" and acknowledge values of 5, and a WORD entry carries "65535"
        ' and 6. A caller that switches on it should also handle "NONE".
        Dim DataType As String
        ' Both initial values are stored as text, so the Object returned for them holds a String.
        ' A caller that compares one with a number read from the device must convert it first. For
        ' example, "65535" from a zero-point entry must become 65535 before it can be matched. On
        ' a miss both are empty strings, and CInt of an empty string raises an exception.
        Dim NonInitVal, SafeInitVal As String
        ' The acknowledge values come back as Integer. In each listed branch the read and write
        ' values are equal, so one parameter expects the same acknowledge in both directions. That
        ' value is 5 in the MinDC, MaxDC and DCType groups and 6 in the DC_Null group. On a miss
        ' both end up as 0.
        Dim AckValRead, AckValWrite As Integer
        ' These are declared Integer, so the caller receives 197 or 195 boxed as Integer, not as a
        ' byte. No branch gives them other values, so asking for either field returns the same
        ' number whatever StringVal is.
        Dim KeyParam, KeyParamAnswer As Integer
        ' Each group writes one fixed FileSection: Par_MIN_DC, Par_MAX_DC, Par_DC_Type or
        ' Par_DC_Zero. FileName is the key inside that section. A caller that reads or writes the
        ' settings file needs both, which takes two separate calls with the same StringVal. On a
        ' miss both come back as empty strings.
        Dim FileSection, FileName As String
        ' The description texts follow a group-specific format. MinDC and MaxDC use the stem, a
        ' space and the unpadded channel, as in "MaxDC 7". DCType repeats the padded Name, as in
        ' "DCType_07". DC_Null uses a spelled-out phrase.
        Dim InfoD As String
        Dim InfoE As String
        ' Name holds the canonical spelling the function stores, which is not always the spelling
        ' the caller passed. "MinDC_01" returns Name "MinDC_1", and "DCType_1" returns
        ' "DCType_01". Both spellings are case labels, so passing the returned Name back in
        ' selects the same entry again.
        Dim Name As String
        ' Nr is copied from the cv_ value with the same stem and the unpadded channel number; for
        ' example, "DCType_07" takes cv_DCType_7. No arithmetic is done on it here. On a miss Nr
        ' is 0. Whether 0 can also be a real cv_ value is not decided here, so ValueFound is the
        ' test to use.
        Dim Nr As Integer
        ' This flag belongs to the current call only. After the Select Case it is copied into
        ' ValueFound_DCOut, so the outcome of the lookup outlives the call even when the field
        ' returned is something else.
        Dim ValueFound As Boolean
        ' ValueFound starts True and only the Case Else clears it, so any listed name counts as
        ' found.
        ValueFound = True
        ' When StringVal holds a String, it is compared with the string labels, and the first Case
        ' whose label list contains an equal text wins. Each label belongs to one group only,
        ' because the stems MinDC, MaxDC, DCType and DC_Null differ, so reordering the Case blocks
        ' changes no result. Under the default binary comparison, letter case must match:
        ' "mindc_1" reaches Case Else.
        Select Case StringVal
            ' Each parameter accepts its channel number with or without a leading zero, so
            ' "MinDC_1" and "MinDC_01" pick the same entry. In the MinDC and MaxDC groups, Name
            ' always holds the unpadded form.
            Case "MinDC_1", "MinDC_01"
                ' Every branch sets all fourteen fields. A field left out of a branch would return
                ' the local's default instead of a setting: 0 for the Integer fields and Nothing
                ' for the String fields.
                Nr = cv_MinDC_1
                ' Name keeps the unpadded form even when the caller passed "MinDC_01". Comparing
                ' the returned Name with the argument can therefore fail although the lookup
                ' succeeded.
                Name = "MinDC_1"
                ' FileName and FileSection give the key and section under which the value is kept
                ' in the settings file. In this group FileName equals Name; in the DCType and
                ' DC_Null groups it does not.
                FileName = "MinDC_1"
                ' All twenty MinDC channels share this single section. Inside it, only FileName
                ' tells the channels apart.
                FileSection = "Par_MIN_DC"
                ' The description has a space where Name has an underscore. Passing "MinDC 1" back
                ' as StringVal would not match any label and would reach Case Else.
                InfoD = "MinDC 1"
                InfoE = "MinDC 1"
                ' ArrNr selects the block shared by all twenty MinDC channels, and ElemNr selects
                ' the slot within it. Where a literal is used, channel n takes element n minus 1,
                ' so MinDC_1 is element 0 and MinDC_10 is element 9.
                ArrNr = 16
                ' Channel 1 maps to element 0, the first slot of block 16.
                ElemNr = 0
                ' Every BYTE entry pairs a NonInitVal of 255, the largest unsigned byte value,
                ' with a SafeInitVal of 0 and uses 5 for both acknowledge values.
                DataType = "BYTE"
                ' 255 is the largest value a BYTE can hold. It is stored as text, so a conversion
                ' is needed before it can be compared with a byte read from the block.
                NonInitVal = "255"
                SafeInitVal = "0"
                ' Read and write acknowledge share the value 5 here, as they do in each BYTE
                ' branch below.
                AckValRead = 5
                AckValWrite = 5
                ' KeyParam and KeyParamAnswer are 197 and 195 for every entry in this function,
                ' the fallback included. They never tell parameters apart; ArrNr and ElemNr do.
                KeyParam = 197
                KeyParamAnswer = 195
                Dim txtMinDC As String = "txtMinDC"

            ' Both "MinDC_2" and "MinDC_02" reach this branch. Trace:
            ' SelectValues_DCOut("MinDC_02", "ElemNr") matches here, sets ValueFound_DCOut to True
            ' and returns 1.
            Case "MinDC_2", "MinDC_02"
                Nr = cv_MinDC_2
                Name = "MinDC_2"
                FileName = "MinDC_2"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 2"
                InfoE = "MinDC 2"
                ArrNr = 16
                ' Channel 2 minus 1 gives element 1.
                ElemNr = 1
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
                Dim txtMinDC As String = "txtMinDC"

            ' Trace of a field that does not vary within the group: SelectValues_DCOut("MinDC_3",
            ' "FileSection") returns "Par_MIN_DC", the same text as for any other MinDC channel.
            ' Only FileName, Name, Nr, the descriptions and ElemNr change from branch to branch.
            Case "MinDC_3", "MinDC_03"
                Nr = cv_MinDC_3
                Name = "MinDC_3"
                FileName = "MinDC_3"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 3"
                InfoE = "MinDC 3"
                ArrNr = 16
                ' Channel 3 takes element 2.
                ElemNr = 2
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' Channel 4 follows the same rule: "MinDC_04" and "MinDC_4" both land here, and ElemNr
            ' comes back as 3.
            Case "MinDC_4", "MinDC_04"
                Nr = cv_MinDC_4
                Name = "MinDC_4"
                FileName = "MinDC_4"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 4"
                InfoE = "MinDC 4"
                ArrNr = 16
                ElemNr = 3
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_5", "MinDC_05"
                Nr = cv_MinDC_5
                Name = "MinDC_5"
                FileName = "MinDC_5"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 5"
                InfoE = "MinDC 5"
                ArrNr = 16
                ' Channel 5 minus 1 gives element 4 of block 16.
                ElemNr = 4
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_6", "MinDC_06"
                Nr = cv_MinDC_6
                Name = "MinDC_6"
                FileName = "MinDC_6"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 6"
                InfoE = "MinDC 6"
                ArrNr = 16
                ElemNr = 5
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_7", "MinDC_07"
                Nr = cv_MinDC_7
                Name = "MinDC_7"
                FileName = "MinDC_7"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 7"
                InfoE = "MinDC 7"
                ArrNr = 16
                ElemNr = 6
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_8", "MinDC_08"
                Nr = cv_MinDC_8
                Name = "MinDC_8"
                FileName = "MinDC_8"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 8"
                InfoE = "MinDC 8"
                ArrNr = 16
                ElemNr = 7
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' This is the last MinDC branch whose two labels are different texts. "MinDC_09" and
            ' "MinDC_9" both return ElemNr 8 and Name "MinDC_9".
            Case "MinDC_9", "MinDC_09"
                Nr = cv_MinDC_9
                Name = "MinDC_9"
                FileName = "MinDC_9"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 9"
                InfoE = "MinDC 9"
                ArrNr = 16
                ElemNr = 8
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' From channel 10 on, the padded and unpadded forms are the same text, so both labels
            ' in this Case are equal.
            Case "MinDC_10", "MinDC_10"
                ' For two-digit channels Nr, Name and FileName all use the plain channel number,
                ' which is also the only spelling accepted.
                Nr = cv_MinDC_10
                Name = "MinDC_10"
                FileName = "MinDC_10"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 10"
                InfoE = "MinDC 10"
                ArrNr = 16
                ' The slot index stays one below the channel past two digits: channel 10 is
                ' element 9. Padding in the name has no effect on the slot.
                ElemNr = 9
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_11", "MinDC_11"
                Nr = cv_MinDC_11
                Name = "MinDC_11"
                FileName = "MinDC_11"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 11"
                InfoE = "MinDC 11"
                ArrNr = 16
                ' Channel n takes element n - 1, the same in all four groups: MinDC, MaxDC, DCType
                ' and DC_Null.
                ElemNr = 10
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_12", "MinDC_12"
                Nr = cv_MinDC_12
                Name = "MinDC_12"
                FileName = "MinDC_12"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 12"
                InfoE = "MinDC 12"
                ArrNr = 16
                ' Channel 12 takes element 11.
                ElemNr = 11
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_13", "MinDC_13"
                Nr = cv_MinDC_13
                Name = "MinDC_13"
                FileName = "MinDC_13"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 13"
                InfoE = "MinDC 13"
                ArrNr = 16
                ElemNr = 12
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_14", "MinDC_14"
                Nr = cv_MinDC_14
                Name = "MinDC_14"
                FileName = "MinDC_14"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 14"
                InfoE = "MinDC 14"
                ArrNr = 16
                ElemNr = 13
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_15", "MinDC_15"
                Nr = cv_MinDC_15
                Name = "MinDC_15"
                FileName = "MinDC_15"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 15"
                InfoE = "MinDC 15"
                ArrNr = 16
                ElemNr = 14
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_16", "MinDC_16"
                Nr = cv_MinDC_16
                Name = "MinDC_16"
                FileName = "MinDC_16"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 16"
                InfoE = "MinDC 16"
                ArrNr = 16
                ' Channel 16 takes element 15 of block 16.
                ElemNr = 15
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_17", "MinDC_17"
                Nr = cv_MinDC_17
                Name = "MinDC_17"
                FileName = "MinDC_17"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 17"
                InfoE = "MinDC 17"
                ArrNr = 16
                ElemNr = 16
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_18", "MinDC_18"
                Nr = cv_MinDC_18
                Name = "MinDC_18"
                FileName = "MinDC_18"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 18"
                InfoE = "MinDC 18"
                ArrNr = 16
                ElemNr = 17
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MinDC_19", "MinDC_19"
                Nr = cv_MinDC_19
                Name = "MinDC_19"
                FileName = "MinDC_19"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 19"
                InfoE = "MinDC 19"
                ArrNr = 16
                ElemNr = 18
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' This is the highest MinDC label. "MinDC_21" and "MinDC_0" are not labels and fall
            ' through to Case Else, so the accepted channels for this stem run from 1 to 20.
            Case "MinDC_20", "MinDC_20"
                Nr = cv_MinDC_20
                Name = "MinDC_20"
                FileName = "MinDC_20"
                FileSection = "Par_MIN_DC"
                InfoD = "MinDC 20"
                InfoE = "MinDC 20"
                ' Block 16 therefore uses slots 0 to 19, twenty in all, one for each MinDC
                ' channel.
                ArrNr = 16
                ' Channel 20 returns to a literal index: 19, one below the channel number.
                ElemNr = 19
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195


            ' The MaxDC group mirrors MinDC channel for channel, with the same element indices.
            ' Its block is array 17 and it is stored in section Par_MAX_DC.
            Case "MaxDC_1", "MaxDC_01"
                ' The first MaxDC entry takes its Nr from cv_MaxDC_1. As in MinDC, both the padded
                ' and unpadded spellings are accepted, and Name is the unpadded one.
                Nr = cv_MaxDC_1
                Name = "MaxDC_1"
                FileName = "MaxDC_1"
                ' MaxDC values live in their own section, so the key "MaxDC_1" is looked up under
                ' Par_MAX_DC, not beside the MinDC keys.
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 1"
                InfoE = "MaxDC 1"
                ' For channel n the minimum sits at array 16, element n - 1, and the maximum at
                ' array 17, element n - 1. Channel 1 thus uses slot 0 in both blocks.
                ArrNr = 17
                ElemNr = 0
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_2", "MaxDC_02"
                Nr = cv_MaxDC_2
                Name = "MaxDC_2"
                FileName = "MaxDC_2"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 2"
                InfoE = "MaxDC 2"
                ArrNr = 17
                ElemNr = 1
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' Trace: SelectValues_DCOut("MaxDC_03", "ArrNr") matches here and returns 17. The same
            ' call with "ElemNr" returns 2.
            Case "MaxDC_3", "MaxDC_03"
                Nr = cv_MaxDC_3
                Name = "MaxDC_3"
                FileName = "MaxDC_3"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 3"
                InfoE = "MaxDC 3"
                ArrNr = 17
                ElemNr = 2
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_4", "MaxDC_04"
                Nr = cv_MaxDC_4
                Name = "MaxDC_4"
                FileName = "MaxDC_4"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 4"
                InfoE = "MaxDC 4"
                ArrNr = 17
                ElemNr = 3
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_5", "MaxDC_05"
                Nr = cv_MaxDC_5
                Name = "MaxDC_5"
                FileName = "MaxDC_5"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 5"
                InfoE = "MaxDC 5"
                ArrNr = 17
                ElemNr = 4
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_6", "MaxDC_06"
                Nr = cv_MaxDC_6
                Name = "MaxDC_6"
                FileName = "MaxDC_6"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 6"
                InfoE = "MaxDC 6"
                ArrNr = 17
                ElemNr = 5
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_7", "MaxDC_07"
                Nr = cv_MaxDC_7
                Name = "MaxDC_7"
                FileName = "MaxDC_7"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 7"
                InfoE = "MaxDC 7"
                ArrNr = 17
                ElemNr = 6
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_8", "MaxDC_08"
                Nr = cv_MaxDC_8
                Name = "MaxDC_8"
                FileName = "MaxDC_8"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 8"
                InfoE = "MaxDC 8"
                ArrNr = 17
                ElemNr = 7
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' This is the last MaxDC branch with two different spellings. From channel 10 on, only
            ' the unpadded text matches.
            Case "MaxDC_9", "MaxDC_09"
                Nr = cv_MaxDC_9
                Name = "MaxDC_9"
                FileName = "MaxDC_9"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 9"
                InfoE = "MaxDC 9"
                ArrNr = 17
                ElemNr = 8
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' For two-digit MaxDC channels the only accepted text is "MaxDC_10" and so on, and
            ' Name returns that same text.
            Case "MaxDC_10", "MaxDC_10"
                Nr = cv_MaxDC_10
                Name = "MaxDC_10"
                FileName = "MaxDC_10"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 10"
                InfoE = "MaxDC 10"
                ArrNr = 17
                ElemNr = 9
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_11", "MaxDC_11"
                Nr = cv_MaxDC_11
                Name = "MaxDC_11"
                FileName = "MaxDC_11"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 11"
                InfoE = "MaxDC 11"
                ArrNr = 17
                ElemNr = 10
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_12", "MaxDC_12"
                Nr = cv_MaxDC_12
                Name = "MaxDC_12"
                FileName = "MaxDC_12"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 12"
                InfoE = "MaxDC 12"
                ArrNr = 17
                ElemNr = 11
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_13", "MaxDC_13"
                Nr = cv_MaxDC_13
                Name = "MaxDC_13"
                FileName = "MaxDC_13"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 13"
                InfoE = "MaxDC 13"
                ArrNr = 17
                ElemNr = 12
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_14", "MaxDC_14"
                Nr = cv_MaxDC_14
                Name = "MaxDC_14"
                FileName = "MaxDC_14"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 14"
                InfoE = "MaxDC 14"
                ArrNr = 17
                ElemNr = 13
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_15", "MaxDC_15"
                Nr = cv_MaxDC_15
                Name = "MaxDC_15"
                FileName = "MaxDC_15"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 15"
                InfoE = "MaxDC 15"
                ArrNr = 17
                ElemNr = 14
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_16", "MaxDC_16"
                Nr = cv_MaxDC_16
                Name = "MaxDC_16"
                FileName = "MaxDC_16"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 16"
                InfoE = "MaxDC 16"
                ArrNr = 17
                ElemNr = 15
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_17", "MaxDC_17"
                Nr = cv_MaxDC_17
                Name = "MaxDC_17"
                FileName = "MaxDC_17"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 17"
                InfoE = "MaxDC 17"
                ArrNr = 17
                ElemNr = 16
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_18", "MaxDC_18"
                Nr = cv_MaxDC_18
                Name = "MaxDC_18"
                FileName = "MaxDC_18"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 18"
                InfoE = "MaxDC 18"
                ArrNr = 17
                ElemNr = 17
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "MaxDC_19", "MaxDC_19"
                Nr = cv_MaxDC_19
                Name = "MaxDC_19"
                FileName = "MaxDC_19"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 19"
                InfoE = "MaxDC 19"
                ArrNr = 17
                ElemNr = 18
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' This is the highest MaxDC label. "MaxDC_21" reaches Case Else and yields ArrNr 255
            ' with ValueFound_DCOut False.
            Case "MaxDC_20", "MaxDC_20"
                Nr = cv_MaxDC_20
                Name = "MaxDC_20"
                FileName = "MaxDC_20"
                FileSection = "Par_MAX_DC"
                InfoD = "MaxDC 20"
                InfoE = "MaxDC 20"
                ArrNr = 17
                ' Channel 20 takes element 19, the last slot of block 17.
                ElemNr = 19
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195

            ' From here the stored Name is the padded form: "DCType_1" is accepted, but Name
            ' returns "DCType_01". FileName uses a different stem, "TypeDC_1", so the
            ' settings-file key cannot be built from Name.
            Case "DCType_01", "DCType_1"
                ' In the DCType labels the padded form comes first, the reverse of the MinDC and
                ' MaxDC order. The order inside a label list does not affect which branch matches.
                Nr = cv_DCType_1
                ' Name is padded here. A caller that builds "DCType_" plus a number gets a match,
                ' but the returned Name for channels 1 to 9 will differ from what it built.
                Name = "DCType_01"
                ' The settings key swaps the stem and drops the padding. Neither StringVal nor
                ' Name can be turned into "TypeDC_1" by this function's callers without asking for
                ' FileName.
                FileName = "TypeDC_1"
                ' All DCType channels share section Par_DC_Type. Within it, FileName keys run from
                ' "TypeDC_1" to "TypeDC_20".
                FileSection = "Par_DC_Type"
                ' Unlike MinDC and MaxDC, the description here equals Name exactly, underscore and
                ' leading zero included.
                InfoD = "DCType_01"
                InfoE = "DCType_01"
                ' The DCType block is array 23. The slots within it follow the same
                ' channel-to-element mapping as MinDC and MaxDC.
                ArrNr = 23
                ElemNr = 0
                DataType = "BYTE"
                ' The DCType entries use the same BYTE values as MinDC and MaxDC: NonInitVal
                ' "255", SafeInitVal "0" and acknowledge 5.
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' Trace: SelectValues_DCOut("DCType_2", "Name") matches this branch through its second
            ' label and returns "DCType_02".
            Case "DCType_02", "DCType_2"
                Nr = cv_DCType_2
                Name = "DCType_02"
                FileName = "TypeDC_2"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_02"
                InfoE = "DCType_02"
                ArrNr = 23
                ElemNr = 1
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_03", "DCType_3"
                Nr = cv_DCType_3
                Name = "DCType_03"
                FileName = "TypeDC_3"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_03"
                InfoE = "DCType_03"
                ArrNr = 23
                ElemNr = 2
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_04", "DCType_4"
                Nr = cv_DCType_4
                Name = "DCType_04"
                FileName = "TypeDC_4"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_04"
                InfoE = "DCType_04"
                ArrNr = 23
                ElemNr = 3
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_05", "DCType_5"
                Nr = cv_DCType_5
                Name = "DCType_05"
                FileName = "TypeDC_5"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_05"
                InfoE = "DCType_05"
                ArrNr = 23
                ElemNr = 4
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_06", "DCType_6"
                Nr = cv_DCType_6
                Name = "DCType_06"
                FileName = "TypeDC_6"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_06"
                InfoE = "DCType_06"
                ArrNr = 23
                ElemNr = 5
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_07", "DCType_7"
                Nr = cv_DCType_7
                Name = "DCType_07"
                FileName = "TypeDC_7"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_07"
                InfoE = "DCType_07"
                ArrNr = 23
                ElemNr = 6
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_08", "DCType_8"
                Nr = cv_DCType_8
                Name = "DCType_08"
                FileName = "TypeDC_8"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_08"
                InfoE = "DCType_08"
                ArrNr = 23
                ElemNr = 7
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' This is the last DCType branch with two different spellings. "DCType_09" and
            ' "DCType_9" both return ElemNr 8 and FileName "TypeDC_9".
            Case "DCType_09", "DCType_9"
                Nr = cv_DCType_9
                Name = "DCType_09"
                FileName = "TypeDC_9"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_09"
                InfoE = "DCType_09"
                ArrNr = 23
                ElemNr = 8
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' Padding stops at two digits. Name, InfoD and InfoE for channel 10 are "DCType_10",
            ' with no extra zero.
            Case "DCType_10", "DCType_10"
                Nr = cv_DCType_10
                Name = "DCType_10"
                ' The key keeps the swapped stem for two-digit channels too: "TypeDC_10".
                FileName = "TypeDC_10"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_10"
                InfoE = "DCType_10"
                ArrNr = 23
                ElemNr = 9
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_11", "DCType_11"
                Nr = cv_DCType_11
                Name = "DCType_11"
                FileName = "TypeDC_11"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_11"
                InfoE = "DCType_11"
                ArrNr = 23
                ElemNr = 10
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_12", "DCType_12"
                Nr = cv_DCType_12
                Name = "DCType_12"
                FileName = "TypeDC_12"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_12"
                InfoE = "DCType_12"
                ArrNr = 23
                ElemNr = 11
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_13", "DCType_13"
                Nr = cv_DCType_13
                Name = "DCType_13"
                FileName = "TypeDC_13"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_13"
                InfoE = "DCType_13"
                ArrNr = 23
                ElemNr = 12
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_14", "DCType_14"
                Nr = cv_DCType_14
                Name = "DCType_14"
                FileName = "TypeDC_14"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_14"
                InfoE = "DCType_14"
                ArrNr = 23
                ElemNr = 13
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_15", "DCType_15"
                Nr = cv_DCType_15
                Name = "DCType_15"
                FileName = "TypeDC_15"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_15"
                InfoE = "DCType_15"
                ArrNr = 23
                ElemNr = 14
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_16", "DCType_16"
                Nr = cv_DCType_16
                Name = "DCType_16"
                FileName = "TypeDC_16"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_16"
                InfoE = "DCType_16"
                ArrNr = 23
                ElemNr = 15
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_17", "DCType_17"
                Nr = cv_DCType_17
                Name = "DCType_17"
                FileName = "TypeDC_17"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_17"
                InfoE = "DCType_17"
                ArrNr = 23
                ElemNr = 16
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_18", "DCType_18"
                Nr = cv_DCType_18
                Name = "DCType_18"
                FileName = "TypeDC_18"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_18"
                InfoE = "DCType_18"
                ArrNr = 23
                ElemNr = 17
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DCType_19", "DCType_19"
                Nr = cv_DCType_19
                Name = "DCType_19"
                FileName = "TypeDC_19"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_19"
                InfoE = "DCType_19"
                ArrNr = 23
                ElemNr = 18
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195
            ' This is the highest DCType label; "DCType_21" reaches Case Else.
            Case "DCType_20", "DCType_20"
                Nr = cv_DCType_20
                Name = "DCType_20"
                FileName = "TypeDC_20"
                FileSection = "Par_DC_Type"
                InfoD = "DCType_20"
                InfoE = "DCType_20"
                ArrNr = 23
                ' Channel 20 takes element 19, the last slot of block 23.
                ElemNr = 19
                DataType = "BYTE"
                NonInitVal = "255"
                SafeInitVal = "0"
                AckValRead = 5
                AckValWrite = 5
                KeyParam = 197
                KeyParamAnswer = 195

            ' Zero points use the same padded Name as DCType, with settings-file keys of the form
            ' "ZeroDC_n". They are the only entries here whose German and English descriptions
            ' differ.
            Case "DC_Null_01", "DC_Null_1"
                ' The zero-point entries take Nr from cv_DC_Null_n with the unpadded n, while Name
                ' uses the padded form.
                Nr = cv_DC_Null_1
                ' Name "DC_Null_01" and FileName "ZeroDC_1" differ in both stem and padding. A
                ' settings-file key must come from the FileName field.
                Name = "DC_Null_01"
                FileName = "ZeroDC_1"
                ' All twenty zero points share section Par_DC_Zero.
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 1"
                InfoE = "DC zero point 1"
                ' Block 24 holds the twenty zero points. As in the other groups, element 0 belongs
                ' to channel 1 and element 19 to channel 20.
                ArrNr = 24
                ElemNr = 0
                ' Zero points are the only WORD entries. NonInitVal is 65535, the largest unsigned
                ' 16-bit value, and both acknowledge values are 6 instead of the 5 used by the
                ' BYTE entries. These three values go together with DataType throughout this
                ' function.
                DataType = "WORD"
                NonInitVal = "65535"
                ' SafeInitVal stays "0" for WORD as for BYTE. Only NonInitVal and the acknowledge
                ' values change with the width.
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            ' Trace: SelectValues_DCOut("DC_Null_2", "AckValRead") matches through the unpadded
            ' label and returns 6. For a MinDC name it would return 5.
            Case "DC_Null_02", "DC_Null_2"
                Nr = cv_DC_Null_2
                Name = "DC_Null_02"
                FileName = "ZeroDC_2"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 2"
                InfoE = "DC zero point 2"
                ArrNr = 24
                ElemNr = 1
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_03", "DC_Null_3"
                Nr = cv_DC_Null_3
                Name = "DC_Null_03"
                FileName = "ZeroDC_3"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 3"
                InfoE = "DC zero point 3"
                ArrNr = 24
                ElemNr = 2
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_04", "DC_Null_4"
                Nr = cv_DC_Null_4
                Name = "DC_Null_04"
                FileName = "ZeroDC_4"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 4"
                InfoE = "DC zero point 4"
                ArrNr = 24
                ElemNr = 3
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            ' Trace: SelectValues_DCOut("DC_Null_05", "FileName") returns "ZeroDC_5", the unpadded
            ' key.
            Case "DC_Null_05", "DC_Null_5"
                Nr = cv_DC_Null_5
                Name = "DC_Null_05"
                FileName = "ZeroDC_5"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 5"
                InfoE = "DC zero point 5"
                ArrNr = 24
                ElemNr = 4
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_06", "DC_Null_6"
                Nr = cv_DC_Null_6
                Name = "DC_Null_06"
                FileName = "ZeroDC_6"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 6"
                InfoE = "DC zero point 6"
                ArrNr = 24
                ElemNr = 5
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_07", "DC_Null_7"
                Nr = cv_DC_Null_7
                Name = "DC_Null_07"
                FileName = "ZeroDC_7"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 7"
                InfoE = "DC zero point 7"
                ArrNr = 24
                ElemNr = 6
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_08", "DC_Null_8"
                Nr = cv_DC_Null_8
                Name = "DC_Null_08"
                FileName = "ZeroDC_8"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 8"
                InfoE = "DC zero point 8"
                ArrNr = 24
                ElemNr = 7
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_09", "DC_Null_9"
                Nr = cv_DC_Null_9
                Name = "DC_Null_09"
                FileName = "ZeroDC_9"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 9"
                InfoE = "DC zero point 9"
                ArrNr = 24
                ElemNr = 8
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            ' From channel 10 on, the only accepted text is the plain two-digit form, and Name
            ' equals it.
            Case "DC_Null_10", "DC_Null_10"
                Nr = cv_DC_Null_10
                Name = "DC_Null_10"
                FileName = "ZeroDC_10"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 10"
                InfoE = "DC zero point 10"
                ArrNr = 24
                ElemNr = 9
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_11", "DC_Null_11"
                Nr = cv_DC_Null_11
                Name = "DC_Null_11"
                FileName = "ZeroDC_11"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 11"
                InfoE = "DC zero point 11"
                ArrNr = 24
                ElemNr = 10
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_12", "DC_Null_12"
                Nr = cv_DC_Null_12
                Name = "DC_Null_12"
                FileName = "ZeroDC_12"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 12"
                InfoE = "DC zero point 12"
                ArrNr = 24
                ElemNr = 11
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_13", "DC_Null_13"
                Nr = cv_DC_Null_13
                Name = "DC_Null_13"
                FileName = "ZeroDC_13"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 13"
                InfoE = "DC zero point 13"
                ArrNr = 24
                ElemNr = 12
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_14", "DC_Null_14"
                Nr = cv_DC_Null_14
                Name = "DC_Null_14"
                FileName = "ZeroDC_14"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 14"
                InfoE = "DC zero point 14"
                ArrNr = 24
                ElemNr = 13
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_15", "DC_Null_15"
                Nr = cv_DC_Null_15
                Name = "DC_Null_15"
                FileName = "ZeroDC_15"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 15"
                InfoE = "DC zero point 15"
                ArrNr = 24
                ElemNr = 14
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_16", "DC_Null_16"
                Nr = cv_DC_Null_16
                Name = "DC_Null_16"
                FileName = "ZeroDC_16"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 16"
                InfoE = "DC zero point 16"
                ArrNr = 24
                ElemNr = 15
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_17", "DC_Null_17"
                Nr = cv_DC_Null_17
                Name = "DC_Null_17"
                FileName = "ZeroDC_17"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 17"
                InfoE = "DC zero point 17"
                ArrNr = 24
                ElemNr = 16
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_18", "DC_Null_18"
                Nr = cv_DC_Null_18
                Name = "DC_Null_18"
                FileName = "ZeroDC_18"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 18"
                InfoE = "DC zero point 18"
                ArrNr = 24
                ElemNr = 17
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            Case "DC_Null_19", "DC_Null_19"
                Nr = cv_DC_Null_19
                Name = "DC_Null_19"
                FileName = "ZeroDC_19"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 19"
                InfoE = "DC zero point 19"
                ArrNr = 24
                ElemNr = 18
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195
            ' This is the highest zero-point label. Any name not listed above, including
            ' "DC_Null_21", continues to Case Else.
            Case "DC_Null_20", "DC_Null_20"
                Nr = cv_DC_Null_20
                Name = "DC_Null_20"
                FileName = "ZeroDC_20"
                FileSection = "Par_DC_Zero"
                InfoD = "DC Nullpunkt 20"
                InfoE = "DC zero point 20"
                ArrNr = 24
                ' Channel 20 takes element 19, the last slot of block 24.
                ElemNr = 19
                DataType = "WORD"
                NonInitVal = "65535"
                SafeInitVal = "0"
                AckValRead = 6
                AckValWrite = 6
                KeyParam = 197
                KeyParamAnswer = 195


            ' Unknown names land here. Every field is still assigned, so the caller gets defined
            ' values: Nr 0, empty strings, DataType "NONE", and AckValRead and AckValWrite 0,
            ' because Nothing assigned to an Integer gives 0. KeyParam and KeyParamAnswer keep the
            ' same 197 and 195 as the real entries, so those two fields cannot show a miss; check
            ' ValueFound.
            Case Else
                ' Nr 0 on a miss, so a caller that uses Nr as an index without checking ValueFound
                ' works with 0.
                Nr = 0
                ' Name is empty on a miss. A caller that shows it or builds a key from it gets an
                ' empty string, not the text it passed in.
                Name = ""
                FileName = ""
                FileSection = ""
                InfoD = ""
                InfoE = ""
                ' Both indices are 255 here rather than 0. A caller that uses ArrNr or ElemNr
                ' without first checking ValueFound gets that value.
                ArrNr = 255
                ElemNr = 255
                ' "NONE" matches neither "BYTE" nor "WORD", so a caller that switches on DataType
                ' has to handle a third case.
                DataType = "NONE"
                ' Both initial values are empty text on a miss, and CInt of an empty string raises
                ' an exception. Check ValueFound before converting.
                NonInitVal = ""
                SafeInitVal = ""
                AckValRead = Nothing
                AckValWrite = Nothing
                KeyParam = 197
                KeyParamAnswer = 195
                ' This is the only place the flag becomes False. The value then reaches both
                ' ValueFound_DCOut and any caller that asks for "ValueFound" or an unknown field.
                ValueFound = False
        End Select

        ' ValueFound_DCOut is set on every call, before the requested field is picked. After any
        ' lookup it tells whether the last name matched, even when the caller asked for another
        ' field such as Name.
        ValueFound_DCOut = ValueFound

        ' ***** Rückgabe Werte
        If StringType = "Nr" Then
            ' The field names are tested in order, and the first equal one decides the return
            ' value. Exactly one assignment to SelectValues_DCOut happens per call. Nr comes back
            ' as a boxed Integer holding the cv_ value.
            SelectValues_DCOut = Nr
        ElseIf StringType = "Name" Then
            ' Returns the canonical spelling. Trace: SelectValues_DCOut("MinDC_01", "Name") gives
            ' "MinDC_1", and ("DCType_1", "Name") gives "DCType_01".
            SelectValues_DCOut = Name
        ElseIf StringType = "FileName" Then
            ' Returns the settings-file key. Trace: SelectValues_DCOut("DC_Null_3", "FileName")
            ' gives "ZeroDC_3", and ("DCType_3", "FileName") gives "TypeDC_3".
            SelectValues_DCOut = FileName
        ElseIf StringType = "FileSection" Then
            ' Returns one of the four section names, or an empty string on a miss.
            SelectValues_DCOut = FileSection
        ElseIf StringType = "InfoD" Then
            ' Returns the first description text; see the format notes at the declarations.
            SelectValues_DCOut = InfoD
        ElseIf StringType = "InfoE" Then
            SelectValues_DCOut = InfoE
        ElseIf StringType = "ArrNr" Then
            ' ArrNr is one of 16, 17, 23 or 24 for a listed name, and 255 on a miss.
            SelectValues_DCOut = ArrNr
        ElseIf StringType = "ElemNr" Then
            ' ElemNr is the channel minus 1, from 0 to 19, or 255 on a miss. Trace: ("MaxDC_15",
            ' "ElemNr") gives 14.
            SelectValues_DCOut = ElemNr
        ElseIf StringType = "DataType" Then
            ' Returns "BYTE", "WORD" or "NONE" as text.
            SelectValues_DCOut = DataType
        ElseIf StringType = "NonInitVal" Then
            ' Returns "255", "65535" or an empty string, always as text.
            SelectValues_DCOut = NonInitVal
        ElseIf StringType = "SafeInitVal" Then
            SelectValues_DCOut = SafeInitVal
        ElseIf StringType = "AckValRead" Then
            ' Returns 5 for BYTE entries, 6 for WORD entries and 0 on a miss.
            SelectValues_DCOut = AckValRead
        ElseIf StringType = "AckValWrite" Then
            SelectValues_DCOut = AckValWrite
        ElseIf StringType = "KeyParam" Then
            ' Returns 197 for any StringVal, listed or not.
            SelectValues_DCOut = KeyParam
        ElseIf StringType = "KeyParamAnswer" Then
            SelectValues_DCOut = KeyParamAnswer
        ElseIf StringType = "ValueFound" Then
            ' Returns the Boolean from this call. The Else branch below returns the same value for
            ' unknown field names.
            SelectValues_DCOut = ValueFound
        Else
            ' A StringType that matches none of the field names returns ValueFound rather than
            ' raising an error. A misspelt field name therefore comes back as True or False and
            ' looks the same as a found-check.
            SelectValues_DCOut = ValueFound
        End If

    End Function


End Module
