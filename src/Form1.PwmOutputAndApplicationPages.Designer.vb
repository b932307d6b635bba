Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel9)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel8)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel7)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel6)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel5)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel4)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel3)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel2)
        Me.TabPage4.Controls.Add(Me.txtMaxAChannel1)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel10)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel9)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel8)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel7)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel6)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel5)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel4)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel3)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel2)
        Me.TabPage4.Controls.Add(Me.txtMinAChannel1)
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.Label44)
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Controls.Add(Me.Label46)
        Me.TabPage4.Controls.Add(Me.Label47)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.BT_WritePWMOutput)
        Me.TabPage4.Controls.Add(Me.BT_ReadPWMOutput)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.Label51)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.Controls.Add(Me.Label55)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(818, 363)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "PWM Output"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(747, 32)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(37, 13)
        Me.Label66.TabIndex = 208
        Me.Label66.Text = "Max B"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(682, 32)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(34, 13)
        Me.Label67.TabIndex = 207
        Me.Label67.Text = "Min B"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label68.Location = New System.Drawing.Point(615, 32)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(37, 13)
        Me.Label68.TabIndex = 206
        Me.Label68.Text = "Max A"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(550, 32)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(34, 13)
        Me.Label69.TabIndex = 205
        Me.Label69.Text = "Min A"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(316, 32)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(37, 13)
        Me.Label64.TabIndex = 204
        Me.Label64.Text = "Max B"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label65.Location = New System.Drawing.Point(251, 32)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(34, 13)
        Me.Label65.TabIndex = 203
        Me.Label65.Text = "Min B"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label63.Location = New System.Drawing.Point(184, 32)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(37, 13)
        Me.Label63.TabIndex = 202
        Me.Label63.Text = "Max A"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(119, 32)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(34, 13)
        Me.Label62.TabIndex = 201
        Me.Label62.Text = "Min A"
        '
        'txtMaxBChannel20
        '
        Me.txtMaxBChannel20.Location = New System.Drawing.Point(735, 282)
        Me.txtMaxBChannel20.Name = "txtMaxBChannel20"
        Me.txtMaxBChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel20.TabIndex = 200
        '
        'txtMaxBChannel19
        '
        Me.txtMaxBChannel19.Location = New System.Drawing.Point(735, 256)
        Me.txtMaxBChannel19.Name = "txtMaxBChannel19"
        Me.txtMaxBChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel19.TabIndex = 199
        '
        'txtMaxBChannel18
        '
        Me.txtMaxBChannel18.Location = New System.Drawing.Point(735, 230)
        Me.txtMaxBChannel18.Name = "txtMaxBChannel18"
        Me.txtMaxBChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel18.TabIndex = 198
        '
        'txtMaxBChannel17
        '
        Me.txtMaxBChannel17.Location = New System.Drawing.Point(735, 204)
        Me.txtMaxBChannel17.Name = "txtMaxBChannel17"
        Me.txtMaxBChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel17.TabIndex = 197
        '
        'txtMaxBChannel16
        '
        Me.txtMaxBChannel16.Location = New System.Drawing.Point(735, 178)
        Me.txtMaxBChannel16.Name = "txtMaxBChannel16"
        Me.txtMaxBChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel16.TabIndex = 196
        '
        'txtMaxBChannel15
        '
        Me.txtMaxBChannel15.Location = New System.Drawing.Point(735, 152)
        Me.txtMaxBChannel15.Name = "txtMaxBChannel15"
        Me.txtMaxBChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel15.TabIndex = 195
        '
        'txtMaxBChannel14
        '
        Me.txtMaxBChannel14.Location = New System.Drawing.Point(735, 126)
        Me.txtMaxBChannel14.Name = "txtMaxBChannel14"
        Me.txtMaxBChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel14.TabIndex = 194
        '
        'txtMaxBChannel13
        '
        Me.txtMaxBChannel13.Location = New System.Drawing.Point(735, 100)
        Me.txtMaxBChannel13.Name = "txtMaxBChannel13"
        Me.txtMaxBChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel13.TabIndex = 193
        '
        'txtMaxBChannel12
        '
        Me.txtMaxBChannel12.Location = New System.Drawing.Point(735, 74)
        Me.txtMaxBChannel12.Name = "txtMaxBChannel12"
        Me.txtMaxBChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel12.TabIndex = 192
        '
        'txtMaxBChannel11
        '
        Me.txtMaxBChannel11.Location = New System.Drawing.Point(735, 48)
        Me.txtMaxBChannel11.Name = "txtMaxBChannel11"
        Me.txtMaxBChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel11.TabIndex = 191
        '
        'txtMinBChannel20
        '
        Me.txtMinBChannel20.Location = New System.Drawing.Point(669, 282)
        Me.txtMinBChannel20.Name = "txtMinBChannel20"
        Me.txtMinBChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel20.TabIndex = 190
        '
        'txtMinBChannel19
        '
        Me.txtMinBChannel19.Location = New System.Drawing.Point(669, 256)
        Me.txtMinBChannel19.Name = "txtMinBChannel19"
        Me.txtMinBChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel19.TabIndex = 189
        '
        'txtMinBChannel18
        '
        Me.txtMinBChannel18.Location = New System.Drawing.Point(669, 230)
        Me.txtMinBChannel18.Name = "txtMinBChannel18"
        Me.txtMinBChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel18.TabIndex = 188
        '
        'txtMinBChannel17
        '
        Me.txtMinBChannel17.Location = New System.Drawing.Point(669, 204)
        Me.txtMinBChannel17.Name = "txtMinBChannel17"
        Me.txtMinBChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel17.TabIndex = 187
        '
        'txtMinBChannel16
        '
        Me.txtMinBChannel16.Location = New System.Drawing.Point(669, 178)
        Me.txtMinBChannel16.Name = "txtMinBChannel16"
        Me.txtMinBChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel16.TabIndex = 186
        '
        'txtMinBChannel15
        '
        Me.txtMinBChannel15.Location = New System.Drawing.Point(669, 152)
        Me.txtMinBChannel15.Name = "txtMinBChannel15"
        Me.txtMinBChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel15.TabIndex = 185
        '
        'txtMinBChannel14
        '
        Me.txtMinBChannel14.Location = New System.Drawing.Point(669, 126)
        Me.txtMinBChannel14.Name = "txtMinBChannel14"
        Me.txtMinBChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel14.TabIndex = 184
        '
        'txtMinBChannel13
        '
        Me.txtMinBChannel13.Location = New System.Drawing.Point(669, 100)
        Me.txtMinBChannel13.Name = "txtMinBChannel13"
        Me.txtMinBChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel13.TabIndex = 183
        '
        'txtMinBChannel12
        '
        Me.txtMinBChannel12.Location = New System.Drawing.Point(669, 74)
        Me.txtMinBChannel12.Name = "txtMinBChannel12"
        Me.txtMinBChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel12.TabIndex = 182
        '
        'txtMinBChannel11
        '
        Me.txtMinBChannel11.Location = New System.Drawing.Point(669, 48)
        Me.txtMinBChannel11.Name = "txtMinBChannel11"
        Me.txtMinBChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel11.TabIndex = 181
        '
        'txtMaxAChannel20
        '
        Me.txtMaxAChannel20.Location = New System.Drawing.Point(603, 282)
        Me.txtMaxAChannel20.Name = "txtMaxAChannel20"
        Me.txtMaxAChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel20.TabIndex = 180
        '
        'txtMaxAChannel19
        '
        Me.txtMaxAChannel19.Location = New System.Drawing.Point(603, 256)
        Me.txtMaxAChannel19.Name = "txtMaxAChannel19"
        Me.txtMaxAChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel19.TabIndex = 179
        '
        'txtMaxAChannel18
        '
        Me.txtMaxAChannel18.Location = New System.Drawing.Point(603, 230)
        Me.txtMaxAChannel18.Name = "txtMaxAChannel18"
        Me.txtMaxAChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel18.TabIndex = 178
        '
        'txtMaxAChannel17
        '
        Me.txtMaxAChannel17.Location = New System.Drawing.Point(603, 204)
        Me.txtMaxAChannel17.Name = "txtMaxAChannel17"
        Me.txtMaxAChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel17.TabIndex = 177
        '
        'txtMaxAChannel16
        '
        Me.txtMaxAChannel16.Location = New System.Drawing.Point(603, 178)
        Me.txtMaxAChannel16.Name = "txtMaxAChannel16"
        Me.txtMaxAChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel16.TabIndex = 176
        '
        'txtMaxAChannel15
        '
        Me.txtMaxAChannel15.Location = New System.Drawing.Point(603, 152)
        Me.txtMaxAChannel15.Name = "txtMaxAChannel15"
        Me.txtMaxAChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel15.TabIndex = 175
        '
        'txtMaxAChannel14
        '
        Me.txtMaxAChannel14.Location = New System.Drawing.Point(603, 126)
        Me.txtMaxAChannel14.Name = "txtMaxAChannel14"
        Me.txtMaxAChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel14.TabIndex = 174
        '
        'txtMaxAChannel13
        '
        Me.txtMaxAChannel13.Location = New System.Drawing.Point(603, 100)
        Me.txtMaxAChannel13.Name = "txtMaxAChannel13"
        Me.txtMaxAChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel13.TabIndex = 173
        '
        'txtMaxAChannel12
        '
        Me.txtMaxAChannel12.Location = New System.Drawing.Point(603, 74)
        Me.txtMaxAChannel12.Name = "txtMaxAChannel12"
        Me.txtMaxAChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel12.TabIndex = 172
        '
        'txtMaxAChannel11
        '
        Me.txtMaxAChannel11.Location = New System.Drawing.Point(603, 48)
        Me.txtMaxAChannel11.Name = "txtMaxAChannel11"
        Me.txtMaxAChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel11.TabIndex = 171
        '
        'txtMinAChannel20
        '
        Me.txtMinAChannel20.Location = New System.Drawing.Point(537, 282)
        Me.txtMinAChannel20.Name = "txtMinAChannel20"
        Me.txtMinAChannel20.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel20.TabIndex = 170
        '
        'txtMinAChannel19
        '
        Me.txtMinAChannel19.Location = New System.Drawing.Point(537, 256)
        Me.txtMinAChannel19.Name = "txtMinAChannel19"
        Me.txtMinAChannel19.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel19.TabIndex = 169
        '
        'txtMinAChannel18
        '
        Me.txtMinAChannel18.Location = New System.Drawing.Point(537, 230)
        Me.txtMinAChannel18.Name = "txtMinAChannel18"
        Me.txtMinAChannel18.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel18.TabIndex = 168
        '
        'txtMinAChannel17
        '
        Me.txtMinAChannel17.Location = New System.Drawing.Point(537, 204)
        Me.txtMinAChannel17.Name = "txtMinAChannel17"
        Me.txtMinAChannel17.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel17.TabIndex = 167
        '
        'txtMinAChannel16
        '
        Me.txtMinAChannel16.Location = New System.Drawing.Point(537, 178)
        Me.txtMinAChannel16.Name = "txtMinAChannel16"
        Me.txtMinAChannel16.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel16.TabIndex = 166
        '
        'txtMinAChannel15
        '
        Me.txtMinAChannel15.Location = New System.Drawing.Point(537, 152)
        Me.txtMinAChannel15.Name = "txtMinAChannel15"
        Me.txtMinAChannel15.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel15.TabIndex = 165
        '
        'txtMinAChannel14
        '
        Me.txtMinAChannel14.Location = New System.Drawing.Point(537, 126)
        Me.txtMinAChannel14.Name = "txtMinAChannel14"
        Me.txtMinAChannel14.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel14.TabIndex = 164
        '
        'txtMinAChannel13
        '
        Me.txtMinAChannel13.Location = New System.Drawing.Point(537, 100)
        Me.txtMinAChannel13.Name = "txtMinAChannel13"
        Me.txtMinAChannel13.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel13.TabIndex = 163
        '
        'txtMinAChannel12
        '
        Me.txtMinAChannel12.Location = New System.Drawing.Point(537, 74)
        Me.txtMinAChannel12.Name = "txtMinAChannel12"
        Me.txtMinAChannel12.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel12.TabIndex = 162
        '
        'txtMinAChannel11
        '
        Me.txtMinAChannel11.Location = New System.Drawing.Point(537, 48)
        Me.txtMinAChannel11.Name = "txtMinAChannel11"
        Me.txtMinAChannel11.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel11.TabIndex = 161
        '
        'txtMaxBChannel10
        '
        Me.txtMaxBChannel10.Location = New System.Drawing.Point(304, 282)
        Me.txtMaxBChannel10.Name = "txtMaxBChannel10"
        Me.txtMaxBChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel10.TabIndex = 140
        '
        'txtMaxBChannel9
        '
        Me.txtMaxBChannel9.Location = New System.Drawing.Point(304, 256)
        Me.txtMaxBChannel9.Name = "txtMaxBChannel9"
        Me.txtMaxBChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel9.TabIndex = 139
        '
        'txtMaxBChannel8
        '
        Me.txtMaxBChannel8.Location = New System.Drawing.Point(304, 230)
        Me.txtMaxBChannel8.Name = "txtMaxBChannel8"
        Me.txtMaxBChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel8.TabIndex = 138
        '
        'txtMaxBChannel7
        '
        Me.txtMaxBChannel7.Location = New System.Drawing.Point(304, 204)
        Me.txtMaxBChannel7.Name = "txtMaxBChannel7"
        Me.txtMaxBChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel7.TabIndex = 137
        '
        'txtMaxBChannel6
        '
        Me.txtMaxBChannel6.Location = New System.Drawing.Point(304, 178)
        Me.txtMaxBChannel6.Name = "txtMaxBChannel6"
        Me.txtMaxBChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel6.TabIndex = 136
        '
        'txtMaxBChannel5
        '
        Me.txtMaxBChannel5.Location = New System.Drawing.Point(304, 152)
        Me.txtMaxBChannel5.Name = "txtMaxBChannel5"
        Me.txtMaxBChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel5.TabIndex = 135
        '
        'txtMaxBChannel4
        '
        Me.txtMaxBChannel4.Location = New System.Drawing.Point(304, 126)
        Me.txtMaxBChannel4.Name = "txtMaxBChannel4"
        Me.txtMaxBChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel4.TabIndex = 134
        '
        'txtMaxBChannel3
        '
        Me.txtMaxBChannel3.Location = New System.Drawing.Point(304, 100)
        Me.txtMaxBChannel3.Name = "txtMaxBChannel3"
        Me.txtMaxBChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel3.TabIndex = 133
        '
        'txtMaxBChannel2
        '
        Me.txtMaxBChannel2.Location = New System.Drawing.Point(304, 74)
        Me.txtMaxBChannel2.Name = "txtMaxBChannel2"
        Me.txtMaxBChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel2.TabIndex = 132
        '
        'txtMaxBChannel1
        '
        Me.txtMaxBChannel1.Location = New System.Drawing.Point(304, 48)
        Me.txtMaxBChannel1.Name = "txtMaxBChannel1"
        Me.txtMaxBChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxBChannel1.TabIndex = 131
        '
        'txtMinBChannel10
        '
        Me.txtMinBChannel10.Location = New System.Drawing.Point(238, 282)
        Me.txtMinBChannel10.Name = "txtMinBChannel10"
        Me.txtMinBChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel10.TabIndex = 130
        '
        'txtMinBChannel9
        '
        Me.txtMinBChannel9.Location = New System.Drawing.Point(238, 256)
        Me.txtMinBChannel9.Name = "txtMinBChannel9"
        Me.txtMinBChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel9.TabIndex = 129
        '
        'txtMinBChannel8
        '
        Me.txtMinBChannel8.Location = New System.Drawing.Point(238, 230)
        Me.txtMinBChannel8.Name = "txtMinBChannel8"
        Me.txtMinBChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel8.TabIndex = 128
        '
        'txtMinBChannel7
        '
        Me.txtMinBChannel7.Location = New System.Drawing.Point(238, 204)
        Me.txtMinBChannel7.Name = "txtMinBChannel7"
        Me.txtMinBChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel7.TabIndex = 127
        '
        'txtMinBChannel6
        '
        Me.txtMinBChannel6.Location = New System.Drawing.Point(238, 178)
        Me.txtMinBChannel6.Name = "txtMinBChannel6"
        Me.txtMinBChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel6.TabIndex = 126
        '
        'txtMinBChannel5
        '
        Me.txtMinBChannel5.Location = New System.Drawing.Point(238, 152)
        Me.txtMinBChannel5.Name = "txtMinBChannel5"
        Me.txtMinBChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel5.TabIndex = 125
        '
        'txtMinBChannel4
        '
        Me.txtMinBChannel4.Location = New System.Drawing.Point(238, 126)
        Me.txtMinBChannel4.Name = "txtMinBChannel4"
        Me.txtMinBChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel4.TabIndex = 124
        '
        'txtMinBChannel3
        '
        Me.txtMinBChannel3.Location = New System.Drawing.Point(238, 100)
        Me.txtMinBChannel3.Name = "txtMinBChannel3"
        Me.txtMinBChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel3.TabIndex = 123
        '
        'txtMinBChannel2
        '
        Me.txtMinBChannel2.Location = New System.Drawing.Point(238, 74)
        Me.txtMinBChannel2.Name = "txtMinBChannel2"
        Me.txtMinBChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel2.TabIndex = 122
        '
        'txtMinBChannel1
        '
        Me.txtMinBChannel1.Location = New System.Drawing.Point(238, 48)
        Me.txtMinBChannel1.Name = "txtMinBChannel1"
        Me.txtMinBChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMinBChannel1.TabIndex = 121
        '
        'txtMaxAChannel10
        '
        Me.txtMaxAChannel10.Location = New System.Drawing.Point(172, 282)
        Me.txtMaxAChannel10.Name = "txtMaxAChannel10"
        Me.txtMaxAChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel10.TabIndex = 120
        '
        'txtMaxAChannel9
        '
        Me.txtMaxAChannel9.Location = New System.Drawing.Point(172, 256)
        Me.txtMaxAChannel9.Name = "txtMaxAChannel9"
        Me.txtMaxAChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel9.TabIndex = 119
        '
        'txtMaxAChannel8
        '
        Me.txtMaxAChannel8.Location = New System.Drawing.Point(172, 230)
        Me.txtMaxAChannel8.Name = "txtMaxAChannel8"
        Me.txtMaxAChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel8.TabIndex = 118
        '
        'txtMaxAChannel7
        '
        Me.txtMaxAChannel7.Location = New System.Drawing.Point(172, 204)
        Me.txtMaxAChannel7.Name = "txtMaxAChannel7"
        Me.txtMaxAChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel7.TabIndex = 117
        '
        'txtMaxAChannel6
        '
        Me.txtMaxAChannel6.Location = New System.Drawing.Point(172, 178)
        Me.txtMaxAChannel6.Name = "txtMaxAChannel6"
        Me.txtMaxAChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel6.TabIndex = 116
        '
        'txtMaxAChannel5
        '
        Me.txtMaxAChannel5.Location = New System.Drawing.Point(172, 152)
        Me.txtMaxAChannel5.Name = "txtMaxAChannel5"
        Me.txtMaxAChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel5.TabIndex = 115
        '
        'txtMaxAChannel4
        '
        Me.txtMaxAChannel4.Location = New System.Drawing.Point(172, 126)
        Me.txtMaxAChannel4.Name = "txtMaxAChannel4"
        Me.txtMaxAChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel4.TabIndex = 114
        '
        'txtMaxAChannel3
        '
        Me.txtMaxAChannel3.Location = New System.Drawing.Point(172, 100)
        Me.txtMaxAChannel3.Name = "txtMaxAChannel3"
        Me.txtMaxAChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel3.TabIndex = 113
        '
        'txtMaxAChannel2
        '
        Me.txtMaxAChannel2.Location = New System.Drawing.Point(172, 74)
        Me.txtMaxAChannel2.Name = "txtMaxAChannel2"
        Me.txtMaxAChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel2.TabIndex = 112
        '
        'txtMaxAChannel1
        '
        Me.txtMaxAChannel1.Location = New System.Drawing.Point(172, 48)
        Me.txtMaxAChannel1.Name = "txtMaxAChannel1"
        Me.txtMaxAChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMaxAChannel1.TabIndex = 111
        '
        'txtMinAChannel10
        '
        Me.txtMinAChannel10.Location = New System.Drawing.Point(106, 282)
        Me.txtMinAChannel10.Name = "txtMinAChannel10"
        Me.txtMinAChannel10.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel10.TabIndex = 94
        '
        'txtMinAChannel9
        '
        Me.txtMinAChannel9.Location = New System.Drawing.Point(106, 256)
        Me.txtMinAChannel9.Name = "txtMinAChannel9"
        Me.txtMinAChannel9.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel9.TabIndex = 93
        '
        'txtMinAChannel8
        '
        Me.txtMinAChannel8.Location = New System.Drawing.Point(106, 230)
        Me.txtMinAChannel8.Name = "txtMinAChannel8"
        Me.txtMinAChannel8.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel8.TabIndex = 90
        '
        'txtMinAChannel7
        '
        Me.txtMinAChannel7.Location = New System.Drawing.Point(106, 204)
        Me.txtMinAChannel7.Name = "txtMinAChannel7"
        Me.txtMinAChannel7.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel7.TabIndex = 89
        '
        'txtMinAChannel6
        '
        Me.txtMinAChannel6.Location = New System.Drawing.Point(106, 178)
        Me.txtMinAChannel6.Name = "txtMinAChannel6"
        Me.txtMinAChannel6.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel6.TabIndex = 86
        '
        'txtMinAChannel5
        '
        Me.txtMinAChannel5.Location = New System.Drawing.Point(106, 152)
        Me.txtMinAChannel5.Name = "txtMinAChannel5"
        Me.txtMinAChannel5.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel5.TabIndex = 85
        '
        'txtMinAChannel4
        '
        Me.txtMinAChannel4.Location = New System.Drawing.Point(106, 126)
        Me.txtMinAChannel4.Name = "txtMinAChannel4"
        Me.txtMinAChannel4.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel4.TabIndex = 82
        '
        'txtMinAChannel3
        '
        Me.txtMinAChannel3.Location = New System.Drawing.Point(106, 100)
        Me.txtMinAChannel3.Name = "txtMinAChannel3"
        Me.txtMinAChannel3.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel3.TabIndex = 81
        '
        'txtMinAChannel2
        '
        Me.txtMinAChannel2.Location = New System.Drawing.Point(106, 74)
        Me.txtMinAChannel2.Name = "txtMinAChannel2"
        Me.txtMinAChannel2.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel2.TabIndex = 78
        '
        'txtMinAChannel1
        '
        Me.txtMinAChannel1.Location = New System.Drawing.Point(106, 48)
        Me.txtMinAChannel1.Name = "txtMinAChannel1"
        Me.txtMinAChannel1.Size = New System.Drawing.Size(60, 20)
        Me.txtMinAChannel1.TabIndex = 77
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(456, 285)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(61, 13)
        Me.Label42.TabIndex = 160
        Me.Label42.Text = "Channel 20"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(456, 259)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(61, 13)
        Me.Label43.TabIndex = 159
        Me.Label43.Text = "Channel 19"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(456, 233)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(61, 13)
        Me.Label44.TabIndex = 156
        Me.Label44.Text = "Channel 18"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(456, 207)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(61, 13)
        Me.Label45.TabIndex = 155
        Me.Label45.Text = "Channel 17"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(456, 181)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 13)
        Me.Label46.TabIndex = 152
        Me.Label46.Text = "Channel 16"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(456, 155)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(61, 13)
        Me.Label47.TabIndex = 151
        Me.Label47.Text = "Channel 15"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(456, 129)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(61, 13)
        Me.Label58.TabIndex = 148
        Me.Label58.Text = "Channel 14"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(456, 103)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(61, 13)
        Me.Label59.TabIndex = 147
        Me.Label59.Text = "Channel 13"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(456, 77)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(61, 13)
        Me.Label60.TabIndex = 144
        Me.Label60.Text = "Channel 12"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(456, 51)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(61, 13)
        Me.Label61.TabIndex = 143
        Me.Label61.Text = "Channel 11"
        '
        'BT_WritePWMOutput
        '
        Me.BT_WritePWMOutput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WritePWMOutput.Location = New System.Drawing.Point(593, 317)
        Me.BT_WritePWMOutput.Name = "BT_WritePWMOutput"
        Me.BT_WritePWMOutput.Size = New System.Drawing.Size(147, 26)
        Me.BT_WritePWMOutput.TabIndex = 110
        Me.BT_WritePWMOutput.Text = "Write to Device"
        Me.BT_WritePWMOutput.UseVisualStyleBackColor = True
        '
        'BT_ReadPWMOutput
        '
        Me.BT_ReadPWMOutput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadPWMOutput.Location = New System.Drawing.Point(163, 317)
        Me.BT_ReadPWMOutput.Name = "BT_ReadPWMOutput"
        Me.BT_ReadPWMOutput.Size = New System.Drawing.Size(147, 26)
        Me.BT_ReadPWMOutput.TabIndex = 109
        Me.BT_ReadPWMOutput.Text = "Read from Device"
        Me.BT_ReadPWMOutput.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(27, 285)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 13)
        Me.Label48.TabIndex = 96
        Me.Label48.Text = "Channel 10"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(27, 259)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 13)
        Me.Label49.TabIndex = 95
        Me.Label49.Text = "Channel 09"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(27, 233)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(61, 13)
        Me.Label50.TabIndex = 92
        Me.Label50.Text = "Channel 08"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(27, 207)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(61, 13)
        Me.Label51.TabIndex = 91
        Me.Label51.Text = "Channel 07"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(27, 181)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(61, 13)
        Me.Label52.TabIndex = 88
        Me.Label52.Text = "Channel 06"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(27, 155)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(61, 13)
        Me.Label53.TabIndex = 87
        Me.Label53.Text = "Channel 05"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(27, 129)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(61, 13)
        Me.Label54.TabIndex = 84
        Me.Label54.Text = "Channel 04"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(27, 103)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(61, 13)
        Me.Label55.TabIndex = 83
        Me.Label55.Text = "Channel 03"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(27, 77)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(61, 13)
        Me.Label56.TabIndex = 80
        Me.Label56.Text = "Channel 02"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(27, 51)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(61, 13)
        Me.Label57.TabIndex = 79
        Me.Label57.Text = "Channel 01"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.BT_WriteApplication)
        Me.TabPage3.Controls.Add(Me.BT_ReadAppliction)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.txtApplParam16)
        Me.TabPage3.Controls.Add(Me.txtApplParam15)
        Me.TabPage3.Controls.Add(Me.txtApplParam14)
        Me.TabPage3.Controls.Add(Me.txtApplParam13)
        Me.TabPage3.Controls.Add(Me.txtApplParam12)
        Me.TabPage3.Controls.Add(Me.txtApplParam11)
        Me.TabPage3.Controls.Add(Me.txtApplParam10)
        Me.TabPage3.Controls.Add(Me.txtApplParam9)
        Me.TabPage3.Controls.Add(Me.txtApplParam8)
        Me.TabPage3.Controls.Add(Me.txtApplParam7)
        Me.TabPage3.Controls.Add(Me.txtApplParam6)
        Me.TabPage3.Controls.Add(Me.txtApplParam5)
        Me.TabPage3.Controls.Add(Me.txtApplParam4)
        Me.TabPage3.Controls.Add(Me.txtApplParam3)
        Me.TabPage3.Controls.Add(Me.txtApplParam2)
        Me.TabPage3.Controls.Add(Me.txtApplParam1)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(818, 363)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Application"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BT_WriteApplication
        '
        Me.BT_WriteApplication.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_WriteApplication.Location = New System.Drawing.Point(521, 149)
        Me.BT_WriteApplication.Name = "BT_WriteApplication"
        Me.BT_WriteApplication.Size = New System.Drawing.Size(147, 26)
        Me.BT_WriteApplication.TabIndex = 76
        Me.BT_WriteApplication.Text = "Write to Device"
        Me.BT_WriteApplication.UseVisualStyleBackColor = True
        '
        'BT_ReadAppliction
        '
        Me.BT_ReadAppliction.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BT_ReadAppliction.Location = New System.Drawing.Point(196, 149)
        Me.BT_ReadAppliction.Name = "BT_ReadAppliction"
        Me.BT_ReadAppliction.Size = New System.Drawing.Size(147, 26)
        Me.BT_ReadAppliction.TabIndex = 75
        Me.BT_ReadAppliction.Text = "Read from Device"
        Me.BT_ReadAppliction.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(636, 113)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(70, 13)
        Me.Label34.TabIndex = 74
        Me.Label34.Text = "Parameter 15"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(636, 87)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 13)
        Me.Label35.TabIndex = 73
        Me.Label35.Text = "Parameter 14"
        '
        'txtApplParam16
        '
        Me.txtApplParam16.Location = New System.Drawing.Point(712, 110)
        Me.txtApplParam16.Name = "txtApplParam16"
        Me.txtApplParam16.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam16.TabIndex = 72
        '
        'txtApplParam15
        '
        Me.txtApplParam15.Location = New System.Drawing.Point(712, 84)
        Me.txtApplParam15.Name = "txtApplParam15"
        Me.txtApplParam15.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam15.TabIndex = 71
        '
        'txtApplParam14
        '
        Me.txtApplParam14.Location = New System.Drawing.Point(712, 58)
        Me.txtApplParam14.Name = "txtApplParam14"
        Me.txtApplParam14.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam14.TabIndex = 68
        '
        'txtApplParam13
        '
        Me.txtApplParam13.Location = New System.Drawing.Point(712, 32)
        Me.txtApplParam13.Name = "txtApplParam13"
        Me.txtApplParam13.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam13.TabIndex = 67
        '
        'txtApplParam12
        '
        Me.txtApplParam12.Location = New System.Drawing.Point(506, 110)
        Me.txtApplParam12.Name = "txtApplParam12"
        Me.txtApplParam12.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam12.TabIndex = 64
        '
        'txtApplParam11
        '
        Me.txtApplParam11.Location = New System.Drawing.Point(506, 84)
        Me.txtApplParam11.Name = "txtApplParam11"
        Me.txtApplParam11.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam11.TabIndex = 63
        '
        'txtApplParam10
        '
        Me.txtApplParam10.Location = New System.Drawing.Point(506, 58)
        Me.txtApplParam10.Name = "txtApplParam10"
        Me.txtApplParam10.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam10.TabIndex = 60
        '
        'txtApplParam9
        '
        Me.txtApplParam9.Location = New System.Drawing.Point(506, 32)
        Me.txtApplParam9.Name = "txtApplParam9"
        Me.txtApplParam9.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam9.TabIndex = 59
        '
        'txtApplParam8
        '
        Me.txtApplParam8.Location = New System.Drawing.Point(296, 110)
        Me.txtApplParam8.Name = "txtApplParam8"
        Me.txtApplParam8.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam8.TabIndex = 56
        '
        'txtApplParam7
        '
        Me.txtApplParam7.Location = New System.Drawing.Point(296, 84)
        Me.txtApplParam7.Name = "txtApplParam7"
        Me.txtApplParam7.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam7.TabIndex = 55
        '
        'txtApplParam6
        '
        Me.txtApplParam6.Location = New System.Drawing.Point(296, 58)
        Me.txtApplParam6.Name = "txtApplParam6"
        Me.txtApplParam6.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam6.TabIndex = 52
        '
        'txtApplParam5
        '
        Me.txtApplParam5.Location = New System.Drawing.Point(296, 32)
        Me.txtApplParam5.Name = "txtApplParam5"
        Me.txtApplParam5.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam5.TabIndex = 51
        '
        'txtApplParam4
        '
        Me.txtApplParam4.Location = New System.Drawing.Point(103, 110)
        Me.txtApplParam4.Name = "txtApplParam4"
        Me.txtApplParam4.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam4.TabIndex = 48
        '
        'txtApplParam3
        '
        Me.txtApplParam3.Location = New System.Drawing.Point(103, 84)
        Me.txtApplParam3.Name = "txtApplParam3"
        Me.txtApplParam3.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam3.TabIndex = 47
        '
        'txtApplParam2
        '
        Me.txtApplParam2.Location = New System.Drawing.Point(103, 58)
        Me.txtApplParam2.Name = "txtApplParam2"
        Me.txtApplParam2.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam2.TabIndex = 38
        '
        'txtApplParam1
        '
        Me.txtApplParam1.Location = New System.Drawing.Point(103, 32)
        Me.txtApplParam1.Name = "txtApplParam1"
        Me.txtApplParam1.Size = New System.Drawing.Size(75, 20)
        Me.txtApplParam1.TabIndex = 37
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(636, 61)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 13)
        Me.Label36.TabIndex = 70
        Me.Label36.Text = "Parameter 13"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(636, 35)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(70, 13)
        Me.Label37.TabIndex = 69
        Me.Label37.Text = "Parameter 12"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(430, 113)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(70, 13)
        Me.Label38.TabIndex = 66
        Me.Label38.Text = "Parameter 11"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(430, 87)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(70, 13)
        Me.Label39.TabIndex = 65
        Me.Label39.Text = "Parameter 10"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(430, 61)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(70, 13)
        Me.Label40.TabIndex = 62
        Me.Label40.Text = "Parameter 09"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(430, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(70, 13)
        Me.Label41.TabIndex = 61
        Me.Label41.Text = "Parameter 08"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(220, 113)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 13)
        Me.Label30.TabIndex = 58
        Me.Label30.Text = "Parameter 07"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(220, 87)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 13)
        Me.Label31.TabIndex = 57
        Me.Label31.Text = "Parameter 06"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(220, 61)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 13)
        Me.Label32.TabIndex = 54
        Me.Label32.Text = "Parameter 05"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(220, 35)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 13)
        Me.Label33.TabIndex = 53
        Me.Label33.Text = "Parameter 04"
    End Sub
End Class
