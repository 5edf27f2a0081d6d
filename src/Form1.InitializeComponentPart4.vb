Imports System.IO
Imports System.IO.Ports
Imports System.IO.File
Imports System.Drawing.Color
Imports Microsoft.Win32.SafeHandles

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PictureBox22.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox22.TabIndex = 19
        Me.PictureBox22.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Location = New System.Drawing.Point(138, 114)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox23.TabIndex = 18
        Me.PictureBox23.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(97, 266)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox14.TabIndex = 17
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(97, 228)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox15.TabIndex = 16
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Location = New System.Drawing.Point(97, 190)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox16.TabIndex = 15
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Location = New System.Drawing.Point(97, 152)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox17.TabIndex = 14
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Location = New System.Drawing.Point(97, 114)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox18.TabIndex = 13
        Me.PictureBox18.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(54, 114)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox13.TabIndex = 12
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(54, 152)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox12.TabIndex = 11
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(54, 190)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox11.TabIndex = 10
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(54, 228)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox10.TabIndex = 9
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(54, 266)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox9.TabIndex = 8
        Me.PictureBox9.TabStop = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(255, 35)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(28, 13)
        Me.Label52.TabIndex = 7
        Me.Label52.Text = "Blue"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(255, 22)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(36, 13)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "Green"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(255, 9)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(27, 13)
        Me.Label50.TabIndex = 5
        Me.Label50.Text = "Red"
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(148, 21)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(74, 37)
        Me.PictureBox8.TabIndex = 4
        Me.PictureBox8.TabStop = False
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(54, 21)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 37)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Color picker"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox16)
        Me.TabPage8.Controls.Add(Me.Label97)
        Me.TabPage8.Controls.Add(Me.Label96)
        Me.TabPage8.Controls.Add(Me.TextBox52)
        Me.TabPage8.Controls.Add(Me.Label95)
        Me.TabPage8.Controls.Add(Me.PictureBox106)
        Me.TabPage8.Controls.Add(Me.GroupBox15)
        Me.TabPage8.Controls.Add(Me.Button42)
        Me.TabPage8.Controls.Add(Me.TextBox47)
        Me.TabPage8.Controls.Add(Me.Label89)
        Me.TabPage8.Controls.Add(Me.Label88)
        Me.TabPage8.Controls.Add(Me.TextBox46)
        Me.TabPage8.Controls.Add(Me.PictureBox105)
        Me.TabPage8.Controls.Add(Me.PictureBox104)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1002, 644)
        Me.TabPage8.TabIndex = 8
        Me.TabPage8.Text = "Hi Res TV"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label105)
        Me.GroupBox16.Controls.Add(Me.Label104)
        Me.GroupBox16.Controls.Add(Me.Button43)
        Me.GroupBox16.Controls.Add(Me.TextBox56)
        Me.GroupBox16.Controls.Add(Me.Label103)
        Me.GroupBox16.Controls.Add(Me.TextBox55)
        Me.GroupBox16.Controls.Add(Me.Label102)
        Me.GroupBox16.Controls.Add(Me.TextBox54)
        Me.GroupBox16.Controls.Add(Me.Label101)
        Me.GroupBox16.Controls.Add(Me.Label100)
        Me.GroupBox16.Controls.Add(Me.TextBox53)
        Me.GroupBox16.Controls.Add(Me.Label99)
        Me.GroupBox16.Location = New System.Drawing.Point(629, 524)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(367, 117)
        Me.GroupBox16.TabIndex = 18
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Movie"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(209, 98)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(76, 13)
        Me.Label105.TabIndex = 34
        Me.Label105.Text = "Skip alt frames"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(317, 98)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(44, 13)
        Me.Label104.TabIndex = 33
        Me.Label104.Text = "Counter"
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(247, 61)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(91, 31)
        Me.Button43.TabIndex = 32
        Me.Button43.Text = "Create movie"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(248, 32)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(90, 20)
        Me.TextBox56.TabIndex = 31
        Me.TextBox56.Text = "matrix2.tvm"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(198, 35)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(44, 13)
        Me.Label103.TabIndex = 30
        Me.Label103.Text = "Save to"
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(102, 83)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(90, 20)
        Me.TextBox55.TabIndex = 29
        Me.TextBox55.Text = "0472"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(6, 90)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(81, 13)
        Me.Label102.TabIndex = 28
        Me.Label102.Text = "Last file number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(102, 58)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(90, 20)
        Me.TextBox54.TabIndex = 27
        Me.TextBox54.Text = "0001"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(6, 61)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(80, 13)
        Me.Label101.TabIndex = 26
        Me.Label101.Text = "First file number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(6, 35)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(89, 13)
        Me.Label100.TabIndex = 25
        Me.Label100.Text = "Bitmap root name"
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(102, 32)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(90, 20)
        Me.TextBox53.TabIndex = 25
        Me.TextBox53.Text = "matrix_"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(6, 16)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(136, 13)
        Me.Label99.TabIndex = 0
        Me.Label99.Text = "Use source directory on left"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(550, 277)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(78, 13)
        Me.Label97.TabIndex = 17
        Me.Label97.Text = "Cropped image"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(476, 466)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(48, 13)
        Me.Label96.TabIndex = 16
        Me.Label96.Text = "256x192"
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(98, 618)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(136, 20)
        Me.TextBox52.TabIndex = 15
        Me.TextBox52.Text = "test.tv"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(8, 621)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(60, 13)
        Me.Label95.TabIndex = 14
        Me.Label95.Text = "Destination"
        '
        'PictureBox106
        '
        Me.PictureBox106.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.PictureBox106.Location = New System.Drawing.Point(553, 315)
        Me.PictureBox106.Name = "PictureBox106"
        Me.PictureBox106.Size = New System.Drawing.Size(221, 188)
        Me.PictureBox106.TabIndex = 13
        Me.PictureBox106.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label98)
        Me.GroupBox15.Controls.Add(Me.Label93)
        Me.GroupBox15.Controls.Add(Me.Label94)
        Me.GroupBox15.Controls.Add(Me.Label92)
        Me.GroupBox15.Controls.Add(Me.TextBox51)
        Me.GroupBox15.Controls.Add(Me.TextBox50)
        Me.GroupBox15.Controls.Add(Me.Label91)
        Me.GroupBox15.Controls.Add(Me.Label90)
        Me.GroupBox15.Controls.Add(Me.TextBox49)
        Me.GroupBox15.Controls.Add(Me.Label87)
        Me.GroupBox15.Controls.Add(Me.TextBox48)
        Me.GroupBox15.Controls.Add(Me.Label86)
        Me.GroupBox15.Location = New System.Drawing.Point(291, 524)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(332, 117)
        Me.GroupBox15.TabIndex = 12
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Crop"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(173, 67)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(101, 13)
        Me.Label98.TabIndex = 24
        Me.Label98.Text = "Test with circle.bmp"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(89, 90)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(199, 13)
        Me.Label93.TabIndex = 23
        Me.Label93.Text = "Adjust width, height adjusts automatically"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(47, 25)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(210, 13)
        Me.Label94.TabIndex = 22
        Me.Label94.Text = "adjust values so centred and no black bars"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(173, 49)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(132, 13)
        Me.Label92.TabIndex = 20
        Me.Label92.Text = "Ratio 1.51 scales correctly"
        '
        'TextBox51
        '
        Me.TextBox51.Enabled = False
        Me.TextBox51.Location = New System.Drawing.Point(117, 67)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(40, 20)
        Me.TextBox51.TabIndex = 19
        Me.TextBox51.Text = "169"
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(117, 42)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(40, 20)
        Me.TextBox50.TabIndex = 18
        Me.TextBox50.Text = "305"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(76, 67)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(38, 13)
        Me.Label91.TabIndex = 17
        Me.Label91.Text = "Height"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(76, 45)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(35, 13)
        Me.Label90.TabIndex = 16
        Me.Label90.Text = "Width"
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(38, 67)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(32, 20)
        Me.TextBox49.TabIndex = 15
        Me.TextBox49.Text = "45"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(6, 67)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(33, 13)
        Me.Label87.TabIndex = 14
        Me.Label87.Text = "TopY"
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(38, 42)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(32, 20)
        Me.TextBox48.TabIndex = 13
        Me.TextBox48.Text = "30"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(6, 45)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(33, 13)
        Me.Label86.TabIndex = 11
        Me.Label86.Text = "TopX"
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(16, 524)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(76, 21)
        Me.Button42.TabIndex = 9
        Me.Button42.Text = "Single file"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(98, 594)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(136, 20)
        Me.TextBox47.TabIndex = 8
        Me.TextBox47.Text = "matrix_0001.bmp"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(8, 597)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(57, 13)
        Me.Label89.TabIndex = 7
        Me.Label89.Text = "Source file"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(8, 565)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(84, 13)
        Me.Label88.TabIndex = 6
        Me.Label88.Text = "Source directory"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(98, 562)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(136, 20)
        Me.TextBox46.TabIndex = 5
        Me.TextBox46.Text = "h:\propmovies\matrix\"
        '
        'PictureBox105
        '
        Me.PictureBox105.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.PictureBox105.Location = New System.Drawing.Point(553, 6)
        Me.PictureBox105.Name = "PictureBox105"
        Me.PictureBox105.Size = New System.Drawing.Size(409, 247)
        Me.PictureBox105.TabIndex = 1
        Me.PictureBox105.TabStop = False
        '
        'PictureBox104
        '
        Me.PictureBox104.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.PictureBox104.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox104.Name = "PictureBox104"
        Me.PictureBox104.Size = New System.Drawing.Size(512, 419)
        Me.PictureBox104.TabIndex = 0
        Me.PictureBox104.TabStop = False
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.PictureBox109)
        Me.TabPage9.Controls.Add(Me.PictureBox108)
        Me.TabPage9.Controls.Add(Me.Button44)
        Me.TabPage9.Controls.Add(Me.Label106)
        Me.TabPage9.Controls.Add(Me.TextBox57)
        Me.TabPage9.Controls.Add(Me.PictureBox107)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1002, 644)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = "16 Color"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'PictureBox109
        '
        Me.PictureBox109.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.PictureBox109.Location = New System.Drawing.Point(27, 299)
        Me.PictureBox109.Name = "PictureBox109"
        Me.PictureBox109.Size = New System.Drawing.Size(256, 192)
        Me.PictureBox109.TabIndex = 5
        Me.PictureBox109.TabStop = False
        '
        'PictureBox108
        '
        Me.PictureBox108.Image = CType(resources.GetObject("PictureBox108.Image"), System.Drawing.Image)
        Me.PictureBox108.InitialImage = Nothing
        Me.PictureBox108.Location = New System.Drawing.Point(344, 27)
        Me.PictureBox108.Name = "PictureBox108"
        Me.PictureBox108.Size = New System.Drawing.Size(216, 277)
        Me.PictureBox108.TabIndex = 4
        Me.PictureBox108.TabStop = False
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(41, 259)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(100, 23)
        Me.Button44.TabIndex = 3
        Me.Button44.Text = "Floyd Steinberg"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(24, 236)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(49, 13)
        Me.Label106.TabIndex = 2
        Me.Label106.Text = "Filename"
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(79, 233)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(214, 20)
        Me.TextBox57.TabIndex = 1
        Me.TextBox57.Text = "c:\propeller\icons\giraffe256192.bmp"
        '
        'PictureBox107
        '
        Me.PictureBox107.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBox107.Location = New System.Drawing.Point(27, 20)
        Me.PictureBox107.Name = "PictureBox107"
        Me.PictureBox107.Size = New System.Drawing.Size(256, 192)
        Me.PictureBox107.TabIndex = 0
        Me.PictureBox107.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(507, 31)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(27, 13)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "Size"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(554, 31)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(73, 13)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "Command line"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.TextBox58)
        Me.TabPage10.Controls.Add(Me.Button45)
        Me.TabPage10.Controls.Add(Me.PictureBox111)
        Me.TabPage10.Controls.Add(Me.PictureBox110)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(1002, 644)
        Me.TabPage10.TabIndex = 10
        Me.TabPage10.Text = "Large FS"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'PictureBox110
        '
        Me.PictureBox110.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBox110.Location = New System.Drawing.Point(32, 23)
        Me.PictureBox110.Name = "PictureBox110"
        Me.PictureBox110.Size = New System.Drawing.Size(320, 240)
        Me.PictureBox110.TabIndex = 0
        Me.PictureBox110.TabStop = False
        '
        'PictureBox111
        '
        Me.PictureBox111.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.PictureBox111.Location = New System.Drawing.Point(32, 339)
        Me.PictureBox111.Name = "PictureBox111"
        Me.PictureBox111.Size = New System.Drawing.Size(320, 240)
        Me.PictureBox111.TabIndex = 1
        Me.PictureBox111.TabStop = False
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(32, 280)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(118, 26)
        Me.Button45.TabIndex = 2
        Me.Button45.Text = "Floyd Steinberg 86"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(187, 282)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(216, 20)
        Me.TextBox58.TabIndex = 3
        Me.TextBox58.Text = "c:\propeller\icons\monet320.bmp"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 732)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Catalina"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.PictureBox93, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.PictureBox92, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.PictureBox91, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        CType(Me.PictureBox90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox89, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.PictureBox103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.PictureBox106, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.PictureBox105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox104, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.PictureBox109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox107, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.PictureBox110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox111, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
