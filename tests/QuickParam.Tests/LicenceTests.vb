Imports QuickParam

''' <summary>The licence window's check, the licence codes of the tabs, and the Settings menu.</summary>
Public Class LicenceTests

    <Fact>
    Sub CheckRefusesAKeyWithoutDashAndStoresOneWithDash()
        Ui.Run(Sub()
                   Dim licence = Global.QuickParam.My.MyProject.Forms.License
                   ' A key without a dash is refused: the box is overwritten with "wrong key" and
                   ' no QuickParam.ini is written. A key with a dash is saved as a "Licence: "
                   ' line, and the main window is shown.
                   licence.txtLicence.Text = "ABCD"
                   Job(licence, "Button1_Click", licence, EventArgs.Empty)
                   Assert.Equal("wrong key", licence.txtLicence.Text)
                   Assert.False(File.Exists("QuickParam.ini"))
                   licence.txtLicence.Text = "AB-CD"
                   Job(licence, "Button1_Click", licence, EventArgs.Empty)
                   Assert.Contains("Licence: AB-CD", File.ReadAllLines("QuickParam.ini"))
                   Assert.True(Global.QuickParam.My.MyProject.Forms.Form1.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub MainWindowDisablesWritingOrRemovesTabsByLicenceCode()
        Ui.Run(Sub()
                   ' The code gives two characters to each tab in tab order. RW on the first tab
                   ' leaves its write button on. RO on the second turns System writing off but
                   ' keeps its reading. The -- on the third removes TabPage3, so 8 of the 9 pages
                   ' stay.
                   Dim main = Ui.OpenMain(codes:="RWRO--RWRWRWRWRWRW")
                   Assert.True(main.BT_WriteOverview.Enabled)
                   Assert.False(main.BT_WriteSystem.Enabled)
                   Assert.True(main.BT_ReadSystem.Enabled)
                   Assert.False(main.TabControl1.TabPages.Contains(main.TabPage3))
                   Assert.Equal(8, main.TabControl1.TabPages.Count)
               End Sub)
    End Sub

    <Fact>
    Sub MainWindowShowsTheFirstRemainingPageAndTheStatusBarBelowTheButtons()
        Ui.Run(Sub()
                   ' With the first tab removed by --, TabPage2 must be both selected and shown.
                   ' The tab control must end 60 pixels below the bottom of the System write
                   ' button.
                   Dim main = Ui.OpenMain(codes:="--RWRWRWRWRWRWRWRW")
                   Assert.Same(main.TabPage2, main.TabControl1.SelectedTab)
                   Assert.True(main.TabPage2.Visible)
                   Assert.Equal(main.BT_WriteSystem.Bottom + 60, main.TabControl1.Height)
                   For Each page As TabPage In main.TabControl1.TabPages
                       main.TabControl1.SelectedTab = page
                       ' On every remaining page, the status bar must lie below the Read All
                       ' button and still fit inside the window.
                       Assert.InRange(main.StatusStrip1.Top, main.BT_ReadAll.Bottom, main.ClientSize.Height - main.StatusStrip1.Height)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub ExitClosesTheProgramsWindows()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   Job(main, "ExitToolStripMenuItem_Click", main, EventArgs.Empty)
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Sub SettingsSetThePortAndBaudRateAndStoreThem()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMain()
                   Assert.Equal(Ui.DevicePort, main.SerialPort1.PortName)
                   main.COMPORT.SelectedItem = Ui.SilentPort
                   ' Index 3 of the baud rate list is 115200. Both choices go straight to
                   ' SerialPort1 and make up the first two lines of QuickParam.ini, port first.
                   main.COMBAUDRATE.SelectedIndex = 3
                   Assert.Equal(Ui.SilentPort, main.SerialPort1.PortName)
                   Assert.Equal(115200, main.SerialPort1.BaudRate)
                   Assert.Equal({"COM-PORT: " & Ui.SilentPort, "Baudrate: 115200"}, File.ReadAllLines("QuickParam.ini").Take(2))
               End Sub)
    End Sub
End Class
