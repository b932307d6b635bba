Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(27, 113)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 13)
        Me.Label28.TabIndex = 50
        Me.Label28.Text = "Parameter 03"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(27, 87)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 13)
        Me.Label29.TabIndex = 49
        Me.Label29.Text = "Parameter 02"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(27, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 13)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "Parameter 01"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(27, 35)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 13)
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "Parameter 00"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.BT_WriteSystem)
        Me.TabPage2.Controls.Add(Me.BT_ReadSystem)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.txtEmergTime)
        Me.TabPage2.Controls.Add(Me.txtSBD)
        Me.TabPage2.Controls.Add(Me.txtTranceiverMode)
        Me.TabPage2.Controls.Add(Me.txtRadioBaudrate)
        Me.TabPage2.Controls.Add(Me.txtBDDS)
        Me.TabPage2.Controls.Add(Me.txtRSSI)
        Me.TabPage2.Controls.Add(Me.txtTelegramTime)
        Me.TabPage2.Controls.Add(Me.txtSquelchTime)
        Me.TabPage2.Controls.Add(Me.txtChnBlockStop)
        Me.TabPage2.Controls.Add(Me.txtChnBlockStart)
        Me.TabPage2.Controls.Add(Me.txtChnStop)
        Me.TabPage2.Controls.Add(Me.txtChnStart)
        Me.TabPage2.Controls.Add(Me.txtChnNr)
        Me.TabPage2.Controls.Add(Me.txtPhaseComp)
        Me.TabPage2.Controls.Add(Me.txtGainComp)
        Me.TabPage2.Controls.Add(Me.txtFreqComp)
        Me.TabPage2.Controls.Add(Me.txtTransPower)
        Me.TabPage2.Controls.Add(Me.txtFreqBand)
        Me.TabPage2.Controls.Add(Me.txtOEMCode)
        Me.TabPage2.Controls.Add(Me.txtSystemAdd)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(818, 363)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "System"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'BT_WriteSystem
        '
        Me.BT_WriteSystem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WriteSystem.Location = New System.Drawing.Point(82, 230)
        Me.BT_WriteSystem.Name = "BT_WriteSystem"
        Me.BT_WriteSystem.Size = New System.Drawing.Size(147, 26)
        Me.BT_WriteSystem.TabIndex = 48
        Me.BT_WriteSystem.Text = "Write to Device"
        Me.BT_WriteSystem.UseVisualStyleBackColor = True
        '
        'BT_ReadSystem
        '
        Me.BT_ReadSystem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadSystem.Location = New System.Drawing.Point(82, 191)
        Me.BT_ReadSystem.Name = "BT_ReadSystem"
        Me.BT_ReadSystem.Size = New System.Drawing.Size(147, 26)
        Me.BT_ReadSystem.TabIndex = 47
        Me.BT_ReadSystem.Text = "Read from Device"
        Me.BT_ReadSystem.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(733, 85)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 13)
        Me.Label25.TabIndex = 46
        Me.Label25.Text = "x 5 ms"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(733, 59)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 13)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = "x 5 ms"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(733, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "x 5 ms"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(552, 85)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(86, 13)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "Emergency Time"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(605, 243)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "SBD"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(541, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 13)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Transceiver Mode"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(553, 191)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(81, 13)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Radio Baudrate"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(555, 165)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "BDDS Release"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(552, 139)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 13)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "RSSI Threshold"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(561, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 13)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Telegram Time"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(566, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Squelch Time"
        '
        'txtEmergTime
        '
        Me.txtEmergTime.Location = New System.Drawing.Point(652, 82)
        Me.txtEmergTime.Name = "txtEmergTime"
        Me.txtEmergTime.Size = New System.Drawing.Size(75, 20)
        Me.txtEmergTime.TabIndex = 35
        '
        'txtSBD
        '
        Me.txtSBD.Location = New System.Drawing.Point(652, 240)
        Me.txtSBD.Name = "txtSBD"
        Me.txtSBD.Size = New System.Drawing.Size(75, 20)
        Me.txtSBD.TabIndex = 34
        '
        'txtTranceiverMode
        '
        Me.txtTranceiverMode.Location = New System.Drawing.Point(652, 214)
        Me.txtTranceiverMode.Name = "txtTranceiverMode"
        Me.txtTranceiverMode.Size = New System.Drawing.Size(75, 20)
        Me.txtTranceiverMode.TabIndex = 33
        '
        'txtRadioBaudrate
        '
        Me.txtRadioBaudrate.Location = New System.Drawing.Point(652, 188)
        Me.txtRadioBaudrate.Name = "txtRadioBaudrate"
        Me.txtRadioBaudrate.Size = New System.Drawing.Size(75, 20)
        Me.txtRadioBaudrate.TabIndex = 32
        '
        'txtBDDS
        '
        Me.txtBDDS.Location = New System.Drawing.Point(652, 162)
        Me.txtBDDS.Name = "txtBDDS"
        Me.txtBDDS.Size = New System.Drawing.Size(75, 20)
        Me.txtBDDS.TabIndex = 31
        '
        'txtRSSI
        '
        Me.txtRSSI.Location = New System.Drawing.Point(652, 136)
        Me.txtRSSI.Name = "txtRSSI"
        Me.txtRSSI.Size = New System.Drawing.Size(75, 20)
        Me.txtRSSI.TabIndex = 30
        '
        'txtTelegramTime
        '
        Me.txtTelegramTime.Location = New System.Drawing.Point(652, 56)
        Me.txtTelegramTime.Name = "txtTelegramTime"
        Me.txtTelegramTime.Size = New System.Drawing.Size(75, 20)
        Me.txtTelegramTime.TabIndex = 29
        '
        'txtSquelchTime
        '
        Me.txtSquelchTime.Location = New System.Drawing.Point(652, 30)
        Me.txtSquelchTime.Name = "txtSquelchTime"
        Me.txtSquelchTime.Size = New System.Drawing.Size(75, 20)
        Me.txtSquelchTime.TabIndex = 28
        '
        'txtChnBlockStop
        '
        Me.txtChnBlockStop.Location = New System.Drawing.Point(411, 240)
        Me.txtChnBlockStop.Name = "txtChnBlockStop"
        Me.txtChnBlockStop.Size = New System.Drawing.Size(75, 20)
        Me.txtChnBlockStop.TabIndex = 27
        '
        'txtChnBlockStart
        '
        Me.txtChnBlockStart.Location = New System.Drawing.Point(411, 214)
        Me.txtChnBlockStart.Name = "txtChnBlockStart"
        Me.txtChnBlockStart.Size = New System.Drawing.Size(75, 20)
        Me.txtChnBlockStart.TabIndex = 26
        '
        'txtChnStop
        '
        Me.txtChnStop.Location = New System.Drawing.Point(411, 188)
        Me.txtChnStop.Name = "txtChnStop"
        Me.txtChnStop.Size = New System.Drawing.Size(75, 20)
        Me.txtChnStop.TabIndex = 25
        '
        'txtChnStart
        '
        Me.txtChnStart.Location = New System.Drawing.Point(411, 162)
        Me.txtChnStart.Name = "txtChnStart"
        Me.txtChnStart.Size = New System.Drawing.Size(75, 20)
        Me.txtChnStart.TabIndex = 24
        '
        'txtChnNr
        '
        Me.txtChnNr.Location = New System.Drawing.Point(411, 136)
        Me.txtChnNr.Name = "txtChnNr"
        Me.txtChnNr.Size = New System.Drawing.Size(75, 20)
        Me.txtChnNr.TabIndex = 23
        '
        'txtPhaseComp
        '
        Me.txtPhaseComp.Location = New System.Drawing.Point(411, 82)
        Me.txtPhaseComp.Name = "txtPhaseComp"
        Me.txtPhaseComp.Size = New System.Drawing.Size(75, 20)
        Me.txtPhaseComp.TabIndex = 22
        '
        'txtGainComp
        '
        Me.txtGainComp.Location = New System.Drawing.Point(411, 56)
        Me.txtGainComp.Name = "txtGainComp"
        Me.txtGainComp.Size = New System.Drawing.Size(75, 20)
        Me.txtGainComp.TabIndex = 21
        '
        'txtFreqComp
        '
        Me.txtFreqComp.Location = New System.Drawing.Point(411, 30)
        Me.txtFreqComp.Name = "txtFreqComp"
        Me.txtFreqComp.Size = New System.Drawing.Size(75, 20)
        Me.txtFreqComp.TabIndex = 20
        '
        'txtTransPower
        '
        Me.txtTransPower.Location = New System.Drawing.Point(154, 133)
        Me.txtTransPower.Name = "txtTransPower"
        Me.txtTransPower.Size = New System.Drawing.Size(75, 20)
        Me.txtTransPower.TabIndex = 19
        '
        'txtFreqBand
        '
        Me.txtFreqBand.Location = New System.Drawing.Point(154, 107)
        Me.txtFreqBand.Name = "txtFreqBand"
        Me.txtFreqBand.Size = New System.Drawing.Size(75, 20)
        Me.txtFreqBand.TabIndex = 18
        '
        'txtOEMCode
        '
        Me.txtOEMCode.Enabled = False
        Me.txtOEMCode.Location = New System.Drawing.Point(154, 56)
        Me.txtOEMCode.Name = "txtOEMCode"
        Me.txtOEMCode.Size = New System.Drawing.Size(75, 20)
        Me.txtOEMCode.TabIndex = 17
        '
        'txtSystemAdd
        '
        Me.txtSystemAdd.Enabled = False
        Me.txtSystemAdd.Location = New System.Drawing.Point(154, 30)
        Me.txtSystemAdd.Name = "txtSystemAdd"
        Me.txtSystemAdd.Size = New System.Drawing.Size(75, 20)
        Me.txtSystemAdd.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(298, 243)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Channel Block Stop"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(298, 217)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Channel Block Start"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(298, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Channel Stop"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(298, 165)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Channel Start"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(298, 139)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Channel Number"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(296, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Phase Compensation"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(304, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Gain Compensation"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(276, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Frequency Compensation"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(60, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Transmit Power"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(55, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Frequency Band"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(81, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "OEM Code"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(58, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "System Address"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CB_ProdGrp)
        Me.TabPage1.Controls.Add(Me.BT_FACT_INI)
        Me.TabPage1.Controls.Add(Me.pbxDip)
        Me.TabPage1.Controls.Add(Me.Label151)
        Me.TabPage1.Controls.Add(Me.txtDipVals)
        Me.TabPage1.Controls.Add(Me.BT_WriteOverview)
        Me.TabPage1.Controls.Add(Me.BT_ReadOverview)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtHardwareInfos)
        Me.TabPage1.Controls.Add(Me.txtProductionNumber)
        Me.TabPage1.Controls.Add(Me.txtSerialNumber)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(818, 363)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Overview"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CB_ProdGrp
        '
        Me.CB_ProdGrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_ProdGrp.FormattingEnabled = True
        Me.CB_ProdGrp.Items.AddRange(New Object() {"0", "45", "48", "96"})
        Me.CB_ProdGrp.Location = New System.Drawing.Point(132, 105)
        Me.CB_ProdGrp.Name = "CB_ProdGrp"
        Me.CB_ProdGrp.Size = New System.Drawing.Size(118, 21)
        Me.CB_ProdGrp.TabIndex = 12
        '
        'BT_FACT_INI
        '
        Me.BT_FACT_INI.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_FACT_INI.Location = New System.Drawing.Point(652, 101)
        Me.BT_FACT_INI.Name = "BT_FACT_INI"
        Me.BT_FACT_INI.Size = New System.Drawing.Size(147, 26)
        Me.BT_FACT_INI.TabIndex = 11
        Me.BT_FACT_INI.Text = "! Factory Init !"
        Me.BT_FACT_INI.UseVisualStyleBackColor = True
        '
        'pbxDip
        '
        Me.pbxDip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pbxDip.Location = New System.Drawing.Point(476, 88)
        Me.pbxDip.Name = "pbxDip"
        Me.pbxDip.Size = New System.Drawing.Size(156, 33)
        Me.pbxDip.TabIndex = 10
        Me.pbxDip.TabStop = False
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(40, 108)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(76, 13)
        Me.Label151.TabIndex = 9
        Me.Label151.Text = "Product Group"
        '
        'txtDipVals
        '
        Me.txtDipVals.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtDipVals.Location = New System.Drawing.Point(471, 62)
        Me.txtDipVals.Name = "txtDipVals"
        Me.txtDipVals.Size = New System.Drawing.Size(156, 20)
        Me.txtDipVals.TabIndex = 7
        Me.txtDipVals.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BT_WriteOverview
        '
        Me.BT_WriteOverview.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WriteOverview.Location = New System.Drawing.Point(652, 66)
        Me.BT_WriteOverview.Name = "BT_WriteOverview"
        Me.BT_WriteOverview.Size = New System.Drawing.Size(147, 26)
        Me.BT_WriteOverview.TabIndex = 6
        Me.BT_WriteOverview.Text = "Write to Device"
        Me.BT_WriteOverview.UseVisualStyleBackColor = True
        '
        'BT_ReadOverview
        '
        Me.BT_ReadOverview.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadOverview.Location = New System.Drawing.Point(652, 31)
        Me.BT_ReadOverview.Name = "BT_ReadOverview"
        Me.BT_ReadOverview.Size = New System.Drawing.Size(147, 26)
        Me.BT_ReadOverview.TabIndex = 5
        Me.BT_ReadOverview.Text = "Read from Device"
        Me.BT_ReadOverview.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(18, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Production Number"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(43, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Serial Number"
        '
        'txtHardwareInfos
        '
        Me.txtHardwareInfos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtHardwareInfos.Location = New System.Drawing.Point(266, 35)
        Me.txtHardwareInfos.Name = "txtHardwareInfos"
        Me.txtHardwareInfos.Size = New System.Drawing.Size(204, 107)
        Me.txtHardwareInfos.TabIndex = 2
        Me.txtHardwareInfos.Text = "Hardware Infos"
        '
        'txtProductionNumber
        '
        Me.txtProductionNumber.Location = New System.Drawing.Point(132, 70)
        Me.txtProductionNumber.Name = "txtProductionNumber"
        Me.txtProductionNumber.Size = New System.Drawing.Size(118, 20)
        Me.txtProductionNumber.TabIndex = 1
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.Location = New System.Drawing.Point(132, 35)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(118, 20)
        Me.txtSerialNumber.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Location = New System.Drawing.Point(21, 45)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 9)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(826, 401)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 0
        '
        'FileTextBox
        '
        Me.FileTextBox.Location = New System.Drawing.Point(767, 35)
        Me.FileTextBox.Name = "FileTextBox"
        Me.FileTextBox.Size = New System.Drawing.Size(89, 20)
        Me.FileTextBox.TabIndex = 6
        Me.FileTextBox.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = False
        Me.ClientSize = New System.Drawing.Size(866, 541)
        Me.Controls.Add(Me.FileTextBox)
        Me.Controls.Add(Me.BT_WriteAll)
        Me.Controls.Add(Me.BT_ReadAll)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QuickParam"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.pbxDip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
