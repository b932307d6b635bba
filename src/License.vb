''' <summary>
''' Gates access to Form1 behind a licence that is kept in QuickParam.ini and read and written
''' through Form1's helpers. On load the form closes Form1, then looks for a stored licence; if one
''' containing a hyphen is found, it shows Form1 modally and hides itself. Button1 saves any typed
''' key that contains a hyphen and switches to Form1. Button2 repeats the stored-licence check and
''' closes this form when the ini file is absent. The only validity test anywhere here is whether
''' the text contains "-".
''' </summary>
Public Class License
    Public license_1 As String = "LICENSE_KEY_1_PLACEHOLDER"
    Public license_2 As String = "LICENSE_KEY_2_PLACEHOLDER"
    ''' <summary>
    ''' The path is fixed when the form is constructed from the process's current working directory,
    ''' which need not be the executable's folder.
    ''' </summary>
    Public file_name As String = Environment.CurrentDirectory & "\QuickParam.ini"
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click


        Dim abs_i As Integer

        ' InStr is 1-based and returns 0 when the hyphen is missing, so "AB-12" gives 3 and is
        ' accepted, while "AB12" gives 0 and the message replaces the typed text.
        abs_i = InStr(1, txtLicence.Text, "-")

        If abs_i = 0 Then

            txtLicence.Text = "wrong key"

        Else

            ' This existence check runs before edit_init_file, so the menu item appears only when
            ' an ini file already existed before this save.
            If IO.File.Exists(file_name) Then
                Form1.LicenceHinweisToolStripMenuItem.Visible = True
            End If

            Form1.edit_init_file("", "", txtLicence.Text)

            Form1.Visible = True
            Form1.Enabled = True
            Form1.BringToFront()

            Me.Enabled = False
            Me.Visible = False

        End If

    End Sub

    Private Sub License_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.Close()
        txtLicence.Text = ""

        If IO.File.Exists(file_name) = True Then


            ' A stored licence without a hyphen falls through and leaves this form up for manual
            ' entry.
            Dim cli As String = Form1.get_licence_from_init_file(file_name)


            Dim abs_i As Integer
            abs_i = InStr(1, cli, "-")


            If abs_i = 0 Then


            Else
                ' ShowDialog blocks this Load handler until Form1 is closed, so the lines after it
                ' run only then.
                Form1.ShowDialog()
                Form1.Visible = True
                Form1.Enabled = True

                Me.Enabled = False
                Me.Visible = False
            End If
        End If


    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        txtLicence.Text = ""

        If IO.File.Exists(file_name) = True Then


            Dim cli As String = Form1.get_licence_from_init_file(file_name)

            Dim abs_i As Integer
            abs_i = InStr(1, cli, "-")

            If abs_i = 0 Then



            Else
                Form1.Visible = True
                Form1.Enabled = True
                Form1.BringToFront()

                Me.Enabled = False
                Me.Visible = False
            End If

        Else
            ' With no ini file there is nothing to check, so this form closes.
            Me.Close()
        End If


    End Sub

    Private Function get_pc_name() As String

        Dim name_computer As String
        Dim i1 As Integer, charnumber As String

        get_pc_name = ""
        name_computer = System.Windows.Forms.SystemInformation.ComputerName()

        For i1 = 1 To Len(name_computer)
            charnumber = Asc(Mid(name_computer, i1, 1))

            If charnumber >= 65 And charnumber <= 90 Then get_pc_name = Chr(155 - charnumber) & get_pc_name
            If charnumber >= 97 And charnumber <= 122 Then get_pc_name = Chr(187 - charnumber) & get_pc_name
            If charnumber >= 48 And charnumber <= 57 Then get_pc_name = Chr(105 - charnumber) & get_pc_name
        Next

    End Function
End Class
