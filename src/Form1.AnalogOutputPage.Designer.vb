Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label147
        '
        Me.Label147.Location = New System.Drawing.Point(26, 77)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(55, 13)
        Me.Label147.TabIndex = 432
        Me.Label147.Text = "Channel 1"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label148.Location = New System.Drawing.Point(26, 51)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(55, 13)
        Me.Label148.TabIndex = 431
        Me.Label148.Text = "Channel 0"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label109)
        Me.TabPage7.Controls.Add(Me.Label110)
        Me.TabPage7.Controls.Add(Me.Label111)
        Me.TabPage7.Controls.Add(Me.Label112)
        Me.TabPage7.Controls.Add(Me.Label113)
        Me.TabPage7.Controls.Add(Me.Label114)
        Me.TabPage7.Controls.Add(Me.Label115)
        Me.TabPage7.Controls.Add(Me.Label116)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel20)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel19)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel18)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel17)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel16)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel15)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel14)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel13)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel12)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel11)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel20)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel19)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel18)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel17)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel16)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel15)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel14)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel13)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel12)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel11)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel20)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel19)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel18)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel17)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel16)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel15)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel14)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel13)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel12)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel11)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel20)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel19)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel18)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel17)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel16)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel15)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel14)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel13)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel12)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel11)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel10)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel9)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel8)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel7)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel6)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel5)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel4)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel3)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel2)
        Me.TabPage7.Controls.Add(Me.txtDCZeroChannel1)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel10)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel9)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel8)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel7)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel6)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel5)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel4)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel3)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel2)
        Me.TabPage7.Controls.Add(Me.txtDCTypeChannel1)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel10)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel9)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel8)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel7)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel6)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel5)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel4)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel3)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel2)
        Me.TabPage7.Controls.Add(Me.txtMaxDCChannel1)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel10)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel9)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel8)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel7)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel6)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel5)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel4)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel3)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel2)
        Me.TabPage7.Controls.Add(Me.txtMinDCChannel1)
        Me.TabPage7.Controls.Add(Me.Label117)
        Me.TabPage7.Controls.Add(Me.Label118)
        Me.TabPage7.Controls.Add(Me.Label119)
        Me.TabPage7.Controls.Add(Me.Label120)
        Me.TabPage7.Controls.Add(Me.Label121)
        Me.TabPage7.Controls.Add(Me.Label122)
        Me.TabPage7.Controls.Add(Me.Label123)
        Me.TabPage7.Controls.Add(Me.Label124)
        Me.TabPage7.Controls.Add(Me.Label125)
        Me.TabPage7.Controls.Add(Me.Label126)
        Me.TabPage7.Controls.Add(Me.BT_WriteAnalogOutput)
        Me.TabPage7.Controls.Add(Me.BT_ReadAnalogeOutput)
        Me.TabPage7.Controls.Add(Me.Label127)
        Me.TabPage7.Controls.Add(Me.Label128)
        Me.TabPage7.Controls.Add(Me.Label129)
        Me.TabPage7.Controls.Add(Me.Label130)
        Me.TabPage7.Controls.Add(Me.Label131)
        Me.TabPage7.Controls.Add(Me.Label132)
        Me.TabPage7.Controls.Add(Me.Label133)
        Me.TabPage7.Controls.Add(Me.Label134)
        Me.TabPage7.Controls.Add(Me.Label135)
        Me.TabPage7.Controls.Add(Me.Label136)
        Me.TabPage7.Location = New System.Drawing.Point(4, 34)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(818, 363)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Analog Output"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(743, 32)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(47, 13)
        Me.Label109.TabIndex = 428
        Me.Label109.Text = "DC Zero"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(676, 32)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(49, 13)
        Me.Label110.TabIndex = 427
        Me.Label110.Text = "DC Type"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(609, 32)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(45, 13)
        Me.Label111.TabIndex = 426
        Me.Label111.Text = "Max DC"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(546, 32)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(42, 13)
        Me.Label112.TabIndex = 425
        Me.Label112.Text = "Min DC"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(312, 32)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(47, 13)
        Me.Label113.TabIndex = 424
        Me.Label113.Text = "DC Zero"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(245, 32)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(49, 13)
        Me.Label114.TabIndex = 423
        Me.Label114.Text = "DC Type"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(178, 32)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(45, 13)
        Me.Label115.TabIndex = 422
        Me.Label115.Text = "Max DC"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(115, 32)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(42, 13)
        Me.Label116.TabIndex = 421
        Me.Label116.Text = "Min DC"
        '
        'txtDCZeroChannel20
        '
        Me.txtDCZeroChannel20.Location = New System.Drawing.Point(735, 282)
        Me.txtDCZeroChannel20.Name = "txtDCZeroChannel20"
        Me.txtDCZeroChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel20.TabIndex = 420
        '
        'txtDCZeroChannel19
        '
        Me.txtDCZeroChannel19.Location = New System.Drawing.Point(735, 256)
        Me.txtDCZeroChannel19.Name = "txtDCZeroChannel19"
        Me.txtDCZeroChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel19.TabIndex = 419
        '
        'txtDCZeroChannel18
        '
        Me.txtDCZeroChannel18.Location = New System.Drawing.Point(735, 230)
        Me.txtDCZeroChannel18.Name = "txtDCZeroChannel18"
        Me.txtDCZeroChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel18.TabIndex = 418
        '
        'txtDCZeroChannel17
        '
        Me.txtDCZeroChannel17.Location = New System.Drawing.Point(735, 204)
        Me.txtDCZeroChannel17.Name = "txtDCZeroChannel17"
        Me.txtDCZeroChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel17.TabIndex = 417
        '
        'txtDCZeroChannel16
        '
        Me.txtDCZeroChannel16.Location = New System.Drawing.Point(735, 178)
        Me.txtDCZeroChannel16.Name = "txtDCZeroChannel16"
        Me.txtDCZeroChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel16.TabIndex = 416
        '
        'txtDCZeroChannel15
        '
        Me.txtDCZeroChannel15.Location = New System.Drawing.Point(735, 152)
        Me.txtDCZeroChannel15.Name = "txtDCZeroChannel15"
        Me.txtDCZeroChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel15.TabIndex = 415
        '
        'txtDCZeroChannel14
        '
        Me.txtDCZeroChannel14.Location = New System.Drawing.Point(735, 126)
        Me.txtDCZeroChannel14.Name = "txtDCZeroChannel14"
        Me.txtDCZeroChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel14.TabIndex = 414
        '
        'txtDCZeroChannel13
        '
        Me.txtDCZeroChannel13.Location = New System.Drawing.Point(735, 100)
        Me.txtDCZeroChannel13.Name = "txtDCZeroChannel13"
        Me.txtDCZeroChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel13.TabIndex = 413
        '
        'txtDCZeroChannel12
        '
        Me.txtDCZeroChannel12.Location = New System.Drawing.Point(735, 74)
        Me.txtDCZeroChannel12.Name = "txtDCZeroChannel12"
        Me.txtDCZeroChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel12.TabIndex = 412
        '
        'txtDCZeroChannel11
        '
        Me.txtDCZeroChannel11.Location = New System.Drawing.Point(735, 48)
        Me.txtDCZeroChannel11.Name = "txtDCZeroChannel11"
        Me.txtDCZeroChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel11.TabIndex = 411
        '
        'txtDCTypeChannel20
        '
        Me.txtDCTypeChannel20.Location = New System.Drawing.Point(669, 282)
        Me.txtDCTypeChannel20.Name = "txtDCTypeChannel20"
        Me.txtDCTypeChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel20.TabIndex = 410
        '
        'txtDCTypeChannel19
        '
        Me.txtDCTypeChannel19.Location = New System.Drawing.Point(669, 256)
        Me.txtDCTypeChannel19.Name = "txtDCTypeChannel19"
        Me.txtDCTypeChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel19.TabIndex = 409
        '
        'txtDCTypeChannel18
        '
        Me.txtDCTypeChannel18.Location = New System.Drawing.Point(669, 230)
        Me.txtDCTypeChannel18.Name = "txtDCTypeChannel18"
        Me.txtDCTypeChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel18.TabIndex = 408
        '
        'txtDCTypeChannel17
        '
        Me.txtDCTypeChannel17.Location = New System.Drawing.Point(669, 204)
        Me.txtDCTypeChannel17.Name = "txtDCTypeChannel17"
        Me.txtDCTypeChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel17.TabIndex = 407
        '
        'txtDCTypeChannel16
        '
        Me.txtDCTypeChannel16.Location = New System.Drawing.Point(669, 178)
        Me.txtDCTypeChannel16.Name = "txtDCTypeChannel16"
        Me.txtDCTypeChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel16.TabIndex = 406
        '
        'txtDCTypeChannel15
        '
        Me.txtDCTypeChannel15.Location = New System.Drawing.Point(669, 152)
        Me.txtDCTypeChannel15.Name = "txtDCTypeChannel15"
        Me.txtDCTypeChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel15.TabIndex = 405
        '
        'txtDCTypeChannel14
        '
        Me.txtDCTypeChannel14.Location = New System.Drawing.Point(669, 126)
        Me.txtDCTypeChannel14.Name = "txtDCTypeChannel14"
        Me.txtDCTypeChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel14.TabIndex = 404
        '
        'txtDCTypeChannel13
        '
        Me.txtDCTypeChannel13.Location = New System.Drawing.Point(669, 100)
        Me.txtDCTypeChannel13.Name = "txtDCTypeChannel13"
        Me.txtDCTypeChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel13.TabIndex = 403
        '
        'txtDCTypeChannel12
        '
        Me.txtDCTypeChannel12.Location = New System.Drawing.Point(669, 74)
        Me.txtDCTypeChannel12.Name = "txtDCTypeChannel12"
        Me.txtDCTypeChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel12.TabIndex = 402
        '
        'txtDCTypeChannel11
        '
        Me.txtDCTypeChannel11.Location = New System.Drawing.Point(669, 48)
        Me.txtDCTypeChannel11.Name = "txtDCTypeChannel11"
        Me.txtDCTypeChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel11.TabIndex = 401
        '
        'txtMaxDCChannel20
        '
        Me.txtMaxDCChannel20.Location = New System.Drawing.Point(603, 282)
        Me.txtMaxDCChannel20.Name = "txtMaxDCChannel20"
        Me.txtMaxDCChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel20.TabIndex = 400
        '
        'txtMaxDCChannel19
        '
        Me.txtMaxDCChannel19.Location = New System.Drawing.Point(603, 256)
        Me.txtMaxDCChannel19.Name = "txtMaxDCChannel19"
        Me.txtMaxDCChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel19.TabIndex = 399
        '
        'txtMaxDCChannel18
        '
        Me.txtMaxDCChannel18.Location = New System.Drawing.Point(603, 230)
        Me.txtMaxDCChannel18.Name = "txtMaxDCChannel18"
        Me.txtMaxDCChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel18.TabIndex = 398
        '
        'txtMaxDCChannel17
        '
        Me.txtMaxDCChannel17.Location = New System.Drawing.Point(603, 204)
        Me.txtMaxDCChannel17.Name = "txtMaxDCChannel17"
        Me.txtMaxDCChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel17.TabIndex = 397
        '
        'txtMaxDCChannel16
        '
        Me.txtMaxDCChannel16.Location = New System.Drawing.Point(603, 178)
        Me.txtMaxDCChannel16.Name = "txtMaxDCChannel16"
        Me.txtMaxDCChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel16.TabIndex = 396
        '
        'txtMaxDCChannel15
        '
        Me.txtMaxDCChannel15.Location = New System.Drawing.Point(603, 152)
        Me.txtMaxDCChannel15.Name = "txtMaxDCChannel15"
        Me.txtMaxDCChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel15.TabIndex = 395
        '
        'txtMaxDCChannel14
        '
        Me.txtMaxDCChannel14.Location = New System.Drawing.Point(603, 126)
        Me.txtMaxDCChannel14.Name = "txtMaxDCChannel14"
        Me.txtMaxDCChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel14.TabIndex = 394
        '
        'txtMaxDCChannel13
        '
        Me.txtMaxDCChannel13.Location = New System.Drawing.Point(603, 100)
        Me.txtMaxDCChannel13.Name = "txtMaxDCChannel13"
        Me.txtMaxDCChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel13.TabIndex = 393
        '
        'txtMaxDCChannel12
        '
        Me.txtMaxDCChannel12.Location = New System.Drawing.Point(603, 74)
        Me.txtMaxDCChannel12.Name = "txtMaxDCChannel12"
        Me.txtMaxDCChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel12.TabIndex = 392
        '
        'txtMaxDCChannel11
        '
        Me.txtMaxDCChannel11.Location = New System.Drawing.Point(603, 48)
        Me.txtMaxDCChannel11.Name = "txtMaxDCChannel11"
        Me.txtMaxDCChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel11.TabIndex = 391
        '
        'txtMinDCChannel20
        '
        Me.txtMinDCChannel20.Location = New System.Drawing.Point(537, 282)
        Me.txtMinDCChannel20.Name = "txtMinDCChannel20"
        Me.txtMinDCChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel20.TabIndex = 390
        '
        'txtMinDCChannel19
        '
        Me.txtMinDCChannel19.Location = New System.Drawing.Point(537, 256)
        Me.txtMinDCChannel19.Name = "txtMinDCChannel19"
        Me.txtMinDCChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel19.TabIndex = 389
        '
        'txtMinDCChannel18
        '
        Me.txtMinDCChannel18.Location = New System.Drawing.Point(537, 230)
        Me.txtMinDCChannel18.Name = "txtMinDCChannel18"
        Me.txtMinDCChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel18.TabIndex = 388
        '
        'txtMinDCChannel17
        '
        Me.txtMinDCChannel17.Location = New System.Drawing.Point(537, 204)
        Me.txtMinDCChannel17.Name = "txtMinDCChannel17"
        Me.txtMinDCChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel17.TabIndex = 387
        '
        'txtMinDCChannel16
        '
        Me.txtMinDCChannel16.Location = New System.Drawing.Point(537, 178)
        Me.txtMinDCChannel16.Name = "txtMinDCChannel16"
        Me.txtMinDCChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel16.TabIndex = 386
        '
        'txtMinDCChannel15
        '
        Me.txtMinDCChannel15.Location = New System.Drawing.Point(537, 152)
        Me.txtMinDCChannel15.Name = "txtMinDCChannel15"
        Me.txtMinDCChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel15.TabIndex = 385
        '
        'txtMinDCChannel14
        '
        Me.txtMinDCChannel14.Location = New System.Drawing.Point(537, 126)
        Me.txtMinDCChannel14.Name = "txtMinDCChannel14"
        Me.txtMinDCChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel14.TabIndex = 384
        '
        'txtMinDCChannel13
        '
        Me.txtMinDCChannel13.Location = New System.Drawing.Point(537, 100)
        Me.txtMinDCChannel13.Name = "txtMinDCChannel13"
        Me.txtMinDCChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel13.TabIndex = 383
        '
        'txtMinDCChannel12
        '
        Me.txtMinDCChannel12.Location = New System.Drawing.Point(537, 74)
        Me.txtMinDCChannel12.Name = "txtMinDCChannel12"
        Me.txtMinDCChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel12.TabIndex = 382
        '
        'txtMinDCChannel11
        '
        Me.txtMinDCChannel11.Location = New System.Drawing.Point(537, 48)
        Me.txtMinDCChannel11.Name = "txtMinDCChannel11"
        Me.txtMinDCChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel11.TabIndex = 381
        '
        'txtDCZeroChannel10
        '
        Me.txtDCZeroChannel10.Location = New System.Drawing.Point(304, 282)
        Me.txtDCZeroChannel10.Name = "txtDCZeroChannel10"
        Me.txtDCZeroChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel10.TabIndex = 370
        '
        'txtDCZeroChannel9
        '
        Me.txtDCZeroChannel9.Location = New System.Drawing.Point(304, 256)
        Me.txtDCZeroChannel9.Name = "txtDCZeroChannel9"
        Me.txtDCZeroChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel9.TabIndex = 369
        '
        'txtDCZeroChannel8
        '
        Me.txtDCZeroChannel8.Location = New System.Drawing.Point(304, 230)
        Me.txtDCZeroChannel8.Name = "txtDCZeroChannel8"
        Me.txtDCZeroChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel8.TabIndex = 368
        '
        'txtDCZeroChannel7
        '
        Me.txtDCZeroChannel7.Location = New System.Drawing.Point(304, 204)
        Me.txtDCZeroChannel7.Name = "txtDCZeroChannel7"
        Me.txtDCZeroChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel7.TabIndex = 367
        '
        'txtDCZeroChannel6
        '
        Me.txtDCZeroChannel6.Location = New System.Drawing.Point(304, 178)
        Me.txtDCZeroChannel6.Name = "txtDCZeroChannel6"
        Me.txtDCZeroChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel6.TabIndex = 366
        '
        'txtDCZeroChannel5
        '
        Me.txtDCZeroChannel5.Location = New System.Drawing.Point(304, 152)
        Me.txtDCZeroChannel5.Name = "txtDCZeroChannel5"
        Me.txtDCZeroChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel5.TabIndex = 365
        '
        'txtDCZeroChannel4
        '
        Me.txtDCZeroChannel4.Location = New System.Drawing.Point(304, 126)
        Me.txtDCZeroChannel4.Name = "txtDCZeroChannel4"
        Me.txtDCZeroChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel4.TabIndex = 364
        '
        'txtDCZeroChannel3
        '
        Me.txtDCZeroChannel3.Location = New System.Drawing.Point(304, 100)
        Me.txtDCZeroChannel3.Name = "txtDCZeroChannel3"
        Me.txtDCZeroChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel3.TabIndex = 363
        '
        'txtDCZeroChannel2
        '
        Me.txtDCZeroChannel2.Location = New System.Drawing.Point(304, 74)
        Me.txtDCZeroChannel2.Name = "txtDCZeroChannel2"
        Me.txtDCZeroChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel2.TabIndex = 362
        '
        'txtDCZeroChannel1
        '
        Me.txtDCZeroChannel1.Location = New System.Drawing.Point(304, 48)
        Me.txtDCZeroChannel1.Name = "txtDCZeroChannel1"
        Me.txtDCZeroChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtDCZeroChannel1.TabIndex = 361
        '
        'txtDCTypeChannel10
        '
        Me.txtDCTypeChannel10.Location = New System.Drawing.Point(238, 282)
        Me.txtDCTypeChannel10.Name = "txtDCTypeChannel10"
        Me.txtDCTypeChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel10.TabIndex = 360
        '
        'txtDCTypeChannel9
        '
        Me.txtDCTypeChannel9.Location = New System.Drawing.Point(238, 256)
        Me.txtDCTypeChannel9.Name = "txtDCTypeChannel9"
        Me.txtDCTypeChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel9.TabIndex = 359
        '
        'txtDCTypeChannel8
        '
        Me.txtDCTypeChannel8.Location = New System.Drawing.Point(238, 230)
        Me.txtDCTypeChannel8.Name = "txtDCTypeChannel8"
        Me.txtDCTypeChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel8.TabIndex = 358
        '
        'txtDCTypeChannel7
        '
        Me.txtDCTypeChannel7.Location = New System.Drawing.Point(238, 204)
        Me.txtDCTypeChannel7.Name = "txtDCTypeChannel7"
        Me.txtDCTypeChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel7.TabIndex = 357
        '
        'txtDCTypeChannel6
        '
        Me.txtDCTypeChannel6.Location = New System.Drawing.Point(238, 178)
        Me.txtDCTypeChannel6.Name = "txtDCTypeChannel6"
        Me.txtDCTypeChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel6.TabIndex = 356
        '
        'txtDCTypeChannel5
        '
        Me.txtDCTypeChannel5.Location = New System.Drawing.Point(238, 152)
        Me.txtDCTypeChannel5.Name = "txtDCTypeChannel5"
        Me.txtDCTypeChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel5.TabIndex = 355
        '
        'txtDCTypeChannel4
        '
        Me.txtDCTypeChannel4.Location = New System.Drawing.Point(238, 126)
        Me.txtDCTypeChannel4.Name = "txtDCTypeChannel4"
        Me.txtDCTypeChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel4.TabIndex = 354
        '
        'txtDCTypeChannel3
        '
        Me.txtDCTypeChannel3.Location = New System.Drawing.Point(238, 100)
        Me.txtDCTypeChannel3.Name = "txtDCTypeChannel3"
        Me.txtDCTypeChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel3.TabIndex = 353
        '
        'txtDCTypeChannel2
        '
        Me.txtDCTypeChannel2.Location = New System.Drawing.Point(238, 74)
        Me.txtDCTypeChannel2.Name = "txtDCTypeChannel2"
        Me.txtDCTypeChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel2.TabIndex = 352
        '
        'txtDCTypeChannel1
        '
        Me.txtDCTypeChannel1.Location = New System.Drawing.Point(238, 48)
        Me.txtDCTypeChannel1.Name = "txtDCTypeChannel1"
        Me.txtDCTypeChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtDCTypeChannel1.TabIndex = 351
        '
        'txtMaxDCChannel10
        '
        Me.txtMaxDCChannel10.Location = New System.Drawing.Point(172, 282)
        Me.txtMaxDCChannel10.Name = "txtMaxDCChannel10"
        Me.txtMaxDCChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel10.TabIndex = 350
        '
        'txtMaxDCChannel9
        '
        Me.txtMaxDCChannel9.Location = New System.Drawing.Point(172, 256)
        Me.txtMaxDCChannel9.Name = "txtMaxDCChannel9"
        Me.txtMaxDCChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel9.TabIndex = 349
        '
        'txtMaxDCChannel8
        '
        Me.txtMaxDCChannel8.Location = New System.Drawing.Point(172, 230)
        Me.txtMaxDCChannel8.Name = "txtMaxDCChannel8"
        Me.txtMaxDCChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel8.TabIndex = 348
        '
        'txtMaxDCChannel7
        '
        Me.txtMaxDCChannel7.Location = New System.Drawing.Point(172, 204)
        Me.txtMaxDCChannel7.Name = "txtMaxDCChannel7"
        Me.txtMaxDCChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel7.TabIndex = 347
        '
        'txtMaxDCChannel6
        '
        Me.txtMaxDCChannel6.Location = New System.Drawing.Point(172, 178)
        Me.txtMaxDCChannel6.Name = "txtMaxDCChannel6"
        Me.txtMaxDCChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel6.TabIndex = 346
        '
        'txtMaxDCChannel5
        '
        Me.txtMaxDCChannel5.Location = New System.Drawing.Point(172, 152)
        Me.txtMaxDCChannel5.Name = "txtMaxDCChannel5"
        Me.txtMaxDCChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel5.TabIndex = 345
        '
        'txtMaxDCChannel4
        '
        Me.txtMaxDCChannel4.Location = New System.Drawing.Point(172, 126)
        Me.txtMaxDCChannel4.Name = "txtMaxDCChannel4"
        Me.txtMaxDCChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel4.TabIndex = 344
        '
        'txtMaxDCChannel3
        '
        Me.txtMaxDCChannel3.Location = New System.Drawing.Point(172, 100)
        Me.txtMaxDCChannel3.Name = "txtMaxDCChannel3"
        Me.txtMaxDCChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel3.TabIndex = 343
        '
        'txtMaxDCChannel2
        '
        Me.txtMaxDCChannel2.Location = New System.Drawing.Point(172, 74)
        Me.txtMaxDCChannel2.Name = "txtMaxDCChannel2"
        Me.txtMaxDCChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel2.TabIndex = 342
        '
        'txtMaxDCChannel1
        '
        Me.txtMaxDCChannel1.Location = New System.Drawing.Point(172, 48)
        Me.txtMaxDCChannel1.Name = "txtMaxDCChannel1"
        Me.txtMaxDCChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxDCChannel1.TabIndex = 341
        '
        'txtMinDCChannel10
        '
        Me.txtMinDCChannel10.Location = New System.Drawing.Point(106, 282)
        Me.txtMinDCChannel10.Name = "txtMinDCChannel10"
        Me.txtMinDCChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel10.TabIndex = 336
        '
        'txtMinDCChannel9
        '
        Me.txtMinDCChannel9.Location = New System.Drawing.Point(106, 256)
        Me.txtMinDCChannel9.Name = "txtMinDCChannel9"
        Me.txtMinDCChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel9.TabIndex = 335
        '
        'txtMinDCChannel8
        '
        Me.txtMinDCChannel8.Location = New System.Drawing.Point(106, 230)
        Me.txtMinDCChannel8.Name = "txtMinDCChannel8"
        Me.txtMinDCChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel8.TabIndex = 332
        '
        'txtMinDCChannel7
        '
        Me.txtMinDCChannel7.Location = New System.Drawing.Point(106, 204)
        Me.txtMinDCChannel7.Name = "txtMinDCChannel7"
        Me.txtMinDCChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel7.TabIndex = 331
        '
        'txtMinDCChannel6
        '
        Me.txtMinDCChannel6.Location = New System.Drawing.Point(106, 178)
        Me.txtMinDCChannel6.Name = "txtMinDCChannel6"
        Me.txtMinDCChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel6.TabIndex = 328
        '
        'txtMinDCChannel5
        '
        Me.txtMinDCChannel5.Location = New System.Drawing.Point(106, 152)
        Me.txtMinDCChannel5.Name = "txtMinDCChannel5"
        Me.txtMinDCChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel5.TabIndex = 327
        '
        'txtMinDCChannel4
        '
        Me.txtMinDCChannel4.Location = New System.Drawing.Point(106, 126)
        Me.txtMinDCChannel4.Name = "txtMinDCChannel4"
        Me.txtMinDCChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel4.TabIndex = 324
        '
        'txtMinDCChannel3
        '
        Me.txtMinDCChannel3.Location = New System.Drawing.Point(106, 100)
        Me.txtMinDCChannel3.Name = "txtMinDCChannel3"
        Me.txtMinDCChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel3.TabIndex = 323
        '
        'txtMinDCChannel2
        '
        Me.txtMinDCChannel2.Location = New System.Drawing.Point(106, 74)
        Me.txtMinDCChannel2.Name = "txtMinDCChannel2"
        Me.txtMinDCChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel2.TabIndex = 320
        '
        'txtMinDCChannel1
        '
        Me.txtMinDCChannel1.Location = New System.Drawing.Point(106, 48)
        Me.txtMinDCChannel1.Name = "txtMinDCChannel1"
        Me.txtMinDCChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMinDCChannel1.TabIndex = 319
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(456, 285)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(61, 13)
        Me.Label117.TabIndex = 380
        Me.Label117.Text = "Channel 20"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(456, 259)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(61, 13)
        Me.Label118.TabIndex = 379
        Me.Label118.Text = "Channel 19"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(456, 233)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(61, 13)
        Me.Label119.TabIndex = 378
        Me.Label119.Text = "Channel 18"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(456, 207)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(61, 13)
        Me.Label120.TabIndex = 377
        Me.Label120.Text = "Channel 17"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(456, 181)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(61, 13)
        Me.Label121.TabIndex = 376
        Me.Label121.Text = "Channel 16"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(456, 155)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(61, 13)
        Me.Label122.TabIndex = 375
        Me.Label122.Text = "Channel 15"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label123.Location = New System.Drawing.Point(456, 129)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(61, 13)
        Me.Label123.TabIndex = 374
        Me.Label123.Text = "Channel 14"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(456, 103)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(61, 13)
        Me.Label124.TabIndex = 373
        Me.Label124.Text = "Channel 13"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label125.Location = New System.Drawing.Point(456, 77)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(61, 13)
        Me.Label125.TabIndex = 372
        Me.Label125.Text = "Channel 12"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label126.Location = New System.Drawing.Point(456, 51)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(61, 13)
        Me.Label126.TabIndex = 371
        Me.Label126.Text = "Channel 11"
        '
        'BT_WriteAnalogOutput
        '
        Me.BT_WriteAnalogOutput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WriteAnalogOutput.Location = New System.Drawing.Point(593, 317)
        Me.BT_WriteAnalogOutput.Name = "BT_WriteAnalogOutput"
        Me.BT_WriteAnalogOutput.Size = New System.Drawing.Size(147, 26)
        Me.BT_WriteAnalogOutput.TabIndex = 340
        Me.BT_WriteAnalogOutput.Text = "Write to Device"
        Me.BT_WriteAnalogOutput.UseVisualStyleBackColor = True
        '
        'BT_ReadAnalogeOutput
        '
        Me.BT_ReadAnalogeOutput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadAnalogeOutput.Location = New System.Drawing.Point(163, 317)
        Me.BT_ReadAnalogeOutput.Name = "BT_ReadAnalogeOutput"
        Me.BT_ReadAnalogeOutput.Size = New System.Drawing.Size(147, 26)
        Me.BT_ReadAnalogeOutput.TabIndex = 339
        Me.BT_ReadAnalogeOutput.Text = "Read from Device"
        Me.BT_ReadAnalogeOutput.UseVisualStyleBackColor = True
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label127.Location = New System.Drawing.Point(27, 285)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(61, 13)
        Me.Label127.TabIndex = 338
        Me.Label127.Text = "Channel 10"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label128.Location = New System.Drawing.Point(27, 259)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(61, 13)
        Me.Label128.TabIndex = 337
        Me.Label128.Text = "Channel 09"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label129.Location = New System.Drawing.Point(27, 233)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(61, 13)
        Me.Label129.TabIndex = 334
        Me.Label129.Text = "Channel 08"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label130.Location = New System.Drawing.Point(27, 207)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(61, 13)
        Me.Label130.TabIndex = 333
        Me.Label130.Text = "Channel 07"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label131.Location = New System.Drawing.Point(27, 181)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(61, 13)
        Me.Label131.TabIndex = 330
        Me.Label131.Text = "Channel 06"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label132.Location = New System.Drawing.Point(27, 155)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(61, 13)
        Me.Label132.TabIndex = 329
        Me.Label132.Text = "Channel 05"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label133.Location = New System.Drawing.Point(27, 129)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(61, 13)
        Me.Label133.TabIndex = 326
        Me.Label133.Text = "Channel 04"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label134.Location = New System.Drawing.Point(27, 103)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(61, 13)
        Me.Label134.TabIndex = 325
        Me.Label134.Text = "Channel 03"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label135.Location = New System.Drawing.Point(27, 77)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(61, 13)
        Me.Label135.TabIndex = 322
        Me.Label135.Text = "Channel 02"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label136.Location = New System.Drawing.Point(27, 51)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(61, 13)
        Me.Label136.TabIndex = 321
        Me.Label136.Text = "Channel 01"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label81)
        Me.TabPage6.Controls.Add(Me.Label82)
        Me.TabPage6.Controls.Add(Me.Label83)
        Me.TabPage6.Controls.Add(Me.Label84)
        Me.TabPage6.Controls.Add(Me.Label85)
        Me.TabPage6.Controls.Add(Me.Label86)
        Me.TabPage6.Controls.Add(Me.Label87)
        Me.TabPage6.Controls.Add(Me.Label88)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel20)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel19)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel18)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel17)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel16)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel15)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel14)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel13)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel12)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel11)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel20)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel19)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel18)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel17)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel16)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel15)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel14)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel13)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel12)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel11)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel20)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel19)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel18)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel17)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel16)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel15)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel14)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel13)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel12)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel11)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel20)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel19)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel18)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel17)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel16)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel15)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel14)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel13)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel12)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel11)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel10)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel9)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel8)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel7)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel6)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel5)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel4)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel3)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel2)
        Me.TabPage6.Controls.Add(Me.txtNSlopeChannel1)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel10)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel9)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel8)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel7)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel6)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel5)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel4)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel3)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel2)
        Me.TabPage6.Controls.Add(Me.txtPSlopeChannel1)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel10)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel9)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel8)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel7)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel6)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel5)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel4)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel3)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel2)
        Me.TabPage6.Controls.Add(Me.txtFilerChannel1)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel10)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel9)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel8)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel7)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel6)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel5)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel4)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel3)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel2)
        Me.TabPage6.Controls.Add(Me.txtDitherChannel1)
        Me.TabPage6.Controls.Add(Me.Label89)
        Me.TabPage6.Controls.Add(Me.Label90)
        Me.TabPage6.Controls.Add(Me.Label91)
        Me.TabPage6.Controls.Add(Me.Label92)
        Me.TabPage6.Controls.Add(Me.Label93)
        Me.TabPage6.Controls.Add(Me.Label94)
        Me.TabPage6.Controls.Add(Me.Label95)
        Me.TabPage6.Controls.Add(Me.Label96)
        Me.TabPage6.Controls.Add(Me.Label97)
        Me.TabPage6.Controls.Add(Me.Label98)
        Me.TabPage6.Controls.Add(Me.BT_WritePWMFilterSlope)
        Me.TabPage6.Controls.Add(Me.BT_ReadPWMFilterSlope)
        Me.TabPage6.Controls.Add(Me.Label99)
        Me.TabPage6.Controls.Add(Me.Label100)
        Me.TabPage6.Controls.Add(Me.Label101)
        Me.TabPage6.Controls.Add(Me.Label102)
        Me.TabPage6.Controls.Add(Me.Label103)
        Me.TabPage6.Controls.Add(Me.Label104)
        Me.TabPage6.Controls.Add(Me.Label105)
    End Sub
End Class
