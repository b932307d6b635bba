' Talks to a device over the form's serial port using fixed 20-byte request and reply frames. It
' also converts serial-number strings to and from device addresses and OEM codes. The high-level
' readers and writers look up array, element, key and acknowledge values with
' EmpfParam.SelectValues, and SendData, SendData2, SendWordData and SendHWData fill the shared
' OutDat frame and interpret InDat afterwards. Each send goes through SendActualData, which adds a
' table-driven CRC, opens the port, writes, waits for 20 reply bytes, has Evaluate_CRC check them
' into InDat and closes the port again. OutDat, InDat, crc and strRxInputBuffer are module-wide
' and the waits pump window messages, so two exchanges must never overlap. The serial helpers come
' in matching pairs: SetSerNr and AddressToSerialnumber build serials that SerialToAddress and
' SerialToOem take apart again, sharing a parity bit on bit 15 and a weighted check digit.
Imports System.IO.Ports
Imports System.Math

Public Module functions

    ''' <summary>
    ''' Milliseconds from the system's monotonic clock, in 64 bits, so that it never wraps and
    ''' an end time that Delay_ms adds to it is always reached.
    ''' </summary>
    Function GetTickCount() As Long
        ' Integer division by the ticks per millisecond drops the fraction of a millisecond; with
        ' a 10 MHz timer, Frequency \ 1000 is 10000 ticks per millisecond.
        Return Stopwatch.GetTimestamp() \ (Stopwatch.Frequency \ 1000)
    End Function

    Dim Counter As Integer
    ''' <summary>
    ''' Receives the button chosen in the message boxes this module shows on a read timeout or
    ''' during hardware initialization; nothing in this module reads it back.
    ''' </summary>
    Public msgbox_rtr As MsgBoxResult

    ''' <summary>
    ''' Only P_WRITE changes a frame: in SendData, SendData2 and SendWordData it sets byte 2 to
    ''' &amp;H80 and turns on the echo comparison of the reply, and any other value is handled as a
    ''' read.
    ''' </summary>
    Public Const P_READ = 0
    Public Const P_WRITE = 1
    Public Const P_READ_VHIGH = 0
    Public Const P_READ_VLOW = 0

    ''' <summary>
    ''' Raw reply of the last exchange, one entry per received byte stored as decimal text; only
    ''' indexes 0 to 19 are filled, and Evaluate_CRC converts the entries back to numbers when it
    ''' checks and copies them.
    ''' </summary>
    Dim strRxInputBuffer(22) As String

    ''' <summary>
    ''' Running CRC state: crc(2) to crc(5) hold its four bytes from least to most significant,
    ''' while crc(1) is never written after Reset_CRC, so it stays 0 and supplies the empty low byte
    ''' when CRC_Check shifts the value up by eight bits.
    ''' </summary>
    Dim crc(6) As Long
    Dim CRC_Table
    ''' <summary>
    ''' Outgoing frame shared by every Send function: index 0 is the &amp;HFF lead byte and index 1
    ''' the request key. SendActualData transmits indexes 0 to 15 and computes the CRC over indexes
    ''' 1 to 15.
    ''' </summary>
    Dim OutDat(16) As Byte
    ''' <summary>
    ''' Reply bytes 1 to 15 of the last exchange, copied only after the CRC matched; every other
    ''' index stays 0 from Reset_InData, so code that reads InDat(16) to InDat(18) gets 0.
    ''' </summary>
    Dim InDat(22) As Byte

    Public IniFileName As String
    Public ParamFileName As String

    ''' <summary>
    ''' Result of ReadData and ReadHWData: the payload bytes of a reply plus no_error. A default
    ''' instance, with no_error False and all bytes 0, comes back when the name is empty or its data
    ''' type is not handled.
    ''' </summary>
    Public Structure ReadType
        Dim high_val As Long
        Dim low_val As Long

        Dim val1 As Long
        Dim val2 As Long
        Dim val3 As Long
        Dim val4 As Long
        Dim val5 As Long
        Dim val6 As Long
        Dim val7 As Long
        Dim val8 As Long
        Dim val9 As Long
        Dim val10 As Long
        Dim val11 As Long
        Dim val12 As Long
        Dim val13 As Long
        Dim val14 As Long

        Dim no_error As Boolean


    End Structure

    ''' <summary>
    ''' Payload bytes for a write, least significant first; SendData2 copies val1 to val12 into
    ''' OutDat(5) to OutDat(16), and val13 and val14 are not placed in the frame.
    ''' </summary>
    Public Structure WriteType
        Dim val1 As Long
        Dim val2 As Long
        Dim val3 As Long
        Dim val4 As Long
        Dim val5 As Long
        Dim val6 As Long
        Dim val7 As Long
        Dim val8 As Long
        Dim val9 As Long
        Dim val10 As Long
        Dim val11 As Long
        Dim val12 As Long
        Dim val13 As Long
        Dim val14 As Long
    End Structure


    ''' <summary>
    ''' Decoded reply of one exchange. low_val and high_val are reply bytes 5 and 6; val1 onward
    ''' start at reply byte 5 in SendData2 and SendWordData but at reply byte 2 in SendHWData;
    ''' ack_val is reply byte 2 where it is set. Fields stay 0 when the reply is rejected before
    ''' they are filled.
    ''' </summary>
    Public Structure FeedbackType
        Dim high_val As Long
        Dim low_val As Long


        Dim val1 As Long
        Dim val2 As Long
        Dim val3 As Long
        Dim val4 As Long
        Dim val5 As Long
        Dim val6 As Long
        Dim val7 As Long
        Dim val8 As Long
        Dim val9 As Long
        Dim val10 As Long
        Dim val11 As Long
        Dim val12 As Long
        Dim val13 As Long
        Dim val14 As Long

        Dim ack_val As Long
        Dim no_error As Boolean
    End Structure

    ''' <summary>
    ''' Four bytes of a 32-bit value, field 1 being the most significant, kept both as numbers and
    ''' as two-digit hex text; filled by MakeString2FourVals.
    ''' </summary>
    Public Structure FourValsType
        Dim intval1 As Integer
        Dim intval2 As Integer
        Dim intval3 As Integer
        Dim intval4 As Integer

        Dim strval1 As String
        Dim strval2 As String
        Dim strval3 As String
        Dim strval4 As String
    End Structure

    ''' <summary>
    ''' The text values are converted to Byte on assignment, so the lead byte becomes 255 and
    ''' indexes 1 to 15 become 0. OutDat(16) is not touched here; each function that builds a frame
    ''' sets it itself.
    ''' </summary>
    Public Sub Reset_OutData()
        Dim n As Integer

        OutDat(0) = "255"
        For n = 1 To 15
            OutDat(n) = "0"
        Next
    End Sub

    ''' <summary>
    ''' Clears reply slots 0 to 21 so that the fields Evaluate_CRC does not fill read as 0.
    ''' </summary>
    Public Sub Reset_InData()
        Dim n As Integer

        For n = 0 To 21
            InDat(n) = 0
        Next
    End Sub
    ''' <summary>
    ''' Called by SendActualData before sending; only the first 20 of these slots are refilled by a
    ''' reply.
    ''' </summary>
    Public Sub Reset_RxBuffer()
        Dim n As Integer

        For n = 0 To 21
            strRxInputBuffer(n) = ""
        Next
        Counter = 0
    End Sub

    ''' <summary>
    ''' Must run before each CRC pass: CRC_Check folds every byte into the state left by the
    ''' previous call, so a fresh CRC has to start from zero in all four bytes.
    ''' </summary>
    Public Sub Reset_CRC()
        Dim n As Integer

        For n = 0 To 5
            crc(n) = 0
        Next
    End Sub

    ''' <summary>
    ''' Waits by polling the millisecond clock while pumping window messages, so the form stays
    ''' responsive but its event handlers can run during the wait. The loop exits only once the
    ''' counter has moved past the end time, i.e. by one more than requested: Delay_ms(10) returns
    ''' after the counter has advanced by 11.
    ''' </summary>
    Public Sub Delay_ms(ByVal nMillisekunden As Long)
        Dim Endzeit As Long

        Endzeit = GetTickCount() + nMillisekunden
        Do
            Application.DoEvents()
        Loop Until Endzeit < GetTickCount()
    End Sub

    ''' <summary>
    ''' Closes the port only if it is open, so it can follow any outcome of an exchange, and always
    ''' resets the status label to the form's background color to show the port as closed.
    ''' </summary>
    Public Sub CloseRS232()

        If (Form1.SerialPort1.IsOpen = True) Then

            Form1.SerialPort1.Close()

        End If

        Form1.ToolStripStatusLabel1.BackColor = Form1.BackColor
    End Sub

    ''' <summary>
    ''' Opening is skipped when the port is already open, because SerialPort.Open throws on an open
    ''' port; the yellow-green label marks the open state for CloseRS232 to undo. If Open throws,
    ''' the label is not changed and the exception reaches the caller.
    ''' </summary>
    Public Sub OpenRS232()

        If Form1.SerialPort1.IsOpen = False Then
            Form1.SerialPort1.Open()
        End If

        Form1.ToolStripStatusLabel1.BackColor = Drawing.Color.YellowGreen
    End Sub

    ''' <summary>
    ''' Disabling the whole form blocks user input during a long series of exchanges; every
    ''' DisableAllKeys needs a later EnableAllKeys, or the form stays locked.
    ''' </summary>
    Public Sub EnableAllKeys()
        Form1.Enabled = True
    End Sub

    Public Sub DisableAllKeys()
        Form1.Enabled = False
    End Sub

    ''' <summary>
    ''' Splits a decimal number into four bytes through its hex text: the value is padded to eight
    ''' hex digits and cut into pairs, pair 1 being the most significant. Example: "1000" is
    ''' &amp;H3E8, padded to "000003E8", giving 0, 0, 3 and 232.
    ''' </summary>
    Public Function MakeString2FourVals(ByVal strInput As String) As FourValsType
        Dim cal_val As Long
        Dim tmpHex As String

        ' Val reads the leading numeric part of the text, so callers check IsNumeric first to keep
        ' letters from silently becoming 0.
        cal_val = Val(Trim(strInput))
        tmpHex = Hex(cal_val)

        ' Padding to eight digits fixes the positions Mid reads below; only the first eight digits
        ' are split, so each field is one byte from 0 to 255.
        While Len(tmpHex) < 8
            tmpHex = "0" & tmpHex
        End While

        MakeString2FourVals.strval1 = Trim(Mid(tmpHex, 1, 2))
        MakeString2FourVals.strval2 = Trim(Mid(tmpHex, 3, 2))
        MakeString2FourVals.strval3 = Trim(Mid(tmpHex, 5, 2))
        MakeString2FourVals.strval4 = Trim(Mid(tmpHex, 7, 2))

        ' The "&H" prefix makes Val parse the pair as hex, so "E8" gives 232.
        MakeString2FourVals.intval1 = Val("&H" & MakeString2FourVals.strval1)
        MakeString2FourVals.intval2 = Val("&H" & MakeString2FourVals.strval2)
        MakeString2FourVals.intval3 = Val("&H" & MakeString2FourVals.strval3)
        MakeString2FourVals.intval4 = Val("&H" & MakeString2FourVals.strval4)
    End Function

    ''' <summary>
    ''' Folds one byte into the running CRC held in crc(2) to crc(5): the current top byte crc(5) is
    ''' XORed with the data byte to pick a table entry, and that entry is XORed with the CRC shifted
    ''' up by eight bits. The lookup table is rebuilt on every call.
    ''' </summary>
    Public Sub CRC_Check(ByVal Daten As Byte)
        Dim kTemp As Long
        Dim kNewCrc As Long

        ' 256-entry lookup table of 32-bit values kept as signed numbers in Long, so entries with
        ' the top bit set appear negative; the sign handling of kTemp below produces values in the
        ' same signed form.
        Dim pBerechneteTabelleCRC() As Long
        ReDim pBerechneteTabelleCRC(255)

        pBerechneteTabelleCRC(0) = 0
        pBerechneteTabelleCRC(1) = 1180542727
        pBerechneteTabelleCRC(2) = -1933881842
        pBerechneteTabelleCRC(3) = -890836727
        pBerechneteTabelleCRC(4) = 1596668699
        pBerechneteTabelleCRC(5) = 427203612
        pBerechneteTabelleCRC(6) = -745507563
        pBerechneteTabelleCRC(7) = -1781673454
        pBerechneteTabelleCRC(8) = -1101629898
        pBerechneteTabelleCRC(9) = -133443279
        pBerechneteTabelleCRC(10) = 854407224
        pBerechneteTabelleCRC(11) = 1957732159
        pBerechneteTabelleCRC(12) = -511881939
        pBerechneteTabelleCRC(13) = -1491015126
        pBerechneteTabelleCRC(14) = 1841693475
        pBerechneteTabelleCRC(15) = 731620388
        pBerechneteTabelleCRC(16) = 988892011
        pBerechneteTabelleCRC(17) = 2091707500
        pBerechneteTabelleCRC(18) = -1236662939
        pBerechneteTabelleCRC(19) = -266886558
        pBerechneteTabelleCRC(20) = 1708814448
        pBerechneteTabelleCRC(21) = 596105079
        pBerechneteTabelleCRC(22) = -379502978
        pBerechneteTabelleCRC(23) = -1354983047
        pBerechneteTabelleCRC(24) = -2069414563
        pBerechneteTabelleCRC(25) = -1023763878
        pBerechneteTabelleCRC(26) = 136082259
        pBerechneteTabelleCRC(27) = 1312937044
        pBerechneteTabelleCRC(28) = -611580346
        pBerechneteTabelleCRC(29) = -1647206079
        pBerechneteTabelleCRC(30) = 1463240776
        pBerechneteTabelleCRC(31) = 292220751
        pBerechneteTabelleCRC(32) = 1977784022
        pBerechneteTabelleCRC(33) = 868168145
        pBerechneteTabelleCRC(34) = -111552296
        pBerechneteTabelleCRC(35) = -1090224161
        pBerechneteTabelleCRC(36) = 717860301
        pBerechneteTabelleCRC(37) = 1821641418
        pBerechneteTabelleCRC(38) = -1502420029
        pBerechneteTabelleCRC(39) = -533773116
        pBerechneteTabelleCRC(40) = -877338400
        pBerechneteTabelleCRC(41) = -1914091545
        pBerechneteTabelleCRC(42) = 1192210158
        pBerechneteTabelleCRC(43) = 22153705
        pBerechneteTabelleCRC(44) = -1801462789
        pBerechneteTabelleCRC(45) = -759005956
        pBerechneteTabelleCRC(46) = 405050869
        pBerechneteTabelleCRC(47) = 1585001202
        pBerechneteTabelleCRC(48) = 1326702013
        pBerechneteTabelleCRC(49) = 156138170
        pBerechneteTabelleCRC(50) = -1012362317
        pBerechneteTabelleCRC(51) = -2047527756
        pBerechneteTabelleCRC(52) = 272164518
        pBerechneteTabelleCRC(53) = 1449476513
        pBerechneteTabelleCRC(54) = -1669093208
        pBerechneteTabelleCRC(55) = -622981201
        pBerechneteTabelleCRC(56) = -247092341
        pBerechneteTabelleCRC(57) = -1223160692
        pBerechneteTabelleCRC(58) = 2113856901
        pBerechneteTabelleCRC(59) = 1000555138
        pBerechneteTabelleCRC(60) = -1368485744
        pBerechneteTabelleCRC(61) = -399296617
        pBerechneteTabelleCRC(62) = 584441502
        pBerechneteTabelleCRC(63) = 1686665625
        pBerechneteTabelleCRC(64) = -339399252
        pBerechneteTabelleCRC(65) = -1382511957
        pBerechneteTabelleCRC(66) = 1736336290
        pBerechneteTabelleCRC(67) = 555992229
        pBerechneteTabelleCRC(68) = -1259465033
        pBerechneteTabelleCRC(69) = -223104592
        pBerechneteTabelleCRC(70) = 945117369
        pBerechneteTabelleCRC(71) = 2114518974
        pBerechneteTabelleCRC(72) = 1435720602
        pBerechneteTabelleCRC(73) = 332332189
        pBerechneteTabelleCRC(74) = -651684460
        pBerechneteTabelleCRC(75) = -1619676525
        pBerechneteTabelleCRC(76) = 179855489
        pBerechneteTabelleCRC(77) = 1290127238
        pBerechneteTabelleCRC(78) = -2046611825
        pBerechneteTabelleCRC(79) = -1067546232
        pBerechneteTabelleCRC(80) = -785094969
        pBerechneteTabelleCRC(81) = -1754676800
        pBerechneteTabelleCRC(82) = 1569663177
        pBerechneteTabelleCRC(83) = 466784206
        pBerechneteTabelleCRC(84) = -1910546980
        pBerechneteTabelleCRC(85) = -935134501
        pBerechneteTabelleCRC(86) = 44307410
        pBerechneteTabelleCRC(87) = 1157215445
        pBerechneteTabelleCRC(88) = 1868697841
        pBerechneteTabelleCRC(89) = 692041718
        pBerechneteTabelleCRC(90) = -472293633
        pBerechneteTabelleCRC(91) = -1518011912
        pBerechneteTabelleCRC(92) = 810101738
        pBerechneteTabelleCRC(93) = 1981058285
        pBerechneteTabelleCRC(94) = -1124964892
        pBerechneteTabelleCRC(95) = -89144605
        pBerechneteTabelleCRC(96) = -1641563270
        pBerechneteTabelleCRC(97) = -663085955
        pBerechneteTabelleCRC(98) = 312276340
        pBerechneteTabelleCRC(99) = 1421955699
        pBerechneteTabelleCRC(100) = -1056145311
        pBerechneteTabelleCRC(101) = -2024724634
        pBerechneteTabelleCRC(102) = 1303891567
        pBerechneteTabelleCRC(103) = 199911784
        pBerechneteTabelleCRC(104) = 544329036
        pBerechneteTabelleCRC(105) = 1714186827
        pBerechneteTabelleCRC(106) = -1396014270
        pBerechneteTabelleCRC(107) = -359193531
        pBerechneteTabelleCRC(108) = 2136667735
        pBerechneteTabelleCRC(109) = 956780880
        pBerechneteTabelleCRC(110) = -203311015
        pBerechneteTabelleCRC(111) = -1245962402
        pBerechneteTabelleCRC(112) = -1529417711
        pBerechneteTabelleCRC(113) = -494184682
        pBerechneteTabelleCRC(114) = 678280735
        pBerechneteTabelleCRC(115) = 1848645912
        pBerechneteTabelleCRC(116) = -67253494
        pBerechneteTabelleCRC(117) = -1113560051
        pBerechneteTabelleCRC(118) = 2001110276
        pBerechneteTabelleCRC(119) = 823861763
        pBerechneteTabelleCRC(120) = 444630567
        pBerechneteTabelleCRC(121) = 1557995808
        pBerechneteTabelleCRC(122) = -1774467031
        pBerechneteTabelleCRC(123) = -798593234
        pBerechneteTabelleCRC(124) = 1168883004
        pBerechneteTabelleCRC(125) = 66460219
        pBerechneteTabelleCRC(126) = -921636046
        pBerechneteTabelleCRC(127) = -1890757579
        pBerechneteTabelleCRC(128) = -1848116129
        pBerechneteTabelleCRC(129) = -678798504
        pBerechneteTabelleCRC(130) = 493662801
        pBerechneteTabelleCRC(131) = 1529943382
        pBerechneteTabelleCRC(132) = -822294716
        pBerechneteTabelleCRC(133) = -2002689981
        pBerechneteTabelleCRC(134) = 1111984458
        pBerechneteTabelleCRC(135) = 68824653
        pBerechneteTabelleCRC(136) = 797018729
        pBerechneteTabelleCRC(137) = 1776037230
        pBerechneteTabelleCRC(138) = -1556429721
        pBerechneteTabelleCRC(139) = -446209184
        pBerechneteTabelleCRC(140) = 1890234738
        pBerechneteTabelleCRC(141) = 922162805
        pBerechneteTabelleCRC(142) = -65929348
        pBerechneteTabelleCRC(143) = -1169401733
        pBerechneteTabelleCRC(144) = -1423526092
        pBerechneteTabelleCRC(145) = -310702029
        pBerechneteTabelleCRC(146) = 664664378
        pBerechneteTabelleCRC(147) = 1639996989
        pBerechneteTabelleCRC(148) = -200438737
        pBerechneteTabelleCRC(149) = -1303368920
        pBerechneteTabelleCRC(150) = 2025243169
        pBerechneteTabelleCRC(151) = 1055614246
        pBerechneteTabelleCRC(152) = 359710978
        pBerechneteTabelleCRC(153) = 1395484165
        pBerechneteTabelleCRC(154) = -1714712820
        pBerechneteTabelleCRC(155) = -543807477
        pBerechneteTabelleCRC(156) = 1247541785
        pBerechneteTabelleCRC(157) = 201743646
        pBerechneteTabelleCRC(158) = -958352361
        pBerechneteTabelleCRC(159) = -2135092464
        pBerechneteTabelleCRC(160) = -466261367
        pBerechneteTabelleCRC(161) = -1570189938
        pBerechneteTabelleCRC(162) = 1754145927
        pBerechneteTabelleCRC(163) = 785613696
        pBerechneteTabelleCRC(164) = -1155640942
        pBerechneteTabelleCRC(165) = -45877611
        pBerechneteTabelleCRC(166) = 933568412
        pBerechneteTabelleCRC(167) = 1912125595
        pBerechneteTabelleCRC(168) = 1516444863
        pBerechneteTabelleCRC(169) = 473873336
        pBerechneteTabelleCRC(170) = -690466127
        pBerechneteTabelleCRC(171) = -1870269002
        pBerechneteTabelleCRC(172) = 88614820
        pBerechneteTabelleCRC(173) = 1125482659
        pBerechneteTabelleCRC(174) = -1980536406
        pBerechneteTabelleCRC(175) = -810627411
        pBerechneteTabelleCRC(176) = -557571614
        pBerechneteTabelleCRC(177) = -1734768923
        pBerechneteTabelleCRC(178) = 1384083436
        pBerechneteTabelleCRC(179) = 337823979
        pBerechneteTabelleCRC(180) = -2115036423
        pBerechneteTabelleCRC(181) = -944587266
        pBerechneteTabelleCRC(182) = 223630583
        pBerechneteTabelleCRC(183) = 1258943472
        pBerechneteTabelleCRC(184) = 1620203476
        pBerechneteTabelleCRC(185) = 651161811
        pBerechneteTabelleCRC(186) = -332850726
        pBerechneteTabelleCRC(187) = -1435189539
        pBerechneteTabelleCRC(188) = 1069116623
        pBerechneteTabelleCRC(189) = 2045037512
        pBerechneteTabelleCRC(190) = -1291705663
        pBerechneteTabelleCRC(191) = -178289210
        pBerechneteTabelleCRC(192) = 2048053747
        pBerechneteTabelleCRC(193) = 1011840756
        pBerechneteTabelleCRC(194) = -156655619
        pBerechneteTabelleCRC(195) = -1326171910
        pBerechneteTabelleCRC(196) = 624552680
        pBerechneteTabelleCRC(197) = 1667517935
        pBerechneteTabelleCRC(198) = -1451055898
        pBerechneteTabelleCRC(199) = -270597151
        pBerechneteTabelleCRC(200) = -1002133563
        pBerechneteTabelleCRC(201) = -2112290622
        pBerechneteTabelleCRC(202) = 1224731083
        pBerechneteTabelleCRC(203) = 245518028
        pBerechneteTabelleCRC(204) = -1687184162
        pBerechneteTabelleCRC(205) = -583910439
        pBerechneteTabelleCRC(206) = 399823568
        pBerechneteTabelleCRC(207) = 1367963095
        pBerechneteTabelleCRC(208) = 1088658072
        pBerechneteTabelleCRC(209) = 113130911
        pBerechneteTabelleCRC(210) = -866593642
        pBerechneteTabelleCRC(211) = -1979354223
        pBerechneteTabelleCRC(212) = 533242243
        pBerechneteTabelleCRC(213) = 1502938756
        pBerechneteTabelleCRC(214) = -1821118579
        pBerechneteTabelleCRC(215) = -718387062
        pBerechneteTabelleCRC(216) = -21631826
        pBerechneteTabelleCRC(217) = -1192735831
        pBerechneteTabelleCRC(218) = 1913561760
        pBerechneteTabelleCRC(219) = 877856167
        pBerechneteTabelleCRC(220) = -1583425611
        pBerechneteTabelleCRC(221) = -406622030
        pBerechneteTabelleCRC(222) = 757438907
        pBerechneteTabelleCRC(223) = 1803042492
        pBerechneteTabelleCRC(224) = 267405093
        pBerechneteTabelleCRC(225) = 1236131874
        pBerechneteTabelleCRC(226) = -2092234453
        pBerechneteTabelleCRC(227) = -988369364
        pBerechneteTabelleCRC(228) = 1356561470
        pBerechneteTabelleCRC(229) = 377936697
        pBerechneteTabelleCRC(230) = -597675472
        pBerechneteTabelleCRC(231) = -1707240137
        pBerechneteTabelleCRC(232) = -1314508525
        pBerechneteTabelleCRC(233) = -134506988
        pBerechneteTabelleCRC(234) = 1025343261
        pBerechneteTabelleCRC(235) = 2067847194
        pBerechneteTabelleCRC(236) = -292746744
        pBerechneteTabelleCRC(237) = -1462719217
        pBerechneteTabelleCRC(238) = 1647723526
        pBerechneteTabelleCRC(239) = 611050241
        pBerechneteTabelleCRC(240) = 889261134
        pBerechneteTabelleCRC(241) = 1935453001
        pBerechneteTabelleCRC(242) = -1178975680
        pBerechneteTabelleCRC(243) = -1579705
        pBerechneteTabelleCRC(244) = 1781151573
        pBerechneteTabelleCRC(245) = 746033234
        pBerechneteTabelleCRC(246) = -426673829
        pBerechneteTabelleCRC(247) = -1597186468
        pBerechneteTabelleCRC(248) = -1957201288
        pBerechneteTabelleCRC(249) = -854925953
        pBerechneteTabelleCRC(250) = 132920438
        pBerechneteTabelleCRC(251) = 1102156657
        pBerechneteTabelleCRC(252) = -730054301
        pBerechneteTabelleCRC(253) = -1843272092
        pBerechneteTabelleCRC(254) = 1489440621
        pBerechneteTabelleCRC(255) = 513452138



        ' kTemp is the CRC shifted left by one byte: crc(1), always 0, lands in the low byte and
        ' crc(2) to crc(4) each move up one place, while crc(5) is shifted out and serves as the
        ' table index instead.
        kTemp = crc(1)
        kTemp = kTemp + crc(2) * &H100
        kTemp = kTemp + crc(3) * &H10000

        ' When the new top byte has its high bit set, it is added without that bit and the bit is
        ' then set with Or &H80000000; that literal is a negative Integer, so kTemp becomes a
        ' negative Long just like the signed table entries. Example: crc(4) = &H80 with the lower
        ' bytes 0 gives kTemp = -2147483648.
        If (crc(4) And &H80) <> 0 Then
            kTemp = kTemp + (crc(4) And &H7F) * &H1000000
            kTemp = kTemp Or &H80000000
        Else
            kTemp = kTemp + crc(4) * &H1000000
        End If

        ' Masking crc(5) keeps the index in 0 to 255, and Daten is a Byte, so the XOR never leaves
        ' that range.
        kNewCrc = pBerechneteTabelleCRC((crc(5) And &HFF) Xor Daten) Xor kTemp

        ' Splits the new 32-bit value back into bytes, lowest first, so crc(2) always holds the
        ' byte transmitted first.
        crc(2) = (kNewCrc And &HFF)
        crc(3) = ((kNewCrc And &HFF00) / &H100) And &HFF
        crc(4) = ((kNewCrc And &HFF0000) / &H10000) And &HFF
        ' The mask &HFF000000 is a negative Integer literal widened to Long, so for a negative
        ' kNewCrc the quotient is negative and the final And &HFF recovers the plain byte; kNewCrc
        ' = -1 gives 255 in each of crc(2) to crc(5).
        crc(5) = ((kNewCrc And &HFF000000) / &H1000000) And &HFF
    End Sub

    ''' <summary>
    ''' Checks the reply held in strRxInputBuffer: the CRC is recomputed over received bytes 1 to 15
    ''' and compared only with bytes 16 and 17, the two low CRC bytes, while received bytes 0, 18
    ''' and 19 take no part. On a match bytes 1 to 15 are copied into InDat and True is returned;
    ''' otherwise InDat(1) to InDat(15) stay 0 and False is returned.
    ''' </summary>
    Public Function Evaluate_CRC() As Boolean
        Dim n As Integer

        Reset_CRC()
        For n = 1 To 15
            ' Each text entry is converted back to Byte for CRC_Check, and InDat is cleared in the
            ' same pass, so a failed check leaves no partial reply behind.
            CRC_Check(strRxInputBuffer(n))
            InDat(n) = 0
        Next

        Evaluate_CRC = False
        ' crc(2) is the low CRC byte, in the same order SendActualData uses when it sends crc(2)
        ' first.
        If crc(2) = strRxInputBuffer(16) Then
            If crc(3) = strRxInputBuffer(17) Then
                Evaluate_CRC = True
                For n = 1 To 15
                    InDat(n) = strRxInputBuffer(n)
                Next
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads one parameter named in the EmpfParam table and shows it in decimal in the given box.
    ''' Array number, element number and expected acknowledge come from that table entry; the two
    ''' reply bytes are combined as high * 256 + low, so high 3 and low 232 give 1000.
    ''' </summary>
    Public Function read_single_param(ByVal TheTextBox As TextBox, ByVal ParamName As String) As Boolean
        Dim RecFeedbackSingleParam As FeedbackType
        Dim param_value As Long
        ' These variables are untyped and hold whatever SelectValues returns; SendData converts
        ' them to Integer when it is called.
        Dim ArrNr, ElemNr, AckValRead

        TheTextBox.Text = ""
        ArrNr = EmpfParam.SelectValues(ParamName, "ArrNr")
        ElemNr = EmpfParam.SelectValues(ParamName, "ElemNr")
        AckValRead = EmpfParam.SelectValues(ParamName, "AckValRead")

        ' SendCycles 1 sends the frame exactly once.
        RecFeedbackSingleParam = SendData(P_READ, ArrNr, ElemNr, 0, 0, AckValRead, 1)
        If (RecFeedbackSingleParam.no_error And (RecFeedbackSingleParam.ack_val = EmpfParam.SelectValues(ParamName, "AckValRead"))) Then
            param_value = RecFeedbackSingleParam.high_val * 256 + RecFeedbackSingleParam.low_val
            TheTextBox.Text = Format(param_value)
            read_single_param = True
        Else
            ' SendData sets ack_val only when reply key and acknowledge both matched, so a
            ' timeout, a CRC failure or a wrong key leaves it at 0: the box is blanked and True is
            ' still returned.
            If (RecFeedbackSingleParam.ack_val = 0) Then
                TheTextBox.Text = ""
                read_single_param = True
            Else
                TheTextBox.Text = "Error"
                read_single_param = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds a request with the fixed key &amp;HC5, array and element numbers and a two-byte
    ''' value, sends it through SendActualData and accepts the reply only if its key is &amp;HC3 and
    ''' its byte 2 equals AckVal. For writes, reply bytes 5 and 6 must also echo ValLowByte and
    ''' ValHighByte.
    ''' </summary>
    Public Function SendData(ByVal ParWrite As Integer, ByVal ArrNr As Integer, ByVal ElemNr As Integer, ByVal ValLowByte As Integer, ByVal ValHighByte As Integer, ByVal AckVal As Integer, ByVal SendCycles As Integer) As FeedbackType
        Dim fb_receive_data As FeedbackType
        Dim n As Integer

        n = 0
        Reset_OutData()
        Reset_InData()

        ' Byte 2 carries the direction: &H80 for a write, 0 for a read.
        If ParWrite = P_WRITE Then
            OutDat(2) = &H80
        Else
            OutDat(2) = &H0
        End If

        OutDat(0) = &HFF
        OutDat(1) = &HC5
        OutDat(3) = ArrNr
        OutDat(4) = ElemNr
        OutDat(5) = ValLowByte
        OutDat(6) = ValHighByte
        OutDat(7) = &H0
        OutDat(8) = &H0
        OutDat(9) = &H0
        OutDat(10) = &H0
        OutDat(11) = &H0
        OutDat(12) = &H0
        OutDat(13) = &H0
        OutDat(14) = &H0
        OutDat(15) = &H0
        OutDat(16) = &H0


        ' With SendCycles above 1 the same frame is first sent SendCycles - 1 times through
        ' recursive single-cycle calls whose replies are discarded. Each of those calls rebuilds
        ' OutDat identically, so the final send below still transmits this frame: SendCycles 3
        ' sends it twice, then once more, and only that last reply is evaluated.
        If SendCycles > 1 Then
            Do While n < SendCycles - 1
                SendData(ParWrite, ArrNr, ElemNr, ValLowByte, ValHighByte, AckVal, 1)
                n = n + 1
            Loop
        End If

        ' SendActualData leaves the CRC-checked reply in InDat, with the reply key in byte 1 and
        ' the acknowledge in byte 2.
        If SendActualData() Then
            If (InDat(1) = &HC3) And (InDat(2) = AckVal) Then
                fb_receive_data.high_val = InDat(6)
                fb_receive_data.low_val = InDat(5)
                fb_receive_data.ack_val = InDat(2)

                If ParWrite = P_WRITE Then
                    ' A write counts as done only when the device echoes the same low and high
                    ' bytes in reply bytes 5 and 6.
                    If (fb_receive_data.low_val = ValLowByte) And (fb_receive_data.high_val = ValHighByte) Then
                        fb_receive_data.no_error = True
                    Else
                        fb_receive_data.no_error = False
                    End If
                Else
                    ' Reads need only the key and acknowledge to match.
                    fb_receive_data.no_error = True
                End If
            Else
                fb_receive_data.no_error = False
            End If
        Else
            fb_receive_data.no_error = False
        End If

        ' On a write mismatch the received bytes are returned as well, alongside no_error False.
        Return fb_receive_data

    End Function

    ''' <summary>
    ''' Performs one complete exchange with whatever OutDat holds: computes the CRC, opens the port,
    ''' writes the 16 frame bytes and four CRC bytes, then blocks until 20 reply bytes have arrived.
    ''' A read timeout shows a message and returns False; otherwise the result is Evaluate_CRC's
    ''' verdict, which also fills InDat. The port is closed before each return.
    ''' </summary>
    Public Function SendActualData() As Boolean
        Dim RxInputBuffer(19) As Byte
        Dim BytesRead As Integer = 0

        Dim n, m As Integer

        Dim InputBytesCORRECT As Boolean
        Dim InputBytesCount As Integer
        Dim InputBytesNeeded As Integer
        Dim Loopcounter As Integer = 0


        InputBytesCount = 0
        InputBytesNeeded = 20

        ' The shared buffers are cleared first so that nothing from a previous exchange can leak
        ' into this one's CRC or InDat.
        Reset_InData()
        Reset_RxBuffer()
        Reset_CRC()

        'für die Evaluierung der CRC
        For n = 1 To 15
            ' The CRC covers frame bytes 1 to 15 only, not the &HFF lead byte, the same range
            ' Evaluate_CRC checks on replies.
            CRC_Check(OutDat(n))
        Next

        ' The port stays open only for this exchange; CloseRS232 runs on each path that returns
        ' below.
        OpenRS232()

        'hier wird das Outdat-Buffer "versendet"
        Form1.SerialPort1.Write(Chr(OutDat(0)))
        Form1.SerialPort1.Write(Chr(OutDat(1)))
        Form1.SerialPort1.Write(Chr(OutDat(2)))
        Form1.SerialPort1.Write(Chr(OutDat(3)))
        Form1.SerialPort1.Write(Chr(OutDat(4)))
        Form1.SerialPort1.Write(Chr(OutDat(5)))
        Form1.SerialPort1.Write(Chr(OutDat(6)))
        Form1.SerialPort1.Write(Chr(OutDat(7)))
        Form1.SerialPort1.Write(Chr(OutDat(8)))
        Form1.SerialPort1.Write(Chr(OutDat(9)))
        Form1.SerialPort1.Write(Chr(OutDat(10)))
        Form1.SerialPort1.Write(Chr(OutDat(11)))
        Form1.SerialPort1.Write(Chr(OutDat(12)))
        Form1.SerialPort1.Write(Chr(OutDat(13)))
        Form1.SerialPort1.Write(Chr(OutDat(14)))
        Form1.SerialPort1.Write(Chr(OutDat(15)))

        ' The four CRC bytes follow the frame, lowest first, making 20 bytes in all; OutDat(16) is
        ' not among the bytes written.
        Form1.SerialPort1.Write(Chr(crc(2)))
        Form1.SerialPort1.Write(Chr(crc(3)))
        Form1.SerialPort1.Write(Chr(crc(4)))
        Form1.SerialPort1.Write(Chr(crc(5)))


        ' hier wird das Inputdat-Buffer gefüllt
        Try
            Do
                Application.DoEvents() 'wichtig, damit den Port nicht hängt!! sonst keine "Reaktion" seitens Problems
                ' Read may return fewer bytes than asked for, so the buffer offset and the
                ' remaining count advance by BytesRead until all 20 bytes are in; if ReadTimeout
                ' elapses with no byte available, Read throws the TimeoutException caught below.
                BytesRead = Form1.SerialPort1.Read(RxInputBuffer, InputBytesCount, InputBytesNeeded)


                InputBytesCount = InputBytesCount + BytesRead                'Anzahl der gelesenen Bytes summieren
                InputBytesNeeded = InputBytesNeeded - BytesRead              'wieviele Bytes fehlen noch?
                Loopcounter = Loopcounter + BytesRead
            Loop While Loopcounter < 20

            ' Assigning a Byte to a String stores its decimal text, so &HC3 becomes "195".
            For m = 0 To 19
                strRxInputBuffer(m) = RxInputBuffer(m)          'in strRxInputBuffer werden die FB mittels einer intern. Variabel "abgelegt"
            Next

            InputBytesCORRECT = True
        Catch exc As TimeoutException
            ' The user's choice is stored in msgbox_rtr, but the exchange fails whichever button
            ' is pressed.
            msgbox_rtr = MsgBox("Timeout Error by Read!" & vbNewLine & "Please check Cable and Serial Port", MsgBoxStyle.OkCancel)
            InputBytesCORRECT = False
        End Try

        'hier wird die Evaluierung der Feedback durchgeführt
        If InputBytesCORRECT = True Then
            If Evaluate_CRC() = True Then
                CloseRS232()
                Return True
            Else
                CloseRS232()
                Return False
            End If
        Else
            CloseRS232()
            Return False
        End If
    End Function
    ''' <summary>
    ''' Collects a 20-byte reply into strRxInputBuffer the same way as SendActualData, but sends
    ''' nothing, neither opens nor closes the port and runs no CRC check, so the port must already
    ''' be open. It returns False only on a read timeout and leaves InDat untouched.
    ''' </summary>
    Public Function getRS232Input() As Boolean
        Dim RxInputBuffer(19) As Byte
        Dim BytesRead As Integer = 0

        Dim n As Integer
        Dim m As Integer

        Dim InputBytesCORRECT As Boolean
        Dim InputBytesCount As Integer
        Dim InputBytesNeeded As Integer
        Dim Loopcounter As Integer

        InputBytesCount = 0
        InputBytesNeeded = 20
        Loopcounter = 0

        Try
            Do
                Application.DoEvents() 'wichtig, damit den Port nicht hängt!! sonst keine "Reaktion" seitens Problems
                BytesRead = Form1.SerialPort1.Read(RxInputBuffer, InputBytesCount, InputBytesNeeded)

                InputBytesCount = InputBytesCount + BytesRead                'Anzahl der gelesenen Bytes summieren
                InputBytesNeeded = InputBytesNeeded - BytesRead              'wieviele Bytes fehlen noch?
                Loopcounter = Loopcounter + BytesRead
            Loop While Loopcounter < 20

            For m = 0 To 19
                strRxInputBuffer(m) = RxInputBuffer(m)          'in strRxInputBuffer werden die FB mittels einer intern. Variabel "abgelegt"
            Next

            InputBytesCORRECT = True
        Catch exc As TimeoutException
            msgbox_rtr = MsgBox("Timeout Error by Read!" & vbNewLine & "Please check Cable and Serial Port", MsgBoxStyle.OkCancel)
            InputBytesCORRECT = False
        End Try

        'hier wird die Evaluierung der Feedback durchgeführt
        If InputBytesCORRECT = True Then
            getRS232Input = True
        Else
            getRS232Input = False
        End If

    End Function


    ''' <summary>
    ''' Writes the number typed into a box to the named parameter. An empty name or an empty box
    ''' counts as success without sending anything; the texts "N.A.", "VALUE?" and "Error", or any
    ''' non-numeric entry, mark the box "VALUE?" and fail. A valid number goes out as four bytes,
    ''' least significant first: 1000 is sent as 232, 3, 0, 0.
    ''' </summary>
    Public Function write_single_param(ByVal TheTextBox As TextBox, ByVal ParamName As String) As Boolean
        Dim SendValues As WriteType
        Dim CalFkt As FourValsType

        If ParamName = "" Then
            write_single_param = True
            Exit Function
        End If

        If TheTextBox.Text = "" Then
            write_single_param = True
            Exit Function
        End If

        If TheTextBox.Text = "N.A." Or TheTextBox.Text = "VALUE?" Or TheTextBox.Text = "Error" Then
            TheTextBox.Text = "VALUE?"
            write_single_param = False

        Else
            If (Len(Trim(TheTextBox.Text)) > 0) And (IsNumeric(Trim(TheTextBox.Text))) Then
                CalFkt = MakeString2FourVals(Trim(TheTextBox.Text))
                ' The byte order is reversed here: intval4 is the least significant byte and
                ' becomes val1, the first value byte of the frame.
                SendValues.val1 = CalFkt.intval4
                SendValues.val2 = CalFkt.intval3
                SendValues.val3 = CalFkt.intval2
                SendValues.val4 = CalFkt.intval1

                Return WriteData(ParamName, SendValues)

            Else
                TheTextBox.Text = "VALUE?"
                write_single_param = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Writes Values to the EmpfParam entry ArrName through SendData2 and returns that call's
    ''' no_error. "ProdDate" and "ProdNr" are sent once; every other name is sent twice with a 10 ms
    ''' pause in between, and only the second reply decides the result.
    ''' </summary>
    Public Function WriteData(ByVal ArrName As String, ByVal Values As WriteType) As Boolean
        Dim fb_write_data As FeedbackType
        Dim endbyte As Integer

        If (ArrName = "ProdDate") Or (ArrName = "ProdNr") Then
            endbyte = 1
        Else
            endbyte = 2
        End If

        With fb_write_data

            ' The entry's KeyParam becomes the request key, and endbyte is passed as the
            ' SendCycles count.
            fb_write_data = SendData2(P_WRITE, EmpfParam.SelectValues(ArrName, "ArrNr"), EmpfParam.SelectValues(ArrName, "ElemNr"), Values, EmpfParam.SelectValues(ArrName, "AckValWrite"), EmpfParam.SelectValues(ArrName, "KeyParam"), endbyte)


            If .no_error = True Then
                WriteData = True
            Else
                WriteData = False
            End If
        End With
    End Function

    ''' <summary>
    ''' General request with a caller-chosen key: byte 1 is KeyParamReq, bytes 5 to 16 take
    ''' SendValues.val1 to val12, and the reply must carry the partner key mapped below. The
    ''' acknowledge byte is recorded but not compared. A write succeeds only if reply bytes 5 to 11
    ''' echo val1 to val7.
    ''' </summary>
    Public Function SendData2(ByVal ParWrite As Integer, ByVal ArrNr As Integer, ByVal ElemNr As Integer, ByVal SendValues As WriteType, ByVal AckVal As Integer, ByVal KeyParamReq As Integer, ByVal SendCycles As Integer) As FeedbackType
        Dim fb_receive_data As FeedbackType
        Dim n As Integer
        Dim KeyParamFb As Integer


        n = 0
        Reset_OutData()
        Reset_InData()

        OutDat(0) = &HFF
        OutDat(1) = KeyParamReq

        If ParWrite = P_WRITE Then
            OutDat(2) = &H80
        Else
            OutDat(2) = &H0
        End If

        OutDat(3) = ArrNr
        OutDat(4) = ElemNr
        OutDat(5) = SendValues.val1
        OutDat(6) = SendValues.val2
        OutDat(7) = SendValues.val3
        OutDat(8) = SendValues.val4
        OutDat(9) = SendValues.val5
        OutDat(10) = SendValues.val6
        OutDat(11) = SendValues.val7
        OutDat(12) = SendValues.val8
        OutDat(13) = SendValues.val9
        OutDat(14) = SendValues.val10
        OutDat(15) = SendValues.val11
        OutDat(16) = SendValues.val12

        ' Earlier cycles repeat this frame through single-cycle calls, each followed by a 10 ms
        ' pause; their replies are discarded and only the last exchange is evaluated.
        If SendCycles > 1 Then
            Do While n < SendCycles - 1
                SendData2(ParWrite, ArrNr, ElemNr, SendValues, AckVal, KeyParamReq, 1)
                Delay_ms(10)
                n = n + 1
            Loop
        End If

        'bestimmen des KeyParam für das Endbyte
        If KeyParamReq = &HC5 Then
            KeyParamFb = &HC3
        End If
        If KeyParamReq = &HD7 Then
            KeyParamFb = &HD9
        End If
        If KeyParamReq = &HC9 Then
            KeyParamFb = &HC7
        End If
        'hier wird die Funktion "SendActualData()" aufgerufen und die FB in InDat(n) zurüchgegeben
        If SendActualData() Then

            If (InDat(1) = KeyParamFb) Then

                fb_receive_data.ack_val = InDat(2)
                fb_receive_data.high_val = InDat(6)
                fb_receive_data.low_val = InDat(5)

                ' val1 starts at reply byte 5, the same position as the first value byte in the
                ' request, so written bytes can be compared one to one; val12 to val14 read
                ' InDat(16) to InDat(18), which Evaluate_CRC leaves at 0.
                fb_receive_data.val1 = InDat(5)
                fb_receive_data.val2 = InDat(6)
                fb_receive_data.val3 = InDat(7)
                fb_receive_data.val4 = InDat(8)
                fb_receive_data.val5 = InDat(9)
                fb_receive_data.val6 = InDat(10)
                fb_receive_data.val7 = InDat(11)
                fb_receive_data.val8 = InDat(12)
                fb_receive_data.val9 = InDat(13)
                fb_receive_data.val10 = InDat(14)
                fb_receive_data.val11 = InDat(15)
                fb_receive_data.val12 = InDat(16)
                fb_receive_data.val13 = InDat(17)
                fb_receive_data.val14 = InDat(18)


                If ParWrite = P_WRITE Then

                    ' Only the first seven value bytes are compared; for a four-byte write val5 to
                    ' val7 were sent as 0 and must come back as 0.
                    If (fb_receive_data.val1 = SendValues.val1) And (fb_receive_data.val2 = SendValues.val2) And (fb_receive_data.val3 = SendValues.val3) And (fb_receive_data.val4 = SendValues.val4) And (fb_receive_data.val5 = SendValues.val5) And (fb_receive_data.val6 = SendValues.val6) And (fb_receive_data.val7 = SendValues.val7) Then

                        fb_receive_data.no_error = True
                    Else
                        fb_receive_data.no_error = False
                    End If
                Else
                    fb_receive_data.no_error = True
                End If
            Else
                fb_receive_data.no_error = False
            End If
        Else
            fb_receive_data.no_error = False
        End If

        Return fb_receive_data

    End Function

    ''' <summary>
    ''' Rebuilds the hardware-information box from successive reads: two 14-character lines from
    ''' indexes 0 and 1, then three 14-character blocks from index 2 with commas turned into line
    ''' breaks, then the production date. Failed reads are skipped without a message, so the box
    ''' shows whatever succeeded.
    ''' </summary>
    Public Sub ReadHardwareInfos()
        Dim NewValues As ReadType
        Dim tmpstr As String

        Dim n As Integer
        Dim m As Integer

        Dim tempstr_a(14) As String

        Form1.txtHardwareInfos.Text = ""

        For n = 0 To 1

            ' ReadHWData passes Index into frame byte 2 and SubIndex into frame byte 3.
            NewValues = ReadHWData("HWCode", n, 0)
            If (NewValues.no_error) Then

                ' Chr turns each byte into one character; bytes of 0 are appended here as NUL
                ' characters, unlike the loop below, which stops at them.
                Form1.txtHardwareInfos.Text = Form1.txtHardwareInfos.Text & Chr(NewValues.val1) & Chr(NewValues.val2) & Chr(NewValues.val3) & Chr(NewValues.val4) & Chr(NewValues.val5) & Chr(NewValues.val6) & Chr(NewValues.val7) & Chr(NewValues.val8) & Chr(NewValues.val9) & Chr(NewValues.val10) & Chr(NewValues.val11) & Chr(NewValues.val12) & Chr(NewValues.val13) & Chr(NewValues.val14) & vbNewLine
            Else
            End If

        Next n

        Form1.txtHardwareInfos.Text = Form1.txtHardwareInfos.Text & vbNewLine

        ' Subindexes 0 to 2 of index 2 form one text, and the blocks are appended without a
        ' separator.
        For n = 0 To 2
            NewValues = ReadHWData("HWCode", 2, n)
            If (NewValues.no_error) Then
                tempstr_a(1) = Chr(NewValues.val1)
                tempstr_a(2) = Chr(NewValues.val2)
                tempstr_a(3) = Chr(NewValues.val3)
                tempstr_a(4) = Chr(NewValues.val4)
                tempstr_a(5) = Chr(NewValues.val5)
                tempstr_a(6) = Chr(NewValues.val6)
                tempstr_a(7) = Chr(NewValues.val7)
                tempstr_a(8) = Chr(NewValues.val8)
                tempstr_a(9) = Chr(NewValues.val9)
                tempstr_a(10) = Chr(NewValues.val10)
                tempstr_a(11) = Chr(NewValues.val11)
                tempstr_a(12) = Chr(NewValues.val12)
                tempstr_a(13) = Chr(NewValues.val13)
                tempstr_a(14) = Chr(NewValues.val14)

                tmpstr = ""
                ' A comma starts a new line and a NUL byte ends the block, so unused trailing
                ' bytes are dropped; the bytes of "V1,2" followed by 0 give "V1", a line break and
                ' "2".
                For m = 1 To 14
                    If tempstr_a(m) = "," Then
                        tmpstr = tmpstr & vbNewLine
                    ElseIf tempstr_a(m) = Chr(0) Then
                        Exit For
                    Else
                        tmpstr = tmpstr & tempstr_a(m)
                    End If
                Next
                Form1.txtHardwareInfos.Text = Form1.txtHardwareInfos.Text & Trim(tmpstr)
            End If
        Next n
        ReadProductionDate()

    End Sub

    ''' <summary>
    ''' Reads one 14-byte block of hardware data for ArrName. Only entries whose DataType contains
    ''' "SPECIAL_14" are sent; any other type, or an empty name, returns a default ReadType with
    ''' no_error False and all bytes 0.
    ''' </summary>
    Public Function ReadHWData(ByVal ArrName As String, ByVal Index As Integer, ByVal SubIndex As Integer) As ReadType
        Dim NewFeedback_read As FeedbackType
        Dim keyread_type As String
        Dim found_last_index As Boolean
        Dim first_call_with_index As Boolean


        If ArrName = "" Then
            Exit Function
        End If

        keyread_type = UCase(EmpfParam.SelectValues(ArrName, "DataType"))

        ' InStr returns the match position, and any nonzero position counts as True here.
        If InStr(keyread_type, "SPECIAL_14") Then
            NewFeedback_read = SendHWData(P_READ, Index, SubIndex)
            ' SendHWData never sets ack_val, so this first test passes only when the entry's
            ' AckValRead evaluates to 0; otherwise the second test accepts a good reply when the
            ' entry's Nr equals cv_HW_Code.
            If (NewFeedback_read.no_error And (NewFeedback_read.ack_val = Val(EmpfParam.SelectValues(ArrName, "AckValRead")))) Then
                ReadHWData.no_error = True
            Else
                If (NewFeedback_read.no_error And (EmpfParam.SelectValues(ArrName, "Nr") = cv_HW_Code)) Then
                    ReadHWData.no_error = True
                Else
                    ReadHWData.no_error = False
                End If
            End If
            ' Bytes are copied even when no_error is False, so callers must check the flag before
            ' using them.
            ReadHWData.val1 = NewFeedback_read.val1
            ReadHWData.val2 = NewFeedback_read.val2
            ReadHWData.val3 = NewFeedback_read.val3
            ReadHWData.val4 = NewFeedback_read.val4
            ReadHWData.val5 = NewFeedback_read.val5
            ReadHWData.val6 = NewFeedback_read.val6
            ReadHWData.val7 = NewFeedback_read.val7
            ReadHWData.val8 = NewFeedback_read.val8
            ReadHWData.val9 = NewFeedback_read.val9
            ReadHWData.val10 = NewFeedback_read.val10
            ReadHWData.val11 = NewFeedback_read.val11
            ReadHWData.val12 = NewFeedback_read.val12
            ReadHWData.val13 = NewFeedback_read.val13
            ReadHWData.val14 = NewFeedback_read.val14
        End If
    End Function

    ''' <summary>
    ''' Requests one block with the fixed key &amp;HC9, Index in byte 2 and SubIndex in byte 3, and
    ''' accepts a CRC-checked reply whose key is &amp;HC7. Reply bytes 2 to 15 become val1 to val14;
    ''' ack_val and the ParWrite argument are not used.
    ''' </summary>
    Public Function SendHWData(ByVal ParWrite As Integer, ByVal Index As Integer, ByVal SubIndex As Integer) As FeedbackType
        Dim fb_receive_data As FeedbackType
        Dim KeyParamFb As Integer
        Dim n As Integer

        Reset_OutData()
        Reset_InData()

        n = 0

        'hier werden die Indexwerte für das OutData festgelegt
        OutDat(0) = &HFF
        OutDat(1) = &HC9
        OutDat(2) = Index
        OutDat(3) = SubIndex
        OutDat(4) = &H0
        OutDat(5) = &H0
        OutDat(6) = &H0
        OutDat(7) = &H0
        OutDat(8) = &H0
        OutDat(9) = &H0
        OutDat(10) = &H0
        OutDat(11) = &H0
        OutDat(12) = &H0
        OutDat(13) = &H0
        OutDat(14) = &H0
        OutDat(15) = &H0
        OutDat(16) = &H0

        'Festlegung KeyParam für das Endbyte
        KeyParamFb = &HC7

        If SendActualData() Then

            ' Reply byte 2 is taken as the first data byte rather than checked as an acknowledge.
            If (InDat(1) = KeyParamFb) Then

                fb_receive_data.val1 = InDat(2)
                fb_receive_data.val2 = InDat(3)
                fb_receive_data.val3 = InDat(4)
                fb_receive_data.val4 = InDat(5)
                fb_receive_data.val5 = InDat(6)
                fb_receive_data.val6 = InDat(7)
                fb_receive_data.val7 = InDat(8)
                fb_receive_data.val8 = InDat(9)
                fb_receive_data.val9 = InDat(10)
                fb_receive_data.val10 = InDat(11)
                fb_receive_data.val11 = InDat(12)
                fb_receive_data.val12 = InDat(13)
                fb_receive_data.val13 = InDat(14)
                fb_receive_data.val14 = InDat(15)
                fb_receive_data.no_error = True

            Else
                fb_receive_data.no_error = False

            End If
        Else
            fb_receive_data.no_error = False

        End If

        Return fb_receive_data

    End Function

    ''' <summary>
    ''' Reads the production number as four bytes, least significant first, and shows it in decimal.
    ''' The bytes are written as two-digit hex, most significant first, and parsed as one hex
    ''' number: bytes 57, 48, 0, 0 give "00003039", which is 12345. On failure the box is cleared.
    ''' </summary>
    Public Function ReadProdNr() As Boolean
        Dim intProdNr As Long
        Dim ReceiveData As ReadType
        Dim rtr As String
        Dim Hex1, Hex2, Hex3, Hex4 As String

        ReceiveData = ReadData("ProdNr")
        If (ReceiveData.no_error) Then

            Hex1 = Trim(Hex(ReceiveData.val1))
            Hex2 = Trim(Hex(ReceiveData.val2))
            Hex3 = Trim(Hex(ReceiveData.val3))
            Hex4 = Trim(Hex(ReceiveData.val4))
            ' A single hex digit needs a leading zero, or the joined text would shift the other
            ' bytes; &H5 must read "05".
            If Len(Hex1) < 2 Then Hex1 = "0" & Hex1
            If Len(Hex2) < 2 Then Hex2 = "0" & Hex2
            If Len(Hex3) < 2 Then Hex3 = "0" & Hex3
            If Len(Hex4) < 2 Then Hex4 = "0" & Hex4

            rtr = Hex4 & Hex3 & Hex2 & Hex1
            rtr = "&H" & rtr
            intProdNr = Val(rtr)
            ' Str adds a leading space for positive numbers, which Trim removes.
            rtr = Trim(Str(intProdNr))

            Form1.txtProductionNumber.Text = Trim(rtr)
            ReadProdNr = True
        Else
            Form1.txtProductionNumber.Text = ""
            ReadProdNr = False
        End If
    End Function


    ''' <summary>
    ''' Reads the EmpfParam entry ArrName through SendWordData using its ArrNr, ElemNr, KeyParam and
    ''' AckValRead. BYTE, WORD, DWORD and any type containing "SPECIAL_" send the same request and
    ''' copy the same fields; SPECIAL_ types alone also accept a no_error reply with a different
    ''' acknowledge when the entry's Nr equals cv_HW_Code. Other types and an empty name return a
    ''' default ReadType with no_error False.
    ''' </summary>
    Public Function ReadData(ByVal ArrName As String) As ReadType
        Dim NewFeedback_read As FeedbackType
        Dim keyread_type As String

        If ArrName = "" Then
            Exit Function
        End If

        keyread_type = UCase(EmpfParam.SelectValues(ArrName, "DataType"))

        If keyread_type = "BYTE" Then
            NewFeedback_read = SendWordData(P_READ, EmpfParam.SelectValues(ArrName, "ArrNr"), EmpfParam.SelectValues(ArrName, "ElemNr"), 0, 0, EmpfParam.SelectValues(ArrName, "AckValRead"), EmpfParam.SelectValues(ArrName, "KeyParam"), 1)


            ' The acknowledge is compared again here because SendWordData can report no_error for
            ' a &HC7 reply whose acknowledge did not match.
            If (NewFeedback_read.no_error And (NewFeedback_read.ack_val = Val(EmpfParam.SelectValues(ArrName, "AckValRead")))) Then
                ReadData.no_error = True
            Else
                ReadData.no_error = False
            End If
            'Modifikation am 04.03.2011
            ReadData.high_val = NewFeedback_read.high_val
            ReadData.low_val = NewFeedback_read.low_val

            ReadData.val1 = NewFeedback_read.val1
            ReadData.val2 = NewFeedback_read.val2
            ReadData.val3 = NewFeedback_read.val3
            ReadData.val4 = NewFeedback_read.val4
            ReadData.val5 = NewFeedback_read.val5
            ReadData.val6 = NewFeedback_read.val6
            ReadData.val7 = NewFeedback_read.val7
            ReadData.val8 = NewFeedback_read.val8
            ReadData.val9 = NewFeedback_read.val9
            ReadData.val10 = NewFeedback_read.val10
            ReadData.val11 = NewFeedback_read.val11
            ReadData.val12 = NewFeedback_read.val12
            ReadData.val13 = NewFeedback_read.val13
            ReadData.val14 = NewFeedback_read.val14

        ElseIf (keyread_type = "WORD") Or (keyread_type = "DWORD") Then
            NewFeedback_read = SendWordData(P_READ, EmpfParam.SelectValues(ArrName, "ArrNr"), EmpfParam.SelectValues(ArrName, "ElemNr"), 0, 0, EmpfParam.SelectValues(ArrName, "AckValRead"), EmpfParam.SelectValues(ArrName, "KeyParam"), 1)
            If (NewFeedback_read.no_error And (NewFeedback_read.ack_val = Val(EmpfParam.SelectValues(ArrName, "AckValRead")))) Then
                ReadData.no_error = True
            Else
                ReadData.no_error = False
            End If
            'Modifikation am 04.03.2011
            ReadData.high_val = NewFeedback_read.high_val
            ReadData.low_val = NewFeedback_read.low_val

            ReadData.val1 = NewFeedback_read.val1
            ReadData.val2 = NewFeedback_read.val2
            ReadData.val3 = NewFeedback_read.val3
            ReadData.val4 = NewFeedback_read.val4
            ReadData.val5 = NewFeedback_read.val5
            ReadData.val6 = NewFeedback_read.val6
            ReadData.val7 = NewFeedback_read.val7
            ReadData.val8 = NewFeedback_read.val8
            ReadData.val9 = NewFeedback_read.val9
            ReadData.val10 = NewFeedback_read.val10
            ReadData.val11 = NewFeedback_read.val11
            ReadData.val12 = NewFeedback_read.val12
            ReadData.val13 = NewFeedback_read.val13
            ReadData.val14 = NewFeedback_read.val14
        ElseIf InStr(keyread_type, "SPECIAL_") Then

            '' änderung am 28.7.2010, da der IG_datum-Parameter ein 0x510 ist
            NewFeedback_read = SendWordData(P_READ, EmpfParam.SelectValues(ArrName, "ArrNr"), EmpfParam.SelectValues(ArrName, "ElemNr"), 0, 0, EmpfParam.SelectValues(ArrName, "AckValRead"), EmpfParam.SelectValues(ArrName, "KeyParam"), 1)

            If (NewFeedback_read.no_error And (NewFeedback_read.ack_val = Val(EmpfParam.SelectValues(ArrName, "AckValRead")))) Then
                ReadData.no_error = True
            Else
                If (NewFeedback_read.no_error And (EmpfParam.SelectValues(ArrName, "Nr") = cv_HW_Code)) Then
                    ReadData.no_error = True
                Else
                    ReadData.no_error = False
                End If
            End If
            'Modifikation am 04.03.2011
            ReadData.high_val = NewFeedback_read.high_val
            ReadData.low_val = NewFeedback_read.low_val

            ReadData.val1 = NewFeedback_read.val1
            ReadData.val2 = NewFeedback_read.val2
            ReadData.val3 = NewFeedback_read.val3
            ReadData.val4 = NewFeedback_read.val4
            ReadData.val5 = NewFeedback_read.val5
            ReadData.val6 = NewFeedback_read.val6
            ReadData.val7 = NewFeedback_read.val7
            ReadData.val8 = NewFeedback_read.val8
            ReadData.val9 = NewFeedback_read.val9
            ReadData.val10 = NewFeedback_read.val10
            ReadData.val11 = NewFeedback_read.val11
            ReadData.val12 = NewFeedback_read.val12
            ReadData.val13 = NewFeedback_read.val13
            ReadData.val14 = NewFeedback_read.val14
        End If
    End Function


    ''' <summary>
    ''' Read or two-byte write with a caller-chosen key, built like SendData: the value bytes go to
    ''' frame bytes 5 and 6, and the reply must carry the mapped key and acknowledge AckVal. Reply
    ''' bytes 5 to 18 are copied to val1 to val14, and for writes bytes 5 and 6 must echo the two
    ''' value bytes.
    ''' </summary>
    Public Function SendWordData(ByVal ParWrite As Integer, ByVal ArrNr As Integer, ByVal ElemNr As Integer, ByVal ValLowByte As Integer, ByVal ValHighByte As Integer, ByVal AckVal As Integer, ByVal KeyParamReq As Integer, ByVal SendCycles As Integer) As FeedbackType
        Dim fb_receive_data As FeedbackType
        Dim KeyParamFb As Integer
        Dim n As Integer

        Reset_OutData()
        Reset_InData()

        n = 0

        OutDat(0) = &HFF
        OutDat(1) = KeyParamReq

        If ParWrite = P_WRITE Then
            OutDat(2) = &H80
        Else
            OutDat(2) = &H0
        End If

        OutDat(3) = ArrNr
        OutDat(4) = ElemNr
        OutDat(5) = ValLowByte
        OutDat(6) = ValHighByte
        OutDat(7) = &H0
        OutDat(8) = &H0
        OutDat(9) = &H0
        OutDat(10) = &H0
        OutDat(11) = &H0
        OutDat(12) = &H0
        OutDat(13) = &H0
        OutDat(14) = &H0
        OutDat(15) = &H0
        OutDat(16) = &H0

        ' Repeats as in SendData2: earlier cycles are single-cycle sends 10 ms apart whose replies
        ' are discarded.
        If SendCycles > 1 Then
            Do While n < SendCycles - 1
                SendWordData(ParWrite, ArrNr, ElemNr, ValLowByte, ValHighByte, AckVal, KeyParamReq, 1)
                Delay_ms(10)
                n = n + 1
            Loop
        End If

        'Festlegung KeyParam für das Endbyte
        If KeyParamReq = &HC5 Then
            KeyParamFb = &HC3
        End If
        If KeyParamReq = &HD7 Then
            KeyParamFb = &HD9
        End If
        If KeyParamReq = &HC9 Then
            KeyParamFb = &HC7
        End If


        If SendActualData() Then

            ' Normal case: both the mapped key and the acknowledge match.
            If (InDat(1) = KeyParamFb) And (InDat(2) = AckVal) Then

                fb_receive_data.ack_val = InDat(2)
                fb_receive_data.high_val = InDat(6)
                fb_receive_data.low_val = InDat(5)

                fb_receive_data.val1 = InDat(5)
                fb_receive_data.val2 = InDat(6)
                fb_receive_data.val3 = InDat(7)
                fb_receive_data.val4 = InDat(8)
                fb_receive_data.val5 = InDat(9)
                fb_receive_data.val6 = InDat(10)
                fb_receive_data.val7 = InDat(11)
                fb_receive_data.val8 = InDat(12)
                fb_receive_data.val9 = InDat(13)
                fb_receive_data.val10 = InDat(14)
                fb_receive_data.val11 = InDat(15)
                fb_receive_data.val12 = InDat(16)
                fb_receive_data.val13 = InDat(17)
                fb_receive_data.val14 = InDat(18)

                If ParWrite = P_WRITE Then
                    If (fb_receive_data.low_val = ValLowByte) And (fb_receive_data.high_val = ValHighByte) Then
                        fb_receive_data.no_error = True
                    Else
                        fb_receive_data.no_error = False
                    End If
                Else
                    fb_receive_data.no_error = True
                End If
            Else
                ' For request key &HC9 a reply with the right key is accepted even when its
                ' acknowledge differs from AckVal; ack_val then holds the received value, which
                ' callers such as ReadData compare themselves.
                If (InDat(1) = KeyParamFb) And (KeyParamFb = &HC7) Then
                    fb_receive_data.ack_val = InDat(2)
                    fb_receive_data.high_val = InDat(6)
                    fb_receive_data.low_val = InDat(5)

                    fb_receive_data.val1 = InDat(5)
                    fb_receive_data.val2 = InDat(6)
                    fb_receive_data.val3 = InDat(7)
                    fb_receive_data.val4 = InDat(8)
                    fb_receive_data.val5 = InDat(9)
                    fb_receive_data.val6 = InDat(10)
                    fb_receive_data.val7 = InDat(11)
                    fb_receive_data.val8 = InDat(12)
                    fb_receive_data.val9 = InDat(13)
                    fb_receive_data.val10 = InDat(14)
                    fb_receive_data.val11 = InDat(15)
                    fb_receive_data.val12 = InDat(16)
                    fb_receive_data.val13 = InDat(17)
                    fb_receive_data.val14 = InDat(18)

                    If ParWrite = P_WRITE Then
                        If (fb_receive_data.low_val = ValLowByte) And (fb_receive_data.high_val = ValHighByte) Then
                            fb_receive_data.no_error = True
                        Else
                            fb_receive_data.no_error = False
                        End If
                    Else
                        fb_receive_data.no_error = True
                    End If
                Else
                    fb_receive_data.no_error = False
                End If
            End If
        Else
            fb_receive_data.no_error = False
        End If

        Return fb_receive_data

    End Function

    ''' <summary>
    ''' Writes a ten-character serial, which must begin with "96", to the device in two frames.
    ''' Characters 6 to 10 are an address that goes to element 0 as two bytes; characters 3 to 5 are
    ''' a number whose hex form, cut to two digits, goes to element 1. Both writes must echo their
    ''' bytes with acknowledge 6, and the second follows the first after at least 150 ms.
    ''' </summary>
    Public Function WriteSeriennummer(ByVal tempstr As String) As Boolean
        Dim fb_send_data As FeedbackType
        Dim tmpstr_a, tmpstr_b As String
        Dim highval_byte, lowval_byte As Integer

        If Len(tempstr) <> 10 Then
            MsgBox("wrong Serial Number!")
            Return False
        End If
        Reset_OutData()

        If Mid(tempstr, 1, 2) = "96" Then
            tmpstr_a = Mid(tempstr, 3, 3)
            tmpstr_b = Mid(tempstr, 6, 5)
            ' Example: "300" is &H12C, which is cut to its first two digits "12", i.e. &H12;
            ' values up to 255 keep their full hex form.
            tempstr = Hex(Val(tmpstr_a))
            If Len(tempstr) > 2 Then
                tempstr = Mid(tempstr, 1, 2)
            End If
            While Len(tempstr) < 2
                tempstr = "0" & tempstr
            End While
            tmpstr_a = tempstr

            ' Padded to four hex digits, so 42 becomes "002A" and gives low byte &H2A and high
            ' byte 0.
            tempstr = Hex(Val(tmpstr_b))
            While Len(tempstr) < 4
                tempstr = "0" & tempstr
            End While
            tmpstr_b = tempstr
        Else
            MsgBox("Error! this is not a 9600 Band")
            Return False
        End If

        ' tmpstr_b holds the address as four hex digits, high pair first, so the low byte is the
        ' second pair. SendData puts ValLowByte first in the frame. Example: 12345 = &H3039 sends
        ' &H39, then &H30.
        lowval_byte = Val("&H" & Mid(tmpstr_b, 3, 2))
        highval_byte = Val("&H" & Mid(tmpstr_b, 1, 2))

        fb_send_data = SendData(P_WRITE, 0, 0, lowval_byte, highval_byte, 6, 1) 'Grunddaten, Frist Call

        ' The empty Then branch lets a success continue; any failed check returns False before the
        ' second frame is sent.
        If (fb_send_data.no_error And (fb_send_data.ack_val = 6)) Then

        Else
            Return False
        End If


        Delay_ms(150)
        lowval_byte = Val("&H" & Mid(tmpstr_a, 1, 2))
        highval_byte = 0

        ' The second frame targets element 1, with the number's byte in the low position and 0 as
        ' the high byte.
        fb_send_data = SendData(P_WRITE, 0, 1, lowval_byte, highval_byte, 6, 1)  ' Grunddaten, Second Call

        If (fb_send_data.no_error And (fb_send_data.ack_val = 6)) Then

        Else
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Writes a decimal production number of up to ten digits as four bytes, least significant
    ''' first, through WriteData("ProdNr"), the reverse of ReadProdNr. Empty text shows a message;
    ''' longer or non-numeric text fails without one. Example: "12345" is &amp;H3039, giving the
    ''' bytes 57, 48, 0, 0.
    ''' </summary>
    Public Function WriteProductionNr(ByVal tempstr As String) As Boolean
        Dim projectNr As Long

        Dim ByteLo, ByteLm, ByteHm, ByteHi, TmpString As String
        Dim val0, val1, val2, val3 As Integer
        Dim SendValues As WriteType


        If Len(tempstr) = 0 Then
            MsgBox("No Production Number!")
            Return False
        Else
            If ((Len(tempstr) > 0) And (Len(tempstr) <= 10)) And (IsNumeric(tempstr)) Then
                projectNr = Val(tempstr)
                TmpString = Hex(projectNr)
                While (Len(TmpString) < 8)
                    TmpString = "0" & TmpString
                End While

                ByteHi = Trim(Mid(TmpString, 1, 2))
                ByteHm = Trim(Mid(TmpString, 3, 2))
                ByteLm = Trim(Mid(TmpString, 5, 2))
                ByteLo = Trim(Mid(TmpString, 7, 2))

                val0 = Val("&H" & ByteHi)
                val1 = Val("&H" & ByteHm)
                val2 = Val("&H" & ByteLm)
                val3 = Val("&H" & ByteLo)
            Else
                Return False
            End If
        End If

        ' Least significant byte first, the order ReadProdNr expects when it reassembles the
        ' number.
        SendValues.val1 = val3
        SendValues.val2 = val2
        SendValues.val3 = val1
        SendValues.val4 = val0

        ' "ProdNr" is one of the two names WriteData sends only once.
        Return WriteData("ProdNr", SendValues)

    End Function

    ''' <summary>
    ''' Reports a batch outcome in the status bar: zero errors give the result text followed by "
    ''' OK" in green, otherwise the count with "Error" or "Errors" in red, so 3 and "Write" give "3
    ''' Write Errors". The progress bar then takes the strip width left over by the three labels,
    ''' minus 25 pixels.
    ''' </summary>
    Public Sub get_result(ByVal error_counter As Integer, ByVal result As String)
        If error_counter = 0 Then
            Form1.ToolStripStatusLabel3.Text = (result + " OK")
            Form1.ToolStripStatusLabel3.ForeColor = Drawing.Color.Green
        Else
            Form1.ToolStripStatusLabel3.Text = CStr(error_counter) + " " + result + " Error" & IIf(error_counter > 1, "s", "")
            Form1.ToolStripStatusLabel3.ForeColor = Drawing.Color.Red
        End If
        Form1.ToolStripProgressBar1.Width = Form1.StatusStrip1.Width - Form1.ToolStripStatusLabel1.Width - Form1.ToolStripStatusLabel2.Width - Form1.ToolStripStatusLabel3.Width - 25
    End Sub
    ''' <summary>
    ''' Runs a fixed handshake of frames with key &amp;HF5, each reply checked on bytes 1 to 4. The
    ''' all-zero first frame must be answered with &amp;HF5, 1, 1, 0, and the next two fixed frames
    ''' with the pairs &amp;H0A and &amp;H0B; only a matching third reply reports completion. Any
    ''' failed exchange or mismatching reply shows a message and stops the sequence.
    ''' </summary>
    Public Sub HardwareInit()
        ' ack_val here holds the success flag of SendActualData, not an acknowledge byte.
        Dim ack_val, no_error As Boolean

        ' OutDat is filled in full here without Reset_OutData, so all 17 bytes are set explicitly.
        OutDat(0) = &HFF
        OutDat(1) = &HF5

        OutDat(2) = 0
        OutDat(3) = 0
        OutDat(4) = 0
        OutDat(5) = 0
        OutDat(6) = 0
        OutDat(7) = 0
        OutDat(8) = 0
        OutDat(9) = 0
        OutDat(10) = 0
        OutDat(11) = 0
        OutDat(12) = 0
        OutDat(13) = 0
        OutDat(14) = 0
        OutDat(15) = 0
        OutDat(16) = 0

        ack_val = SendActualData()
        If Not (ack_val) Then
            msgbox_rtr = MsgBox("Please check the serial connection.")
            Exit Sub
        Else
            ' = binds tighter than And, so this combines four comparisons; reply byte 1 must
            ' repeat the &HF5 key.
            no_error = InDat(1) = &HF5 And InDat(2) = 1 And InDat(3) = 1 And InDat(4) = &H0
            If no_error Then
            Else
                msgbox_rtr = MsgBox("This system does not support the initialization!")
                Exit Sub
            End If
        End If

        Reset_OutData()
        OutDat(0) = &HFF
        OutDat(1) = &HF5

        OutDat(2) = &HA3
        OutDat(3) = &HCC
        OutDat(4) = &HB1
        OutDat(5) = &H1A
        OutDat(6) = &H7D
        OutDat(7) = &H3C
        OutDat(8) = &H0
        OutDat(9) = &H0
        OutDat(10) = &H0
        OutDat(11) = &H0
        OutDat(12) = &H0
        OutDat(13) = &H0
        OutDat(14) = &H0
        OutDat(15) = &H0
        OutDat(16) = &H0

        ' Second step: only a reply repeating the key with &H0A in bytes 2 and 3 and 0 in byte 4
        ' lets the sequence continue.
        ack_val = SendActualData()
        If Not (ack_val) Then
            msgbox_rtr = MsgBox("Hardware-Initialization failed." + vbNewLine + "Please reset the system!")
            Exit Sub
        Else
            no_error = InDat(1) = &HF5 And InDat(2) = &HA And InDat(3) = &HA And InDat(4) = &H0
            If no_error Then
            Else
                msgbox_rtr = MsgBox("Hardware-Initialization failed." + vbNewLine + "Please reset the system!")
                Exit Sub
            End If
        End If


        Reset_OutData()
        OutDat(0) = &HFF
        OutDat(1) = &HF5

        OutDat(2) = &H27
        OutDat(3) = &H8
        OutDat(4) = &H10
        OutDat(5) = &HAA
        OutDat(6) = &HEC
        OutDat(7) = &H5F
        OutDat(8) = &H0
        OutDat(9) = &H0
        OutDat(10) = &H0
        OutDat(11) = &H0
        OutDat(12) = &H0
        OutDat(13) = &H0
        OutDat(14) = &H0
        OutDat(15) = &H0
        OutDat(16) = &H0

        ' Third step: a matching reply with &H0B is the only path that reports the initialization
        ' as done.
        ack_val = SendActualData()
        If Not (ack_val) Then
            msgbox_rtr = MsgBox("Hardware-Initialization failed." + vbNewLine + "Please reset the system!")
            Exit Sub
        Else
            no_error = InDat(1) = &HF5 And InDat(2) = &HB And InDat(3) = &HB And InDat(4) = &H0
            If no_error Then
                msgbox_rtr = MsgBox("Hardware-Initialization done." + vbNewLine + "Please reset the system!")
                Exit Sub

            Else
            End If
        End If

        ' Reached only when the third reply did not match: a final all-zero frame is sent and
        ' failure is reported whatever it returns.
        Reset_OutData()
        OutDat(0) = &HFF
        OutDat(1) = &HF5

        OutDat(2) = &H0
        OutDat(3) = &H0
        OutDat(4) = &H0
        OutDat(5) = &H0
        OutDat(6) = &H0
        OutDat(7) = &H0
        OutDat(8) = &H0
        OutDat(9) = &H0
        OutDat(10) = &H0
        OutDat(11) = &H0
        OutDat(12) = &H0
        OutDat(13) = &H0
        OutDat(14) = &H0
        OutDat(15) = &H0
        OutDat(16) = &H0

        ack_val = SendActualData()
        If Not (ack_val) Then
            msgbox_rtr = MsgBox("Hardware-Initialization failed." + vbNewLine + "Please reset the system!")
            Exit Sub
        Else
            msgbox_rtr = MsgBox("Hardware-Initialization failed." + vbNewLine + "Please reset the system!")
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Shows the address encoded in a serial number as two rows of bits, and the address and OEM
    ''' code in their own boxes. Each byte of the 16-bit address is printed least significant bit
    ''' first, so address 5 gives Lo "10100000" and Hi "00000000".
    ''' </summary>
    Public Sub ProcessSerial(ByVal Serial As String)
        Dim tString, HiTemp, LoTemp As String
        Dim LoBits, HiBits As String
        Dim Addy As Long
        Dim DipText As String = ""


        Form1.txtDipVals.Text = ""

        Addy = SerialToAddress(Serial)

        ' Convert.ToString with base 2 gives the binary digits; padding to 16 puts the high and
        ' low halves at fixed positions.
        tString = Convert.ToString(Addy, 2).PadLeft(8, "0"c)
        While Len(tString) < 16
            tString = "0" & tString
        End While

        ' Characters 1 to 8 hold the high byte and 9 to 16 the low byte; StrReverse then moves bit
        ' 0 to the front.
        HiTemp = Trim(Mid(tString, 1, 8))
        LoTemp = Trim(Mid(tString, 9, 8))
        HiBits = StrReverse(HiTemp)
        LoBits = StrReverse(LoTemp)

        DipText = "Lo:  "
        DipText = DipText & LoBits
        DipText = DipText & vbNewLine
        DipText = DipText & "Hi:  "
        DipText = DipText & HiBits
        Form1.txtDipVals.Text = DipText


        Form1.txtSystemAdd.Text = Addy
        Form1.txtOEMCode.Text = SerialToOem(Serial)

    End Sub
    ''' <summary>
    ''' Derives the address from a ten-character serial according to its prefix and returns it as
    ''' decimal text, or an empty string when the length, prefix or check digit is wrong. The 96, 48
    ''' and 45 groups and the three 98x00 forms carry the address plainly in the last five digits;
    ''' 9880 and the listed three-digit groups encode it with a parity bit, and the three-digit
    ''' groups also scramble the digits and add a check digit.
    ''' </summary>
    Public Function SerialToAddress(ByVal Serial As String) As String
        ' Addy is the short term for Address

        Dim tval, bitcount As Integer
        Dim control_value As Long
        Dim tempView As Long

        Dim serial_addy_short, cstroem, prodGrp, ProdGrpLong As String

        ' All serial forms are ten characters, so anything else is rejected before the prefix is
        ' examined.
        If Len(Serial) <> 10 Then
            Return ""
        End If

        ' The prefix tests below use the first two, five, four and three characters in that order,
        ' and the first match decides.
        serial_addy_short = Left(Serial, 5)
        cstroem = Left(serial_addy_short, 4)

        prodGrp = Left(serial_addy_short, 3)
        ProdGrpLong = Left(serial_addy_short, 2)
        ' For these groups the last five digits are the address itself, limited to 65535;
        ' "9600112345" gives "12345".
        If (ProdGrpLong = "96") Or (ProdGrpLong = "48") Or (ProdGrpLong = "45") Then
            Dim addressValue As Long
            addressValue = Val(Right(Serial, 5))
            If addressValue > 65535 Then
                Return ""
            Else
                Return Val(Right(Serial, 5))
            End If
        ElseIf (serial_addy_short = "98000") Or (serial_addy_short = "98100") Or (serial_addy_short = "98200") Then
            Dim tempstr As String
            tempstr = Str(Val(Right(Serial, 5)))
            Return LTrim(tempstr)
        ElseIf cstroem = "9880" Then
            Dim pflwert As Long
            Dim tmp_val As String
            ' Characters 4 to 9 are read as one number, so the 0 that ends the "9880" prefix
            ' becomes a leading zero; "988034002H" reads 34002.
            tmp_val = Trim(Mid(Serial, 4, 6))
            pflwert = Val(tmp_val)
            ' Bit 15 is toggled when bits 0 to 14 hold an odd number of ones, removing the parity
            ' bit SetSerNr adds: 34002 is 32768 + 1234, 1234 has five set bits, so bit 15 is
            ' cleared and the address is 1234.
            If pflwert >= 32768 Then
                tval = 0
                For bitcount = 0 To 14 Step 1
                    tval = IIf((pflwert And 2 ^ bitcount) <> 0, tval + 1, tval)
                Next
                If (tval Mod 2) <> 0 Then
                    pflwert = pflwert And &H7FFFS
                End If
            Else
                tval = 0
                For bitcount = 0 To 14 Step 1
                    tval = IIf((pflwert And 2 ^ bitcount) <> 0, tval + 1, tval)
                Next
                If (tval Mod 2) <> 0 Then
                    pflwert = pflwert + 32768
                End If
            End If
            Return LTrim(Str(pflwert))

        ElseIf (prodGrp = "999") Or (prodGrp = "983") Or (prodGrp = "984") Or (prodGrp = "985") Or (prodGrp = "986") Or (prodGrp = "987") Or (prodGrp = "989") Or (prodGrp = "990") Then

            ' Weighted check over digits 1 to 9 with weights 4, 3, 2, 7, 6, 5, 4, 3, 2, reduced
            ' mod 11; remainders 0 and 1 map to 0, others to 11 minus the remainder, and the
            ' result must equal digit 10, the rule Pruefzahl applies when SetSerNr builds a
            ' serial. "9996117399" sums to 189, remainder 2, check digit 9, which matches.
            control_value = 0
            tempView = Val(Mid(Serial, 1, 1))
            control_value += tempView * 4

            tempView = Val(Mid(Serial, 2, 1))
            control_value += tempView * 3

            tempView = Val(Mid(Serial, 3, 1))
            control_value += tempView * 2

            tempView = Val(Mid(Serial, 4, 1))
            control_value += tempView * 7

            tempView = Val(Mid(Serial, 5, 1))
            control_value += tempView * 6

            tempView = Val(Mid(Serial, 6, 1))
            control_value += tempView * 5

            tempView = Val(Mid(Serial, 7, 1))
            control_value += tempView * 4

            tempView = Val(Mid(Serial, 8, 1))
            control_value += tempView * 3

            tempView = Val(Mid(Serial, 9, 1))
            control_value += tempView * 2

            control_value = control_value Mod 11

            control_value = IIf((control_value = 0) Or (control_value = 1), 0, 11 - control_value)

            If control_value = Val(Mid(Serial, 10, 1)) Then

                ' The six address digits are stored as nines' complements at positions 9, 4, 7, 5,
                ' 8 and 6, from most to least significant: "9996117399" gives 0, 3, 2, 8, 6, 8,
                ' i.e. 32868.
                control_value = 0
                tempView = 9 - Val(Mid(Serial, 9, 1))
                control_value += tempView * 100000

                tempView = 9 - Val(Mid(Serial, 4, 1))
                control_value += tempView * 10000

                tempView = 9 - Val(Mid(Serial, 7, 1))
                control_value += tempView * 1000

                tempView = 9 - Val(Mid(Serial, 5, 1))
                control_value += tempView * 100

                tempView = 9 - Val(Mid(Serial, 8, 1))
                control_value += tempView * 10

                tempView = 9 - Val(Mid(Serial, 6, 1))
                control_value += tempView

            Else
                ' A wrong check digit makes the whole serial invalid.
                SerialToAddress = ""
                Exit Function
            End If

            ' Same bit-15 toggle as in the 9880 branch: 32868 is 32768 + 100, 100 has three set
            ' bits, so the address is 100.
            If control_value >= 32768 Then
                tval = 0

                For bitcount = 0 To 14 Step 1
                    tval = IIf((control_value And 2 ^ bitcount) <> 0, tval + 1, tval)
                Next

                If (tval Mod 2) <> 0 Then
                    control_value = control_value And &H7FFFS
                End If
            Else
                tval = 0

                For bitcount = 0 To 14 Step 1
                    tval = IIf((control_value And 2 ^ bitcount) <> 0, tval + 1, tval)
                Next

                If (tval Mod 2) <> 0 Then
                    control_value = control_value + 32768
                End If
            End If

            Return LTrim(Str(control_value))
        Else
            SerialToAddress = ""
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Maps a serial's prefix to its OEM code: the 96, 48 and 45 groups carry it in characters 3 to
    ''' 5, the 98x00 forms and the listed three- and four-digit prefixes have fixed codes, and any
    ''' other ten-character serial gives "255", while other lengths give an empty string.
    ''' AddressToSerialnumber uses the same table in reverse.
    ''' </summary>
    Public Function SerialToOem(ByVal Serial As String) As String

        Dim serial_addy_short, cstroem, prodGrp, ProdGrpLong As String

        If Len(Serial) <> 10 Then
            Return ""
        End If
        serial_addy_short = Left(Serial, 5)
        cstroem = Left(serial_addy_short, 4)

        prodGrp = Left(serial_addy_short, 3)
        ProdGrpLong = Left(serial_addy_short, 2)
        If (ProdGrpLong = "96") Or (ProdGrpLong = "48") Or (ProdGrpLong = "45") Then
            ' Val drops leading zeros, so "9600112345" gives "1".
            Return Val(Mid(Serial, 3, 3))
        ElseIf serial_addy_short = "98000" Then
            Return "2"
        ElseIf serial_addy_short = "98100" Then
            Return "1"
        ElseIf serial_addy_short = "98200" Then
            Return "0"
        End If

        If prodGrp = "983" Then
            Return "254"
        ElseIf prodGrp = "984" Then
            Return "253"
        ElseIf prodGrp = "985" Then
            Return "252"
        ElseIf prodGrp = "986" Then
            Return "251"
        ElseIf prodGrp = "987" Then
            Return "250"
        ElseIf cstroem = "9880" Then
            Return "249"
        ElseIf prodGrp = "989" Then
            Return "248"
        ElseIf prodGrp = "990" Then
            Return "247"
        End If

        Return "255"
    End Function
    ''' <summary>
    ''' Returns the two-digit group for 96, 48 and 45 serials and "0" for every other form, the
    ''' intProdGrp values AddressToSerialnumber expects.
    ''' </summary>
    Public Function SerialToProdGrp(ByVal Serial As String) As String

        Dim tempstr As String


        tempstr = Left(Serial, 2)
        If (tempstr = "96") Or (tempstr = "48") Or (tempstr = "45") Then
            Return tempstr
        Else
            Return "0"
        End If

    End Function

    ''' <summary>
    ''' Builds a serial from address, OEM code and product group, the reverse of SerialToAddress and
    ''' SerialToOem. Group 0 picks the form by OEM code; groups 45, 48 and 96 give the group, the
    ''' OEM code in three digits and the address in five, so 12345, 1 and 96 give "9600112345".
    ''' Address 0 or any other group yields an empty string.
    ''' </summary>
    Public Function AddressToSerialnumber(ByVal lngAddress As Long, ByVal intOem As Integer, ByVal intProdGrp As Integer) As String
        Dim strTempSerial As String

        If ((lngAddress <> 0) And (intProdGrp = 0)) Then

            ' OEM codes 0 to 2 use the plain 98x00 forms, and 247 to 255 go through SetSerNr,
            ' which adds the parity bit and check digit; any other code shows a message and falls
            ' back to the OEM 0 form.
            If intOem = 0 Then
                strTempSerial = "98200"
                ' Format pads the address to five digits, so 42 gives "9820000042".
                strTempSerial = strTempSerial + Format(lngAddress, "00000")
            ElseIf intOem = 1 Then
                strTempSerial = "98100"
                strTempSerial = strTempSerial + Format(lngAddress, "00000")
            ElseIf intOem = 2 Then
                strTempSerial = "98000"
                strTempSerial = strTempSerial + Format(lngAddress, "00000")
            ElseIf intOem = 247 Then
                strTempSerial = "990"
                strTempSerial = SetSerNr(Val(strTempSerial), lngAddress)
            ElseIf intOem = 248 Then
                strTempSerial = "989"
                strTempSerial = SetSerNr(Val(strTempSerial), lngAddress)
            ElseIf intOem = 249 Then
                strTempSerial = "9880"
                strTempSerial = SetSerNr(Val(strTempSerial), lngAddress)
            ElseIf intOem = 250 Then
                strTempSerial = "987"
                strTempSerial = SetSerNr(Val(strTempSerial), lngAddress)
            ElseIf intOem = 251 Then
                strTempSerial = "986"
                strTempSerial = SetSerNr(Val(strTempSerial), lngAddress)
            ElseIf intOem = 252 Then
                strTempSerial = "985"
                strTempSerial = SetSerNr(Val(strTempSerial), lngAddress)
            ElseIf intOem = 253 Then
                strTempSerial = "984"
                strTempSerial = SetSerNr(Val(strTempSerial), lngAddress)
            ElseIf intOem = 254 Then
                strTempSerial = "983"
                strTempSerial = SetSerNr(Val(strTempSerial), lngAddress)
            ElseIf intOem = 255 Then
                strTempSerial = "999"
                strTempSerial = SetSerNr(Val(strTempSerial), lngAddress)
            Else
                MsgBox("The OEM code is not allowed with this product group value." + vbNewLine + "Please enter the correct product group first.", MsgBoxStyle.Information, "Checksum Error")
                strTempSerial = "98200"
                strTempSerial = strTempSerial + Format(lngAddress, "00000")
            End If
        ElseIf lngAddress <> 0 And intProdGrp = "45" Then

            strTempSerial = "45"
            strTempSerial = strTempSerial + Format(intOem, "000")
            strTempSerial = strTempSerial + Format(lngAddress, "00000")
        ElseIf lngAddress <> 0 And intProdGrp = "48" Then
            strTempSerial = "48"
            strTempSerial = strTempSerial + Format(intOem, "000")
            strTempSerial = strTempSerial + Format(lngAddress, "00000")
        ElseIf lngAddress <> 0 And intProdGrp = "96" Then
            strTempSerial = "96"
            strTempSerial = strTempSerial + Format(intOem, "000")
            strTempSerial = strTempSerial + Format(lngAddress, "00000")
        Else
            strTempSerial = ""
        End If

        Return strTempSerial

    End Function

    ''' <summary>
    ''' Encodes an address for the given prefix. Bit 15 receives the parity toggle that
    ''' SerialToAddress removes; the six-digit decimal form is then stored as nines' complements in
    ''' scrambled positions, with a check digit in position 10. Prefix 9880 instead gets the plain
    ''' number placed between "9880" and "H".
    ''' </summary>
    Public Function SetSerNr(ByVal NBBType As Integer, ByVal Dat As Long) As String
        Dim tmpstr, tmpstr_1 As String
        Dim countvalue
        SetSerNr = ""
        countvalue = 0


        ' countvalue counts the set bits among bits 0 to 15.
        If Dat And &H1 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H2 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H4 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H8 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H10 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H20 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H40 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H80 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H100 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H200 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H400 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H800 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H1000 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H2000 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H4000 Then
            countvalue = countvalue + 1
        End If
        If Dat And &H8000 Then
            countvalue = countvalue + 1
        End If

        ' Bit 15 ends up as its old value toggled whenever bits 0 to 14 hold an odd count of ones:
        ' 100 has three, so 100 becomes 32868.
        Dat = Dat And &H7FFF
        If (countvalue And 1) Then
            Dat = Dat + &H8000
        End If
        ' The format pads to at least six digits, so 32868 becomes "032868", and its six digits
        ' fill positions 9, 4, 7, 5, 8 and 6 below.
        tmpstr_1 = Format(Dat, "#######000000")

        If NBBType = 999 Then
            SetSerNr = "9990000000"
        ElseIf NBBType = 983 Then
            SetSerNr = "9830000000"
        ElseIf NBBType = 984 Then
            SetSerNr = "9840000000"
        ElseIf NBBType = 985 Then
            SetSerNr = "9850000000"
        ElseIf NBBType = 986 Then
            SetSerNr = "9860000000"
        ElseIf NBBType = 987 Then
            SetSerNr = "9870000000"
        ElseIf NBBType = 9880 Then
            ' For address 1234, Dat is 34002 here and the result is "988034002H", which
            ' SerialToAddress reads back from characters 4 to 9 as 34002.
            SetSerNr = "9880" & Trim(Str(Dat)) & "H"
        ElseIf NBBType = 989 Then
            SetSerNr = "9890000000"
        ElseIf NBBType = 990 Then
            SetSerNr = "9900000000"
        End If

        If NBBType = 9880 Then

        Else
            ' Each digit is stored as 9 minus itself; "032868" gives "999611739", and the check
            ' digit 9 from Pruefzahl completes "9996117399".
            Mid(SetSerNr, 9, 1) = CStr(9 - Mid(tmpstr_1, 1, 1))
            Mid(SetSerNr, 4, 1) = CStr(9 - Mid(tmpstr_1, 2, 1))
            Mid(SetSerNr, 7, 1) = CStr(9 - Mid(tmpstr_1, 3, 1))
            Mid(SetSerNr, 5, 1) = CStr(9 - Mid(tmpstr_1, 4, 1))
            Mid(SetSerNr, 8, 1) = CStr(9 - Mid(tmpstr_1, 5, 1))
            Mid(SetSerNr, 6, 1) = CStr(9 - Mid(tmpstr_1, 6, 1))
            Mid(SetSerNr, 10, 1) = CStr(Pruefzahl(SetSerNr))
        End If
    End Function


    ''' <summary>
    ''' Check digit over characters 1 to 9 of Nr with weights 4, 3, 2, 7, 6, 5, 4, 3, 2; Gewicht(0)
    ''' only pads the array so that indexes match character positions. The sum is reduced mod 11,
    ''' remainder 0 or 1 gives 0, otherwise 11 minus it: "999611739" sums to 189, remainder 2, check
    ''' digit 9.
    ''' </summary>
    Public Function Pruefzahl(ByVal Nr) As Byte
        Dim Gewicht() As Integer = {0, 4, 3, 2, 7, 6, 5, 4, 3, 2}
        Dim i As Byte
        Dim Wert As Long = 0

        For i = 1 To 9
            Wert = Wert + Mid(Nr, i, 1) * Gewicht(i)
        Next i

        ' Repeated subtraction acts as mod 11; the largest possible sum, 9 times 36 = 324, needs
        ' 29 steps, well inside the 255-step bound.
        For i = 1 To 255
            If Wert < 11 Then
                Exit For
            End If

            Wert = Wert - 11
        Next i

        If Wert = 0 Or Wert = 1 Then
            Wert = 0
        Else
            Wert = 11 - Wert
        End If

        Return Wert
    End Function


    ''' <summary>
    ''' Reads day, month and two-digit year from "ProdDate" and appends them to the
    ''' hardware-information box as month abbreviation, day and four-digit year, after resizing the
    ''' box. When the read fails, the box is left unchanged and False is returned.
    ''' </summary>
    Public Function ReadProductionDate() As Boolean
        Dim month_letter(11) As String
        Dim month_, day_, year_ As String
        Dim recData As ReadType

        month_letter(0) = "Jan"
        month_letter(1) = "Feb"
        month_letter(2) = "Mar"
        month_letter(3) = "Apr"
        month_letter(4) = "May"
        month_letter(5) = "Jun"
        month_letter(6) = "Jul"
        month_letter(7) = "Aug"
        month_letter(8) = "Sep"
        month_letter(9) = "Oct"
        month_letter(10) = "Nov"
        month_letter(11) = "Dec"

        recData = ReadData("ProdDate")

        If (recData.no_error) Then
            ' An out-of-range day or month falls back to 1, and an out-of-range year to 0. Month 0,
            ' as an unprogrammed unit holds, is out of range too.
            If recData.val1 > 31 Then
                recData.val1 = 1
            End If
            If recData.val2 > 12 Or recData.val2 = 0 Then
                recData.val2 = 1
            End If
            If recData.val3 > 99 Then
                recData.val3 = 0
            End If

            ' Day and month are padded to two digits; month_ is turned back into a number later
            ' for the name lookup.
            day_ = Trim(Str(recData.val1))
            If Len(day_) < 2 Then
                day_ = "0" & day_
            End If
            month_ = Trim(Str(recData.val2))
            If Len(month_) < 2 Then
                month_ = "0" & month_
            End If

            year_ = Trim(Str(recData.val3))
            ' Years above 80 get the prefix "19", all others "20" after padding to two digits, so
            ' a stored 7 becomes "07" with the prefix "20".
            If Val(year_) > 80 Then
                year_ = "19" & year_
            Else
                If Len(year_) < 2 Then
                    year_ = "0" & year_
                End If
                year_ = "20" & year_
            End If

            ' A fixed height of 95 pixels, five rows of 18 plus 5.
            Form1.txtHardwareInfos.Height = (18 * 5) + 5
            ' month_ was clamped to 1 to 12 above, so month_ - 1 is an index from 0 to 11 into
            ' month_letter.
            Form1.txtHardwareInfos.Text = Form1.txtHardwareInfos.Text + vbNewLine + vbNewLine + "Production Date:" + vbNewLine + Trim(month_letter(CDbl(month_) - 1)) + " " + IIf(Len(Trim(day_)) = 1, "0", "") + Trim(day_) + " " + Trim(year_)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes the current local date as day, month and two-digit year in one frame. It is accepted
    ''' only when the device echoes those bytes, and the result says whether it was.
    ''' </summary>
    Public Function WriteProductionDate() As Boolean
        Dim datVal As WriteType
        Dim currentDate As Date
        currentDate = Now()
        ' Day, month and year go to val1 to val3, the positions ReadProductionDate reads back.
        datVal.val1 = currentDate.Day
        datVal.val2 = currentDate.Month
        ' Mid on the year's text keeps its third and fourth digits, which are converted back to a
        ' number.
        datVal.val3 = Mid(currentDate.Year, 3, 2)
        Delay_ms(10)
        Return WriteData("ProdDate", datVal)
    End Function
End Module
