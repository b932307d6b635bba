' Sets up the main form and runs its COM-port and licence handling, driven by one settings file at
' License.file_name that holds a "COM-PORT:", a "Baudrate:" and a "Licence:" line. On load, the
' stored port and baud text pick entries in the two combo boxes, and those entries configure
' SerialPort1. The licence code then decides, tab by tab, whether the tab stays writable, becomes
' read only or is removed. The form height follows the tab on show. Every read and write button
' first checks that a port and a baud rate are chosen, then runs a transfer routine that shows
' progress, counts failed steps and stops when msgbox_rtr turns to Cancel.
Imports System.IO
Imports QuickParam.functions
Imports QuickParam.Registry

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The first line containing "COM-PORT:" wins. Mid from character 11 skips the nine-character
    ''' key and its space, so "COM-PORT: COM3" gives "COM3". A missing file or key gives "". The key
    ''' may sit anywhere in a line, but the cut at 11 assumes it opens the line.
    ''' </summary>
    Public Function get_com_from_init_file(file_name As String) As String
        Dim s_temp As String = ""
        Dim my_reader As StreamReader
        If File.Exists(file_name) Then
            my_reader = My.Computer.FileSystem.OpenTextFileReader(file_name)
            Do While my_reader.Peek >= 0
                Dim line_in As String = my_reader.ReadLine()
                If InStr(1, line_in, "COM-PORT:") <> 0 Then
                    s_temp = Trim(Mid(line_in, 11))
                    Exit Do
                End If
            Loop
            my_reader.Close()
        End If
        Return s_temp

    End Function
    ''' <summary>
    ''' Works like the COM-port lookup, so "Baudrate: 19200" gives "19200". Form1_Load does not use
    ''' this value; it matches the whole line against the combo box items instead.
    ''' </summary>
    Public Function get_baud_from_init_file(file_name As String) As String
        Dim s_temp As String = ""
        Dim my_reader As StreamReader
        If File.Exists(file_name) Then
            my_reader = My.Computer.FileSystem.OpenTextFileReader(file_name)
            Do While my_reader.Peek >= 0
                Dim line_in As String = my_reader.ReadLine()
                If InStr(1, line_in, "Baudrate:") <> 0 Then
                    s_temp = Trim(Mid(line_in, 11))
                    Exit Do
                End If
            Loop
            my_reader.Close()
        End If
        Return s_temp

    End Function
    ''' <summary>
    ''' The cut is at 10 because "Licence:" is eight characters plus a space, so "Licence: AB12"
    ''' gives "AB12".
    ''' </summary>
    Public Function get_licence_from_init_file(file_name As String) As String
        Dim s_temp As String = ""
        Dim my_reader As StreamReader
        If File.Exists(file_name) Then
            my_reader = My.Computer.FileSystem.OpenTextFileReader(file_name)
            Do While my_reader.Peek >= 0
                Dim line_in As String = my_reader.ReadLine()
                If InStr(1, line_in, "Licence:") <> 0 Then
                    s_temp = Trim(Mid(line_in, 10))
                    Exit Do
                End If
            Loop
            my_reader.Close()
        End If
        Return s_temp
    End Function

    ''' <summary>
    ''' Rewrites the whole file as three lines in fixed order: port, baud, licence. An empty
    ''' argument keeps the value already stored for that line.
    ''' </summary>
    Public Sub edit_init_file(com_port As String, com_baudrate As String, licence As String)
        Dim my_writer As StreamWriter
        ' The old values are read before the writer is created, because New StreamWriter with
        ' append set to False empties the file at once.
        Dim com As String = get_com_from_init_file(License.file_name)
        Dim baud As String = get_baud_from_init_file(License.file_name)
        Dim license_str As String = get_licence_from_init_file(License.file_name)
        my_writer = New StreamWriter(License.file_name, False)
        If com_port = "" Then
            my_writer.Write("COM-PORT: " & com & vbCrLf)
        Else
            my_writer.Write("COM-PORT: " & com_port & vbCrLf)
        End If
        If com_baudrate = "" Then
            my_writer.Write("Baudrate: " & baud & vbCrLf)
        Else
            ' The baud argument is written as given, with no key added, so it must already carry
            ' the "Baudrate: " prefix, as the COMBAUDRATE items do. Otherwise neither
            ' get_baud_from_init_file nor Form1_Load finds the line later.
            my_writer.Write(com_baudrate & vbCrLf)
        End If
        If licence = "" Then
            my_writer.Write("Licence: " & license_str & vbCrLf)
        Else
            my_writer.Write("Licence: " & licence & vbCrLf)
        End If
        my_writer.Close()
    End Sub


    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'kann nur mit end form beendet werden 
        FileClose()
        License.Close()
    End Sub

    Private Sub refresh_com_port()
        ' Clearing first keeps repeated calls from listing a port twice. Item positions follow the
        ' order GetPortNames returns, and the index lookup in Form1_Load depends on that order.
        COMPORT.Items.Clear()
        For Each sPort As String In System.IO.Ports.SerialPort.GetPortNames()
            COMPORT.Items.Add(sPort)
        Next
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Both indexes start at 0, so a missing file or an unmatched entry selects the first item
        ' of each list.
        Dim ch_serial_port As Short = 0
        Dim ch_baudrate As Short = 0
        Dim i As Integer
        Dim str_temp As String
        Dim licence_org As String

        ' These fixed sizes are only a start; resize_form below sets the tab control and form
        ' heights again to fit the first tab.
        TabControl1.Height = 401
        TabControl1.Width = 826
        Me.Height = 703
        Me.Width = 878

        CB_ProdGrp.SelectedIndex = 3 'Standard Group
        refresh_com_port()
        COMBAUDRATE.Items.Add("Baudrate: 9600")
        COMBAUDRATE.Items.Add("Baudrate: 19200")
        COMBAUDRATE.Items.Add("Baudrate: 38400")
        COMBAUDRATE.Items.Add("Baudrate: 115200")

        ' The port converts through the ANSI code page that Chr() uses, so every byte 0..255 of a
        ' frame goes out as itself.
        SerialPort1.Encoding = System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage)

        ' The adapter probe opens and closes a port and renames SerialPort1 while doing so. The
        ' port name is set again from the list further down, so the probe must stay before that
        ' step. The menu item is shown either way and enabled only for ErrorCode 0.
        If CheckForPritevioAdapter.ErrorCode <> 0 Then
            NBBToolStripMenuItem.Visible = True
            NBBToolStripMenuItem.Enabled = False
            ToolStripStatusLabel2.Text = "PRITEVIO Adaptor not available"
        Else
            NBBToolStripMenuItem.Visible = True
            NBBToolStripMenuItem.Enabled = True
            ToolStripStatusLabel2.Text = "PRITEVIO Adaptor available"
        End If
        ' The bar gets the status strip width left over by the three labels, less a 25 margin. It
        ' is computed again whenever the text of label 1 changes.
        ToolStripProgressBar1.Width = (StatusStrip1.Width - (ToolStripStatusLabel1.Width + ToolStripStatusLabel2.Width + ToolStripStatusLabel3.Width)) - 25

        resize_form(1)
        If File.Exists(License.file_name) Then
            Dim my_reader As StreamReader
            my_reader = New StreamReader(License.file_name)
            Do While my_reader.Peek >= 0
                Dim line_in As String = my_reader.ReadLine()
                ' The stored name is compared as Mid(line_in, 11) without trimming, so a trailing
                ' space in the file misses every item and leaves index 0.
                If InStr(1, line_in, "COM-PORT:") <> 0 Then
                    For i = 0 To COMPORT.Items.Count - 1
                        If COMPORT.Items(i).ToString = Mid(line_in, 11) Then
                            ch_serial_port = i
                            Exit For
                        End If
                    Next
                End If
                If InStr(1, line_in, "Baudrate:") <> 0 Then
                    For i = 0 To COMBAUDRATE.Items.Count - 1
                        ' The whole file line is compared with the item text, so it must read
                        ' exactly like an item. For example, "Baudrate: 38400" gives index 2.
                        If COMBAUDRATE.Items(i).ToString = line_in Then
                            ch_baudrate = i
                            Exit For
                        End If
                    Next
                End If

            Loop
            my_reader.Close()
        Else
            ToolStripStatusLabel1.Text = "no COM-Port selected"
            ToolStripProgressBar1.Width = (StatusStrip1.Width - (ToolStripStatusLabel1.Width + ToolStripStatusLabel2.Width + ToolStripStatusLabel3.Width)) - 25
        End If
        ' Index 0 needs at least one listed port; with no serial ports none is selected, and every
        ' transfer asks for a port.
        If COMPORT.Items.Count > 0 Then
            COMPORT.SelectedIndex = ch_serial_port
            ToolStripStatusLabel1.Text = COMPORT.SelectedItem & " selected"
            ToolStripProgressBar1.Width = (StatusStrip1.Width - (ToolStripStatusLabel1.Width + ToolStripStatusLabel2.Width + ToolStripStatusLabel3.Width)) - 25
            SerialPort1.PortName = COMPORT.SelectedItem
        End If
        COMBAUDRATE.SelectedIndex = ch_baudrate
        ' The baud rate is derived from the list position, so the order of the items added above
        ' must not change. Index 0 gives 2^3·1200 = 9600, index 1 gives 19200, index 2 gives
        ' 38400, and index 3 gives 76800 · 3 / 2 = 115200.
        SerialPort1.BaudRate = (2 ^ (COMBAUDRATE.SelectedIndex + 3)) * 1200
        If COMBAUDRATE.SelectedIndex = 3 Then
            SerialPort1.BaudRate = SerialPort1.BaudRate * 3 / 2
        End If


        ' The licence code holds nine two-character fields. Field i sits at characters 2i+1 and
        ' 2i+2 (i = 4 reads Mid(code, 9, 2)) and rules tab page i and its write button. A pair
        ' found in license_2 leaves the tab read only, one found in license_1 leaves it untouched,
        ' and any other pair removes the tab. Without a settings file, every tab and write button
        ' stays as designed.
        If File.Exists(License.file_name) Then
            licence_org = get_licence_from_init_file(License.file_name)
            ' Runs from the last code down to the first so that removing tab page i never shifts
            ' the index of a tab still to be checked.
            For i = 8 To 0 Step -1
                str_temp = Mid(licence_org, i * 2 + 1, 2)
                ' InStr finds the pair anywhere in license_2, not only at even positions.
                If InStr(License.license_2, str_temp) <> 0 Then
                    Select Case i
                        Case 0
                            BT_WriteOverview.Enabled = False 'Only read allowed
                        Case 1
                            BT_WriteSystem.Enabled = False
                        Case 2
                            BT_WriteApplication.Enabled = False
                        Case 3
                            BT_WritePWMOutput.Enabled = False
                        Case 4
                            BT_WritePWMOptions.Enabled = False
                        Case 5
                            BT_WritePWMFilterSlope.Enabled = False
                        Case 6
                            BT_WriteAnalogOutput.Enabled = False
                        Case 7
                            BT_WriteAnalogInput.Enabled = False
                        Case 8
                            BT_WriteCANBus.Enabled = False
                    End Select
                ElseIf InStr(License.license_1, str_temp) <> 0 Then

                Else
                    ' The tab page itself is removed, not only hidden, so its read button is gone
                    ' too.
                    ' The page is disabled first, so its buttons report Enabled = False and
                    ' "Read all" and "Write all" pass it by.
                    TabControl1.TabPages(i).Enabled = False
                    TabControl1.TabPages.RemoveAt(i)   ' no access at all
                    Select Case i
                        Case 0
                            BT_WriteOverview.Enabled = False 'No write allowed
                        Case 1
                            BT_WriteSystem.Enabled = False
                        Case 2
                            BT_WriteApplication.Enabled = False
                        Case 3
                            BT_WritePWMOutput.Enabled = False
                        Case 4
                            BT_WritePWMOptions.Enabled = False
                        Case 5
                            BT_WritePWMFilterSlope.Enabled = False
                        Case 6
                            BT_WriteAnalogOutput.Enabled = False
                        Case 7
                            BT_WriteAnalogInput.Enabled = False
                        Case 8
                            BT_WriteCANBus.Enabled = False
                    End Select
                End If
            Next
            ' A removed selected tab leaves the page now in its place hidden, so the first page is
            ' selected again to show it.
            TabControl1.SelectedIndex = -1
            TabControl1.SelectedIndex = 0
            str_temp = "SXTZ5IH3JNGVSWJHBFCUS4IONHCIOH7CG0YHPSKIHDI88JST5FR78UAEDOMAZZ5TNXTIAD6G3E764F3RTUK9W366XDSYHI7F5SMG3CF8KU34F2IHIOS8HX1ZGWDBCO1IWMDHNCE9RAX2RSERA08L39BNSSKSJ2GPLB2DCDGB5H7X91LPQWRJKOHN56HH8IP1GMFGGAPFERMSKNLRB3DBO8HJ"
            ' The text after the first "-" is looked up in the fixed string above: found gives
            ' Software_Type 0, not found gives 1. With no "-", InStr returns 0 and
            ' Mid(licence_org, 1) looks up the whole code.
            i = (InStr(1, licence_org, "-"))
            If InStr(1, str_temp, Mid(licence_org, i + 1)) <> 0 Then
                Software_Type = 0
            Else
                Software_Type = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Result codes: 0 means the registry key was found and its port opens, 1 means the key was
    ''' found but the port failed to open, and 2 means no key. Only on success does it also write
    ''' the port into the menu item text.
    ''' </summary>
    Private Function CheckForPritevioAdapter() As R_INT_M_EC
        Dim RetStruct As R_INT_M_EC

        If Registry.LocatePRITEVIOInterface().ErrorCode = 0 Then ' PRITEVIO Interface Registry key found !
            ' LocatePRITEVIOInterface is called a second time here rather than reusing the result
            ' checked above.
            If IsComPortAvailable(Registry.LocatePRITEVIOInterface().IntNumber) Then
                ' IntNumber comes from Registry.PRITEVIOComPortNumber, not from the lookup result
                ' that was just tested.
                RetStruct.IntNumber = PRITEVIOComPortNumber
                RetStruct.ErrorCode = 0

                ' PRITEVIO Interface found ...
                NBBToolStripMenuItem.Text = "Info: PRITEVIO Interface -> COM" & Trim(Registry.PRITEVIOComPortNumber)
            Else
                ' Problem opening/closing the com port
                RetStruct.IntNumber = 0
                RetStruct.ErrorCode = 1 ' Didn't work
            End If
        Else ' No such key, or an error occured
            RetStruct.IntNumber = 0
            RetStruct.ErrorCode = 2 ' PRITEVIO Interface ad not found
        End If

        Return RetStruct

    End Function

    ' Checks the specified port
    Public Function IsComPortAvailable(ByVal PortNumber As Long) As Boolean
        ' Starting at False means a number outside 1 to 16 returns False without touching the
        ' port.
        Dim RetVal As Boolean = False

        If (PortNumber > 0) And (PortNumber <= 16) Then ' COM ports until 16


            ' SerialPort1.PortName keeps the tested name after return, so code that uses
            ' SerialPort1 later must set the name again.
            SerialPort1.PortName = "COM" & PortNumber

            ' Let's use the standard open/close mechanism

            On Error Resume Next
            ' Under On Error Resume Next, a failing Open sets Err.Number instead of throwing, so
            ' Close still runs. Clearing first keeps an earlier error from being read as a failure
            ' of Open.
            Err.Clear()

            SerialPort1.Open()

            If Err.Number = 0 Then
                RetVal = True
            Else
                RetVal = False
            End If

            SerialPort1.Close()

        End If

        Return RetVal
    End Function

    ''' <summary>
    ''' Sets the tab control height to the bottom of the lowest control on the given page plus 60.
    ''' If BT_FACT_INI ends at 300, tab page 1 gives a height of 360. The buttons and the form
    ''' height then follow.
    ''' </summary>
    Private Sub resize_form(ByVal tab_nr As Integer)
        Dim new_height As Integer
        ' Only the page on show sizes the form. Each page's Layout calls this, and changing the
        ' tab control's height lays out every page again.
        If TabControl1.SelectedTab IsNot Nothing AndAlso TabControl1.SelectedTab.Name <> "TabPage" & tab_nr Then Exit Sub
        'form resize
        Select Case tab_nr
            ' Each case names the lowest control on that page. A tab_nr outside 1 to 9 matches no
            ' case and leaves new_height at 0.
            Case 1
                new_height = BT_FACT_INI.Top + BT_FACT_INI.Height + 60
            Case 2
                new_height = BT_WriteSystem.Top + BT_WriteSystem.Height + 60
            Case 3
                new_height = BT_ReadAppliction.Top + BT_ReadAppliction.Height + 60
            Case 4
                new_height = BT_ReadPWMOutput.Top + BT_ReadPWMOutput.Height + 60
            Case 5
                new_height = txtSlopeStepMax.Top + txtSlopeStepMax.Height + 60
            Case 6
                new_height = BT_ReadPWMFilterSlope.Top + BT_ReadPWMFilterSlope.Height + 60
            Case 7
                new_height = BT_ReadAnalogeOutput.Top + BT_ReadAnalogeOutput.Height + 60
            Case 8
                new_height = BT_ReadAnalogInput.Top + BT_ReadAnalogInput.Height + 60
            Case 9
                new_height = BT_WriteCANBus.Top + BT_WriteCANBus.Height + 60
        End Select
        Me.TabControl1.Height = new_height
        ' Both buttons sit 15 below the tab control. The form height then adds the button height,
        ' the status strip and a 45 border.
        Me.BT_ReadAll.Top = Me.TabControl1.Top + Me.TabControl1.Height + 15
        Me.BT_WriteAll.Top = Me.TabControl1.Top + Me.TabControl1.Height + 15

        Me.Height = Me.BT_WriteAll.Top + Me.BT_WriteAll.Height + Me.StatusStrip1.Height + 45
    End Sub

    ' Layout Change Common Event
    Private Sub TabPage1_Layout(sender As Object, e As LayoutEventArgs) Handles TabPage1.Layout
        resize_form(1)
    End Sub
    Private Sub TabPage2_Layout(sender As Object, e As LayoutEventArgs) Handles TabPage2.Layout
        resize_form(2)
    End Sub
    Private Sub TabPage3_Layout(sender As Object, e As LayoutEventArgs) Handles TabPage3.Layout
        resize_form(3)
    End Sub
    Private Sub TabPage4_Layout(sender As Object, e As LayoutEventArgs) Handles TabPage4.Layout
        resize_form(4)
    End Sub
    Private Sub TabPage5_Layout(sender As Object, e As LayoutEventArgs) Handles TabPage5.Layout
        resize_form(5)
    End Sub
    Private Sub TabPage6_Layout(sender As Object, e As LayoutEventArgs) Handles TabPage6.Layout
        resize_form(6)
    End Sub
    Private Sub TabPage7_Layout(sender As Object, e As LayoutEventArgs) Handles TabPage7.Layout
        resize_form(7)
    End Sub
    Private Sub TabPage8_Layout(sender As Object, e As LayoutEventArgs) Handles TabPage8.Layout
        resize_form(8)
    End Sub
    Private Sub TabPage9_Layout(sender As Object, e As LayoutEventArgs) Handles TabPage9.Layout
        resize_form(9)
    End Sub
    Private Sub TabPage10_Layout(sender As Object, e As LayoutEventArgs)
        resize_form(10)
    End Sub
    Private Sub TabPage11_Layout(sender As Object, e As LayoutEventArgs)
        resize_form(11)
    End Sub


    Private Sub BT_ReadOverview_Click(sender As Object, e As EventArgs) Handles BT_ReadOverview.Click

        ' SelectedIndex stays -1 when nothing is chosen, as happens when no serial ports were
        ' listed at load. Every button handler starts with this same guard.
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        read_overview_daten()
        ' The transfer routines stop at each step once msgbox_rtr equals Cancel. Resetting it here
        ' keeps one cancelled transfer from stopping the next one after its first step.
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_WriteOverview_Click(sender As Object, e As EventArgs) Handles BT_WriteOverview.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        ' Only the Enabled state of the write button guards this call; Form1_Load turns it off
        ' when the licence denies writing.
        write_overview_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_ReadSystem_Click(sender As Object, e As EventArgs) Handles BT_ReadSystem.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        read_system_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_WriteSystem_Click(sender As Object, e As EventArgs) Handles BT_WriteSystem.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        write_system_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_ReadAppliction_Click(sender As Object, e As EventArgs) Handles BT_ReadAppliction.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        read_application_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_WriteApplication_Click(sender As Object, e As EventArgs) Handles BT_WriteApplication.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        write_application_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_ReadPWMOutput_Click(sender As Object, e As EventArgs) Handles BT_ReadPWMOutput.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        read_pwmoutput_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_WritePWMOutput_Click(sender As Object, e As EventArgs) Handles BT_WritePWMOutput.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        write_pwmoutput_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_ReadPWMOptions_Click(sender As Object, e As EventArgs) Handles BT_ReadPWMOptions.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        read_pwmoptions_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_WritePWMOptions_Click(sender As Object, e As EventArgs) Handles BT_WritePWMOptions.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        write_pwmoptions_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_ReadPWMFilterSlope_Click(sender As Object, e As EventArgs) Handles BT_ReadPWMFilterSlope.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        read_pwmfilterslope_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_WritePWMFilterSlope_Click(sender As Object, e As EventArgs) Handles BT_WritePWMFilterSlope.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        write_pwmfilterslope_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_ReadAnalogeOutput_Click(sender As Object, e As EventArgs) Handles BT_ReadAnalogeOutput.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        read_analogoutput_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_WriteAnalogOutput_Click(sender As Object, e As EventArgs) Handles BT_WriteAnalogOutput.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        write_analogoutput_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_ReadAnalogInput_Click(sender As Object, e As EventArgs) Handles BT_ReadAnalogInput.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        read_analoginput_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_WriteAnalogInput_Click(sender As Object, e As EventArgs) Handles BT_WriteAnalogInput.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        write_analoginput_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_ReadCANBus_Click(sender As Object, e As EventArgs) Handles BT_ReadCANBus.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        read_canbus_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    Private Sub BT_WriteCANBus_Click(sender As Object, e As EventArgs) Handles BT_WriteCANBus.Click
        If (COMPORT.SelectedIndex = -1 Or COMBAUDRATE.SelectedIndex = -1) Then
            MsgBox("Please set com-Port (com-Port Number AND Baudrate) !", MsgBoxStyle.OkOnly, "No com-Port Setting ...")
            Exit Sub
        End If
        write_canbus_daten()
        msgbox_rtr = MsgBoxResult.No 'reset MsgBox Ergebnis
    End Sub

    ''' <summary>
    ''' Returns the number of failed steps. The progress maximum of 4 matches the four increments;
    ''' the serial number step adds none.
    ''' </summary>
    Private Function read_overview_daten() As Integer
        On Error GoTo error_in_read_overview_daten
        Dim error_counter As Integer = 0
        ToolStripProgressBar1.Maximum = 4
        ToolStripProgressBar1.Value = 0
        ' System Address
        DisableAllKeys()
        If Not (read_single_param(txtSystemAdd, "SysAdd")) Then error_counter += 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        ' DoEvents lets queued user input run, so a Cancel stored in msgbox_rtr elsewhere is seen
        ' at the check that follows.
        System.Windows.Forms.Application.DoEvents()
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo error_in_read_overview_daten
        End If

        ' OEM code
        If Not (read_single_param(txtOEMCode, "Oem")) Then error_counter += 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        System.Windows.Forms.Application.DoEvents()
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo error_in_read_overview_daten
        End If

        ' Calculated serial number
        If (txtOEMCode.Text <> "") And (txtSystemAdd.Text <> "") Then
            txtSerialNumber.Text = AddressToSerialnumber(Val(txtSystemAdd.Text), Val(txtOEMCode.Text), Val(CB_ProdGrp.Text))
        Else
            error_counter += 1
        End If
        System.Windows.Forms.Application.DoEvents()
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo error_in_read_overview_daten
        End If

        ' Product Nr
        If Not (ReadProdNr()) Then error_counter += 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        System.Windows.Forms.Application.DoEvents()
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo error_in_read_overview_daten
        End If

        'wie die ganze Geraet (channels etc zu initialisieren)
        ' Get some Hardware-Infos
        ReadHardwareInfos()


        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        System.Windows.Forms.Application.DoEvents()
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo error_in_read_overview_daten
        End If

' This label is both the error target and the normal end, so the progress reset, the result report
' and EnableAllKeys run on every path. A cancel jumps here without adding to error_counter; a
' runtime error counts as one more failure.
error_in_read_overview_daten:
        If Err.Number <> 0 Then error_counter += 1
        If error_counter > 0 Then
            ' CloseRS232 is called here only when a step failed. get_result receives the count on
            ' every path.
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical, "Attention!")
        End If
        ToolStripProgressBar1.Value = 0
        get_result(error_counter, "read")
        EnableAllKeys()
        Return error_counter
    End Function

    ''' <summary>
    ''' Writes the production date, serial number and production number, and returns the count of
    ''' failed writes. There are three writes but only two progress steps; the first step covers
    ''' both the date and the serial number.
    ''' </summary>
    Private Function write_overview_daten() As Integer
        On Error GoTo error_in_write_overview_daten
        Dim error_counter As Integer = 0
        ToolStripProgressBar1.Maximum = 2
        ToolStripProgressBar1.Value = 0
        DisableAllKeys()
        ' Both writes run even if the first fails, and each failure adds one. The serial number
        ' comes from the text box, which read_overview_daten fills or the user types.
        If Not (WriteProductionDate()) Then error_counter += 1
        If Not (WriteSeriennummer(txtSerialNumber.Text)) Then error_counter += 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        System.Windows.Forms.Application.DoEvents()
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo error_in_write_overview_daten
        End If
        If Not (WriteProductionNr(txtProductionNumber.Text)) Then error_counter += 1
        ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1
        System.Windows.Forms.Application.DoEvents()
        If msgbox_rtr = MsgBoxResult.Cancel Then
            GoTo error_in_write_overview_daten
        End If

' A runtime error counts as one more failure.
error_in_write_overview_daten:
        ' On the normal path Err.Number is 0 here, so only a jump caused by a runtime error adds
        ' this extra count.
        If Err.Number <> 0 Then error_counter += 1
        If error_counter > 0 Then
            CloseRS232()
            MsgBox("Error occurred, please try again!", MsgBoxStyle.Critical, "Attention!")
        End If
        ToolStripProgressBar1.Value = 0
        get_result(error_counter, "write")
        EnableAllKeys()
        Return error_counter
    End Function

End Class
