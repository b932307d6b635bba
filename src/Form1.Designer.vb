Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.FactInitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SerialNumberCaculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParameterSettingsOfNBBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.COMPORT = New System.Windows.Forms.ToolStripComboBox
        Me.COMBAUDRATE = New System.Windows.Forms.ToolStripComboBox
        Me.NBBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.LicenceManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LicenceHinweisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.BT_ReadAll = New System.Windows.Forms.Button
        Me.BT_WriteAll = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.BT_WriteCANBus = New System.Windows.Forms.Button
        Me.BT_ReadCANBus = New System.Windows.Forms.Button
        Me.txtCANB = New System.Windows.Forms.TextBox
        Me.txtCANA = New System.Windows.Forms.TextBox
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.txtMaxPChannel3 = New System.Windows.Forms.TextBox
        Me.txtMaxPChannel2 = New System.Windows.Forms.TextBox
        Me.txtMinPChannel3 = New System.Windows.Forms.TextBox
        Me.txtMinPChannel2 = New System.Windows.Forms.TextBox
        Me.txtMinNChannel3 = New System.Windows.Forms.TextBox
        Me.txtMinNChannel2 = New System.Windows.Forms.TextBox
        Me.txtMaxNChannel3 = New System.Windows.Forms.TextBox
        Me.txtMaxNChannel2 = New System.Windows.Forms.TextBox
        Me.txtMaxPChannel1 = New System.Windows.Forms.TextBox
        Me.txtMaxPChannel0 = New System.Windows.Forms.TextBox
        Me.txtMinPChannel1 = New System.Windows.Forms.TextBox
        Me.txtMinPChannel0 = New System.Windows.Forms.TextBox
        Me.txtMinNChannel1 = New System.Windows.Forms.TextBox
        Me.txtMinNChannel0 = New System.Windows.Forms.TextBox
        Me.txtMaxNChannel1 = New System.Windows.Forms.TextBox
        Me.txtMaxNChannel0 = New System.Windows.Forms.TextBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.BT_WriteAnalogInput = New System.Windows.Forms.Button
        Me.BT_ReadAnalogInput = New System.Windows.Forms.Button
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.txtDCZeroChannel20 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel19 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel18 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel17 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel16 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel15 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel14 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel13 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel12 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel11 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel20 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel19 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel18 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel17 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel16 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel15 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel14 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel13 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel12 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel11 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel20 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel19 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel18 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel17 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel16 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel15 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel14 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel13 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel12 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel11 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel20 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel19 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel18 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel17 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel16 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel15 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel14 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel13 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel12 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel11 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel10 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel9 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel8 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel7 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel6 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel5 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel4 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel3 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel2 = New System.Windows.Forms.TextBox
        Me.txtDCZeroChannel1 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel10 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel9 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel8 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel7 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel6 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel5 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel4 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel3 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel2 = New System.Windows.Forms.TextBox
        Me.txtDCTypeChannel1 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel10 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel9 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel8 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel7 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel6 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel5 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel4 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel3 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel2 = New System.Windows.Forms.TextBox
        Me.txtMaxDCChannel1 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel10 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel9 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel8 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel7 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel6 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel5 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel4 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel3 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel2 = New System.Windows.Forms.TextBox
        Me.txtMinDCChannel1 = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.BT_WriteAnalogOutput = New System.Windows.Forms.Button
        Me.BT_ReadAnalogeOutput = New System.Windows.Forms.Button
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.txtNSlopeChannel20 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel19 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel18 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel17 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel16 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel15 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel14 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel13 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel12 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel11 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel20 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel19 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel18 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel17 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel16 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel15 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel14 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel13 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel12 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel11 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel20 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel19 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel18 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel17 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel16 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel15 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel14 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel13 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel12 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel11 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel20 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel19 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel18 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel17 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel16 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel15 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel14 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel13 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel12 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel11 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel10 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel9 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel8 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel7 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel6 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel5 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel4 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel3 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel2 = New System.Windows.Forms.TextBox
        Me.txtNSlopeChannel1 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel10 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel9 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel8 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel7 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel6 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel5 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel4 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel3 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel2 = New System.Windows.Forms.TextBox
        Me.txtPSlopeChannel1 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel10 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel9 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel8 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel7 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel6 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel5 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel4 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel3 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel2 = New System.Windows.Forms.TextBox
        Me.txtFilerChannel1 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel10 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel9 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel8 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel7 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel6 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel5 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel4 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel3 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel2 = New System.Windows.Forms.TextBox
        Me.txtDitherChannel1 = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.BT_WritePWMFilterSlope = New System.Windows.Forms.Button
        Me.BT_ReadPWMFilterSlope = New System.Windows.Forms.Button
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.BT_WritePWMOptions = New System.Windows.Forms.Button
        Me.BT_ReadPWMOptions = New System.Windows.Forms.Button
        Me.txtFilterPeriod = New System.Windows.Forms.TextBox
        Me.txtPolChkIns = New System.Windows.Forms.TextBox
        Me.txtSlopeStepMax = New System.Windows.Forms.TextBox
        Me.txtSlopeStepInter = New System.Windows.Forms.TextBox
        Me.txtSlopeStepMin = New System.Windows.Forms.TextBox
        Me.txtSlopeDec = New System.Windows.Forms.TextBox
        Me.txtSlopeInc = New System.Windows.Forms.TextBox
        Me.txtDithFreq = New System.Windows.Forms.TextBox
        Me.txtDithAmp = New System.Windows.Forms.TextBox
        Me.txtTrigCount = New System.Windows.Forms.TextBox
        Me.txtFreqPWM = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtMaxBChannel20 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel19 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel18 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel17 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel16 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel15 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel14 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel13 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel12 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel11 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel20 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel19 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel18 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel17 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel16 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel15 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel14 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel13 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel12 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel11 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel20 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel19 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel18 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel17 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel16 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel15 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel14 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel13 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel12 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel11 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel20 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel19 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel18 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel17 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel16 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel15 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel14 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel13 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel12 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel11 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel10 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel9 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel8 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel7 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel6 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel5 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel4 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel3 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel2 = New System.Windows.Forms.TextBox
        Me.txtMaxBChannel1 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel10 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel9 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel8 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel7 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel6 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel5 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel4 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel3 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel2 = New System.Windows.Forms.TextBox
        Me.txtMinBChannel1 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel10 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel9 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel8 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel7 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel6 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel5 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel4 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel3 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel2 = New System.Windows.Forms.TextBox
        Me.txtMaxAChannel1 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel10 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel9 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel8 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel7 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel6 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel5 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel4 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel3 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel2 = New System.Windows.Forms.TextBox
        Me.txtMinAChannel1 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.BT_WritePWMOutput = New System.Windows.Forms.Button
        Me.BT_ReadPWMOutput = New System.Windows.Forms.Button
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.BT_WriteApplication = New System.Windows.Forms.Button
        Me.BT_ReadAppliction = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtApplParam16 = New System.Windows.Forms.TextBox
        Me.txtApplParam15 = New System.Windows.Forms.TextBox
        Me.txtApplParam14 = New System.Windows.Forms.TextBox
        Me.txtApplParam13 = New System.Windows.Forms.TextBox
        Me.txtApplParam12 = New System.Windows.Forms.TextBox
        Me.txtApplParam11 = New System.Windows.Forms.TextBox
        Me.txtApplParam10 = New System.Windows.Forms.TextBox
        Me.txtApplParam9 = New System.Windows.Forms.TextBox
        Me.txtApplParam8 = New System.Windows.Forms.TextBox
        Me.txtApplParam7 = New System.Windows.Forms.TextBox
        Me.txtApplParam6 = New System.Windows.Forms.TextBox
        Me.txtApplParam5 = New System.Windows.Forms.TextBox
        Me.txtApplParam4 = New System.Windows.Forms.TextBox
        Me.txtApplParam3 = New System.Windows.Forms.TextBox
        Me.txtApplParam2 = New System.Windows.Forms.TextBox
        Me.txtApplParam1 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.BT_WriteSystem = New System.Windows.Forms.Button
        Me.BT_ReadSystem = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtEmergTime = New System.Windows.Forms.TextBox
        Me.txtSBD = New System.Windows.Forms.TextBox
        Me.txtTranceiverMode = New System.Windows.Forms.TextBox
        Me.txtRadioBaudrate = New System.Windows.Forms.TextBox
        Me.txtBDDS = New System.Windows.Forms.TextBox
        Me.txtRSSI = New System.Windows.Forms.TextBox
        Me.txtTelegramTime = New System.Windows.Forms.TextBox
        Me.txtSquelchTime = New System.Windows.Forms.TextBox
        Me.txtChnBlockStop = New System.Windows.Forms.TextBox
        Me.txtChnBlockStart = New System.Windows.Forms.TextBox
        Me.txtChnStop = New System.Windows.Forms.TextBox
        Me.txtChnStart = New System.Windows.Forms.TextBox
        Me.txtChnNr = New System.Windows.Forms.TextBox
        Me.txtPhaseComp = New System.Windows.Forms.TextBox
        Me.txtGainComp = New System.Windows.Forms.TextBox
        Me.txtFreqComp = New System.Windows.Forms.TextBox
        Me.txtTransPower = New System.Windows.Forms.TextBox
        Me.txtFreqBand = New System.Windows.Forms.TextBox
        Me.txtOEMCode = New System.Windows.Forms.TextBox
        Me.txtSystemAdd = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.CB_ProdGrp = New System.Windows.Forms.ComboBox
        Me.BT_FACT_INI = New System.Windows.Forms.Button
        Me.pbxDip = New System.Windows.Forms.PictureBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.txtDipVals = New System.Windows.Forms.Label
        Me.BT_WriteOverview = New System.Windows.Forms.Button
        Me.BT_ReadOverview = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtHardwareInfos = New System.Windows.Forms.Label
        Me.txtProductionNumber = New System.Windows.Forms.TextBox
        Me.txtSerialNumber = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.FileTextBox = New System.Windows.Forms.TextBox
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.pbxDip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolsToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.AboutToolStripMenuItem, Me.LicenceHinweisToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(866, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ToolStripSeparator1, Me.FactInitToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(42, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ImportToolStripMenuItem.Text = "Import  ..."
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportToolStripMenuItem.Text = "Export  ..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'FactInitToolStripMenuItem
        '
        Me.FactInitToolStripMenuItem.Name = "FactInitToolStripMenuItem"
        Me.FactInitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FactInitToolStripMenuItem.Text = "Factory Init"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SerialNumberCaculatorToolStripMenuItem, Me.ParameterSettingsOfNBBToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'SerialNumberCaculatorToolStripMenuItem
        '
        Me.SerialNumberCaculatorToolStripMenuItem.Name = "SerialNumberCaculatorToolStripMenuItem"
        Me.SerialNumberCaculatorToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.SerialNumberCaculatorToolStripMenuItem.Text = "Serial Number Calculator  ..."
        '
        'ParameterSettingsOfNBBToolStripMenuItem
        '
        Me.ParameterSettingsOfNBBToolStripMenuItem.Name = "ParameterSettingsOfNBBToolStripMenuItem"
        Me.ParameterSettingsOfNBBToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.ParameterSettingsOfNBBToolStripMenuItem.Text = "Load NBB Parameter Settings  ..."
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COMPORT, Me.COMBAUDRATE, Me.NBBToolStripMenuItem, Me.ToolStripSeparator3, Me.LicenceManagerToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'COMPORT
        '
        Me.COMPORT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COMPORT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPORT.Name = "COMPORT"
        Me.COMPORT.Size = New System.Drawing.Size(195, 24)
        '
        'COMBAUDRATE
        '
        Me.COMBAUDRATE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COMBAUDRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMBAUDRATE.Name = "COMBAUDRATE"
        Me.COMBAUDRATE.Size = New System.Drawing.Size(195, 24)
        '
        'NBBToolStripMenuItem
        '
        Me.NBBToolStripMenuItem.Name = "NBBToolStripMenuItem"
        Me.NBBToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.NBBToolStripMenuItem.Text = "NBB Adaptor"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(252, 6)
        '
        'LicenceManagerToolStripMenuItem
        '
        Me.LicenceManagerToolStripMenuItem.Name = "LicenceManagerToolStripMenuItem"
        Me.LicenceManagerToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.LicenceManagerToolStripMenuItem.Text = "Licence Manager  ..."
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'LicenceHinweisToolStripMenuItem
        '
        Me.LicenceHinweisToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LicenceHinweisToolStripMenuItem.Name = "LicenceHinweisToolStripMenuItem"
        Me.LicenceHinweisToolStripMenuItem.Size = New System.Drawing.Size(342, 20)
        Me.LicenceHinweisToolStripMenuItem.Text = "Licence was updated, you need to restart the Program "
        Me.LicenceHinweisToolStripMenuItem.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 519)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(866, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(116, 19)
        Me.ToolStripStatusLabel1.Text = "no COM-Port selected"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(115, 19)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel3.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(29, 19)
        Me.ToolStripStatusLabel3.Text = "      "
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.AutoSize = False
        Me.ToolStripProgressBar1.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(360, 18)
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 38400
        Me.SerialPort1.ReadTimeout = 2500
        '
        'BT_ReadAll
        '
        Me.BT_ReadAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadAll.Location = New System.Drawing.Point(21, 469)
        Me.BT_ReadAll.Name = "BT_ReadAll"
        Me.BT_ReadAll.Size = New System.Drawing.Size(170, 26)
        Me.BT_ReadAll.TabIndex = 3
        Me.BT_ReadAll.Text = "Read all from Device"
        Me.BT_ReadAll.UseVisualStyleBackColor = True
        '
        'BT_WriteAll
        '
        Me.BT_WriteAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WriteAll.Location = New System.Drawing.Point(677, 469)
        Me.BT_WriteAll.Name = "BT_WriteAll"
        Me.BT_WriteAll.Size = New System.Drawing.Size(170, 26)
        Me.BT_WriteAll.TabIndex = 4
        Me.BT_WriteAll.Text = "Write all to Device"
        Me.BT_WriteAll.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.BT_WriteCANBus)
        Me.TabPage9.Controls.Add(Me.BT_ReadCANBus)
        Me.TabPage9.Controls.Add(Me.txtCANB)
        Me.TabPage9.Controls.Add(Me.txtCANA)
        Me.TabPage9.Controls.Add(Me.Label149)
        Me.TabPage9.Controls.Add(Me.Label150)
        Me.TabPage9.Location = New System.Drawing.Point(4, 34)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(818, 363)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "CAN Bus"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'BT_WriteCANBus
        '
        Me.BT_WriteCANBus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WriteCANBus.Location = New System.Drawing.Point(629, 59)
        Me.BT_WriteCANBus.Name = "BT_WriteCANBus"
        Me.BT_WriteCANBus.Size = New System.Drawing.Size(147, 26)
        Me.BT_WriteCANBus.TabIndex = 118
        Me.BT_WriteCANBus.Text = "Write to Device"
        Me.BT_WriteCANBus.UseVisualStyleBackColor = True
        '
        'BT_ReadCANBus
        '
        Me.BT_ReadCANBus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadCANBus.Location = New System.Drawing.Point(629, 27)
        Me.BT_ReadCANBus.Name = "BT_ReadCANBus"
        Me.BT_ReadCANBus.Size = New System.Drawing.Size(147, 26)
        Me.BT_ReadCANBus.TabIndex = 117
        Me.BT_ReadCANBus.Text = "Read from Device"
        Me.BT_ReadCANBus.UseVisualStyleBackColor = True
        '
        'txtCANB
        '
        Me.txtCANB.Location = New System.Drawing.Point(454, 45)
        Me.txtCANB.Name = "txtCANB"
        Me.txtCANB.Size = New System.Drawing.Size(75, 20)
        Me.txtCANB.TabIndex = 116
        '
        'txtCANA
        '
        Me.txtCANA.Location = New System.Drawing.Point(172, 45)
        Me.txtCANA.Name = "txtCANA"
        Me.txtCANA.Size = New System.Drawing.Size(75, 20)
        Me.txtCANA.TabIndex = 113
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label149.Location = New System.Drawing.Point(339, 48)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(97, 13)
        Me.Label149.TabIndex = 115
        Me.Label149.Text = "Baudrate of CAN B"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(57, 48)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(97, 13)
        Me.Label150.TabIndex = 114
        Me.Label150.Text = "Baudrate of CAN A"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label137)
        Me.TabPage8.Controls.Add(Me.Label138)
        Me.TabPage8.Controls.Add(Me.Label139)
        Me.TabPage8.Controls.Add(Me.Label140)
        Me.TabPage8.Controls.Add(Me.Label141)
        Me.TabPage8.Controls.Add(Me.Label142)
        Me.TabPage8.Controls.Add(Me.Label143)
        Me.TabPage8.Controls.Add(Me.Label144)
        Me.TabPage8.Controls.Add(Me.txtMaxPChannel3)
        Me.TabPage8.Controls.Add(Me.txtMaxPChannel2)
        Me.TabPage8.Controls.Add(Me.txtMinPChannel3)
        Me.TabPage8.Controls.Add(Me.txtMinPChannel2)
        Me.TabPage8.Controls.Add(Me.txtMinNChannel3)
        Me.TabPage8.Controls.Add(Me.txtMinNChannel2)
        Me.TabPage8.Controls.Add(Me.txtMaxNChannel3)
        Me.TabPage8.Controls.Add(Me.txtMaxNChannel2)
        Me.TabPage8.Controls.Add(Me.txtMaxPChannel1)
        Me.TabPage8.Controls.Add(Me.txtMaxPChannel0)
        Me.TabPage8.Controls.Add(Me.txtMinPChannel1)
        Me.TabPage8.Controls.Add(Me.txtMinPChannel0)
        Me.TabPage8.Controls.Add(Me.txtMinNChannel1)
        Me.TabPage8.Controls.Add(Me.txtMinNChannel0)
        Me.TabPage8.Controls.Add(Me.txtMaxNChannel1)
        Me.TabPage8.Controls.Add(Me.txtMaxNChannel0)
        Me.TabPage8.Controls.Add(Me.Label145)
        Me.TabPage8.Controls.Add(Me.Label146)
        Me.TabPage8.Controls.Add(Me.BT_WriteAnalogInput)
        Me.TabPage8.Controls.Add(Me.BT_ReadAnalogInput)
        Me.TabPage8.Controls.Add(Me.Label147)
        Me.TabPage8.Controls.Add(Me.Label148)
        Me.TabPage8.Location = New System.Drawing.Point(4, 34)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(818, 363)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Analog Input"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(747, 32)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(37, 13)
        Me.Label137.TabIndex = 458
        Me.Label137.Text = "Max P"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label138.Location = New System.Drawing.Point(684, 32)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(34, 13)
        Me.Label138.TabIndex = 457
        Me.Label138.Text = "Min P"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label139.Location = New System.Drawing.Point(616, 32)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(35, 13)
        Me.Label139.TabIndex = 456
        Me.Label139.Text = "Min N"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label140.Location = New System.Drawing.Point(546, 32)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(38, 13)
        Me.Label140.TabIndex = 455
        Me.Label140.Text = "Max N"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label141.Location = New System.Drawing.Point(316, 32)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(37, 13)
        Me.Label141.TabIndex = 454
        Me.Label141.Text = "Max P"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label142.Location = New System.Drawing.Point(253, 32)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(34, 13)
        Me.Label142.TabIndex = 453
        Me.Label142.Text = "Min P"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label143.Location = New System.Drawing.Point(185, 32)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(35, 13)
        Me.Label143.TabIndex = 452
        Me.Label143.Text = "Min N"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label144.Location = New System.Drawing.Point(115, 32)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(38, 13)
        Me.Label144.TabIndex = 451
        Me.Label144.Text = "Max N"
        '
        'txtMaxPChannel3
        '
        Me.txtMaxPChannel3.Location = New System.Drawing.Point(734, 74)
        Me.txtMaxPChannel3.Name = "txtMaxPChannel3"
        Me.txtMaxPChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxPChannel3.TabIndex = 450
        '
        'txtMaxPChannel2
        '
        Me.txtMaxPChannel2.Location = New System.Drawing.Point(734, 48)
        Me.txtMaxPChannel2.Name = "txtMaxPChannel2"
        Me.txtMaxPChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxPChannel2.TabIndex = 449
        '
        'txtMinPChannel3
        '
        Me.txtMinPChannel3.Location = New System.Drawing.Point(668, 74)
        Me.txtMinPChannel3.Name = "txtMinPChannel3"
        Me.txtMinPChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMinPChannel3.TabIndex = 448
        '
        'txtMinPChannel2
        '
        Me.txtMinPChannel2.Location = New System.Drawing.Point(668, 48)
        Me.txtMinPChannel2.Name = "txtMinPChannel2"
        Me.txtMinPChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMinPChannel2.TabIndex = 447
        '
        'txtMinNChannel3
        '
        Me.txtMinNChannel3.Location = New System.Drawing.Point(602, 74)
        Me.txtMinNChannel3.Name = "txtMinNChannel3"
        Me.txtMinNChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMinNChannel3.TabIndex = 446
        '
        'txtMinNChannel2
        '
        Me.txtMinNChannel2.Location = New System.Drawing.Point(602, 48)
        Me.txtMinNChannel2.Name = "txtMinNChannel2"
        Me.txtMinNChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMinNChannel2.TabIndex = 445
        '
        'txtMaxNChannel3
        '
        Me.txtMaxNChannel3.Location = New System.Drawing.Point(536, 74)
        Me.txtMaxNChannel3.Name = "txtMaxNChannel3"
        Me.txtMaxNChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxNChannel3.TabIndex = 444
        '
        'txtMaxNChannel2
        '
        Me.txtMaxNChannel2.Location = New System.Drawing.Point(536, 48)
        Me.txtMaxNChannel2.Name = "txtMaxNChannel2"
        Me.txtMaxNChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxNChannel2.TabIndex = 443
        '
        'txtMaxPChannel1
        '
        Me.txtMaxPChannel1.Location = New System.Drawing.Point(303, 74)
        Me.txtMaxPChannel1.Name = "txtMaxPChannel1"
        Me.txtMaxPChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxPChannel1.TabIndex = 440
        '
        'txtMaxPChannel0
        '
        Me.txtMaxPChannel0.Location = New System.Drawing.Point(303, 48)
        Me.txtMaxPChannel0.Name = "txtMaxPChannel0"
        Me.txtMaxPChannel0.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxPChannel0.TabIndex = 439
        '
        'txtMinPChannel1
        '
        Me.txtMinPChannel1.Location = New System.Drawing.Point(237, 74)
        Me.txtMinPChannel1.Name = "txtMinPChannel1"
        Me.txtMinPChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMinPChannel1.TabIndex = 438
        '
        'txtMinPChannel0
        '
        Me.txtMinPChannel0.Location = New System.Drawing.Point(237, 48)
        Me.txtMinPChannel0.Name = "txtMinPChannel0"
        Me.txtMinPChannel0.Size = New System.Drawing.Size(60, 20)
        Me.txtMinPChannel0.TabIndex = 437
        '
        'txtMinNChannel1
        '
        Me.txtMinNChannel1.Location = New System.Drawing.Point(171, 74)
        Me.txtMinNChannel1.Name = "txtMinNChannel1"
        Me.txtMinNChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMinNChannel1.TabIndex = 436
        '
        'txtMinNChannel0
        '
        Me.txtMinNChannel0.Location = New System.Drawing.Point(171, 48)
        Me.txtMinNChannel0.Name = "txtMinNChannel0"
        Me.txtMinNChannel0.Size = New System.Drawing.Size(60, 20)
        Me.txtMinNChannel0.TabIndex = 435
        '
        'txtMaxNChannel1
        '
        Me.txtMaxNChannel1.Location = New System.Drawing.Point(105, 74)
        Me.txtMaxNChannel1.Name = "txtMaxNChannel1"
        Me.txtMaxNChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxNChannel1.TabIndex = 430
        '
        'txtMaxNChannel0
        '
        Me.txtMaxNChannel0.Location = New System.Drawing.Point(105, 48)
        Me.txtMaxNChannel0.Name = "txtMaxNChannel0"
        Me.txtMaxNChannel0.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxNChannel0.TabIndex = 429
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label145.Location = New System.Drawing.Point(455, 77)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(55, 13)
        Me.Label145.TabIndex = 442
        Me.Label145.Text = "Channel 3"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label146.Location = New System.Drawing.Point(455, 51)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(55, 13)
        Me.Label146.TabIndex = 441
        Me.Label146.Text = "Channel 2"
        '
        'BT_WriteAnalogInput
        '
        Me.BT_WriteAnalogInput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WriteAnalogInput.Location = New System.Drawing.Point(593, 109)
        Me.BT_WriteAnalogInput.Name = "BT_WriteAnalogInput"
        Me.BT_WriteAnalogInput.Size = New System.Drawing.Size(147, 26)
        Me.BT_WriteAnalogInput.TabIndex = 434
        Me.BT_WriteAnalogInput.Text = "Write to Device"
        Me.BT_WriteAnalogInput.UseVisualStyleBackColor = True
        '
        'BT_ReadAnalogInput
        '
        Me.BT_ReadAnalogInput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadAnalogInput.Location = New System.Drawing.Point(162, 109)
        Me.BT_ReadAnalogInput.Name = "BT_ReadAnalogInput"
        Me.BT_ReadAnalogInput.Size = New System.Drawing.Size(147, 26)
        Me.BT_ReadAnalogInput.TabIndex = 433
        Me.BT_ReadAnalogInput.Text = "Read from Device"
        Me.BT_ReadAnalogInput.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
