Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Label39.TabIndex = 14
        Label39.Text = "Filename"
        Button34.Location = New System.Drawing.Point(3, 49)
        Button34.Name = "Button34"
        Button34.Size = New System.Drawing.Size(87, 23)
        Button34.TabIndex = 13
        Button34.Text = "New Miniature"
        Button34.UseVisualStyleBackColor = True
        Button33.Location = New System.Drawing.Point(3, 465)
        Button33.Name = "Button33"
        Button33.Size = New System.Drawing.Size(87, 23)
        Button33.TabIndex = 12
        Button33.Text = "=> Ram"
        Button33.UseVisualStyleBackColor = True
        Button32.Location = New System.Drawing.Point(3, 165)
        Button32.Name = "Button32"
        Button32.Size = New System.Drawing.Size(87, 23)
        Button32.TabIndex = 11
        Button32.Text = "New XMM"
        Button32.UseVisualStyleBackColor = True
        Button31.Location = New System.Drawing.Point(3, 78)
        Button31.Name = "Button31"
        Button31.Size = New System.Drawing.Size(87, 23)
        Button31.TabIndex = 10
        Button31.Text = "New TinyC"
        Button31.UseVisualStyleBackColor = True
        Button30.Location = New System.Drawing.Point(3, 435)
        Button30.Name = "Button30"
        Button30.Size = New System.Drawing.Size(87, 24)
        Button30.TabIndex = 9
        Button30.Text = "=> Tiny C"
        Button30.UseVisualStyleBackColor = True
        Button29.Location = New System.Drawing.Point(3, 361)
        Button29.Name = "Button29"
        Button29.Size = New System.Drawing.Size(87, 23)
        Button29.TabIndex = 8
        Button29.Text = "BCX to C"
        Button29.UseVisualStyleBackColor = True
        Button28.Location = New System.Drawing.Point(3, 318)
        Button28.Name = "Button28"
        Button28.Size = New System.Drawing.Size(87, 23)
        Button28.TabIndex = 7
        Button28.Text = "Color"
        Button28.UseVisualStyleBackColor = True
        Button27.Location = New System.Drawing.Point(3, 390)
        Button27.Name = "Button27"
        Button27.Size = New System.Drawing.Size(87, 24)
        Button27.TabIndex = 6
        Button27.Text = "BCX - pause"
        Button27.UseVisualStyleBackColor = True
        Button26.Location = New System.Drawing.Point(3, 271)
        Button26.Name = "Button26"
        Button26.Size = New System.Drawing.Size(87, 23)
        Button26.TabIndex = 5
        Button26.Text = "Save As"
        Button26.UseVisualStyleBackColor = True
        Button25.Location = New System.Drawing.Point(3, 242)
        Button25.Name = "Button25"
        Button25.Size = New System.Drawing.Size(87, 23)
        Button25.TabIndex = 4
        Button25.Text = "Save"
        Button25.UseVisualStyleBackColor = True
        Button24.Location = New System.Drawing.Point(3, 213)
        Button24.Name = "Button24"
        Button24.Size = New System.Drawing.Size(87, 23)
        Button24.TabIndex = 3
        Button24.Text = "Open"
        Button24.UseVisualStyleBackColor = True
        Button23.Location = New System.Drawing.Point(3, 136)
        Button23.Name = "Button23"
        Button23.Size = New System.Drawing.Size(87, 23)
        Button23.TabIndex = 2
        Button23.Text = "New LMM"
        Button23.UseVisualStyleBackColor = True
        RichTextBox4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RichTextBox4.Location = New System.Drawing.Point(96, 42)
        RichTextBox4.Name = "RichTextBox4"
        RichTextBox4.Size = New System.Drawing.Size(891, 599)
        RichTextBox4.TabIndex = 1
        RichTextBox4.Text = ""
        RichTextBox4.WordWrap = False
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(15, 13)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(216, 13)
        Label36.TabIndex = 0
        Label36.Text = "Big Basic using BCX Basic to C and Catalina"
        TabPage6.Controls.Add(GroupBox14)
        TabPage6.Controls.Add(GroupBox13)
        TabPage6.Controls.Add(PictureBox99)
        TabPage6.Controls.Add(PictureBox98)
        TabPage6.Controls.Add(PictureBox97)
        TabPage6.Controls.Add(PictureBox96)
        TabPage6.Controls.Add(PictureBox95)
        TabPage6.Controls.Add(PictureBox94)
        TabPage6.Controls.Add(TextBox33)
        TabPage6.Controls.Add(Label78)
        TabPage6.Controls.Add(TextBox32)
        TabPage6.Controls.Add(Label77)
        TabPage6.Controls.Add(TextBox31)
        TabPage6.Controls.Add(Label76)
        TabPage6.Controls.Add(Label75)
        TabPage6.Controls.Add(Label74)
        TabPage6.Controls.Add(Label73)
        TabPage6.Controls.Add(Label72)
        TabPage6.Controls.Add(Label71)
        TabPage6.Controls.Add(Label70)
        TabPage6.Controls.Add(Label66)
        TabPage6.Controls.Add(Label67)
        TabPage6.Controls.Add(Label68)
        TabPage6.Controls.Add(Label69)
        TabPage6.Controls.Add(Label62)
        TabPage6.Controls.Add(Label63)
        TabPage6.Controls.Add(Label64)
        TabPage6.Controls.Add(Label65)
        TabPage6.Controls.Add(Label58)
        TabPage6.Controls.Add(Label59)
        TabPage6.Controls.Add(Label60)
        TabPage6.Controls.Add(Label61)
        TabPage6.Controls.Add(Label56)
        TabPage6.Controls.Add(Label57)
        TabPage6.Controls.Add(Label55)
        TabPage6.Controls.Add(Label54)
        TabPage6.Controls.Add(Label53)
        TabPage6.Controls.Add(PictureBox84)
        TabPage6.Controls.Add(PictureBox85)
        TabPage6.Controls.Add(PictureBox86)
        TabPage6.Controls.Add(PictureBox87)
        TabPage6.Controls.Add(PictureBox88)
        TabPage6.Controls.Add(PictureBox79)
        TabPage6.Controls.Add(PictureBox80)
        TabPage6.Controls.Add(PictureBox81)
        TabPage6.Controls.Add(PictureBox82)
        TabPage6.Controls.Add(PictureBox83)
        TabPage6.Controls.Add(PictureBox74)
        TabPage6.Controls.Add(PictureBox75)
        TabPage6.Controls.Add(PictureBox76)
        TabPage6.Controls.Add(PictureBox77)
        TabPage6.Controls.Add(PictureBox78)
        TabPage6.Controls.Add(PictureBox69)
        TabPage6.Controls.Add(PictureBox70)
        TabPage6.Controls.Add(PictureBox71)
        TabPage6.Controls.Add(PictureBox72)
        TabPage6.Controls.Add(PictureBox73)
        TabPage6.Controls.Add(PictureBox64)
        TabPage6.Controls.Add(PictureBox65)
        TabPage6.Controls.Add(PictureBox66)
        TabPage6.Controls.Add(PictureBox67)
        TabPage6.Controls.Add(PictureBox68)
        TabPage6.Controls.Add(PictureBox59)
        TabPage6.Controls.Add(PictureBox60)
        TabPage6.Controls.Add(PictureBox61)
        TabPage6.Controls.Add(PictureBox62)
        TabPage6.Controls.Add(PictureBox63)
        TabPage6.Controls.Add(PictureBox54)
        TabPage6.Controls.Add(PictureBox55)
        TabPage6.Controls.Add(PictureBox56)
        TabPage6.Controls.Add(PictureBox57)
        TabPage6.Controls.Add(PictureBox58)
        TabPage6.Controls.Add(PictureBox49)
        TabPage6.Controls.Add(PictureBox50)
        TabPage6.Controls.Add(PictureBox51)
        TabPage6.Controls.Add(PictureBox52)
        TabPage6.Controls.Add(PictureBox53)
        TabPage6.Controls.Add(PictureBox44)
        TabPage6.Controls.Add(PictureBox45)
        TabPage6.Controls.Add(PictureBox46)
        TabPage6.Controls.Add(PictureBox47)
        TabPage6.Controls.Add(PictureBox48)
        TabPage6.Controls.Add(PictureBox39)
        TabPage6.Controls.Add(PictureBox40)
        TabPage6.Controls.Add(PictureBox41)
        TabPage6.Controls.Add(PictureBox42)
        TabPage6.Controls.Add(PictureBox43)
        TabPage6.Controls.Add(PictureBox34)
        TabPage6.Controls.Add(PictureBox35)
        TabPage6.Controls.Add(PictureBox36)
        TabPage6.Controls.Add(PictureBox37)
        TabPage6.Controls.Add(PictureBox38)
        TabPage6.Controls.Add(PictureBox29)
        TabPage6.Controls.Add(PictureBox30)
        TabPage6.Controls.Add(PictureBox31)
        TabPage6.Controls.Add(PictureBox32)
        TabPage6.Controls.Add(PictureBox33)
        TabPage6.Controls.Add(Button20)
        TabPage6.Controls.Add(PictureBox24)
        TabPage6.Controls.Add(PictureBox25)
        TabPage6.Controls.Add(PictureBox26)
        TabPage6.Controls.Add(PictureBox27)
        TabPage6.Controls.Add(PictureBox28)
        TabPage6.Controls.Add(PictureBox19)
        TabPage6.Controls.Add(PictureBox20)
        TabPage6.Controls.Add(PictureBox21)
        TabPage6.Controls.Add(PictureBox22)
        TabPage6.Controls.Add(PictureBox23)
        TabPage6.Controls.Add(PictureBox14)
        TabPage6.Controls.Add(PictureBox15)
        TabPage6.Controls.Add(PictureBox16)
        TabPage6.Controls.Add(PictureBox17)
        TabPage6.Controls.Add(PictureBox18)
        TabPage6.Controls.Add(PictureBox13)
        TabPage6.Controls.Add(PictureBox12)
        TabPage6.Controls.Add(PictureBox11)
        TabPage6.Controls.Add(PictureBox10)
        TabPage6.Controls.Add(PictureBox9)
        TabPage6.Controls.Add(Label52)
        TabPage6.Controls.Add(Label51)
        TabPage6.Controls.Add(Label50)
        TabPage6.Controls.Add(PictureBox8)
        TabPage6.Controls.Add(Button9)
        TabPage6.Location = New System.Drawing.Point(4, 22)
        TabPage6.Name = "TabPage6"
        TabPage6.Padding = New System.Windows.Forms.Padding(3)
        TabPage6.Size = New System.Drawing.Size(1002, 644)
        TabPage6.TabIndex = 7
        TabPage6.Text = "Palette"
        TabPage6.UseVisualStyleBackColor = True
        GroupBox14.Controls.Add(PictureBox90)
        GroupBox14.Controls.Add(PictureBox89)
        GroupBox14.Controls.Add(Button22)
        GroupBox14.Location = New System.Drawing.Point(10, 482)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Size = New System.Drawing.Size(299, 154)
        GroupBox14.TabIndex = 192
        GroupBox14.TabStop = False
        GroupBox14.Text = "Nearest HSL"
        PictureBox90.Location = New System.Drawing.Point(153, 52)
        PictureBox90.Name = "PictureBox90"
        PictureBox90.Size = New System.Drawing.Size(128, 96)
        PictureBox90.TabIndex = 176
        PictureBox90.TabStop = False
        PictureBox89.Location = New System.Drawing.Point(19, 52)
        PictureBox89.Name = "PictureBox89"
        PictureBox89.Size = New System.Drawing.Size(128, 96)
        PictureBox89.TabIndex = 173
        PictureBox89.TabStop = False
        Button22.Location = New System.Drawing.Point(19, 21)
        Button22.Name = "Button22"
        Button22.Size = New System.Drawing.Size(105, 25)
        Button22.TabIndex = 172
        Button22.Text = "Nearest HSL"
        Button22.UseVisualStyleBackColor = True
        GroupBox13.Controls.Add(TextBox45)
        GroupBox13.Controls.Add(Label85)
        GroupBox13.Controls.Add(Label84)
        GroupBox13.Controls.Add(PictureBox103)
        GroupBox13.Controls.Add(Button40)
        GroupBox13.Controls.Add(Label83)
        GroupBox13.Controls.Add(Label82)
        GroupBox13.Controls.Add(Button39)
        GroupBox13.Controls.Add(PictureBox102)
        GroupBox13.Controls.Add(PictureBox100)
        GroupBox13.Controls.Add(PictureBox101)
        GroupBox13.Location = New System.Drawing.Point(317, 357)
        GroupBox13.Name = "GroupBox13"
        GroupBox13.Size = New System.Drawing.Size(658, 281)
        GroupBox13.TabIndex = 191
        GroupBox13.TabStop = False
        GroupBox13.Text = "Floyd-Steinberg"
        TextBox45.Location = New System.Drawing.Point(372, 253)
        TextBox45.Name = "TextBox45"
        TextBox45.Size = New System.Drawing.Size(74, 20)
        TextBox45.TabIndex = 197
        TextBox45.Text = "test.tv"
        Label85.AutoSize = True
        Label85.Location = New System.Drawing.Point(8, 27)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(42, 13)
        Label85.TabIndex = 196
        Label85.Text = "Original"
        Label84.AutoSize = True
        Label84.Location = New System.Drawing.Point(369, 30)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(45, 13)
        Label84.TabIndex = 195
        Label84.Text = "256x96 "
        PictureBox103.BackColor = System.Drawing.SystemColors.ButtonShadow
        PictureBox103.Location = New System.Drawing.Point(372, 46)
        PictureBox103.Name = "PictureBox103"
        PictureBox103.Size = New System.Drawing.Size(256, 192)
        PictureBox103.TabIndex = 194
        PictureBox103.TabStop = False
        Button40.Location = New System.Drawing.Point(163, 221)
        Button40.Name = "Button40"
        Button40.Size = New System.Drawing.Size(99, 26)
        Button40.TabIndex = 193
        Button40.Text = "Save Palette"
        Button40.UseVisualStyleBackColor = True
        Label83.AutoSize = True
        Label83.Location = New System.Drawing.Point(208, 27)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(69, 13)
        Label83.TabIndex = 192
        Label83.Text = "LMS and F-S"
        Label82.AutoSize = True
        Label82.Location = New System.Drawing.Point(5, 158)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(76, 13)
        Label82.TabIndex = 191
        Label82.Text = "Least mean sq"
        Button39.Location = New System.Drawing.Point(163, 177)
        Button39.Name = "Button39"
        Button39.Size = New System.Drawing.Size(101, 25)
        Button39.TabIndex = 186
        Button39.Text = "Floyd-Steinberg"
        Button39.UseVisualStyleBackColor = True
        PictureBox102.BackColor = System.Drawing.SystemColors.ButtonShadow
        PictureBox102.Location = New System.Drawing.Point(211, 46)
        PictureBox102.Name = "PictureBox102"
        PictureBox102.Size = New System.Drawing.Size(128, 96)
        PictureBox102.TabIndex = 190
        PictureBox102.TabStop = False
        PictureBox100.BackColor = System.Drawing.SystemColors.ButtonShadow
        PictureBox100.Location = New System.Drawing.Point(11, 46)
        PictureBox100.Name = "PictureBox100"
        PictureBox100.Size = New System.Drawing.Size(128, 96)
        PictureBox100.TabIndex = 188
        PictureBox100.TabStop = False
        PictureBox101.BackColor = System.Drawing.SystemColors.ButtonShadow
        PictureBox101.Location = New System.Drawing.Point(10, 177)
        PictureBox101.Name = "PictureBox101"
        PictureBox101.Size = New System.Drawing.Size(128, 96)
        PictureBox101.TabIndex = 189
        PictureBox101.TabStop = False
        PictureBox99.Location = New System.Drawing.Point(442, 319)
        PictureBox99.Name = "PictureBox99"
        PictureBox99.Size = New System.Drawing.Size(32, 32)
        PictureBox99.TabIndex = 187
        PictureBox99.TabStop = False
        PictureBox98.Location = New System.Drawing.Point(404, 319)
        PictureBox98.Name = "PictureBox98"
        PictureBox98.Size = New System.Drawing.Size(32, 32)
        PictureBox98.TabIndex = 185
        PictureBox98.TabStop = False
        PictureBox97.Location = New System.Drawing.Point(366, 319)
        PictureBox97.Name = "PictureBox97"
        PictureBox97.Size = New System.Drawing.Size(32, 32)
        PictureBox97.TabIndex = 184
        PictureBox97.TabStop = False
        PictureBox96.Location = New System.Drawing.Point(328, 319)
        PictureBox96.Name = "PictureBox96"
        PictureBox96.Size = New System.Drawing.Size(32, 32)
        PictureBox96.TabIndex = 183
        PictureBox96.TabStop = False
        PictureBox95.Location = New System.Drawing.Point(290, 319)
        PictureBox95.Name = "PictureBox95"
        PictureBox95.Size = New System.Drawing.Size(32, 32)
        PictureBox95.TabIndex = 182
        PictureBox95.TabStop = False
        PictureBox94.Location = New System.Drawing.Point(252, 319)
        PictureBox94.Name = "PictureBox94"
        PictureBox94.Size = New System.Drawing.Size(32, 32)
        PictureBox94.TabIndex = 181
        PictureBox94.TabStop = False
        TextBox33.Location = New System.Drawing.Point(105, 444)
        TextBox33.Name = "TextBox33"
        TextBox33.Size = New System.Drawing.Size(97, 20)
        TextBox33.TabIndex = 180
        TextBox33.Text = "giraffe.tv"
        Label78.AutoSize = True
        Label78.Location = New System.Drawing.Point(10, 447)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(89, 13)
        Label78.TabIndex = 179
        Label78.Text = "Destination name"
        TextBox32.Location = New System.Drawing.Point(105, 417)
        TextBox32.Name = "TextBox32"
        TextBox32.Size = New System.Drawing.Size(97, 20)
        TextBox32.TabIndex = 178
        TextBox32.Text = "giraffe128.bmp"
        Label77.AutoSize = True
        Label77.Location = New System.Drawing.Point(10, 420)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(70, 13)
        Label77.TabIndex = 177
        Label77.Text = "Source name"
        TextBox31.Location = New System.Drawing.Point(105, 390)
        TextBox31.Name = "TextBox31"
        TextBox31.Size = New System.Drawing.Size(204, 20)
        TextBox31.TabIndex = 175
        TextBox31.Text = "c:\propeller\icons\"
        Label76.AutoSize = True
        Label76.Location = New System.Drawing.Point(6, 390)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(84, 13)
        Label76.TabIndex = 174
        Label76.Text = "Source directory"
        Label75.AutoSize = True
        Label75.Location = New System.Drawing.Point(686, 276)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(42, 13)
        Label75.TabIndex = 171
        Label75.Text = "L = 1/6"
        Label74.AutoSize = True
        Label74.Location = New System.Drawing.Point(685, 238)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(42, 13)
        Label74.TabIndex = 170
        Label74.Text = "L = 2/6"
        Label73.AutoSize = True
        Label73.Location = New System.Drawing.Point(686, 200)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(42, 13)
        Label73.TabIndex = 169
        Label73.Text = "L = 3/6"
        Label72.AutoSize = True
        Label72.Location = New System.Drawing.Point(686, 161)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(42, 13)
        Label72.TabIndex = 168
        Label72.Text = "L = 4/6"
        Label71.AutoSize = True
        Label71.Location = New System.Drawing.Point(685, 119)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(42, 13)
        Label71.TabIndex = 167
        Label71.Text = "L = 5/6"
        Label70.AutoSize = True
        Label70.Location = New System.Drawing.Point(416, 60)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(82, 13)
        Label70.TabIndex = 166
        Label70.Text = "Saturation = 0.7"
        Label66.AutoSize = True
        Label66.Location = New System.Drawing.Point(628, 88)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(28, 13)
        Label66.TabIndex = 165
        Label66.Text = "12.5"
        Label67.AutoSize = True
        Label67.Location = New System.Drawing.Point(592, 88)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(28, 13)
        Label67.TabIndex = 164
        Label67.Text = "13.5"
        Label68.AutoSize = True
        Label68.Location = New System.Drawing.Point(551, 88)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(28, 13)
        Label68.TabIndex = 163
        Label68.Text = "14.5"
        Label69.AutoSize = True
        Label69.Location = New System.Drawing.Point(515, 88)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(28, 13)
        Label69.TabIndex = 162
        Label69.Text = "15.5"
        Label62.AutoSize = True
        Label62.Location = New System.Drawing.Point(476, 88)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(22, 13)
        Label62.TabIndex = 161
        Label62.Text = "0.5"
        Label63.AutoSize = True
        Label63.Location = New System.Drawing.Point(440, 88)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(22, 13)
        Label63.TabIndex = 160
        Label63.Text = "1.5"
        Label64.AutoSize = True
        Label64.Location = New System.Drawing.Point(399, 88)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(22, 13)
        Label64.TabIndex = 159
        Label64.Text = "2.5"
        Label65.AutoSize = True
        Label65.Location = New System.Drawing.Point(363, 88)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(22, 13)
        Label65.TabIndex = 158
        Label65.Text = "3.5"
        Label58.AutoSize = True
        Label58.Location = New System.Drawing.Point(324, 88)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(22, 13)
        Label58.TabIndex = 157
        Label58.Text = "4.5"
        Label59.AutoSize = True
        Label59.Location = New System.Drawing.Point(288, 88)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(22, 13)
        Label59.TabIndex = 156
        Label59.Text = "5.5"
        Label60.AutoSize = True
        Label60.Location = New System.Drawing.Point(247, 88)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(22, 13)
        Label60.TabIndex = 155
        Label60.Text = "6.5"
        Label61.AutoSize = True
        Label61.Location = New System.Drawing.Point(211, 88)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(22, 13)
        Label61.TabIndex = 154
        Label61.Text = "7.5"
        Label56.AutoSize = True
        Label56.Location = New System.Drawing.Point(171, 88)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(22, 13)
        Label56.TabIndex = 153
        Label56.Text = "8.5"
        Label57.AutoSize = True
        Label57.Location = New System.Drawing.Point(135, 88)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(22, 13)
        Label57.TabIndex = 152
        Label57.Text = "9.5"
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(94, 88)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(28, 13)
        Label55.TabIndex = 151
        Label55.Text = "10.5"
        Label54.AutoSize = True
        Label54.Location = New System.Drawing.Point(668, 88)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(115, 13)
        Label54.TabIndex = 150
        Label54.Text = "Hue as a fraction of 16"
        Label53.AutoSize = True
        Label53.Location = New System.Drawing.Point(58, 88)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(28, 13)
        Label53.TabIndex = 149
        Label53.Text = "11.5"
        PictureBox84.Location = New System.Drawing.Point(632, 266)
        PictureBox84.Name = "PictureBox84"
        PictureBox84.Size = New System.Drawing.Size(32, 32)
        PictureBox84.TabIndex = 148
        PictureBox84.TabStop = False
        PictureBox85.Location = New System.Drawing.Point(632, 228)
        PictureBox85.Name = "PictureBox85"
        PictureBox85.Size = New System.Drawing.Size(32, 32)
        PictureBox85.TabIndex = 147
        PictureBox85.TabStop = False
        PictureBox86.Location = New System.Drawing.Point(632, 190)
        PictureBox86.Name = "PictureBox86"
        PictureBox86.Size = New System.Drawing.Size(32, 32)
        PictureBox86.TabIndex = 146
        PictureBox86.TabStop = False
        PictureBox87.Location = New System.Drawing.Point(632, 152)
        PictureBox87.Name = "PictureBox87"
        PictureBox87.Size = New System.Drawing.Size(32, 32)
        PictureBox87.TabIndex = 145
        PictureBox87.TabStop = False
        PictureBox88.Location = New System.Drawing.Point(632, 114)
        PictureBox88.Name = "PictureBox88"
        PictureBox88.Size = New System.Drawing.Size(32, 32)
        PictureBox88.TabIndex = 144
        PictureBox88.TabStop = False
        PictureBox79.Location = New System.Drawing.Point(594, 266)
        PictureBox79.Name = "PictureBox79"
        PictureBox79.Size = New System.Drawing.Size(32, 32)
        PictureBox79.TabIndex = 143
        PictureBox79.TabStop = False
        PictureBox80.Location = New System.Drawing.Point(594, 228)
        PictureBox80.Name = "PictureBox80"
        PictureBox80.Size = New System.Drawing.Size(32, 32)
        PictureBox80.TabIndex = 142
        PictureBox80.TabStop = False
        PictureBox81.Location = New System.Drawing.Point(594, 190)
        PictureBox81.Name = "PictureBox81"
        PictureBox81.Size = New System.Drawing.Size(32, 32)
        PictureBox81.TabIndex = 141
        PictureBox81.TabStop = False
        PictureBox82.Location = New System.Drawing.Point(594, 152)
        PictureBox82.Name = "PictureBox82"
        PictureBox82.Size = New System.Drawing.Size(32, 32)
        PictureBox82.TabIndex = 140
        PictureBox82.TabStop = False
        PictureBox83.Location = New System.Drawing.Point(594, 114)
        PictureBox83.Name = "PictureBox83"
        PictureBox83.Size = New System.Drawing.Size(32, 32)
        PictureBox83.TabIndex = 139
        PictureBox83.TabStop = False
        PictureBox74.Location = New System.Drawing.Point(556, 266)
        PictureBox74.Name = "PictureBox74"
        PictureBox74.Size = New System.Drawing.Size(32, 32)
        PictureBox74.TabIndex = 138
        PictureBox74.TabStop = False
        PictureBox75.Location = New System.Drawing.Point(556, 228)
        PictureBox75.Name = "PictureBox75"
        PictureBox75.Size = New System.Drawing.Size(32, 32)
        PictureBox75.TabIndex = 137
        PictureBox75.TabStop = False
        PictureBox76.Location = New System.Drawing.Point(556, 190)
        PictureBox76.Name = "PictureBox76"
        PictureBox76.Size = New System.Drawing.Size(32, 32)
        PictureBox76.TabIndex = 136
        PictureBox76.TabStop = False
        PictureBox77.Location = New System.Drawing.Point(556, 152)
        PictureBox77.Name = "PictureBox77"
        PictureBox77.Size = New System.Drawing.Size(32, 32)
        PictureBox77.TabIndex = 135
        PictureBox77.TabStop = False
        PictureBox78.Location = New System.Drawing.Point(556, 114)
        PictureBox78.Name = "PictureBox78"
        PictureBox78.Size = New System.Drawing.Size(32, 32)
        PictureBox78.TabIndex = 134
        PictureBox78.TabStop = False
        PictureBox69.Location = New System.Drawing.Point(518, 266)
        PictureBox69.Name = "PictureBox69"
        PictureBox69.Size = New System.Drawing.Size(32, 32)
        PictureBox69.TabIndex = 133
        PictureBox69.TabStop = False
        PictureBox70.Location = New System.Drawing.Point(518, 228)
        PictureBox70.Name = "PictureBox70"
        PictureBox70.Size = New System.Drawing.Size(32, 32)
        PictureBox70.TabIndex = 132
        PictureBox70.TabStop = False
        PictureBox71.Location = New System.Drawing.Point(518, 190)
        PictureBox71.Name = "PictureBox71"
        PictureBox71.Size = New System.Drawing.Size(32, 32)
        PictureBox71.TabIndex = 131
        PictureBox71.TabStop = False
        PictureBox72.Location = New System.Drawing.Point(518, 152)
        PictureBox72.Name = "PictureBox72"
        PictureBox72.Size = New System.Drawing.Size(32, 32)
        PictureBox72.TabIndex = 130
        PictureBox72.TabStop = False
        PictureBox73.Location = New System.Drawing.Point(518, 114)
        PictureBox73.Name = "PictureBox73"
        PictureBox73.Size = New System.Drawing.Size(32, 32)
        PictureBox73.TabIndex = 129
        PictureBox73.TabStop = False
        PictureBox64.Location = New System.Drawing.Point(480, 266)
        PictureBox64.Name = "PictureBox64"
        PictureBox64.Size = New System.Drawing.Size(32, 32)
        PictureBox64.TabIndex = 128
        PictureBox64.TabStop = False
        PictureBox65.Location = New System.Drawing.Point(480, 228)
        PictureBox65.Name = "PictureBox65"
        PictureBox65.Size = New System.Drawing.Size(32, 32)
        PictureBox65.TabIndex = 127
        PictureBox65.TabStop = False
        PictureBox66.Location = New System.Drawing.Point(480, 190)
        PictureBox66.Name = "PictureBox66"
        PictureBox66.Size = New System.Drawing.Size(32, 32)
        PictureBox66.TabIndex = 126
        PictureBox66.TabStop = False
        PictureBox67.Location = New System.Drawing.Point(480, 152)
        PictureBox67.Name = "PictureBox67"
        PictureBox67.Size = New System.Drawing.Size(32, 32)
        PictureBox67.TabIndex = 125
        PictureBox67.TabStop = False
        PictureBox68.Location = New System.Drawing.Point(480, 114)
        PictureBox68.Name = "PictureBox68"
        PictureBox68.Size = New System.Drawing.Size(32, 32)
        PictureBox68.TabIndex = 124
        PictureBox68.TabStop = False
        PictureBox59.Location = New System.Drawing.Point(442, 266)
        PictureBox59.Name = "PictureBox59"
        PictureBox59.Size = New System.Drawing.Size(32, 32)
        PictureBox59.TabIndex = 123
        PictureBox59.TabStop = False
        PictureBox60.Location = New System.Drawing.Point(442, 228)
        PictureBox60.Name = "PictureBox60"
        PictureBox60.Size = New System.Drawing.Size(32, 32)
        PictureBox60.TabIndex = 122
        PictureBox60.TabStop = False
        PictureBox61.Location = New System.Drawing.Point(442, 190)
        PictureBox61.Name = "PictureBox61"
        PictureBox61.Size = New System.Drawing.Size(32, 32)
        PictureBox61.TabIndex = 121
        PictureBox61.TabStop = False
        PictureBox62.Location = New System.Drawing.Point(442, 152)
        PictureBox62.Name = "PictureBox62"
        PictureBox62.Size = New System.Drawing.Size(32, 32)
        PictureBox62.TabIndex = 120
        PictureBox62.TabStop = False
        PictureBox63.Location = New System.Drawing.Point(442, 114)
        PictureBox63.Name = "PictureBox63"
        PictureBox63.Size = New System.Drawing.Size(32, 32)
        PictureBox63.TabIndex = 119
        PictureBox63.TabStop = False
        PictureBox54.Location = New System.Drawing.Point(404, 266)
        PictureBox54.Name = "PictureBox54"
        PictureBox54.Size = New System.Drawing.Size(32, 32)
        PictureBox54.TabIndex = 118
        PictureBox54.TabStop = False
        PictureBox55.Location = New System.Drawing.Point(404, 228)
        PictureBox55.Name = "PictureBox55"
        PictureBox55.Size = New System.Drawing.Size(32, 32)
        PictureBox55.TabIndex = 117
        PictureBox55.TabStop = False
        PictureBox56.Location = New System.Drawing.Point(404, 190)
        PictureBox56.Name = "PictureBox56"
        PictureBox56.Size = New System.Drawing.Size(32, 32)
        PictureBox56.TabIndex = 116
        PictureBox56.TabStop = False
        PictureBox57.Location = New System.Drawing.Point(404, 152)
        PictureBox57.Name = "PictureBox57"
        PictureBox57.Size = New System.Drawing.Size(32, 32)
        PictureBox57.TabIndex = 115
        PictureBox57.TabStop = False
        PictureBox58.Location = New System.Drawing.Point(404, 114)
        PictureBox58.Name = "PictureBox58"
        PictureBox58.Size = New System.Drawing.Size(32, 32)
        PictureBox58.TabIndex = 114
        PictureBox58.TabStop = False
        PictureBox49.Location = New System.Drawing.Point(366, 266)
        PictureBox49.Name = "PictureBox49"
        PictureBox49.Size = New System.Drawing.Size(32, 32)
        PictureBox49.TabIndex = 113
        PictureBox49.TabStop = False
        PictureBox50.Location = New System.Drawing.Point(366, 228)
        PictureBox50.Name = "PictureBox50"
        PictureBox50.Size = New System.Drawing.Size(32, 32)
        PictureBox50.TabIndex = 112
        PictureBox50.TabStop = False
        PictureBox51.Location = New System.Drawing.Point(366, 190)
        PictureBox51.Name = "PictureBox51"
        PictureBox51.Size = New System.Drawing.Size(32, 32)
        PictureBox51.TabIndex = 111
        PictureBox51.TabStop = False
        PictureBox52.Location = New System.Drawing.Point(366, 152)
        PictureBox52.Name = "PictureBox52"
        PictureBox52.Size = New System.Drawing.Size(32, 32)
        PictureBox52.TabIndex = 110
        PictureBox52.TabStop = False
        PictureBox53.Location = New System.Drawing.Point(366, 114)
        PictureBox53.Name = "PictureBox53"
        PictureBox53.Size = New System.Drawing.Size(32, 32)
        PictureBox53.TabIndex = 109
        PictureBox53.TabStop = False
        PictureBox44.Location = New System.Drawing.Point(328, 266)
        PictureBox44.Name = "PictureBox44"
        PictureBox44.Size = New System.Drawing.Size(32, 32)
        PictureBox44.TabIndex = 108
        PictureBox44.TabStop = False
        PictureBox45.Location = New System.Drawing.Point(328, 228)
        PictureBox45.Name = "PictureBox45"
        PictureBox45.Size = New System.Drawing.Size(32, 32)
        PictureBox45.TabIndex = 107
        PictureBox45.TabStop = False
        PictureBox46.Location = New System.Drawing.Point(328, 190)
        PictureBox46.Name = "PictureBox46"
        PictureBox46.Size = New System.Drawing.Size(32, 32)
        PictureBox46.TabIndex = 106
        PictureBox46.TabStop = False
        PictureBox47.Location = New System.Drawing.Point(328, 152)
        PictureBox47.Name = "PictureBox47"
        PictureBox47.Size = New System.Drawing.Size(32, 32)
        PictureBox47.TabIndex = 105
        PictureBox47.TabStop = False
        PictureBox48.Location = New System.Drawing.Point(328, 114)
        PictureBox48.Name = "PictureBox48"
        PictureBox48.Size = New System.Drawing.Size(32, 32)
        PictureBox48.TabIndex = 104
        PictureBox48.TabStop = False
        PictureBox39.Location = New System.Drawing.Point(290, 266)
        PictureBox39.Name = "PictureBox39"
        PictureBox39.Size = New System.Drawing.Size(32, 32)
        PictureBox39.TabIndex = 103
        PictureBox39.TabStop = False
        PictureBox40.Location = New System.Drawing.Point(290, 228)
        PictureBox40.Name = "PictureBox40"
        PictureBox40.Size = New System.Drawing.Size(32, 32)
        PictureBox40.TabIndex = 102
        PictureBox40.TabStop = False
        PictureBox41.Location = New System.Drawing.Point(290, 190)
        PictureBox41.Name = "PictureBox41"
        PictureBox41.Size = New System.Drawing.Size(32, 32)
        PictureBox41.TabIndex = 101
        PictureBox41.TabStop = False
        PictureBox42.Location = New System.Drawing.Point(290, 152)
        PictureBox42.Name = "PictureBox42"
        PictureBox42.Size = New System.Drawing.Size(32, 32)
        PictureBox42.TabIndex = 100
        PictureBox42.TabStop = False
        PictureBox43.Location = New System.Drawing.Point(290, 114)
        PictureBox43.Name = "PictureBox43"
        PictureBox43.Size = New System.Drawing.Size(32, 32)
        PictureBox43.TabIndex = 99
        PictureBox43.TabStop = False
        PictureBox34.Location = New System.Drawing.Point(252, 266)
        PictureBox34.Name = "PictureBox34"
        PictureBox34.Size = New System.Drawing.Size(32, 32)
        PictureBox34.TabIndex = 98
        PictureBox34.TabStop = False
        PictureBox35.Location = New System.Drawing.Point(252, 228)
        PictureBox35.Name = "PictureBox35"
        PictureBox35.Size = New System.Drawing.Size(32, 32)
        PictureBox35.TabIndex = 97
        PictureBox35.TabStop = False
        PictureBox36.Location = New System.Drawing.Point(252, 190)
        PictureBox36.Name = "PictureBox36"
        PictureBox36.Size = New System.Drawing.Size(32, 32)
        PictureBox36.TabIndex = 96
        PictureBox36.TabStop = False
        PictureBox37.Location = New System.Drawing.Point(252, 152)
        PictureBox37.Name = "PictureBox37"
        PictureBox37.Size = New System.Drawing.Size(32, 32)
        PictureBox37.TabIndex = 95
        PictureBox37.TabStop = False
        PictureBox38.Location = New System.Drawing.Point(252, 114)
        PictureBox38.Name = "PictureBox38"
        PictureBox38.Size = New System.Drawing.Size(32, 32)
        PictureBox38.TabIndex = 94
        PictureBox38.TabStop = False
        PictureBox29.Location = New System.Drawing.Point(214, 266)
        PictureBox29.Name = "PictureBox29"
        PictureBox29.Size = New System.Drawing.Size(32, 32)
        PictureBox29.TabIndex = 93
        PictureBox29.TabStop = False
        PictureBox30.Location = New System.Drawing.Point(214, 228)
        PictureBox30.Name = "PictureBox30"
        PictureBox30.Size = New System.Drawing.Size(32, 32)
        PictureBox30.TabIndex = 92
        PictureBox30.TabStop = False
        PictureBox31.Location = New System.Drawing.Point(214, 190)
        PictureBox31.Name = "PictureBox31"
        PictureBox31.Size = New System.Drawing.Size(32, 32)
        PictureBox31.TabIndex = 91
        PictureBox31.TabStop = False
        PictureBox32.Location = New System.Drawing.Point(214, 152)
        PictureBox32.Name = "PictureBox32"
        PictureBox32.Size = New System.Drawing.Size(32, 32)
        PictureBox32.TabIndex = 90
        PictureBox32.TabStop = False
        PictureBox33.Location = New System.Drawing.Point(214, 114)
        PictureBox33.Name = "PictureBox33"
        PictureBox33.Size = New System.Drawing.Size(32, 32)
        PictureBox33.TabIndex = 89
        PictureBox33.TabStop = False
        Button20.Location = New System.Drawing.Point(53, 319)
        Button20.Name = "Button20"
        Button20.Size = New System.Drawing.Size(69, 25)
        Button20.TabIndex = 88
        Button20.Text = "Palette"
        Button20.UseVisualStyleBackColor = True
        PictureBox24.Location = New System.Drawing.Point(176, 266)
        PictureBox24.Name = "PictureBox24"
        PictureBox24.Size = New System.Drawing.Size(32, 32)
        PictureBox24.TabIndex = 27
        PictureBox24.TabStop = False
        PictureBox25.Location = New System.Drawing.Point(176, 228)
        PictureBox25.Name = "PictureBox25"
        PictureBox25.Size = New System.Drawing.Size(32, 32)
        PictureBox25.TabIndex = 26
        PictureBox25.TabStop = False
        PictureBox26.Location = New System.Drawing.Point(176, 190)
        PictureBox26.Name = "PictureBox26"
        PictureBox26.Size = New System.Drawing.Size(32, 32)
        PictureBox26.TabIndex = 25
        PictureBox26.TabStop = False
        PictureBox27.Location = New System.Drawing.Point(176, 152)
        PictureBox27.Name = "PictureBox27"
        PictureBox27.Size = New System.Drawing.Size(32, 32)
        PictureBox27.TabIndex = 24
        PictureBox27.TabStop = False
        PictureBox28.Location = New System.Drawing.Point(176, 114)
        PictureBox28.Name = "PictureBox28"
        PictureBox28.Size = New System.Drawing.Size(32, 32)
        PictureBox28.TabIndex = 23
        PictureBox28.TabStop = False
        PictureBox19.Location = New System.Drawing.Point(138, 266)
        PictureBox19.Name = "PictureBox19"
        PictureBox19.Size = New System.Drawing.Size(32, 32)
        PictureBox19.TabIndex = 22
        PictureBox19.TabStop = False
        PictureBox20.Location = New System.Drawing.Point(138, 228)
        PictureBox20.Name = "PictureBox20"
        PictureBox20.Size = New System.Drawing.Size(32, 32)
        PictureBox20.TabIndex = 21
        PictureBox20.TabStop = False
        PictureBox21.Location = New System.Drawing.Point(138, 190)
        PictureBox21.Name = "PictureBox21"
        PictureBox21.Size = New System.Drawing.Size(32, 32)
        PictureBox21.TabIndex = 20
        PictureBox21.TabStop = False
        PictureBox22.Location = New System.Drawing.Point(138, 152)
        PictureBox22.Name = "PictureBox22"
    End Sub

End Class
