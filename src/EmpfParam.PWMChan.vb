Partial Module EmpfParam

    ''' <summary>
    ''' Looks up one channel limit parameter by name and returns the single field chosen by
    ''' StringType. Channels 1 to 20 each have four entries: lower and upper limit for A and for B.
    ''' The result is typed Object, so numeric fields come back as boxed Integers and text fields as
    ''' Strings, and the caller must convert. Every call also overwrites ValueFound_PWMChan, whether
    ''' or not the name was recognised.
    ''' </summary>
    Public Function SelectValues_PWMChan(ByVal StringVal As Object, ByVal StringType As Object) As Object

        ' These are the selector keys for StringType. StringType is compared with the same
        ' late-bound "=" as the name, so a selector only matches when it is spelled as these
        ' constants hold it.
        Const NrConst As Object = "Nr"
        ' Selecting Name folds every accepted spelling into one: "MinA_01", "Min_A_1" and
        ' "Par_Min_A_1" all return "Par_MinA_1", so results from different spellings of the same
        ' parameter can be compared through their Name values.
        Const NameConst As Object = "Name"

        ' For channel n this selector yields "Channel_n" in all four families, so "MaxB_7",
        ' "MinB_07" and "MinA_07" all return "Channel_7".
        Const FileNameConst As Object = "FileName"
        ' The section text depends only on the family. It is always "Par_Min_A", "Par_Max_A",
        ' "Par_Min_B" or "Par_Max_B", whatever the channel number, or the empty string for an
        ' unknown name.
        Const FileSectionConst As Object = "FileSection"
        ' InfoD is the section text with its underscores turned into spaces, then a space and the
        ' channel number. For example, "Par_Max_B" with channel 12 gives "Par Max B 12", which
        ' keeps "Max" and "B" apart just as FileSection does.
        Const InfoDConst As Object = "InfoD"
        ' Asking for InfoE instead of InfoD never changes the result. Every recognised branch
        ' gives both fields the same text, and the not-found branch sets both to the empty string.
        Const InfoEConst As Object = "InfoE"
        ' ArrNr and ElemNr together locate an entry. For example, "MinB_3" gives array 1, element
        ' 2, while "MaxA_3" gives array 4, element 2.
        Const ArrNrConst As Object = "ArrNr"
        ' ElemNr runs from 0 to 19 inside each family, and ArrNr differs between the four
        ' families. Each of the 80 recognised entries therefore has its own ArrNr and ElemNr pair.
        Const ElemNrConst As Object = "ElemNr"
        ' Only two strings ever come back for this selector, "WORD" and "NONE", so code that
        ' branches on DataType needs just those two cases.
        Const DataTypeConst As Object = "DataType"
        ' Recognised names give "65535" and unknown names give the empty string. A numeric
        ' conversion of that empty string fails, so check the found flag before this value is
        ' parsed.
        Const NonInitValConst As Object = "NonInitVal"
        ' Every recognised entry gives "0", the bottom of the 16-bit range, while NonInitVal sits
        ' at its top. For any recognised entry the two values therefore always differ.
        Const SafeInitValConst As Object = "SafeInitVal"
        ' Read and write codes come back as boxed Integers: 3 for any recognised name and 0 for an
        ' unknown one. A zero here therefore also reveals a failed lookup.
        Const AckValReadConst As Object = "AckValRead"
        ' AckValWrite is assigned the same number as AckValRead in every branch, so for a given
        ' name these two selectors always return equal values.
        Const AckValWriteConst As Object = "AckValWrite"
        ' KeyParam is 197 whatever StringVal holds, so this selector's result does not depend on
        ' the name at all.
        Const KeyParamConst As Object = "KeyParam"
        ' KeyParamAnswer is likewise fixed, at 195, for every argument, which is two below
        ' KeyParam.
        Const KeyParamAnswerConst As Object = "KeyParamAnswer"

        ' This selector asks only whether the name was recognised. Any StringType that matches
        ' none of these constants returns the same Boolean (see the final Else).
        Const ValueFoundConst As Object = "ValueFound"

        ' This starts out True and is set to False only in the final Else branch. Every recognised
        ' name therefore leaves it True.
        Dim ValueFound As Boolean
        ' The name is held as Object, so every "=" in the chain below is resolved at run time by
        ' Visual Basic's late-bound comparison. An argument that is not a string goes through
        ' those conversion rules before it is compared with the alias text.
        Dim ValueFoundName As Object

        ' Every branch of the If chain, the final Else included, assigns all fifteen data locals.
        ' No value returned below ever keeps the default from its declaration.
        Dim Nr As Integer
        Dim Name As String

        ' FileName and FileSection are kept as two strings and never joined in this function. The
        ' section picks one of four families and the file picks one of 20 channels, which gives 80
        ' distinct pairs.
        Dim FileName As String
        Dim FileSection As String

        Dim InfoD As String
        Dim InfoE As String

        ' Recognised values are 1 to 4 and the not-found value is 255, so a range check on ArrNr
        ' also exposes an unknown name.
        Dim ArrNr As Integer
        ' Recognised values are 0 to 19. The not-found value 255 lies outside that range as well,
        ' so it cannot be mistaken for a real element.
        Dim ElemNr As Integer
        ' The type is carried as text, "WORD" or "NONE", rather than as a size or a numeric code.
        Dim DataType As String
        Dim NonInitVal As String

        Dim SafeInitVal As String

        ' The two acknowledge codes are only ever assigned 3 or 0, so either value fits easily in
        ' the Integer they are boxed as on return.
        Dim AckValRead As Integer
        Dim AckValWrite As Integer

        ' Both key codes receive the same two numbers in every branch, so neither of them ever
        ' varies with the name that was passed in.
        Dim KeyParam As Integer
        Dim KeyParamAnswer As Integer

        ' Setting the success value once, before the chain, keeps it out of all 80 recognised
        ' branches. Only the closing Else needs to touch the flag.
        ValueFound = True
        ' The argument is used as given, with no trimming or other normalisation, so a name with
        ' surrounding spaces is not recognised. A Nothing argument compares equal to the empty
        ' string under Visual Basic's late-bound string comparison. No alias is empty, so Nothing
        ' ends up in the not-found branch.
        ValueFoundName = StringVal

        ' Each branch accepts several spellings of one parameter. Matching is whole-string
        ' equality, so "MinA_1" does not match "MinA_10". Because no alias belongs to two
        ' branches, the order of the branches does not change which entry is chosen. Channels 1 to
        ' 9 also accept a zero-padded short form, such as "MinA_01".
        If ValueFoundName = "Par_Min_A_1" OrElse ValueFoundName = "Par_MinA_1" OrElse ValueFoundName = "Min_A_1" OrElse ValueFoundName = "MinA_1" OrElse ValueFoundName = "MinA_01" Then

            ' Nr comes from a named constant for this exact parameter. The not-found branch
            ' returns 0 instead.
            Nr = cv_MinA_Channel_1
            ' Name is always the canonical spelling "Par_MinA_n", whichever alias was passed in.
            ' That spelling is itself one of the accepted aliases, so passing Name back into this
            ' function selects the same entry.
            Name = "Par_MinA_1"
            ' FileName is shared by all four limit parameters of a channel. For example, Min A,
            ' Max A, Min B and Max B of channel 1 all use "Channel_1". Only FileSection tells them
            ' apart inside that file, so the FileName and FileSection pair is unique per entry.
            FileName = "Channel_1"
            ' The section keeps the underscore between "Min" and "A", unlike Name. Code that
            ' builds one string from the other has to account for that difference.
            FileSection = "Par_Min_A"
            ' The display texts are identical here for both InfoD and InfoE.
            InfoD = "Par Min A 1"
            InfoE = "Par Min A 1"
            ' ArrNr is fixed per parameter family: 1 for Min B, 2 for Min A, 3 for Max B and 4 for
            ' Max A. Only ElemNr changes from channel to channel within a family.
            ArrNr = 2
            ' ElemNr is zero-based wherever it is a literal, so channel 1 gives 0 and channel 9
            ' gives 8.
            ElemNr = 0
            ' Every recognised entry is a WORD. "NONE" appears only for an unknown name, so
            ' DataType can also serve as a not-found marker.
            DataType = "WORD"
            ' 65535 is 2^16 - 1, the largest value a 16-bit WORD can hold. It is kept as text,
            ' like SafeInitVal, so callers must parse both before doing arithmetic.
            NonInitVal = "65535"
            ' This literal is repeated in each recognised branch rather than shared. Changing the
            ' start value of one parameter means editing only its own branch, while changing all
            ' of them means editing 80 lines.
            SafeInitVal = "0"
            ' The read and write acknowledge codes are both 3 in every recognised entry. Only the
            ' not-found branch sets them to 0.
            AckValRead = 3
            AckValWrite = 3
            ' KeyParam and KeyParamAnswer are 197 and 195 in every branch, including the not-found
            ' one. These two fields therefore cannot show whether the name was recognised; use
            ' ValueFound for that.
            KeyParam = 197
            ' The key codes are written out literally in all 81 branches, the not-found one
            ' included. Changing either code means editing every branch, or the not-found result
            ' will no longer match the rest.
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_2" OrElse ValueFoundName = "Par_MinA_2" OrElse ValueFoundName = "Min_A_2" OrElse ValueFoundName = "MinA_2" OrElse ValueFoundName = "MinA_02" Then

            ' Nr comes from the named constant for Min A channel 2. It is not computed from ArrNr
            ' or ElemNr, so the two numbering schemes are independent inside this function.
            Nr = cv_MinA_Channel_2
            Name = "Par_MinA_2"
            FileName = "Channel_2"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 2"
            InfoE = "Par Min A 2"
            ArrNr = 2
            ' Channel 2 sits at element 1 of array 2. "MinA_02", "Min_A_2" and "Par_Min_A_2" all
            ' lead here and produce this same pair.
            ElemNr = 1
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_A_3" OrElse ValueFoundName = "Par_MinA_3" OrElse ValueFoundName = "Min_A_3" OrElse ValueFoundName = "MinA_3" OrElse ValueFoundName = "MinA_03" Then

            Nr = cv_MinA_Channel_3
            Name = "Par_MinA_3"
            ' "Channel_3" is also written by the Max A 3, Min B 3 and Max B 3 branches, so
            ' renaming the file for channel 3 means changing four separate branches.
            FileName = "Channel_3"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 3"
            InfoE = "Par Min A 3"
            ArrNr = 2
            ' Channel 3 gives 3 - 1 = 2, so "MinA_03" returns 2 for ElemNr and 2 for ArrNr.
            ElemNr = 2
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_A_4" OrElse ValueFoundName = "Par_MinA_4" OrElse ValueFoundName = "Min_A_4" OrElse ValueFoundName = "MinA_4" OrElse ValueFoundName = "MinA_04" Then

            Nr = cv_MinA_Channel_4
            ' Whichever of the five spellings matched, Name comes back as "Par_MinA_4", which is
            ' the second spelling tested in the condition above.
            Name = "Par_MinA_4"
            FileName = "Channel_4"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 4"
            InfoE = "Par Min A 4"
            ArrNr = 2
            ElemNr = 3
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_A_5" OrElse ValueFoundName = "Par_MinA_5" OrElse ValueFoundName = "Min_A_5" OrElse ValueFoundName = "MinA_5" OrElse ValueFoundName = "MinA_05" Then

            Nr = cv_MinA_Channel_5
            Name = "Par_MinA_5"
            FileName = "Channel_5"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 5"
            InfoE = "Par Min A 5"
            ArrNr = 2
            ' Channel 5 maps to index 4. "MinA_5" and "MinA_05" both match, but "MinA_005" does
            ' not, since only whole strings compare equal.
            ElemNr = 4
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_A_6" OrElse ValueFoundName = "Par_MinA_6" OrElse ValueFoundName = "Min_A_6" OrElse ValueFoundName = "MinA_6" OrElse ValueFoundName = "MinA_06" Then

            Nr = cv_MinA_Channel_6
            Name = "Par_MinA_6"
            FileName = "Channel_6"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 6"
            InfoE = "Par Min A 6"
            ArrNr = 2
            ' Channel 6 gives element 5 of array 2. The other three families use element 5 for
            ' channel 6 as well, each in its own array.
            ElemNr = 5
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_A_7" OrElse ValueFoundName = "Par_MinA_7" OrElse ValueFoundName = "Min_A_7" OrElse ValueFoundName = "MinA_7" OrElse ValueFoundName = "MinA_07" Then

            Nr = cv_MinA_Channel_7
            Name = "Par_MinA_7"
            FileName = "Channel_7"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 7"
            InfoE = "Par Min A 7"
            ArrNr = 2
            ' Channel 7 gives 7 - 1 = 6, so this entry is element 6 of array 2.
            ElemNr = 6
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_A_8" OrElse ValueFoundName = "Par_MinA_8" OrElse ValueFoundName = "Min_A_8" OrElse ValueFoundName = "MinA_8" OrElse ValueFoundName = "MinA_08" Then

            Nr = cv_MinA_Channel_8
            Name = "Par_MinA_8"
            FileName = "Channel_8"
            ' The section text is "Par_Min_A" for all 20 channels of this family. Only FileName
            ' carries the channel number.
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 8"
            InfoE = "Par Min A 8"
            ArrNr = 2
            ElemNr = 7
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_9" OrElse ValueFoundName = "Par_MinA_9" OrElse ValueFoundName = "Min_A_9" OrElse ValueFoundName = "MinA_9" OrElse ValueFoundName = "MinA_09" Then

            Nr = cv_MinA_Channel_9
            Name = "Par_MinA_9"
            FileName = "Channel_9"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 9"
            InfoE = "Par Min A 9"
            ArrNr = 2
            ' Channel 9 is the last Min A channel with a zero-padded alias, "MinA_09", and it
            ' takes index 8.
            ElemNr = 8
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_10" OrElse ValueFoundName = "Par_MinA_10" OrElse ValueFoundName = "Min_A_10" OrElse ValueFoundName = "MinA_10" OrElse ValueFoundName = "MinA_10" Then

            Nr = cv_MinA_Channel_10
            ' The name "Par_MinA_10" is compared as a whole, so it never matches "Par_MinA_1",
            ' even though the two share their first ten characters.
            Name = "Par_MinA_10"
            FileName = "Channel_10"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 10"
            InfoE = "Par Min A 10"
            ArrNr = 2
            ' Channel 10 follows the zero-based rule: 10 - 1 = 9.
            ElemNr = 9
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_11" OrElse ValueFoundName = "Par_MinA_11" OrElse ValueFoundName = "Min_A_11" OrElse ValueFoundName = "MinA_11" OrElse ValueFoundName = "MinA_11" Then

            Nr = cv_MinA_Channel_11
            Name = "Par_MinA_11"
            FileName = "Channel_11"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 11"
            InfoE = "Par Min A 11"
            ArrNr = 2
            ' Channel 11 gives 11 - 1 = 10, so "MinA_11" returns element 10 of array 2.
            ElemNr = 10
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_12" OrElse ValueFoundName = "Par_MinA_12" OrElse ValueFoundName = "Min_A_12" OrElse ValueFoundName = "MinA_12" OrElse ValueFoundName = "MinA_12" Then

            Nr = cv_MinA_Channel_12
            Name = "Par_MinA_12"
            FileName = "Channel_12"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 12"
            InfoE = "Par Min A 12"
            ArrNr = 2
            ' Channel 12 takes element 11. The Max A, Min B and Max B branches for channel 12 use
            ' element 11 too, each in its own array.
            ElemNr = 11
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_13" OrElse ValueFoundName = "Par_MinA_13" OrElse ValueFoundName = "Min_A_13" OrElse ValueFoundName = "MinA_13" OrElse ValueFoundName = "MinA_13" Then

            Nr = cv_MinA_Channel_13
            Name = "Par_MinA_13"
            FileName = "Channel_13"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 13"
            InfoE = "Par Min A 13"
            ArrNr = 2
            ' Channel 13 maps to 12, so the pair for "Min_A_13" is array 2, element 12.
            ElemNr = 12
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_14" OrElse ValueFoundName = "Par_MinA_14" OrElse ValueFoundName = "Min_A_14" OrElse ValueFoundName = "MinA_14" OrElse ValueFoundName = "MinA_14" Then

            Nr = cv_MinA_Channel_14
            Name = "Par_MinA_14"
            FileName = "Channel_14"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 14"
            InfoE = "Par Min A 14"
            ArrNr = 2
            ' Channel 14 maps to 13. The value is written as a literal, not derived from the
            ' channel number in the alias.
            ElemNr = 13
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_15" OrElse ValueFoundName = "Par_MinA_15" OrElse ValueFoundName = "Min_A_15" OrElse ValueFoundName = "MinA_15" OrElse ValueFoundName = "MinA_15" Then

            ' The constant named for Min A channel 15 is returned unchanged by the Nr selector, as
            ' a boxed Integer.
            Nr = cv_MinA_Channel_15
            Name = "Par_MinA_15"
            FileName = "Channel_15"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 15"
            InfoE = "Par Min A 15"
            ArrNr = 2
            ElemNr = 14
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_16" OrElse ValueFoundName = "Par_MinA_16" OrElse ValueFoundName = "Min_A_16" OrElse ValueFoundName = "MinA_16" OrElse ValueFoundName = "MinA_16" Then

            Nr = cv_MinA_Channel_16
            Name = "Par_MinA_16"
            FileName = "Channel_16"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 16"
            InfoE = "Par Min A 16"
            ArrNr = 2
            ' Channel 16 maps to 15, giving the pair array 2, element 15.
            ElemNr = 15
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_17" OrElse ValueFoundName = "Par_MinA_17" OrElse ValueFoundName = "Min_A_17" OrElse ValueFoundName = "MinA_17" OrElse ValueFoundName = "MinA_17" Then

            Nr = cv_MinA_Channel_17
            Name = "Par_MinA_17"
            ' "Channel_17" is "Channel_" followed by the same channel number that ends every alias
            ' in this branch's condition.
            FileName = "Channel_17"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 17"
            InfoE = "Par Min A 17"
            ArrNr = 2
            ElemNr = 16
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_18" OrElse ValueFoundName = "Par_MinA_18" OrElse ValueFoundName = "Min_A_18" OrElse ValueFoundName = "MinA_18" OrElse ValueFoundName = "MinA_18" Then

            Nr = cv_MinA_Channel_18
            Name = "Par_MinA_18"
            FileName = "Channel_18"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 18"
            InfoE = "Par Min A 18"
            ArrNr = 2
            ' Channel 18 maps to 17, which is element 17 of array 2.
            ElemNr = 17
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_19" OrElse ValueFoundName = "Par_MinA_19" OrElse ValueFoundName = "Min_A_19" OrElse ValueFoundName = "MinA_19" OrElse ValueFoundName = "MinA_19" Then

            Nr = cv_MinA_Channel_19
            Name = "Par_MinA_19"
            FileName = "Channel_19"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 19"
            InfoE = "Par Min A 19"
            ArrNr = 2
            ' Channel 19 maps to 18, one below the top of the 0 to 19 range.
            ElemNr = 18
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_A_20" OrElse ValueFoundName = "Par_MinA_20" OrElse ValueFoundName = "Min_A_20" OrElse ValueFoundName = "MinA_20" OrElse ValueFoundName = "MinA_20" Then

            Nr = cv_MinA_Channel_20
            Name = "Par_MinA_20"
            ' "Channel_20" is the highest file name produced. No branch handles a channel 21, so a
            ' name such as "MinA_21" falls through to the not-found branch.
            FileName = "Channel_20"
            FileSection = "Par_Min_A"
            InfoD = "Par Min A 20"
            InfoE = "Par Min A 20"
            ArrNr = 2
            ' Channel 20 is the last entry of the family and takes index 20 - 1 = 19.
            ElemNr = 19
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_1" OrElse ValueFoundName = "Par_MaxA_1" OrElse ValueFoundName = "Max_A_1" OrElse ValueFoundName = "MaxA_1" OrElse ValueFoundName = "MaxA_01" Then

            ' This starts the upper limit A family. It repeats the layout of the lower limit
            ' family, with ArrNr 4 and FileSection "Par_Max_A".
            Nr = cv_MaxA_Channel_1
            ' Max A names mirror Min A with "Max" in place of "Min", so "MaxA_01" or "Max_A_1"
            ' yields "Par_MaxA_1".
            Name = "Par_MaxA_1"
            FileName = "Channel_1"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 1"
            InfoE = "Par Max A 1"
            ' This ArrNr separates Max A from Min A, which uses 2. The FileName and ElemNr values
            ' are the same as for Min A on the same channel.
            ArrNr = 4
            ElemNr = 0
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Max_A_2" OrElse ValueFoundName = "Par_MaxA_2" OrElse ValueFoundName = "Max_A_2" OrElse ValueFoundName = "MaxA_2" OrElse ValueFoundName = "MaxA_02" Then

            Nr = cv_MaxA_Channel_2
            Name = "Par_MaxA_2"
            FileName = "Channel_2"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 2"
            InfoE = "Par Max A 2"
            ArrNr = 4
            ' Max A channel 2 is element 1 of array 4, the same element that Min A 2 uses in array
            ' 2.
            ElemNr = 1
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Max_A_3" OrElse ValueFoundName = "Par_MaxA_3" OrElse ValueFoundName = "Max_A_3" OrElse ValueFoundName = "MaxA_3" OrElse ValueFoundName = "MaxA_03" Then

            Nr = cv_MaxA_Channel_3
            Name = "Par_MaxA_3"
            FileName = "Channel_3"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 3"
            InfoE = "Par Max A 3"
            ArrNr = 4
            ' Channel 3 gives element 2, so "MaxA_03" returns the pair array 4, element 2.
            ElemNr = 2
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_4" OrElse ValueFoundName = "Par_MaxA_4" OrElse ValueFoundName = "Max_A_4" OrElse ValueFoundName = "MaxA_4" OrElse ValueFoundName = "MaxA_04" Then

            Nr = cv_MaxA_Channel_4
            ' Any of "Par_Max_A_4", "Par_MaxA_4", "Max_A_4", "MaxA_4" or "MaxA_04" leads to this
            ' entry and to this one Name.
            Name = "Par_MaxA_4"
            FileName = "Channel_4"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 4"
            InfoE = "Par Max A 4"
            ArrNr = 4
            ElemNr = 3
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_5" OrElse ValueFoundName = "Par_MaxA_5" OrElse ValueFoundName = "Max_A_5" OrElse ValueFoundName = "MaxA_5" OrElse ValueFoundName = "MaxA_05" Then

            Nr = cv_MaxA_Channel_5
            Name = "Par_MaxA_5"
            FileName = "Channel_5"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 5"
            InfoE = "Par Max A 5"
            ArrNr = 4
            ' Channel 5 gives 5 - 1 = 4, so this entry is element 4 of array 4.
            ElemNr = 4
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_6" OrElse ValueFoundName = "Par_MaxA_6" OrElse ValueFoundName = "Max_A_6" OrElse ValueFoundName = "MaxA_6" OrElse ValueFoundName = "MaxA_06" Then

            Nr = cv_MaxA_Channel_6
            Name = "Par_MaxA_6"
            FileName = "Channel_6"
            FileSection = "Par_Max_A"
            ' The display text keeps the family words apart, "Par Max A 6", while Name joins them
            ' as "Par_MaxA_6".
            InfoD = "Par Max A 6"
            InfoE = "Par Max A 6"
            ArrNr = 4
            ElemNr = 5
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_7" OrElse ValueFoundName = "Par_MaxA_7" OrElse ValueFoundName = "Max_A_7" OrElse ValueFoundName = "MaxA_7" OrElse ValueFoundName = "MaxA_07" Then

            Nr = cv_MaxA_Channel_7
            Name = "Par_MaxA_7"
            FileName = "Channel_7"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 7"
            InfoE = "Par Max A 7"
            ArrNr = 4
            ' Channel 7 gives 7 - 1 = 6, the pair array 4, element 6.
            ElemNr = 6
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_8" OrElse ValueFoundName = "Par_MaxA_8" OrElse ValueFoundName = "Max_A_8" OrElse ValueFoundName = "MaxA_8" OrElse ValueFoundName = "MaxA_08" Then

            Nr = cv_MaxA_Channel_8
            Name = "Par_MaxA_8"
            ' "Channel_8" is shared with the Min A 8, Min B 8 and Max B 8 entries, so a change
            ' here affects only one of the four.
            FileName = "Channel_8"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 8"
            InfoE = "Par Max A 8"
            ArrNr = 4
            ElemNr = 7
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_9" OrElse ValueFoundName = "Par_MaxA_9" OrElse ValueFoundName = "Max_A_9" OrElse ValueFoundName = "MaxA_9" OrElse ValueFoundName = "MaxA_09" Then

            Nr = cv_MaxA_Channel_9
            Name = "Par_MaxA_9"
            FileName = "Channel_9"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 9"
            InfoE = "Par Max A 9"
            ArrNr = 4
            ' Channel 9 gives index 8, and "MaxA_09" is the last zero-padded alias of this family.
            ElemNr = 8
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_10" OrElse ValueFoundName = "Par_MaxA_10" OrElse ValueFoundName = "Max_A_10" OrElse ValueFoundName = "MaxA_10" OrElse ValueFoundName = "MaxA_10" Then

            Nr = cv_MaxA_Channel_10
            Name = "Par_MaxA_10"
            FileName = "Channel_10"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 10"
            InfoE = "Par Max A 10"
            ArrNr = 4
            ' Channel 10, the first with two digits, gives 10 - 1 = 9.
            ElemNr = 9
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_11" OrElse ValueFoundName = "Par_MaxA_11" OrElse ValueFoundName = "Max_A_11" OrElse ValueFoundName = "MaxA_11" OrElse ValueFoundName = "MaxA_11" Then

            Nr = cv_MaxA_Channel_11
            Name = "Par_MaxA_11"
            FileName = "Channel_11"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 11"
            InfoE = "Par Max A 11"
            ArrNr = 4
            ' Channel 11 gives index 10, the pair array 4, element 10.
            ElemNr = 10
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_12" OrElse ValueFoundName = "Par_MaxA_12" OrElse ValueFoundName = "Max_A_12" OrElse ValueFoundName = "MaxA_12" OrElse ValueFoundName = "MaxA_12" Then

            ' Nr comes from the Max A constant for channel 12, not from any arithmetic on the
            ' channel number.
            Nr = cv_MaxA_Channel_12
            Name = "Par_MaxA_12"
            FileName = "Channel_12"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 12"
            InfoE = "Par Max A 12"
            ArrNr = 4
            ElemNr = 11
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_13" OrElse ValueFoundName = "Par_MaxA_13" OrElse ValueFoundName = "Max_A_13" OrElse ValueFoundName = "MaxA_13" OrElse ValueFoundName = "MaxA_13" Then

            Nr = cv_MaxA_Channel_13
            Name = "Par_MaxA_13"
            FileName = "Channel_13"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 13"
            InfoE = "Par Max A 13"
            ArrNr = 4
            ' Channel 13 gives index 12 of array 4.
            ElemNr = 12
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_14" OrElse ValueFoundName = "Par_MaxA_14" OrElse ValueFoundName = "Max_A_14" OrElse ValueFoundName = "MaxA_14" OrElse ValueFoundName = "MaxA_14" Then

            Nr = cv_MaxA_Channel_14
            Name = "Par_MaxA_14"
            FileName = "Channel_14"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 14"
            InfoE = "Par Max A 14"
            ArrNr = 4
            ' Channel 14 gives index 13 of array 4.
            ElemNr = 13
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_15" OrElse ValueFoundName = "Par_MaxA_15" OrElse ValueFoundName = "Max_A_15" OrElse ValueFoundName = "MaxA_15" OrElse ValueFoundName = "MaxA_15" Then

            Nr = cv_MaxA_Channel_15
            Name = "Par_MaxA_15"
            FileName = "Channel_15"
            ' "Par_Max_A" is the section for all 20 Max A channels, so on its own it says nothing
            ' about the channel.
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 15"
            InfoE = "Par Max A 15"
            ArrNr = 4
            ElemNr = 14
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_16" OrElse ValueFoundName = "Par_MaxA_16" OrElse ValueFoundName = "Max_A_16" OrElse ValueFoundName = "MaxA_16" OrElse ValueFoundName = "MaxA_16" Then

            Nr = cv_MaxA_Channel_16
            Name = "Par_MaxA_16"
            FileName = "Channel_16"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 16"
            InfoE = "Par Max A 16"
            ArrNr = 4
            ' Channel 16 gives index 15 of array 4.
            ElemNr = 15
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_17" OrElse ValueFoundName = "Par_MaxA_17" OrElse ValueFoundName = "Max_A_17" OrElse ValueFoundName = "MaxA_17" OrElse ValueFoundName = "MaxA_17" Then

            Nr = cv_MaxA_Channel_17
            ' Whole-string matching keeps "MaxA_17" apart from both "MaxA_1" and "MaxA_7".
            Name = "Par_MaxA_17"
            FileName = "Channel_17"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 17"
            InfoE = "Par Max A 17"
            ArrNr = 4
            ElemNr = 16
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_18" OrElse ValueFoundName = "Par_MaxA_18" OrElse ValueFoundName = "Max_A_18" OrElse ValueFoundName = "MaxA_18" OrElse ValueFoundName = "MaxA_18" Then

            Nr = cv_MaxA_Channel_18
            Name = "Par_MaxA_18"
            FileName = "Channel_18"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 18"
            InfoE = "Par Max A 18"
            ArrNr = 4
            ' Channel 18 gives index 17 of array 4.
            ElemNr = 17
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_19" OrElse ValueFoundName = "Par_MaxA_19" OrElse ValueFoundName = "Max_A_19" OrElse ValueFoundName = "MaxA_19" OrElse ValueFoundName = "MaxA_19" Then

            Nr = cv_MaxA_Channel_19
            Name = "Par_MaxA_19"
            ' "Channel_19" is also the file of the Min A 19, Min B 19 and Max B 19 entries.
            FileName = "Channel_19"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 19"
            InfoE = "Par Max A 19"
            ArrNr = 4
            ElemNr = 18
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_A_20" OrElse ValueFoundName = "Par_MaxA_20" OrElse ValueFoundName = "Max_A_20" OrElse ValueFoundName = "MaxA_20" OrElse ValueFoundName = "MaxA_20" Then

            Nr = cv_MaxA_Channel_20
            Name = "Par_MaxA_20"
            FileName = "Channel_20"
            FileSection = "Par_Max_A"
            InfoD = "Par Max A 20"
            InfoE = "Par Max A 20"
            ArrNr = 4
            ' Channel 20 gives index 19. Array 4 with element 19 is the highest pair that any
            ' entry returns.
            ElemNr = 19
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_1" OrElse ValueFoundName = "Par_MinB_1" OrElse ValueFoundName = "Min_B_1" OrElse ValueFoundName = "MinB_1" OrElse ValueFoundName = "MinB_01" Then

            ' This starts the lower limit B family, with ArrNr 1 and FileSection "Par_Min_B".
            Nr = cv_MinB_Channel_1
            ' Min B names follow the same pattern with "B", so "MinB_01" or "Min_B_1" yields
            ' "Par_MinB_1".
            Name = "Par_MinB_1"
            FileName = "Channel_1"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 1"
            InfoE = "Par Min B 1"
            ' ArrNr 1 is the lowest array number in this function, even though this family is
            ' listed third.
            ArrNr = 1
            ' Element 0 of array 1 is the lowest pair that any entry returns.
            ElemNr = 0
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_B_2" OrElse ValueFoundName = "Par_MinB_2" OrElse ValueFoundName = "Min_B_2" OrElse ValueFoundName = "MinB_2" OrElse ValueFoundName = "MinB_02" Then

            Nr = cv_MinB_Channel_2
            Name = "Par_MinB_2"
            FileName = "Channel_2"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 2"
            InfoE = "Par Min B 2"
            ArrNr = 1
            ' Channel 2 gives element 1 of array 1.
            ElemNr = 1
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_B_3" OrElse ValueFoundName = "Par_MinB_3" OrElse ValueFoundName = "Min_B_3" OrElse ValueFoundName = "MinB_3" OrElse ValueFoundName = "MinB_03" Then

            Nr = cv_MinB_Channel_3
            Name = "Par_MinB_3"
            ' "Channel_3" is the same file that the other three families use for channel 3.
            FileName = "Channel_3"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 3"
            InfoE = "Par Min B 3"
            ArrNr = 1
            ElemNr = 2
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_B_4" OrElse ValueFoundName = "Par_MinB_4" OrElse ValueFoundName = "Min_B_4" OrElse ValueFoundName = "MinB_4" OrElse ValueFoundName = "MinB_04" Then

            Nr = cv_MinB_Channel_4
            Name = "Par_MinB_4"
            FileName = "Channel_4"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 4"
            InfoE = "Par Min B 4"
            ArrNr = 1
            ' Channel 4 gives 4 - 1 = 3, so "MinB_04" returns element 3 of array 1.
            ElemNr = 3
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_B_5" OrElse ValueFoundName = "Par_MinB_5" OrElse ValueFoundName = "Min_B_5" OrElse ValueFoundName = "MinB_5" OrElse ValueFoundName = "MinB_05" Then

            Nr = cv_MinB_Channel_5
            Name = "Par_MinB_5"
            ' The file name depends only on the channel, so all four channel 5 entries point at
            ' "Channel_5".
            FileName = "Channel_5"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 5"
            InfoE = "Par Min B 5"
            ArrNr = 1
            ElemNr = 4
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_B_6" OrElse ValueFoundName = "Par_MinB_6" OrElse ValueFoundName = "Min_B_6" OrElse ValueFoundName = "MinB_6" OrElse ValueFoundName = "MinB_06" Then

            Nr = cv_MinB_Channel_6
            Name = "Par_MinB_6"
            FileName = "Channel_6"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 6"
            InfoE = "Par Min B 6"
            ArrNr = 1
            ' Channel 6 gives index 5 of array 1.
            ElemNr = 5
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_B_7" OrElse ValueFoundName = "Par_MinB_7" OrElse ValueFoundName = "Min_B_7" OrElse ValueFoundName = "MinB_7" OrElse ValueFoundName = "MinB_07" Then

            Nr = cv_MinB_Channel_7
            ' "Par_MinB_7" is returned for all five spellings, including "MinB_07".
            Name = "Par_MinB_7"
            FileName = "Channel_7"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 7"
            InfoE = "Par Min B 7"
            ArrNr = 1
            ElemNr = 6
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_B_8" OrElse ValueFoundName = "Par_MinB_8" OrElse ValueFoundName = "Min_B_8" OrElse ValueFoundName = "MinB_8" OrElse ValueFoundName = "MinB_08" Then

            Nr = cv_MinB_Channel_8
            Name = "Par_MinB_8"
            FileName = "Channel_8"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 8"
            InfoE = "Par Min B 8"
            ArrNr = 1
            ' Channel 8 gives index 7 of array 1.
            ElemNr = 7
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Min_B_9" OrElse ValueFoundName = "Par_MinB_9" OrElse ValueFoundName = "Min_B_9" OrElse ValueFoundName = "MinB_9" OrElse ValueFoundName = "MinB_09" Then

            Nr = cv_MinB_Channel_9
            Name = "Par_MinB_9"
            FileName = "Channel_9"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 9"
            InfoE = "Par Min B 9"
            ArrNr = 1
            ' Channel 9 gives index 8, and "MinB_09" is the last zero-padded alias of this family.
            ElemNr = 8
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_10" OrElse ValueFoundName = "Par_MinB_10" OrElse ValueFoundName = "Min_B_10" OrElse ValueFoundName = "MinB_10" OrElse ValueFoundName = "MinB_10" Then

            ' Nr is the Min B constant for channel 10 and is returned boxed by the Nr selector.
            Nr = cv_MinB_Channel_10
            Name = "Par_MinB_10"
            FileName = "Channel_10"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 10"
            InfoE = "Par Min B 10"
            ArrNr = 1
            ElemNr = 9
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_11" OrElse ValueFoundName = "Par_MinB_11" OrElse ValueFoundName = "Min_B_11" OrElse ValueFoundName = "MinB_11" OrElse ValueFoundName = "MinB_11" Then

            Nr = cv_MinB_Channel_11
            Name = "Par_MinB_11"
            FileName = "Channel_11"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 11"
            InfoE = "Par Min B 11"
            ArrNr = 1
            ' Channel 11 gives index 10 of array 1.
            ElemNr = 10
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_12" OrElse ValueFoundName = "Par_MinB_12" OrElse ValueFoundName = "Min_B_12" OrElse ValueFoundName = "MinB_12" OrElse ValueFoundName = "MinB_12" Then

            Nr = cv_MinB_Channel_12
            Name = "Par_MinB_12"
            FileName = "Channel_12"
            ' The section "Par_Min_B" is shared by all 20 Min B channels.
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 12"
            InfoE = "Par Min B 12"
            ArrNr = 1
            ElemNr = 11
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_13" OrElse ValueFoundName = "Par_MinB_13" OrElse ValueFoundName = "Min_B_13" OrElse ValueFoundName = "MinB_13" OrElse ValueFoundName = "MinB_13" Then

            Nr = cv_MinB_Channel_13
            Name = "Par_MinB_13"
            FileName = "Channel_13"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 13"
            InfoE = "Par Min B 13"
            ArrNr = 1
            ' Channel 13 gives index 12 of array 1.
            ElemNr = 12
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_14" OrElse ValueFoundName = "Par_MinB_14" OrElse ValueFoundName = "Min_B_14" OrElse ValueFoundName = "MinB_14" OrElse ValueFoundName = "MinB_14" Then

            Nr = cv_MinB_Channel_14
            Name = "Par_MinB_14"
            FileName = "Channel_14"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 14"
            InfoE = "Par Min B 14"
            ArrNr = 1
            ' Channel 14 gives index 13 of array 1.
            ElemNr = 13
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_15" OrElse ValueFoundName = "Par_MinB_15" OrElse ValueFoundName = "Min_B_15" OrElse ValueFoundName = "MinB_15" OrElse ValueFoundName = "MinB_15" Then

            Nr = cv_MinB_Channel_15
            Name = "Par_MinB_15"
            ' "Channel_15" carries the same channel number that ends every alias in this branch's
            ' condition.
            FileName = "Channel_15"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 15"
            InfoE = "Par Min B 15"
            ArrNr = 1
            ElemNr = 14
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_16" OrElse ValueFoundName = "Par_MinB_16" OrElse ValueFoundName = "Min_B_16" OrElse ValueFoundName = "MinB_16" OrElse ValueFoundName = "MinB_16" Then

            Nr = cv_MinB_Channel_16
            Name = "Par_MinB_16"
            FileName = "Channel_16"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 16"
            InfoE = "Par Min B 16"
            ArrNr = 1
            ' Channel 16 gives index 15 of array 1.
            ElemNr = 15
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_17" OrElse ValueFoundName = "Par_MinB_17" OrElse ValueFoundName = "Min_B_17" OrElse ValueFoundName = "MinB_17" OrElse ValueFoundName = "MinB_17" Then

            Nr = cv_MinB_Channel_17
            Name = "Par_MinB_17"
            FileName = "Channel_17"
            FileSection = "Par_Min_B"
            ' "Par Min B 17" is FileSection with spaces for underscores, followed by the channel
            ' number.
            InfoD = "Par Min B 17"
            InfoE = "Par Min B 17"
            ArrNr = 1
            ElemNr = 16
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_18" OrElse ValueFoundName = "Par_MinB_18" OrElse ValueFoundName = "Min_B_18" OrElse ValueFoundName = "MinB_18" OrElse ValueFoundName = "MinB_18" Then

            Nr = cv_MinB_Channel_18
            Name = "Par_MinB_18"
            FileName = "Channel_18"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 18"
            InfoE = "Par Min B 18"
            ArrNr = 1
            ' Channel 18 gives index 17 of array 1.
            ElemNr = 17
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_19" OrElse ValueFoundName = "Par_MinB_19" OrElse ValueFoundName = "Min_B_19" OrElse ValueFoundName = "MinB_19" OrElse ValueFoundName = "MinB_19" Then

            Nr = cv_MinB_Channel_19
            Name = "Par_MinB_19"
            FileName = "Channel_19"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 19"
            InfoE = "Par Min B 19"
            ArrNr = 1
            ' Channel 19 gives index 18 of array 1.
            ElemNr = 18
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Min_B_20" OrElse ValueFoundName = "Par_MinB_20" OrElse ValueFoundName = "Min_B_20" OrElse ValueFoundName = "MinB_20" OrElse ValueFoundName = "MinB_20" Then

            Nr = cv_MinB_Channel_20
            Name = "Par_MinB_20"
            ' "Channel_20" is again the last channel file, so "MinB_21" reaches the not-found
            ' branch.
            FileName = "Channel_20"
            FileSection = "Par_Min_B"
            InfoD = "Par Min B 20"
            InfoE = "Par Min B 20"
            ArrNr = 1
            ElemNr = 19
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_1" OrElse ValueFoundName = "Par_MaxB_1" OrElse ValueFoundName = "Max_B_1" OrElse ValueFoundName = "MaxB_1" OrElse ValueFoundName = "MaxB_01" Then

            ' This starts the upper limit B family, with ArrNr 3 and FileSection "Par_Max_B".
            Nr = cv_MaxB_Channel_1
            ' Max B names follow the pattern with "MaxB", so "MaxB_01" or "Max_B_1" yields
            ' "Par_MaxB_1".
            Name = "Par_MaxB_1"
            FileName = "Channel_1"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 1"
            InfoE = "Par Max B 1"
            ' Max B uses 3 and Max A uses 4, so the A and B arrays are not numbered in the order
            ' the families are listed.
            ArrNr = 3
            ' This is element 0 of array 3. Channel 1 is element 0 in all four arrays.
            ElemNr = 0
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Max_B_2" OrElse ValueFoundName = "Par_MaxB_2" OrElse ValueFoundName = "Max_B_2" OrElse ValueFoundName = "MaxB_2" OrElse ValueFoundName = "MaxB_02" Then

            Nr = cv_MaxB_Channel_2
            Name = "Par_MaxB_2"
            FileName = "Channel_2"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 2"
            InfoE = "Par Max B 2"
            ArrNr = 3
            ' Channel 2 gives index 1 of array 3.
            ElemNr = 1
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        ElseIf ValueFoundName = "Par_Max_B_3" OrElse ValueFoundName = "Par_MaxB_3" OrElse ValueFoundName = "Max_B_3" OrElse ValueFoundName = "MaxB_3" OrElse ValueFoundName = "MaxB_03" Then

            Nr = cv_MaxB_Channel_3
            Name = "Par_MaxB_3"
            ' "Channel_3" is shared by four entries: Min A 3, Max A 3, Min B 3 and this one.
            FileName = "Channel_3"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 3"
            InfoE = "Par Max B 3"
            ArrNr = 3
            ElemNr = 2
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_4" OrElse ValueFoundName = "Par_MaxB_4" OrElse ValueFoundName = "Max_B_4" OrElse ValueFoundName = "MaxB_4" OrElse ValueFoundName = "MaxB_04" Then

            Nr = cv_MaxB_Channel_4
            Name = "Par_MaxB_4"
            FileName = "Channel_4"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 4"
            InfoE = "Par Max B 4"
            ArrNr = 3
            ' Channel 4 gives 4 - 1 = 3.
            ElemNr = 3
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_5" OrElse ValueFoundName = "Par_MaxB_5" OrElse ValueFoundName = "Max_B_5" OrElse ValueFoundName = "MaxB_5" OrElse ValueFoundName = "MaxB_05" Then

            Nr = cv_MaxB_Channel_5
            Name = "Par_MaxB_5"
            FileName = "Channel_5"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 5"
            InfoE = "Par Max B 5"
            ArrNr = 3
            ' Channel 5 gives index 4, the pair array 3, element 4.
            ElemNr = 4
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_6" OrElse ValueFoundName = "Par_MaxB_6" OrElse ValueFoundName = "Max_B_6" OrElse ValueFoundName = "MaxB_6" OrElse ValueFoundName = "MaxB_06" Then

            ' Nr is the Max B constant for channel 6, returned unchanged.
            Nr = cv_MaxB_Channel_6
            Name = "Par_MaxB_6"
            FileName = "Channel_6"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 6"
            InfoE = "Par Max B 6"
            ArrNr = 3
            ElemNr = 5
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_7" OrElse ValueFoundName = "Par_MaxB_7" OrElse ValueFoundName = "Max_B_7" OrElse ValueFoundName = "MaxB_7" OrElse ValueFoundName = "MaxB_07" Then

            Nr = cv_MaxB_Channel_7
            Name = "Par_MaxB_7"
            FileName = "Channel_7"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 7"
            InfoE = "Par Max B 7"
            ArrNr = 3
            ' Channel 7 gives index 6 of array 3.
            ElemNr = 6
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_8" OrElse ValueFoundName = "Par_MaxB_8" OrElse ValueFoundName = "Max_B_8" OrElse ValueFoundName = "MaxB_8" OrElse ValueFoundName = "MaxB_08" Then

            Nr = cv_MaxB_Channel_8
            Name = "Par_MaxB_8"
            FileName = "Channel_8"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 8"
            InfoE = "Par Max B 8"
            ArrNr = 3
            ' Channel 8 gives index 7 of array 3.
            ElemNr = 7
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_9" OrElse ValueFoundName = "Par_MaxB_9" OrElse ValueFoundName = "Max_B_9" OrElse ValueFoundName = "MaxB_9" OrElse ValueFoundName = "MaxB_09" Then

            Nr = cv_MaxB_Channel_9
            Name = "Par_MaxB_9"
            FileName = "Channel_9"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 9"
            InfoE = "Par Max B 9"
            ArrNr = 3
            ' Channel 9 gives index 8, and "MaxB_09" is the last zero-padded alias in the
            ' function.
            ElemNr = 8
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_10" OrElse ValueFoundName = "Par_MaxB_10" OrElse ValueFoundName = "Max_B_10" OrElse ValueFoundName = "MaxB_10" OrElse ValueFoundName = "MaxB_10" Then

            Nr = cv_MaxB_Channel_10
            ' "Par_MaxB_10" never matches "Par_MaxB_1", because the comparison covers the whole
            ' string.
            Name = "Par_MaxB_10"
            FileName = "Channel_10"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 10"
            InfoE = "Par Max B 10"
            ArrNr = 3
            ElemNr = 9
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_11" OrElse ValueFoundName = "Par_MaxB_11" OrElse ValueFoundName = "Max_B_11" OrElse ValueFoundName = "MaxB_11" OrElse ValueFoundName = "MaxB_11" Then

            Nr = cv_MaxB_Channel_11
            Name = "Par_MaxB_11"
            FileName = "Channel_11"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 11"
            InfoE = "Par Max B 11"
            ArrNr = 3
            ' Channel 11 gives index 10 of array 3.
            ElemNr = 10
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_12" OrElse ValueFoundName = "Par_MaxB_12" OrElse ValueFoundName = "Max_B_12" OrElse ValueFoundName = "MaxB_12" OrElse ValueFoundName = "MaxB_12" Then

            Nr = cv_MaxB_Channel_12
            Name = "Par_MaxB_12"
            FileName = "Channel_12"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 12"
            InfoE = "Par Max B 12"
            ArrNr = 3
            ' Channel 12 gives index 11 of array 3.
            ElemNr = 11
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_13" OrElse ValueFoundName = "Par_MaxB_13" OrElse ValueFoundName = "Max_B_13" OrElse ValueFoundName = "MaxB_13" OrElse ValueFoundName = "MaxB_13" Then

            Nr = cv_MaxB_Channel_13
            Name = "Par_MaxB_13"
            FileName = "Channel_13"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 13"
            InfoE = "Par Max B 13"
            ArrNr = 3
            ' Channel 13 gives index 12 of array 3.
            ElemNr = 12
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_14" OrElse ValueFoundName = "Par_MaxB_14" OrElse ValueFoundName = "Max_B_14" OrElse ValueFoundName = "MaxB_14" OrElse ValueFoundName = "MaxB_14" Then

            Nr = cv_MaxB_Channel_14
            Name = "Par_MaxB_14"
            FileName = "Channel_14"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 14"
            InfoE = "Par Max B 14"
            ArrNr = 3
            ' Channel 14 gives index 13 of array 3.
            ElemNr = 13
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_15" OrElse ValueFoundName = "Par_MaxB_15" OrElse ValueFoundName = "Max_B_15" OrElse ValueFoundName = "MaxB_15" OrElse ValueFoundName = "MaxB_15" Then

            Nr = cv_MaxB_Channel_15
            Name = "Par_MaxB_15"
            FileName = "Channel_15"
            ' "Par_Max_B" is the section for all 20 Max B channels.
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 15"
            InfoE = "Par Max B 15"
            ArrNr = 3
            ElemNr = 14
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_16" OrElse ValueFoundName = "Par_MaxB_16" OrElse ValueFoundName = "Max_B_16" OrElse ValueFoundName = "MaxB_16" OrElse ValueFoundName = "MaxB_16" Then

            Nr = cv_MaxB_Channel_16
            Name = "Par_MaxB_16"
            FileName = "Channel_16"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 16"
            InfoE = "Par Max B 16"
            ArrNr = 3
            ' Channel 16 gives index 15 of array 3.
            ElemNr = 15
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_17" OrElse ValueFoundName = "Par_MaxB_17" OrElse ValueFoundName = "Max_B_17" OrElse ValueFoundName = "MaxB_17" OrElse ValueFoundName = "MaxB_17" Then

            Nr = cv_MaxB_Channel_17
            Name = "Par_MaxB_17"
            FileName = "Channel_17"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 17"
            InfoE = "Par Max B 17"
            ArrNr = 3
            ' Channel 17 gives index 16 of array 3.
            ElemNr = 16
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_18" OrElse ValueFoundName = "Par_MaxB_18" OrElse ValueFoundName = "Max_B_18" OrElse ValueFoundName = "MaxB_18" OrElse ValueFoundName = "MaxB_18" Then

            Nr = cv_MaxB_Channel_18
            Name = "Par_MaxB_18"
            FileName = "Channel_18"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 18"
            InfoE = "Par Max B 18"
            ArrNr = 3
            ' Channel 18 gives index 17 of array 3.
            ElemNr = 17
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_19" OrElse ValueFoundName = "Par_MaxB_19" OrElse ValueFoundName = "Max_B_19" OrElse ValueFoundName = "MaxB_19" OrElse ValueFoundName = "MaxB_19" Then

            Nr = cv_MaxB_Channel_19
            Name = "Par_MaxB_19"
            FileName = "Channel_19"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 19"
            InfoE = "Par Max B 19"
            ArrNr = 3
            ' Channel 19 gives index 18 of array 3.
            ElemNr = 18
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195

        ElseIf ValueFoundName = "Par_Max_B_20" OrElse ValueFoundName = "Par_MaxB_20" OrElse ValueFoundName = "Max_B_20" OrElse ValueFoundName = "MaxB_20" OrElse ValueFoundName = "MaxB_20" Then

            Nr = cv_MaxB_Channel_20
            Name = "Par_MaxB_20"
            FileName = "Channel_20"
            FileSection = "Par_Max_B"
            InfoD = "Par Max B 20"
            InfoE = "Par Max B 20"
            ArrNr = 3
            ' Channel 20 gives index 19, the pair array 3, element 19, in the last recognised
            ' branch of the chain.
            ElemNr = 19
            DataType = "WORD"
            NonInitVal = "65535"
            SafeInitVal = "0"
            AckValRead = 3
            AckValWrite = 3
            KeyParam = 197
            KeyParamAnswer = 195


        Else
            ' This branch handles an unrecognised name. Nr is 0, all text fields are empty and
            ' DataType is "NONE", so a caller that skips the ValueFound check gets empty data
            ' rather than an exception.
            Nr = 0
            ' Name is empty here. Since no alias is empty, passing this Name back in lands in this
            ' same branch again.
            Name = ""
            ' Both location fields are empty, a value that no recognised entry produces.
            FileName = ""
            FileSection = ""
            InfoD = ""
            InfoE = ""
            ' ArrNr and ElemNr both get 255, well above the largest recognised values, 4 and 19.
            ArrNr = 255
            ElemNr = 255
            ' This is the only place where DataType is anything other than "WORD".
            DataType = "NONE"
            ' Both initial values are empty strings here, not "0" or "65535", so a numeric
            ' conversion of either fails.
            NonInitVal = ""
            SafeInitVal = ""
            ' An acknowledge code of 0 occurs only here. Every recognised entry uses 3.
            AckValRead = 0
            ' The write code is 0 as well, so read and write stay equal even for an unknown name.
            AckValWrite = 0
            ' The key codes keep the same 197 and 195 as every recognised entry.
            KeyParam = 197
            KeyParamAnswer = 195
            ' This is the only assignment that reports failure. Every path that reaches the end
            ' without passing here reports success.
            ValueFound = False

        End If

        ' This module-level flag is written on every call. It therefore describes only the most
        ' recent lookup, whichever field that call asked for.
        ValueFound_PWMChan = ValueFound

        ' Only one field is returned per call. Collecting a whole entry means calling once per
        ' selector with the same name, and each of those calls repeats the full name match.
        If StringType = NrConst Then
            ' Integer fields are boxed into the Object result. Callers comparing them to numbers
            ' rely on late-bound conversion, or must convert them explicitly.
            Return Nr
        ElseIf StringType = NameConst Then
            ' This always returns the canonical spelling rather than the alias that was passed in.
            Return Name
        ElseIf StringType = FileNameConst Then
            ' Returned as a String. For any family on channel 5 this is "Channel_5", and for an
            ' unknown name it is empty.
            Return FileName
        ElseIf StringType = FileSectionConst Then
            ' This is one of the four family sections, or the empty string for an unknown name.
            Return FileSection
        ElseIf StringType = InfoDConst Then
            ' This gives the same text as the InfoE selector for every name.
            Return InfoD
        ElseIf StringType = InfoEConst Then
            ' This never differs from the InfoD result for the same name.
            Return InfoE
        ElseIf StringType = ArrNrConst Then
            ' The value is 1 to 4 for a recognised name. For an unknown name it comes from the
            ' not-found branch, so check ValueFound before using it as an array number.
            Return ArrNr
        ElseIf StringType = ElemNrConst Then
            ' The value is zero-based for channels whose index is a literal. For an unknown name
            ' it comes from the not-found branch and should not be used as an index.
            Return ElemNr
        ElseIf StringType = DataTypeConst Then
            ' Only "WORD" or "NONE" can come back from this selector.
            Return DataType
        ElseIf StringType = NonInitValConst Then
            ' This is "65535" for a recognised name and the empty string otherwise.
            Return NonInitVal
        ElseIf StringType = SafeInitValConst Then
            ' This is "0" for a recognised name and the empty string otherwise.
            Return SafeInitVal
        ElseIf StringType = AckValReadConst Then
            ' This comes back as a boxed Integer, 3 or 0.
            Return AckValRead
        ElseIf StringType = AckValWriteConst Then
            ' This always equals the AckValRead result for the same name.
            Return AckValWrite
        ElseIf StringType = KeyParamConst Then
            ' This is 197 whatever name was passed.
            Return KeyParam
        ElseIf StringType = KeyParamAnswerConst Then
            ' This is always 195. A Nothing selector compares like the empty string, which matches
            ' none of the constants, so it falls through to the final Else and returns the found
            ' flag.
            Return KeyParamAnswer

        ElseIf StringType = ValueFoundConst Then
            ' This returns a Boolean, while every other selector returns data from the entry.
            Return ValueFound
        Else
            ' An unknown or misspelt selector also returns the found flag here instead of raising
            ' an error. A typo in StringType therefore yields True or False rather than the
            ' requested field.
            Return ValueFound
        End If

    End Function

End Module
