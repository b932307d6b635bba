Imports Microsoft.VisualBasic.PowerPacks
Imports QuickParam

''' <summary>The serial-number calculator and the Overview's serial decoding.</summary>
Public Class SerialNumberTests

    ''' <summary>Clicks the calculator's window in the middle of a switch, as the mouse does.</summary>
    Shared Sub Click(tool As Tool_1, switch As RectangleShape)
        Dim middle = switch.Location + New Size(switch.Size.Width \ 2, switch.Size.Height \ 2)
        ' Job invokes the container's protected OnMouseClick, because the ShapeContainer, not the
        ' shape, takes mouse input; the point is the switch's centre in container coordinates,
        ' found by halving its size with integer division.
        Job(tool.ShapeContainer1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, middle.X, middle.Y, 0))
    End Sub

    <Fact>
    Sub CalculatorGivesTheSerialOfItsSwitchesOemAndGroup()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   ' Opening the calculator through the menu handler disables the main window, and
                   ' closing the calculator must enable it again.
                   Job(main, "SerialNumberCaculatorToolStripMenuItem_Click", main, EventArgs.Empty)
                   Dim tool = Global.QuickParam.My.MyProject.Forms.Tool_1
                   Assert.False(main.Enabled)
                   Assert.Equal(59, tool.RectangleShape1.Top)
                   Click(tool, tool.RectangleShapeT1)
                   Click(tool, tool.RectangleShapeH1)
                   Assert.Equal(35, tool.RectangleShape1.Top)
                   Assert.Equal("Serial Number :    9600100257", tool.Label4.Text)
                   tool.Close()
                   Assert.True(main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub CalculatorCodesTheParityGroupsWithACheckDigit()
        Ui.Run(Sub()
                   Dim tool = Global.QuickParam.My.MyProject.Forms.Tool_1
                   tool.Show()
                   Click(tool, tool.RectangleShapeT1)
                   Click(tool, tool.RectangleShapeT2)
                   Click(tool, tool.RectangleShapeT3)
                   ' T2 is pressed three times in all, so the expected serial is the result of the
                   ' whole click sequence rather than of a set of switches.
                   Click(tool, tool.RectangleShapeT2)
                   Click(tool, tool.RectangleShapeT2)
                   tool.ComboBox2.SelectedItem = "0"
                   tool.ComboBox1.SelectedItem = "255"
                   Assert.Equal("Serial Number :    9996247292", tool.Label4.Text)
               End Sub)
    End Sub

    <Fact>
    Sub OverviewDecodesTypedSerialsAndRefusesAWrongCheckDigit()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   main.txtSerialNumber.Text = "9600100257"
                   Assert.Equal({"257", "1"}, {main.txtSystemAdd.Text, main.txtOEMCode.Text})
                   Assert.True(main.pbxDip.Visible)
                   Dim picture = CType(main.pbxDip.Image, Bitmap)
                   Assert.Equal(Color.Blue.ToArgb(), picture.GetPixel(2, 2).ToArgb())
                   main.txtSerialNumber.Text = "9996247292"
                   Assert.Equal({"7", "255"}, {main.txtSystemAdd.Text, main.txtOEMCode.Text})
                   ' Only the last digit differs from a valid serial, and the decoder must refuse
                   ' it, leaving the address empty.
                   main.txtSerialNumber.Text = "9996247293"
                   Assert.Equal("", main.txtSystemAdd.Text)
                   ' Five digits are too few to decode, so the switch picture is hidden.
                   main.txtSerialNumber.Text = "96001"
                   Assert.False(main.pbxDip.Visible)
                   ' ProcessSerial, called directly, fills the open main window's fields just as
                   ' typing does.
                   functions.ProcessSerial("9996247292")
                   Assert.Equal({"7", "255"}, {main.txtSystemAdd.Text, main.txtOEMCode.Text})
               End Sub)
    End Sub
End Class
