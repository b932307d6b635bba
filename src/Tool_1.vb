''' <summary>
''' Shows serialnumber from given parameter
''' </summary>
Partial Public Class Tool_1

    ''' <summary>
    ''' Set to True only at the end of Tool_1_Load. While it is False, the combo box handlers skip
    ''' the recalculation. This matters because setting ComboBox1.SelectedIndex during Load raises
    ''' its change events while ComboBox2 has no selection yet, and CInt of that empty text would
    ''' fail.
    ''' </summary>
    Dim frei_schalten As Boolean = False

    ''' <summary>
    ''' On closing, hands control back to Form1 by showing, enabling and raising it, then hides and
    ''' disables this form.
    ''' </summary>
    Private Sub Tool_1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Visible = True
        Form1.Enabled = True
        Form1.BringToFront()
        Me.Enabled = False
        Me.Visible = False

    End Sub

    ''' <summary>
    ''' Each switch handler flips one rectangle between Top 35 (bit set) and Top 59 (bit clear),
    ''' then recomputes the label. Handlers T1 to T8 drive RectangleShape1 to RectangleShape8.
    ''' </summary>
    Private Sub RectangleShapeT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeT1.Click
        If RectangleShape1.Top = 35 Then
            RectangleShape1.Top = 59
        Else
            RectangleShape1.Top = 35
        End If
        ' Recomputes right after the toggle, so the label always reflects the new switch
        ' positions.
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeT2.Click
        If RectangleShape2.Top = 35 Then
            RectangleShape2.Top = 59
        Else
            RectangleShape2.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeT3.Click
        If RectangleShape3.Top = 35 Then
            RectangleShape3.Top = 59
        Else
            RectangleShape3.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeT4.Click
        If RectangleShape4.Top = 35 Then
            RectangleShape4.Top = 59
        Else
            RectangleShape4.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeT5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeT5.Click
        If RectangleShape5.Top = 35 Then
            RectangleShape5.Top = 59
        Else
            RectangleShape5.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeT6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeT6.Click
        If RectangleShape6.Top = 35 Then
            RectangleShape6.Top = 59
        Else
            RectangleShape6.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeT7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeT7.Click
        If RectangleShape7.Top = 35 Then
            RectangleShape7.Top = 59
        Else
            RectangleShape7.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeT8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeT8.Click
        If RectangleShape8.Top = 35 Then
            RectangleShape8.Top = 59
        Else
            RectangleShape8.Top = 35
        End If
        cal_serial_number()
    End Sub
    ''' <summary>
    ''' Handlers H1 to H8 drive RectangleShape9 to RectangleShape16, which become bits 8 to 15 of
    ''' the address in dip2systemadr.
    ''' </summary>
    Private Sub RectangleShapeH1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeH1.Click
        If RectangleShape9.Top = 35 Then
            RectangleShape9.Top = 59
        Else
            RectangleShape9.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeH2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeH2.Click
        If RectangleShape10.Top = 35 Then
            RectangleShape10.Top = 59
        Else
            RectangleShape10.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeH3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeH3.Click
        If RectangleShape11.Top = 35 Then
            RectangleShape11.Top = 59
        Else
            RectangleShape11.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeH4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeH4.Click
        If RectangleShape12.Top = 35 Then
            RectangleShape12.Top = 59
        Else
            RectangleShape12.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeH5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeH5.Click
        If RectangleShape13.Top = 35 Then
            RectangleShape13.Top = 59
        Else
            RectangleShape13.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeH6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeH6.Click
        If RectangleShape14.Top = 35 Then
            RectangleShape14.Top = 59
        Else
            RectangleShape14.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeH7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeH7.Click
        If RectangleShape15.Top = 35 Then
            RectangleShape15.Top = 59
        Else
            RectangleShape15.Top = 35
        End If
        cal_serial_number()
    End Sub

    Private Sub RectangleShapeH8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RectangleShapeH8.Click
        If RectangleShape16.Top = 35 Then
            RectangleShape16.Top = 59
        Else
            RectangleShape16.Top = 35
        End If
        cal_serial_number()
    End Sub

    ''' <summary>
    ''' Starts with every switch at Top 59, so the address is 0. It then preselects both combo boxes
    ''' before enabling recalculation.
    ''' </summary>
    Private Sub Tool_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RectangleShape1.Top = 59
        RectangleShape2.Top = 59
        RectangleShape3.Top = 59
        RectangleShape4.Top = 59
        RectangleShape5.Top = 59
        RectangleShape6.Top = 59
        RectangleShape7.Top = 59
        RectangleShape8.Top = 59
        RectangleShape9.Top = 59
        RectangleShape10.Top = 59
        RectangleShape11.Top = 59
        RectangleShape12.Top = 59
        RectangleShape13.Top = 59
        RectangleShape14.Top = 59
        RectangleShape15.Top = 59
        RectangleShape16.Top = 59
        ' Both indices must exist in the designer-filled lists. CInt later converts each combo's
        ' text, so that text must be numeric.
        ComboBox1.SelectedIndex = 1
        ComboBox2.SelectedIndex = 3

        ' From here on, combo changes trigger cal_serial_number. Nothing in Load calls it, so the
        ' label keeps its designer text until the first change or click.
        frei_schalten = True
    End Sub
    ''' <summary>
    ''' Combines the switch address with the two numeric combo values and shows the result of
    ''' AddressToSerialnumber in Label4.
    ''' </summary>
    Private Sub cal_serial_number()
        Label4.Text = "Serial Number :    " & AddressToSerialnumber(dip2systemadr(), CInt(ComboBox1.Text), CInt(ComboBox2.Text))
    End Sub

    ''' <summary>
    ''' Reads the 16 switches as a 16-bit number in which RectangleShape1 is the least significant
    ''' bit, giving a range of 0 to 65535.
    ''' </summary>
    Private Function dip2systemadr() As Long
        Dim s As Long = 0
        Dim mystr As String = ""
        ' The string is built from shape 1 to shape 16, and a character is "1" only when that
        ' shape sits at Top 35.
        mystr = mystr & IIf(RectangleShape1.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape2.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape3.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape4.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape5.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape6.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape7.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape8.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape9.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape10.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape11.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape12.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape13.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape14.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape15.Top = 35, "1", "0")
        mystr = mystr & IIf(RectangleShape16.Top = 35, "1", "0")
        ' Reversing the string puts shape 1 at the right end, where BinaryToDecimal gives it
        ' weight 1. For example, with only shapes 1 and 3 up, "1010000000000000" becomes
        ' "0000000000000101", which is 5.
        mystr = StrReverse(mystr)

        ' BinaryToDecimal returns an Integer, which widens to the Long returned here.
        s = BinaryToDecimal(mystr)

        Return s
    End Function

    ''' <summary>
    ''' Converts a string of digits to an integer by weighting each character with a power of two,
    ''' counting from the rightmost character. An empty string returns 0.
    ''' </summary>
    Public Function BinaryToDecimal(ByRef Binary As String) As Integer
        Dim m As Short
        Dim decimal_number As Integer
        ' Convert to decimal
        For m = 1 To Len(Binary)
            ' Position Len-m+1 walks from right to left as m grows. For "101" this gives 1*1 + 0*2
            ' + 1*4 = 5. Each character goes through CDbl, so a character that is not a digit
            ' makes this line throw.
            decimal_number = CInt(decimal_number + CDbl(Mid(Binary, Len(Binary) - m + 1, 1)) * 2 ^ (m - 1))
        Next
        Return decimal_number
    End Function

    ''' <summary>
    ''' Handles both TextChanged and SelectedIndexChanged, so picking from the list and typing both
    ''' lead to a recalculation once Load has finished.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged, ComboBox1.SelectedIndexChanged
        If frei_schalten Then
            cal_serial_number()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the ComboBox1 handler for the second parameter passed to AddressToSerialnumber.
    ''' </summary>
    Private Sub ComboBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged, ComboBox2.SelectedIndexChanged
        If frei_schalten Then
            cal_serial_number()
        End If
    End Sub

End Class
