Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.TabPage6.Controls.Add(Me.Label106)
        Me.TabPage6.Controls.Add(Me.Label107)
        Me.TabPage6.Controls.Add(Me.Label108)
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(818, 363)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "PWM Filter/Slope"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(742, 32)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(42, 13)
        Me.Label81.TabIndex = 318
        Me.Label81.Text = "NSlope"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(678, 32)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(41, 13)
        Me.Label82.TabIndex = 317
        Me.Label82.Text = "PSlope"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(619, 32)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(29, 13)
        Me.Label83.TabIndex = 316
        Me.Label83.Text = "Filter"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(549, 32)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(35, 13)
        Me.Label84.TabIndex = 315
        Me.Label84.Text = "Dither"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label85.Location = New System.Drawing.Point(312, 32)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(42, 13)
        Me.Label85.TabIndex = 314
        Me.Label85.Text = "NSlope"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label86.Location = New System.Drawing.Point(248, 32)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(41, 13)
        Me.Label86.TabIndex = 313
        Me.Label86.Text = "PSlope"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label87.Location = New System.Drawing.Point(189, 32)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(29, 13)
        Me.Label87.TabIndex = 312
        Me.Label87.Text = "Filter"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label88.Location = New System.Drawing.Point(119, 32)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(35, 13)
        Me.Label88.TabIndex = 311
        Me.Label88.Text = "Dither"
        '
        'txtNSlopeChannel20
        '
        Me.txtNSlopeChannel20.Location = New System.Drawing.Point(735, 282)
        Me.txtNSlopeChannel20.Name = "txtNSlopeChannel20"
        Me.txtNSlopeChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel20.TabIndex = 310
        '
        'txtNSlopeChannel19
        '
        Me.txtNSlopeChannel19.Location = New System.Drawing.Point(735, 256)
        Me.txtNSlopeChannel19.Name = "txtNSlopeChannel19"
        Me.txtNSlopeChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel19.TabIndex = 309
        '
        'txtNSlopeChannel18
        '
        Me.txtNSlopeChannel18.Location = New System.Drawing.Point(735, 230)
        Me.txtNSlopeChannel18.Name = "txtNSlopeChannel18"
        Me.txtNSlopeChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel18.TabIndex = 308
        '
        'txtNSlopeChannel17
        '
        Me.txtNSlopeChannel17.Location = New System.Drawing.Point(735, 204)
        Me.txtNSlopeChannel17.Name = "txtNSlopeChannel17"
        Me.txtNSlopeChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel17.TabIndex = 307
        '
        'txtNSlopeChannel16
        '
        Me.txtNSlopeChannel16.Location = New System.Drawing.Point(735, 178)
        Me.txtNSlopeChannel16.Name = "txtNSlopeChannel16"
        Me.txtNSlopeChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel16.TabIndex = 306
        '
        'txtNSlopeChannel15
        '
        Me.txtNSlopeChannel15.Location = New System.Drawing.Point(735, 152)
        Me.txtNSlopeChannel15.Name = "txtNSlopeChannel15"
        Me.txtNSlopeChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel15.TabIndex = 305
        '
        'txtNSlopeChannel14
        '
        Me.txtNSlopeChannel14.Location = New System.Drawing.Point(735, 126)
        Me.txtNSlopeChannel14.Name = "txtNSlopeChannel14"
        Me.txtNSlopeChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel14.TabIndex = 304
        '
        'txtNSlopeChannel13
        '
        Me.txtNSlopeChannel13.Location = New System.Drawing.Point(735, 100)
        Me.txtNSlopeChannel13.Name = "txtNSlopeChannel13"
        Me.txtNSlopeChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel13.TabIndex = 303
        '
        'txtNSlopeChannel12
        '
        Me.txtNSlopeChannel12.Location = New System.Drawing.Point(735, 74)
        Me.txtNSlopeChannel12.Name = "txtNSlopeChannel12"
        Me.txtNSlopeChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel12.TabIndex = 302
        '
        'txtNSlopeChannel11
        '
        Me.txtNSlopeChannel11.Location = New System.Drawing.Point(735, 48)
        Me.txtNSlopeChannel11.Name = "txtNSlopeChannel11"
        Me.txtNSlopeChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel11.TabIndex = 301
        '
        'txtPSlopeChannel20
        '
        Me.txtPSlopeChannel20.Location = New System.Drawing.Point(669, 282)
        Me.txtPSlopeChannel20.Name = "txtPSlopeChannel20"
        Me.txtPSlopeChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel20.TabIndex = 300
        '
        'txtPSlopeChannel19
        '
        Me.txtPSlopeChannel19.Location = New System.Drawing.Point(669, 256)
        Me.txtPSlopeChannel19.Name = "txtPSlopeChannel19"
        Me.txtPSlopeChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel19.TabIndex = 299
        '
        'txtPSlopeChannel18
        '
        Me.txtPSlopeChannel18.Location = New System.Drawing.Point(669, 230)
        Me.txtPSlopeChannel18.Name = "txtPSlopeChannel18"
        Me.txtPSlopeChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel18.TabIndex = 298
        '
        'txtPSlopeChannel17
        '
        Me.txtPSlopeChannel17.Location = New System.Drawing.Point(669, 204)
        Me.txtPSlopeChannel17.Name = "txtPSlopeChannel17"
        Me.txtPSlopeChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel17.TabIndex = 297
        '
        'txtPSlopeChannel16
        '
        Me.txtPSlopeChannel16.Location = New System.Drawing.Point(669, 178)
        Me.txtPSlopeChannel16.Name = "txtPSlopeChannel16"
        Me.txtPSlopeChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel16.TabIndex = 296
        '
        'txtPSlopeChannel15
        '
        Me.txtPSlopeChannel15.Location = New System.Drawing.Point(669, 152)
        Me.txtPSlopeChannel15.Name = "txtPSlopeChannel15"
        Me.txtPSlopeChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel15.TabIndex = 295
        '
        'txtPSlopeChannel14
        '
        Me.txtPSlopeChannel14.Location = New System.Drawing.Point(669, 126)
        Me.txtPSlopeChannel14.Name = "txtPSlopeChannel14"
        Me.txtPSlopeChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel14.TabIndex = 294
        '
        'txtPSlopeChannel13
        '
        Me.txtPSlopeChannel13.Location = New System.Drawing.Point(669, 100)
        Me.txtPSlopeChannel13.Name = "txtPSlopeChannel13"
        Me.txtPSlopeChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel13.TabIndex = 293
        '
        'txtPSlopeChannel12
        '
        Me.txtPSlopeChannel12.Location = New System.Drawing.Point(669, 74)
        Me.txtPSlopeChannel12.Name = "txtPSlopeChannel12"
        Me.txtPSlopeChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel12.TabIndex = 292
        '
        'txtPSlopeChannel11
        '
        Me.txtPSlopeChannel11.Location = New System.Drawing.Point(669, 48)
        Me.txtPSlopeChannel11.Name = "txtPSlopeChannel11"
        Me.txtPSlopeChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel11.TabIndex = 291
        '
        'txtFilerChannel20
        '
        Me.txtFilerChannel20.Location = New System.Drawing.Point(603, 282)
        Me.txtFilerChannel20.Name = "txtFilerChannel20"
        Me.txtFilerChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel20.TabIndex = 290
        '
        'txtFilerChannel19
        '
        Me.txtFilerChannel19.Location = New System.Drawing.Point(603, 256)
        Me.txtFilerChannel19.Name = "txtFilerChannel19"
        Me.txtFilerChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel19.TabIndex = 289
        '
        'txtFilerChannel18
        '
        Me.txtFilerChannel18.Location = New System.Drawing.Point(603, 230)
        Me.txtFilerChannel18.Name = "txtFilerChannel18"
        Me.txtFilerChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel18.TabIndex = 288
        '
        'txtFilerChannel17
        '
        Me.txtFilerChannel17.Location = New System.Drawing.Point(603, 204)
        Me.txtFilerChannel17.Name = "txtFilerChannel17"
        Me.txtFilerChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel17.TabIndex = 287
        '
        'txtFilerChannel16
        '
        Me.txtFilerChannel16.Location = New System.Drawing.Point(603, 178)
        Me.txtFilerChannel16.Name = "txtFilerChannel16"
        Me.txtFilerChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel16.TabIndex = 286
        '
        'txtFilerChannel15
        '
        Me.txtFilerChannel15.Location = New System.Drawing.Point(603, 152)
        Me.txtFilerChannel15.Name = "txtFilerChannel15"
        Me.txtFilerChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel15.TabIndex = 285
        '
        'txtFilerChannel14
        '
        Me.txtFilerChannel14.Location = New System.Drawing.Point(603, 126)
        Me.txtFilerChannel14.Name = "txtFilerChannel14"
        Me.txtFilerChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel14.TabIndex = 284
        '
        'txtFilerChannel13
        '
        Me.txtFilerChannel13.Location = New System.Drawing.Point(603, 100)
        Me.txtFilerChannel13.Name = "txtFilerChannel13"
        Me.txtFilerChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel13.TabIndex = 283
        '
        'txtFilerChannel12
        '
        Me.txtFilerChannel12.Location = New System.Drawing.Point(603, 74)
        Me.txtFilerChannel12.Name = "txtFilerChannel12"
        Me.txtFilerChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel12.TabIndex = 282
        '
        'txtFilerChannel11
        '
        Me.txtFilerChannel11.Location = New System.Drawing.Point(603, 48)
        Me.txtFilerChannel11.Name = "txtFilerChannel11"
        Me.txtFilerChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel11.TabIndex = 281
        '
        'txtDitherChannel20
        '
        Me.txtDitherChannel20.Location = New System.Drawing.Point(537, 282)
        Me.txtDitherChannel20.Name = "txtDitherChannel20"
        Me.txtDitherChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel20.TabIndex = 280
        '
        'txtDitherChannel19
        '
        Me.txtDitherChannel19.Location = New System.Drawing.Point(537, 256)
        Me.txtDitherChannel19.Name = "txtDitherChannel19"
        Me.txtDitherChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel19.TabIndex = 279
        '
        'txtDitherChannel18
        '
        Me.txtDitherChannel18.Location = New System.Drawing.Point(537, 230)
        Me.txtDitherChannel18.Name = "txtDitherChannel18"
        Me.txtDitherChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel18.TabIndex = 278
        '
        'txtDitherChannel17
        '
        Me.txtDitherChannel17.Location = New System.Drawing.Point(537, 204)
        Me.txtDitherChannel17.Name = "txtDitherChannel17"
        Me.txtDitherChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel17.TabIndex = 277
        '
        'txtDitherChannel16
        '
        Me.txtDitherChannel16.Location = New System.Drawing.Point(537, 178)
        Me.txtDitherChannel16.Name = "txtDitherChannel16"
        Me.txtDitherChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel16.TabIndex = 276
        '
        'txtDitherChannel15
        '
        Me.txtDitherChannel15.Location = New System.Drawing.Point(537, 152)
        Me.txtDitherChannel15.Name = "txtDitherChannel15"
        Me.txtDitherChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel15.TabIndex = 275
        '
        'txtDitherChannel14
        '
        Me.txtDitherChannel14.Location = New System.Drawing.Point(537, 126)
        Me.txtDitherChannel14.Name = "txtDitherChannel14"
        Me.txtDitherChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel14.TabIndex = 274
        '
        'txtDitherChannel13
        '
        Me.txtDitherChannel13.Location = New System.Drawing.Point(537, 100)
        Me.txtDitherChannel13.Name = "txtDitherChannel13"
        Me.txtDitherChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel13.TabIndex = 273
        '
        'txtDitherChannel12
        '
        Me.txtDitherChannel12.Location = New System.Drawing.Point(537, 74)
        Me.txtDitherChannel12.Name = "txtDitherChannel12"
        Me.txtDitherChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel12.TabIndex = 272
        '
        'txtDitherChannel11
        '
        Me.txtDitherChannel11.Location = New System.Drawing.Point(537, 48)
        Me.txtDitherChannel11.Name = "txtDitherChannel11"
        Me.txtDitherChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel11.TabIndex = 271
        '
        'txtNSlopeChannel10
        '
        Me.txtNSlopeChannel10.Location = New System.Drawing.Point(304, 282)
        Me.txtNSlopeChannel10.Name = "txtNSlopeChannel10"
        Me.txtNSlopeChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel10.TabIndex = 260
        '
        'txtNSlopeChannel9
        '
        Me.txtNSlopeChannel9.Location = New System.Drawing.Point(304, 256)
        Me.txtNSlopeChannel9.Name = "txtNSlopeChannel9"
        Me.txtNSlopeChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel9.TabIndex = 259
        '
        'txtNSlopeChannel8
        '
        Me.txtNSlopeChannel8.Location = New System.Drawing.Point(304, 230)
        Me.txtNSlopeChannel8.Name = "txtNSlopeChannel8"
        Me.txtNSlopeChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel8.TabIndex = 258
        '
        'txtNSlopeChannel7
        '
        Me.txtNSlopeChannel7.Location = New System.Drawing.Point(304, 204)
        Me.txtNSlopeChannel7.Name = "txtNSlopeChannel7"
        Me.txtNSlopeChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel7.TabIndex = 257
        '
        'txtNSlopeChannel6
        '
        Me.txtNSlopeChannel6.Location = New System.Drawing.Point(304, 178)
        Me.txtNSlopeChannel6.Name = "txtNSlopeChannel6"
        Me.txtNSlopeChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel6.TabIndex = 256
        '
        'txtNSlopeChannel5
        '
        Me.txtNSlopeChannel5.Location = New System.Drawing.Point(304, 152)
        Me.txtNSlopeChannel5.Name = "txtNSlopeChannel5"
        Me.txtNSlopeChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel5.TabIndex = 255
        '
        'txtNSlopeChannel4
        '
        Me.txtNSlopeChannel4.Location = New System.Drawing.Point(304, 126)
        Me.txtNSlopeChannel4.Name = "txtNSlopeChannel4"
        Me.txtNSlopeChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel4.TabIndex = 254
        '
        'txtNSlopeChannel3
        '
        Me.txtNSlopeChannel3.Location = New System.Drawing.Point(304, 100)
        Me.txtNSlopeChannel3.Name = "txtNSlopeChannel3"
        Me.txtNSlopeChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel3.TabIndex = 253
        '
        'txtNSlopeChannel2
        '
        Me.txtNSlopeChannel2.Location = New System.Drawing.Point(304, 74)
        Me.txtNSlopeChannel2.Name = "txtNSlopeChannel2"
        Me.txtNSlopeChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel2.TabIndex = 252
        '
        'txtNSlopeChannel1
        '
        Me.txtNSlopeChannel1.Location = New System.Drawing.Point(304, 48)
        Me.txtNSlopeChannel1.Name = "txtNSlopeChannel1"
        Me.txtNSlopeChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtNSlopeChannel1.TabIndex = 251
        '
        'txtPSlopeChannel10
        '
        Me.txtPSlopeChannel10.Location = New System.Drawing.Point(238, 282)
        Me.txtPSlopeChannel10.Name = "txtPSlopeChannel10"
        Me.txtPSlopeChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel10.TabIndex = 250
        '
        'txtPSlopeChannel9
        '
        Me.txtPSlopeChannel9.Location = New System.Drawing.Point(238, 256)
        Me.txtPSlopeChannel9.Name = "txtPSlopeChannel9"
        Me.txtPSlopeChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel9.TabIndex = 249
        '
        'txtPSlopeChannel8
        '
        Me.txtPSlopeChannel8.Location = New System.Drawing.Point(238, 230)
        Me.txtPSlopeChannel8.Name = "txtPSlopeChannel8"
        Me.txtPSlopeChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel8.TabIndex = 248
        '
        'txtPSlopeChannel7
        '
        Me.txtPSlopeChannel7.Location = New System.Drawing.Point(238, 204)
        Me.txtPSlopeChannel7.Name = "txtPSlopeChannel7"
        Me.txtPSlopeChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel7.TabIndex = 247
        '
        'txtPSlopeChannel6
        '
        Me.txtPSlopeChannel6.Location = New System.Drawing.Point(238, 178)
        Me.txtPSlopeChannel6.Name = "txtPSlopeChannel6"
        Me.txtPSlopeChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel6.TabIndex = 246
        '
        'txtPSlopeChannel5
        '
        Me.txtPSlopeChannel5.Location = New System.Drawing.Point(238, 152)
        Me.txtPSlopeChannel5.Name = "txtPSlopeChannel5"
        Me.txtPSlopeChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel5.TabIndex = 245
        '
        'txtPSlopeChannel4
        '
        Me.txtPSlopeChannel4.Location = New System.Drawing.Point(238, 126)
        Me.txtPSlopeChannel4.Name = "txtPSlopeChannel4"
        Me.txtPSlopeChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel4.TabIndex = 244
        '
        'txtPSlopeChannel3
        '
        Me.txtPSlopeChannel3.Location = New System.Drawing.Point(238, 100)
        Me.txtPSlopeChannel3.Name = "txtPSlopeChannel3"
        Me.txtPSlopeChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel3.TabIndex = 243
        '
        'txtPSlopeChannel2
        '
        Me.txtPSlopeChannel2.Location = New System.Drawing.Point(238, 74)
        Me.txtPSlopeChannel2.Name = "txtPSlopeChannel2"
        Me.txtPSlopeChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel2.TabIndex = 242
        '
        'txtPSlopeChannel1
        '
        Me.txtPSlopeChannel1.Location = New System.Drawing.Point(238, 48)
        Me.txtPSlopeChannel1.Name = "txtPSlopeChannel1"
        Me.txtPSlopeChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtPSlopeChannel1.TabIndex = 241
        '
        'txtFilerChannel10
        '
        Me.txtFilerChannel10.Location = New System.Drawing.Point(172, 282)
        Me.txtFilerChannel10.Name = "txtFilerChannel10"
        Me.txtFilerChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel10.TabIndex = 240
        '
        'txtFilerChannel9
        '
        Me.txtFilerChannel9.Location = New System.Drawing.Point(172, 256)
        Me.txtFilerChannel9.Name = "txtFilerChannel9"
        Me.txtFilerChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel9.TabIndex = 239
        '
        'txtFilerChannel8
        '
        Me.txtFilerChannel8.Location = New System.Drawing.Point(172, 230)
        Me.txtFilerChannel8.Name = "txtFilerChannel8"
        Me.txtFilerChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel8.TabIndex = 238
        '
        'txtFilerChannel7
        '
        Me.txtFilerChannel7.Location = New System.Drawing.Point(172, 204)
        Me.txtFilerChannel7.Name = "txtFilerChannel7"
        Me.txtFilerChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel7.TabIndex = 237
        '
        'txtFilerChannel6
        '
        Me.txtFilerChannel6.Location = New System.Drawing.Point(172, 178)
        Me.txtFilerChannel6.Name = "txtFilerChannel6"
        Me.txtFilerChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel6.TabIndex = 236
        '
        'txtFilerChannel5
        '
        Me.txtFilerChannel5.Location = New System.Drawing.Point(172, 152)
        Me.txtFilerChannel5.Name = "txtFilerChannel5"
        Me.txtFilerChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel5.TabIndex = 235
        '
        'txtFilerChannel4
        '
        Me.txtFilerChannel4.Location = New System.Drawing.Point(172, 126)
        Me.txtFilerChannel4.Name = "txtFilerChannel4"
        Me.txtFilerChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel4.TabIndex = 234
        '
        'txtFilerChannel3
        '
        Me.txtFilerChannel3.Location = New System.Drawing.Point(172, 100)
        Me.txtFilerChannel3.Name = "txtFilerChannel3"
        Me.txtFilerChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel3.TabIndex = 233
        '
        'txtFilerChannel2
        '
        Me.txtFilerChannel2.Location = New System.Drawing.Point(172, 74)
        Me.txtFilerChannel2.Name = "txtFilerChannel2"
        Me.txtFilerChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel2.TabIndex = 232
        '
        'txtFilerChannel1
        '
        Me.txtFilerChannel1.Location = New System.Drawing.Point(172, 48)
        Me.txtFilerChannel1.Name = "txtFilerChannel1"
        Me.txtFilerChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtFilerChannel1.TabIndex = 231
        '
        'txtDitherChannel10
        '
        Me.txtDitherChannel10.Location = New System.Drawing.Point(106, 282)
        Me.txtDitherChannel10.Name = "txtDitherChannel10"
        Me.txtDitherChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel10.TabIndex = 226
        '
        'txtDitherChannel9
        '
        Me.txtDitherChannel9.Location = New System.Drawing.Point(106, 256)
        Me.txtDitherChannel9.Name = "txtDitherChannel9"
        Me.txtDitherChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel9.TabIndex = 225
        '
        'txtDitherChannel8
        '
        Me.txtDitherChannel8.Location = New System.Drawing.Point(106, 230)
        Me.txtDitherChannel8.Name = "txtDitherChannel8"
        Me.txtDitherChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel8.TabIndex = 222
        '
        'txtDitherChannel7
        '
        Me.txtDitherChannel7.Location = New System.Drawing.Point(106, 204)
        Me.txtDitherChannel7.Name = "txtDitherChannel7"
        Me.txtDitherChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel7.TabIndex = 221
        '
        'txtDitherChannel6
        '
        Me.txtDitherChannel6.Location = New System.Drawing.Point(106, 178)
        Me.txtDitherChannel6.Name = "txtDitherChannel6"
        Me.txtDitherChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel6.TabIndex = 218
        '
        'txtDitherChannel5
        '
        Me.txtDitherChannel5.Location = New System.Drawing.Point(106, 152)
        Me.txtDitherChannel5.Name = "txtDitherChannel5"
        Me.txtDitherChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel5.TabIndex = 217
        '
        'txtDitherChannel4
        '
        Me.txtDitherChannel4.Location = New System.Drawing.Point(106, 126)
        Me.txtDitherChannel4.Name = "txtDitherChannel4"
        Me.txtDitherChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel4.TabIndex = 214
        '
        'txtDitherChannel3
        '
        Me.txtDitherChannel3.Location = New System.Drawing.Point(106, 100)
        Me.txtDitherChannel3.Name = "txtDitherChannel3"
        Me.txtDitherChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel3.TabIndex = 213
        '
        'txtDitherChannel2
        '
        Me.txtDitherChannel2.Location = New System.Drawing.Point(106, 74)
        Me.txtDitherChannel2.Name = "txtDitherChannel2"
        Me.txtDitherChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel2.TabIndex = 210
        '
        'txtDitherChannel1
        '
        Me.txtDitherChannel1.Location = New System.Drawing.Point(106, 48)
        Me.txtDitherChannel1.Name = "txtDitherChannel1"
        Me.txtDitherChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtDitherChannel1.TabIndex = 209
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(456, 285)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(61, 13)
        Me.Label89.TabIndex = 270
        Me.Label89.Text = "Channel 20"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label90.Location = New System.Drawing.Point(456, 259)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(61, 13)
        Me.Label90.TabIndex = 269
        Me.Label90.Text = "Channel 19"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(456, 233)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(61, 13)
        Me.Label91.TabIndex = 268
        Me.Label91.Text = "Channel 18"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(456, 207)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(61, 13)
        Me.Label92.TabIndex = 267
        Me.Label92.Text = "Channel 17"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(456, 181)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(61, 13)
        Me.Label93.TabIndex = 266
        Me.Label93.Text = "Channel 16"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(456, 155)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(61, 13)
        Me.Label94.TabIndex = 265
        Me.Label94.Text = "Channel 15"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label95.Location = New System.Drawing.Point(456, 129)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(61, 13)
        Me.Label95.TabIndex = 264
        Me.Label95.Text = "Channel 14"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(456, 103)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(61, 13)
        Me.Label96.TabIndex = 263
        Me.Label96.Text = "Channel 13"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(456, 77)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(61, 13)
        Me.Label97.TabIndex = 262
        Me.Label97.Text = "Channel 12"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label98.Location = New System.Drawing.Point(456, 51)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(61, 13)
        Me.Label98.TabIndex = 261
        Me.Label98.Text = "Channel 11"
        '
        'BT_WritePWMFilterSlope
        '
        Me.BT_WritePWMFilterSlope.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WritePWMFilterSlope.Location = New System.Drawing.Point(593, 317)
        Me.BT_WritePWMFilterSlope.Name = "BT_WritePWMFilterSlope"
        Me.BT_WritePWMFilterSlope.Size = New System.Drawing.Size(147, 26)
        Me.BT_WritePWMFilterSlope.TabIndex = 230
        Me.BT_WritePWMFilterSlope.Text = "Write to Device"
        Me.BT_WritePWMFilterSlope.UseVisualStyleBackColor = True
        '
        'BT_ReadPWMFilterSlope
        '
        Me.BT_ReadPWMFilterSlope.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadPWMFilterSlope.Location = New System.Drawing.Point(163, 317)
        Me.BT_ReadPWMFilterSlope.Name = "BT_ReadPWMFilterSlope"
        Me.BT_ReadPWMFilterSlope.Size = New System.Drawing.Size(147, 26)
        Me.BT_ReadPWMFilterSlope.TabIndex = 229
        Me.BT_ReadPWMFilterSlope.Text = "Read from Device"
        Me.BT_ReadPWMFilterSlope.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(27, 285)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(61, 13)
        Me.Label99.TabIndex = 228
        Me.Label99.Text = "Channel 10"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label100.Location = New System.Drawing.Point(27, 259)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(61, 13)
        Me.Label100.TabIndex = 227
        Me.Label100.Text = "Channel 09"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(27, 233)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(61, 13)
        Me.Label101.TabIndex = 224
        Me.Label101.Text = "Channel 08"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(27, 207)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(61, 13)
        Me.Label102.TabIndex = 223
        Me.Label102.Text = "Channel 07"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(27, 181)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(61, 13)
        Me.Label103.TabIndex = 220
        Me.Label103.Text = "Channel 06"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(27, 155)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(61, 13)
        Me.Label104.TabIndex = 219
        Me.Label104.Text = "Channel 05"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(27, 129)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(61, 13)
        Me.Label105.TabIndex = 216
        Me.Label105.Text = "Channel 04"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(27, 103)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(61, 13)
        Me.Label106.TabIndex = 215
        Me.Label106.Text = "Channel 03"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(27, 77)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(61, 13)
        Me.Label107.TabIndex = 212
        Me.Label107.Text = "Channel 02"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(27, 51)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(61, 13)
        Me.Label108.TabIndex = 211
        Me.Label108.Text = "Channel 01"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.BT_WritePWMOptions)
        Me.TabPage5.Controls.Add(Me.BT_ReadPWMOptions)
        Me.TabPage5.Controls.Add(Me.txtFilterPeriod)
        Me.TabPage5.Controls.Add(Me.txtPolChkIns)
        Me.TabPage5.Controls.Add(Me.txtSlopeStepMax)
        Me.TabPage5.Controls.Add(Me.txtSlopeStepInter)
        Me.TabPage5.Controls.Add(Me.txtSlopeStepMin)
        Me.TabPage5.Controls.Add(Me.txtSlopeDec)
        Me.TabPage5.Controls.Add(Me.txtSlopeInc)
        Me.TabPage5.Controls.Add(Me.txtDithFreq)
        Me.TabPage5.Controls.Add(Me.txtDithAmp)
        Me.TabPage5.Controls.Add(Me.txtTrigCount)
        Me.TabPage5.Controls.Add(Me.txtFreqPWM)
        Me.TabPage5.Controls.Add(Me.Label73)
        Me.TabPage5.Controls.Add(Me.Label80)
        Me.TabPage5.Controls.Add(Me.Label70)
        Me.TabPage5.Controls.Add(Me.Label71)
        Me.TabPage5.Controls.Add(Me.Label72)
        Me.TabPage5.Controls.Add(Me.Label74)
        Me.TabPage5.Controls.Add(Me.Label75)
        Me.TabPage5.Controls.Add(Me.Label76)
        Me.TabPage5.Controls.Add(Me.Label77)
        Me.TabPage5.Controls.Add(Me.Label78)
        Me.TabPage5.Controls.Add(Me.Label79)
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(818, 363)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "PWM Options"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'BT_WritePWMOptions
        '
        Me.BT_WritePWMOptions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WritePWMOptions.Location = New System.Drawing.Point(371, 123)
        Me.BT_WritePWMOptions.Name = "BT_WritePWMOptions"
        Me.BT_WritePWMOptions.Size = New System.Drawing.Size(147, 26)
        Me.BT_WritePWMOptions.TabIndex = 112
        Me.BT_WritePWMOptions.Text = "Write to Device"
        Me.BT_WritePWMOptions.UseVisualStyleBackColor = True
        '
        'BT_ReadPWMOptions
        '
        Me.BT_ReadPWMOptions.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadPWMOptions.Location = New System.Drawing.Point(124, 123)
        Me.BT_ReadPWMOptions.Name = "BT_ReadPWMOptions"
        Me.BT_ReadPWMOptions.Size = New System.Drawing.Size(147, 26)
        Me.BT_ReadPWMOptions.TabIndex = 111
        Me.BT_ReadPWMOptions.Text = "Read from Device"
        Me.BT_ReadPWMOptions.UseVisualStyleBackColor = True
        '
        'txtFilterPeriod
        '
        Me.txtFilterPeriod.Location = New System.Drawing.Point(511, 60)
        Me.txtFilterPeriod.Name = "txtFilterPeriod"
        Me.txtFilterPeriod.Size = New System.Drawing.Size(75, 20)
        Me.txtFilterPeriod.TabIndex = 49
        '
        'txtPolChkIns
        '
        Me.txtPolChkIns.Location = New System.Drawing.Point(511, 34)
        Me.txtPolChkIns.Name = "txtPolChkIns"
        Me.txtPolChkIns.Size = New System.Drawing.Size(75, 20)
        Me.txtPolChkIns.TabIndex = 48
        '
        'txtSlopeStepMax
        '
        Me.txtSlopeStepMax.Location = New System.Drawing.Point(700, 153)
        Me.txtSlopeStepMax.Name = "txtSlopeStepMax"
        Me.txtSlopeStepMax.Size = New System.Drawing.Size(75, 20)
        Me.txtSlopeStepMax.TabIndex = 45
        '
        'txtSlopeStepInter
        '
        Me.txtSlopeStepInter.Location = New System.Drawing.Point(700, 127)
        Me.txtSlopeStepInter.Name = "txtSlopeStepInter"
        Me.txtSlopeStepInter.Size = New System.Drawing.Size(75, 20)
        Me.txtSlopeStepInter.TabIndex = 44
        '
        'txtSlopeStepMin
        '
        Me.txtSlopeStepMin.Location = New System.Drawing.Point(700, 101)
        Me.txtSlopeStepMin.Name = "txtSlopeStepMin"
        Me.txtSlopeStepMin.Size = New System.Drawing.Size(75, 20)
        Me.txtSlopeStepMin.TabIndex = 43
        '
        'txtSlopeDec
        '
        Me.txtSlopeDec.Location = New System.Drawing.Point(700, 60)
        Me.txtSlopeDec.Name = "txtSlopeDec"
        Me.txtSlopeDec.Size = New System.Drawing.Size(75, 20)
        Me.txtSlopeDec.TabIndex = 41
        '
        'txtSlopeInc
        '
        Me.txtSlopeInc.Location = New System.Drawing.Point(700, 34)
        Me.txtSlopeInc.Name = "txtSlopeInc"
        Me.txtSlopeInc.Size = New System.Drawing.Size(75, 20)
        Me.txtSlopeInc.TabIndex = 40
        '
        'txtDithFreq
        '
        Me.txtDithFreq.Location = New System.Drawing.Point(300, 60)
        Me.txtDithFreq.Name = "txtDithFreq"
        Me.txtDithFreq.Size = New System.Drawing.Size(75, 20)
        Me.txtDithFreq.TabIndex = 39
        '
        'txtDithAmp
        '
        Me.txtDithAmp.Location = New System.Drawing.Point(300, 34)
        Me.txtDithAmp.Name = "txtDithAmp"
        Me.txtDithAmp.Size = New System.Drawing.Size(75, 20)
        Me.txtDithAmp.TabIndex = 38
        '
        'txtTrigCount
        '
        Me.txtTrigCount.Location = New System.Drawing.Point(109, 60)
        Me.txtTrigCount.Name = "txtTrigCount"
        Me.txtTrigCount.Size = New System.Drawing.Size(75, 20)
        Me.txtTrigCount.TabIndex = 37
        '
        'txtFreqPWM
        '
        Me.txtFreqPWM.Location = New System.Drawing.Point(109, 34)
        Me.txtFreqPWM.Name = "txtFreqPWM"
        Me.txtFreqPWM.Size = New System.Drawing.Size(75, 20)
        Me.txtFreqPWM.TabIndex = 26
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label73.Location = New System.Drawing.Point(443, 63)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(62, 13)
        Me.Label73.TabIndex = 47
        Me.Label73.Text = "Filter Period"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(426, 37)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(79, 13)
        Me.Label80.TabIndex = 46
        Me.Label80.Text = "Pol. Chk. Ins. 0"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label70.Location = New System.Drawing.Point(612, 156)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(85, 13)
        Me.Label70.TabIndex = 36
        Me.Label70.Text = "Slope Step Max."
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(612, 130)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(86, 13)
        Me.Label71.TabIndex = 35
        Me.Label71.Text = "Slope Step Inter."
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(612, 104)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(82, 13)
        Me.Label72.TabIndex = 34
        Me.Label72.Text = "Slope Step Min."
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label74.Location = New System.Drawing.Point(639, 63)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(60, 13)
        Me.Label74.TabIndex = 32
        Me.Label74.Text = "Slope Dec."
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(639, 37)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(55, 13)
        Me.Label75.TabIndex = 31
        Me.Label75.Text = "Slope Inc."
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label76.Location = New System.Drawing.Point(238, 63)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(56, 13)
        Me.Label76.TabIndex = 30
        Me.Label76.Text = "Dith. Freq."
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label77.Location = New System.Drawing.Point(238, 37)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(56, 13)
        Me.Label77.TabIndex = 29
        Me.Label77.Text = "Dith. Amp."
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(46, 63)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(59, 13)
        Me.Label78.TabIndex = 28
        Me.Label78.Text = "Trig. Count"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(44, 37)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(61, 13)
        Me.Label79.TabIndex = 27
        Me.Label79.Text = "Freq. PWM"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel20)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel19)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel18)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel17)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel16)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel15)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel14)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel13)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel12)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel11)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel20)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel19)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel18)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel17)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel16)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel15)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel14)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel13)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel12)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel11)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel20)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel19)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel18)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel17)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel16)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel15)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel14)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel13)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel12)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel11)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel20)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel19)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel18)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel17)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel16)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel15)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel14)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel13)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel12)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel11)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel10)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel9)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel8)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel7)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel6)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel5)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel4)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel3)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel2)
        Me.TabPage4.Controls.Add(Me.txtMaxBChannel1)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel10)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel9)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel8)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel7)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel6)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel5)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel4)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel3)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel2)
        Me.TabPage4.Controls.Add(Me.txtMinBChannel1)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel10)
    End Sub
End Class
