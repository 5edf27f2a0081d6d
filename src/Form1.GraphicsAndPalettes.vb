' Converts pictures to and from one-byte colour codes and works out colour values for the form.
' Button36_Click and Button38_Click both read a 128 by 96 picture, turn each pixel into a one-byte
' code and write the 12288 codes row by row to a file. Button38_Click gets its codes from
' RGBtoPropByte, which sorts each colour into one of six grey codes or one of sixteen hue sectors
' across five lightness bands. CreateTVPalette builds the matching table of RGB colours and codes,
' and FloydSteinberg can reduce a floating-point pixel array to such a table. Button35_Click
' decodes a BMP file byte by byte into a picture box, and Button37_Click shows one colour's hue,
' saturation and lightness computed three ways.
Imports System.Timers

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the picture whose path is the text of TextBox23 followed by TextBox22, shows it in
    ''' PictureBox91, converts its top-left 128 by 96 pixels with RGB_to_PropTV and writes the codes
    ''' to the path TextBox23 followed by TextBox21.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        Dim SizeX As Integer = 127
        Dim SizeY As Integer = 95
        ' Bounds are inclusive, so the array is 128 by 96 by 4: slots 0 to 2 hold R, G and B, and
        ' slot 3 holds the code.
        Dim PROPtv(SizeX, SizeY, 3) As Byte
        Dim TVCodes(20000) As Byte
        Dim FilePath As String
        Dim filestream As System.IO.FileStream
        FilePath = TextBox23.Text & TextBox22.Text
        filestream = New System.IO.FileStream(FilePath, System.IO.FileMode.Open)
        Dim img As Image
        img = CopyPicture(filestream)
        PictureBox91.Image = img
        ' GetPixel throws if the picture is smaller than 128 by 96, because the loops always visit
        ' every coordinate up to SizeX and SizeY.
        Dim Bitmap1 As New Bitmap(PictureBox91.Image)
        Dim pic As Color
        For f = 0 To SizeY
            For i = 0 To SizeX
                pic = Bitmap1.GetPixel(i, f)
                PROPtv(i, f, 0) = pic.R
                PROPtv(i, f, 1) = pic.G
                PROPtv(i, f, 2) = pic.B
                PROPtv(i, f, 3) = 0
            Next i
        Next f
        Bitmap1.Dispose()
        For f = 0 To SizeY
            For i = 0 To SizeX
                For j = 0 To 2
                    PROPtv(i, f, 3) = RGB_to_PropTV(PROPtv(i, f, 0), PROPtv(i, f, 1), PROPtv(i, f, 2))
                Next j
            Next i
        Next f
        ' Flattens row by row, so pixel (i, f) lands at f*128 + i. For example, pixel (5, 2) goes
        ' to index 261.
        Dim k As Integer = 0
        For f = 0 To SizeY
            For i = 0 To SizeX
                TVCodes(k) = PROPtv(i, f, 3)
                k = k + 1
            Next i
        Next f
        Dim stream As System.IO.FileStream
        FilePath = TextBox23.Text & TextBox21.Text
        stream = New System.IO.FileStream(FilePath, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        ' 4096 + 8192 = 12288 = 128 * 96, exactly one byte per pixel. FileMode.Create replaces any
        ' existing file.
        stream.Write(TVCodes, 0, 4096 + 8192)
        stream.Close()
    End Sub
    ''' <summary>
    ''' Decodes the BMP file named in TextBox24 without library help, shows its header fields in
    ''' TextBox25 to TextBox29 and draws the pixels into PictureBox92.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        Dim Blue As Byte
        Dim FileLen As Long
        Dim Xres As Long
        Dim Yres As Long
        Dim Green As Byte
        Dim BPPoint As Long
        Dim Red As Byte
        Dim BitsPerPixel As Long
        Dim Shift As Integer

        Dim Padding As Integer
        Dim BytePos As Long
        Dim Pixel As Color
        Dim BMPFileToPass() As Byte
        Dim FilePath As String
        Dim filestream As System.IO.FileStream
        FilePath = TextBox24.Text
        filestream = New System.IO.FileStream(FilePath, System.IO.FileMode.Open, IO.FileAccess.Read)
        ' Reading starts at index 1, so buffer index n holds file byte n-1 and every header offset
        ' below is one more than its BMP file offset. The buffer holds the whole file, and at
        ' least 100000 bytes, which are zero past the file's end.
        ReDim BMPFileToPass(Math.Max(100000, filestream.Length))
        filestream.Read(BMPFileToPass, 1, BMPFileToPass.Length - 1)
        filestream.Close()

        ' Header fields are little-endian. FileLen is the 4 bytes at file offset 2, BPPoint the 4
        ' at offset 10, where pixel data starts, and BitsPerPixel the 2 at offset 28.
        FileLen = BMPFileToPass(3) + BMPFileToPass(4) * 256 + BMPFileToPass(5) * 65536 + BMPFileToPass(6) * 256 * 65536
        BPPoint = BMPFileToPass(11) + BMPFileToPass(12) * 256 + BMPFileToPass(13) * 65536 + BMPFileToPass(14) * 256 * 65536
        ' File offset 18, which holds the width in a BMP info header.
        Xres = BMPFileToPass(19) + BMPFileToPass(20) * 256 + BMPFileToPass(21) * 65536 + BMPFileToPass(22) * 256 * 65536
        Yres = BMPFileToPass(23) + BMPFileToPass(24) * 256 + BMPFileToPass(25) * 65536 + BMPFileToPass(26) * 256 * 65536
        ' BitsPerPixel is only displayed. The loop below always reads three bytes per pixel.
        BitsPerPixel = BMPFileToPass(29) + BMPFileToPass(30) * 256
        TextBox26.Text = Str(FileLen)
        TextBox27.Text = Str(BPPoint)
        TextBox25.Text = Str(Xres)
        TextBox28.Text = Str(Yres)
        TextBox29.Text = Str(BitsPerPixel)

        Dim ImageWidth As Integer
        Dim ImageHeight As Integer
        ImageWidth = Xres
        ImageHeight = Yres
        Dim BmpSc As New Bitmap(ImageWidth, ImageHeight)
        PictureBox92.Width = ImageWidth
        PictureBox92.Height = ImageHeight
        ' The +1 matches the one-byte shift of the buffer.
        BytePos = BPPoint + 1
        ' BMP rows run bottom to top, so the first stored row fills the bitmap's last row,
        ' ImageHeight - 1.
        For f = ImageHeight - 1 To 0 Step -1
            Padding = 0
            For i = 0 To ImageWidth - 1
                ' Each pixel is stored blue, green, red.
                Red = BMPFileToPass(BytePos + 2)
                Green = BMPFileToPass(BytePos + 1)
                Blue = BMPFileToPass(BytePos)
                Pixel = Color.FromArgb(Red, Green, Blue)
                BmpSc.SetPixel(i, f, Pixel)
                Padding = Padding + 3
                BytePos = BytePos + 3
            Next i
            ' Each row is padded to a multiple of 4 bytes. For example, width 5 uses 15 bytes, 15
            ' Mod 4 = 3, so 1 byte is skipped and the next row starts 16 bytes later.
            Shift = Padding Mod 4
            If Not Shift = 0 Then BytePos = BytePos + (4 - Shift)
        Next f
        PictureBox92.Image = BmpSc


    End Sub
    ''' <summary>
    ''' Takes R, G and B from TextBox30, TextBox34 and TextBox35, shows the colour, and gives hue,
    ''' saturation and lightness from the .NET Color methods, from a floating-point formula and from
    ''' a scaled integer formula.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Dim red As Double
        Dim blue As Double
        Dim MinColor As Double
        Dim delta As Double
        Dim h As Double
        Dim l As Double
        Dim blueS As Long
        Dim greenS As Long
        Dim r As Double
        Dim g As Double
        Dim b As Double
        Dim MaxColor As Double
        Dim greenH As Double
        Dim blueH As Double
        Dim s As Double
        Dim redH As Double
        Dim redS As Long
        Dim green As Double
        Dim MaxColorS As Long
        Dim MinColorS As Long
        Dim sum As Double
        Dim deltaS As Long
        Dim hue As Double
        Dim saturation As Double
        Dim hueS As Long
        Dim saturationS As Long
        Dim SumS As Long
        Dim redDeltaS As Long
        Dim greenDeltaS As Long
        Dim blueDeltaS As Long
        red = Val(TextBox30.Text)
        green = Val(TextBox34.Text)
        blue = Val(TextBox35.Text)
        Dim c1 As Color
        ' Val gives Doubles, which are converted to Integer here. Values outside 0 to 255 make
        ' FromArgb throw.
        c1 = Color.FromArgb(255, red, green, blue)
        PictureBox93.BackColor = c1
        ' GetHue gives degrees. Saturation and brightness come as 0 to 1 and are scaled to 0 to
        ' 255 for display.
        h = Int(c1.GetHue())
        s = Int(c1.GetSaturation() * 255)
        l = Int(c1.GetBrightness() * 255)
        TextBox38.Text = Str(h)
        TextBox37.Text = Str(s)
        TextBox36.Text = Str(l)
        ' Dividing by 256 maps 255 to about 0.996, so full channels fall slightly short of 1.
        r = red / 256
        g = green / 256
        b = blue / 256
        MinColor = r
        If g < MinColor Then
            MinColor = g
        End If
        If b < MinColor Then
            MinColor = b
        End If
        MaxColor = r
        If g > MaxColor Then
            MaxColor = g
        End If
        If b > MaxColor Then
            MaxColor = b
        End If
        delta = MaxColor - MinColor
        sum = (MaxColor + MinColor) / 2
        If delta = 0 Then
            hue = 0
            saturation = 0
        Else
            ' Standard HSL saturation. For example, (255,0,0) gives Max 0.996 and Min 0, so
            ' saturation = 0.996/0.996 = 1.
            If sum < 0.5 Then saturation = delta / (MaxColor + MinColor) Else saturation = delta / (2 - MaxColor - MinColor)
            ' Hue is a fraction of a turn. Every H term carries the same +1/2, which cancels in
            ' the differences below. When two channels tie for maximum, the later If decides.
            redH = ((MaxColor - r) / 6 + delta / 2) / delta
            greenH = ((MaxColor - g) / 6 + delta / 2) / delta
            blueH = ((MaxColor - b) / 6 + delta / 2) / delta
            If r = MaxColor Then hue = blueH - greenH
            If g = MaxColor Then hue = 0.33333333 + redH - blueH
            If b = MaxColor Then hue = 0.6666666 + greenH - redH
            If hue < 0 Then hue = hue + 1
            If hue > 1 Then hue = hue - 1
        End If
        TextBox41.Text = Str(Int(hue * 360))
        TextBox40.Text = Str(Int(saturation * 255))
        TextBox39.Text = Str(Int(sum * 255))
        ' Integer version: channels times 256, so 255 becomes 65280. Saturation is scaled to
        ' 65536, and hue runs 0 to 65536, with 21845 and 43691 standing for one third and two
        ' thirds of a turn.
        redS = red * 256
        greenS = green * 256
        blueS = blue * 256
        MinColorS = redS
        If greenS < MinColorS Then
            MinColorS = greenS
        End If
        If blueS < MinColorS Then
            MinColorS = blueS
        End If
        MaxColorS = redS
        If greenS > MaxColorS Then
            MaxColorS = greenS
        End If
        If blueS > MaxColorS Then
            MaxColorS = blueS
        End If
        DeltaS = MaxColorS - MinColorS
        SumS = (MaxColorS + MinColorS) / 2
        If DeltaS = 0 Then
            hueS = 0
            saturationS = 0
        Else
            ' Assigning a Double to a Long rounds to the nearest whole number, with halves going
            ' to the even one.
            If SumS < 32768 Then saturationS = ((65536) * DeltaS) / (MaxColorS + MinColorS) Else saturationS = ((65536) * DeltaS) / (131072 - MaxColorS - MinColorS)
            redDeltaS = ((65536) * ((MaxColorS - redS) / 6) + DeltaS / 2) / DeltaS
            greenDeltaS = ((65536) * ((MaxColorS - greenS) / 6) + DeltaS / 2) / DeltaS
            blueDeltaS = ((65536) * ((MaxColorS - blueS) / 6) + DeltaS / 2) / DeltaS
            ' For example, green (0,255,0): redDeltaS = blueDeltaS = 10923 and greenDeltaS = 0, so
            ' hueS = 21845 + 10923 - 10923 = 21845, displayed as Int(21845/182) = 120.
            If redS = MaxColorS Then hueS = blueDeltaS - greenDeltaS
            If greenS = MaxColorS Then hueS = 21845 + redDeltaS - blueDeltaS
            If blueS = MaxColorS Then hueS = 43691 + greenDeltaS - redDeltaS
            If hueS < 0 Then hueS = hueS + 65536
            If hueS > 65536 Then hueS = hueS - 65536
        End If
        ' 182 is about 65536/360, turning the scaled hue into degrees.
        TextBox44.Text = Str(Int(hueS / 182))
        TextBox43.Text = Str(Int(saturationS / 255))
        TextBox42.Text = Str(Int(SumS / 255))
    End Sub
    ''' <summary>
    ''' Uses the same integer HSL as Button37_Click, then packs the colour into one byte: codes 2 to
    ''' 7 for grey-like colours, or HueSector*16 + LightBand + 10 for the rest.
    ''' </summary>
    Private Function RGBtoPropByte(ByVal R As Integer, ByVal G As Integer, ByVal B As Integer)
        Dim redS As Long
        Dim blueS As Long
        Dim greenS As Long
        Dim deltaS As Long
        Dim greenDS As Long
        Dim hueS As Long
        Dim MinColorS As Long
        Dim MaxColorS As Long
        Dim saturationS As Long
        Dim redDS As Long
        Dim blueDS As Long
        Dim SumS As Long
        Dim Saturation As Long
        Dim RSum As Long
        Dim PROPByte As Byte
        Dim HueSector As Integer
        Dim LightBand As Integer
        redS = R * 256
        greenS = G * 256
        blueS = B * 256
        MinColorS = redS
        If greenS < MinColorS Then
            MinColorS = greenS
        End If
        If blueS < MinColorS Then
            MinColorS = blueS
        End If
        MaxColorS = redS
        If greenS > MaxColorS Then
            MaxColorS = greenS
        End If
        If blueS > MaxColorS Then
            MaxColorS = blueS
        End If
        DeltaS = MaxColorS - MinColorS
        SumS = (MaxColorS + MinColorS) / 2
        If DeltaS = 0 Then
            hueS = 0
            saturationS = 0
        Else
            If SumS < 32768 Then saturationS = ((65536) * DeltaS) / (MaxColorS + MinColorS) Else saturationS = ((65536) * DeltaS) / (131072 - MaxColorS - MinColorS)
            redDS = ((65536) * ((MaxColorS - redS) / 6) + DeltaS / 2) / DeltaS
            greenDS = ((65536) * ((MaxColorS - greenS) / 6) + DeltaS / 2) / DeltaS
            blueDS = ((65536) * ((MaxColorS - blueS) / 6) + DeltaS / 2) / DeltaS
            If redS = MaxColorS Then hueS = blueDS - greenDS
            If greenS = MaxColorS Then hueS = 21845 + redDS - blueDS
            If blueS = MaxColorS Then hueS = 43691 + greenDS - redDS
            If hueS < 0 Then hueS = hueS + 65536
            If hueS > 65536 Then hueS = hueS - 65536
        End If
        Saturation = saturationS
        RSum = SumS
        ' A fully saturated colour reaches 65536, which the clamp pulls down to 65535.
        If Saturation > 65535 Then Saturation = 65535
        If RSum > 65535 Then RSum = 65535
        ' Very dark, very light or weakly saturated colours (below 16384, a quarter of full)
        ' become grey codes in six lightness bands about 10922 wide. For example, (128,128,128)
        ' has SumS 32768 and gets code 5, black gets 2, and white, with SumS 65280, gets 7.
        If RSum < 10922 Or RSum > 54613 Or Saturation < 16384 Then
            Select Case RSum
                Case 0 To 10922 : PROPByte = 2
                Case 10923 To 21844 : PROPByte = 3
                Case 21845 To 32766 : PROPByte = 4
                Case 32767 To 43688 : PROPByte = 5
                Case 43689 To 54610 : PROPByte = 6
                Case 54611 To 65536 : PROPByte = 7
            End Select
        Else
            ' Sixteen sectors, each 4096 wide. The numbering falls as hue rises from sector 0 at
            ' 45057 to 49152, and wraps, so red at hue 0 is sector 11.
            Select Case hueS
                Case 45057 To 49152 : HueSector = 0
                Case 40961 To 45056 : HueSector = 1
                Case 36865 To 40960 : HueSector = 2
                Case 32769 To 36864 : HueSector = 3
                Case 28673 To 32768 : HueSector = 4
                Case 24577 To 28672 : HueSector = 5
                Case 20481 To 24576 : HueSector = 6
                Case 16385 To 20480 : HueSector = 7
                Case 12289 To 16384 : HueSector = 8
                Case 8193 To 12288 : HueSector = 9
                Case 4097 To 8192 : HueSector = 10
                Case 0 To 4096 : HueSector = 11
                Case 61441 To 65536 : HueSector = 12
                Case 57345 To 61440 : HueSector = 13
                Case 53249 To 57344 : HueSector = 14
                Case 49153 To 53248 : HueSector = 15
            End Select
            ' Seven bands about 9362 wide, with the two outer bands folded in, give five LightBand
            ' values, 0 to 4. Colour codes therefore run from 10 to 254.
            Select Case RSum
                Case 0 To 9362 : LightBand = 0
                Case 9363 To 18724 : LightBand = 0
                Case 18725 To 28086 : LightBand = 1
                Case 28087 To 37449 : LightBand = 2
                Case 37450 To 46811 : LightBand = 3
                Case 46812 To 56173 : LightBand = 4
                Case 56174 To 65536 : LightBand = 4
            End Select
            ' Sixteen hue sectors times five lightness steps. For example, pure red (255,0,0) has
            ' hue 0, so HueSector = 11. SumS = 32640, so LightBand = 2. The code is 11*16 + 2 +
            ' 10 = 188.
            PROPByte = HueSector * 16 + LightBand + 10
        End If
        RGBtoPropByte = PROPByte
    End Function

    ''' <summary>
    ''' Same load, flatten and write steps as Button36_Click, but the codes come from RGBtoPropByte,
    ''' so the file holds values 2 to 7 and 10 to 254.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        Dim SizeX As Integer = 127
        Dim SizeY As Integer = 95
        Dim PROPtv(SizeX, SizeY, 3) As Byte
        Dim TVCodes(20000) As Byte
        Dim FilePath As String
        Dim filestream As System.IO.FileStream
        FilePath = TextBox23.Text & TextBox22.Text
        filestream = New System.IO.FileStream(FilePath, System.IO.FileMode.Open)
        Dim img As Image
        img = CopyPicture(filestream)
        PictureBox91.Image = img
        Dim Bitmap1 As New Bitmap(PictureBox91.Image)
        Dim pic As Color
        For f = 0 To SizeY
            For i = 0 To SizeX
                pic = Bitmap1.GetPixel(i, f)
                PROPtv(i, f, 0) = pic.R
                PROPtv(i, f, 1) = pic.G
                PROPtv(i, f, 2) = pic.B
                PROPtv(i, f, 3) = 0
            Next i
        Next f
        Bitmap1.Dispose()
        For f = 0 To SizeY
            For i = 0 To SizeX
                For j = 0 To 2
                    PROPtv(i, f, 3) = RGBtoPropByte(PROPtv(i, f, 0), PROPtv(i, f, 1), PROPtv(i, f, 2))
                Next j
            Next i
        Next f
        Dim k As Integer = 0
        For f = 0 To SizeY
            For i = 0 To SizeX
                TVCodes(k) = PROPtv(i, f, 3)
                k = k + 1
            Next i
        Next f
        Dim stream As System.IO.FileStream
        FilePath = TextBox23.Text & TextBox21.Text
        stream = New System.IO.FileStream(FilePath, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        stream.Write(TVCodes, 0, 4096 + 8192)
        stream.Close()
    End Sub
    ''' <summary>
    ''' Fills rows 0 to 85 of a caller's array with at least four columns: R, G, B and the code
    ''' RGBtoPropByte uses for that kind of colour. The array is passed as a reference, so the
    ''' caller sees the writes. Rows 0 to 79 are 16 hues by 5 lightnesses, and rows 80 to 85 are
    ''' greys.
    ''' </summary>
    Private Sub CreateTVPalette(ByVal Palette(,) As Integer)
        Dim k As Integer
        Dim Angle As Double = 0
        Dim S As Double = 0.7
        Dim L As Double
        Dim RGB As Color
        Dim Z As Integer = 0
        For f = 0 To 15
            ' Places each hue at the centre of a 4096-wide sector in RGBtoPropByte. For example, f
            ' = 0 gives 11.5/16, the middle of the HueSector = 0 range 45057 to 49152.
            Angle = (15 - f) - 3.5
            ' Wraps negative angles. For example, f = 12 gives -0.5, then 15.5, which is hue
            ' 15.5/16 = 0.96875 or 63488, inside sector 12's range of 61441 to 65536.
            If Angle < 0 Then Angle = Angle + 16
            For i = 5 To 1 Step -1
                ' Lightness i/6 lands in LightBand i - 1 on RGBtoPropByte's scale. For example,
                ' 4/6 is 43691, inside band 3's range of 37450 to 46811.
                L = i / 6
                RGB = HSL_to_RGB(Angle / 16, S, L)
                Palette(k, 0) = RGB.R
                Palette(k, 1) = RGB.G
                Palette(k, 2) = RGB.B
                ' i runs from 5 down to 1, giving codes f*16+14 down to f*16+10. These match
                ' HueSector*16 + LightBand + 10 in RGBtoPropByte with LightBand = i - 1.
                Palette(k, 3) = f * 16 + 9 + i
                k = k + 1
            Next i
        Next f
        ' Six greys of 0, 51, ..., 255 with codes 2 to 7 match the grey branch of RGBtoPropByte.
        ' For example, 153 gives SumS 39168, code 5, the value stored in row 83.
        k = 0
        For f = 80 To 85
            For i = 0 To 2
                Palette(f, i) = k * 51
            Next i
            Palette(f, 3) = k + 2
            k = k + 1
        Next f
    End Sub
    ''' <summary>
    ''' Writes R, G and B for a fixed 16-colour set into rows 0 to 15: black, six half-intensity
    ''' colours, silver, grey, six full-intensity colours and white. Column 3 is left as it was.
    ''' </summary>
    Private Sub Create16Palette(ByVal Palette(,) As Integer)
        Palette(0, 0) = 0
        Palette(0, 1) = 0
        Palette(0, 2) = 0
        Palette(1, 0) = 128
        Palette(1, 1) = 0
        Palette(1, 2) = 0
        Palette(2, 0) = 0
        Palette(2, 1) = 128
        Palette(2, 2) = 0
        Palette(3, 0) = 128
        Palette(3, 1) = 128
        Palette(3, 2) = 0
        Palette(4, 0) = 0
        Palette(4, 1) = 0
        Palette(4, 2) = 128
        Palette(5, 0) = 128
        Palette(5, 1) = 0
        Palette(5, 2) = 128
        Palette(6, 0) = 0
        Palette(6, 1) = 128
        Palette(6, 2) = 128
        Palette(7, 0) = 192
        Palette(7, 1) = 192
        Palette(7, 2) = 192
        Palette(8, 0) = 128
        Palette(8, 1) = 128
        Palette(8, 2) = 128
        Palette(9, 0) = 255
        Palette(9, 1) = 0
        Palette(9, 2) = 0
        Palette(10, 0) = 0
        Palette(10, 1) = 255
        Palette(10, 2) = 0
        Palette(11, 0) = 255
        Palette(11, 1) = 255
        Palette(11, 2) = 0
        Palette(12, 0) = 0
        Palette(12, 1) = 0
        Palette(12, 2) = 255
        Palette(13, 0) = 255
        Palette(13, 1) = 0
        Palette(13, 2) = 255
        Palette(14, 0) = 0
        Palette(14, 1) = 255
        Palette(14, 2) = 255
        Palette(15, 0) = 255
        Palette(15, 1) = 255
        Palette(15, 2) = 255
    End Sub
    ''' <summary>
    ''' Error-diffuses FSPixelarray in place, replacing each visited pixel with its nearest entry
    ''' among SizePalette palette rows, as found by FindNearestColor. The array needs upper bounds
    ''' of at least SizeX and SizeY, because error is written one column right and one row down.
    ''' </summary>
    Private Sub FloydSteinberg(ByVal Palette(,) As Integer, ByVal SizePalette As Integer, ByVal FSPixelarray(,,) As Double, ByVal SizeX As Integer, ByVal SizeY As Integer)
        Dim NV As Integer
        Dim RedError As Double
        Dim BlueError As Double
        Dim GreenError As Double
        Dim RednewValue As Integer
        Dim BluenewValue As Integer
        Dim GreennewValue As Integer
        Dim RedValueBefore As Double
        Dim BlueValueBefore As Double
        Dim GreenValueBefore As Double
        ' Rows go top to bottom and columns left to right, so error only reaches pixels not yet
        ' quantized. Row 0, column 0, row SizeY and column SizeX are never replaced. They only
        ' collect error and take the final clamp.
        For i = 1 To SizeY - 1
            For f = 1 To SizeX - 1
                RedValueBefore = FSPixelarray(f, i, 0)
                GreenValueBefore = FSPixelarray(f, i, 1)
                BlueValueBefore = FSPixelarray(f, i, 2)
                ' Values are clamped before lookup, so each error stays within -255 to 255.
                If RedValueBefore < 0 Then RedValueBefore = 0
                If RedValueBefore > 255 Then RedValueBefore = 255
                If GreenValueBefore < 0 Then GreenValueBefore = 0
                If GreenValueBefore > 255 Then GreenValueBefore = 255
                If BlueValueBefore < 0 Then BlueValueBefore = 0
                If BlueValueBefore > 255 Then BlueValueBefore = 255
                NV = FindNearestColor(Palette, SizePalette, RedValueBefore, GreenValueBefore, BlueValueBefore)
                RednewValue = Palette(NV, 0)
                GreennewValue = Palette(NV, 1)
                BluenewValue = Palette(NV, 2)
                FSPixelarray(f, i, 0) = RednewValue
                FSPixelarray(f, i, 1) = GreennewValue
                FSPixelarray(f, i, 2) = BluenewValue
                ' Weights 7, 3, 5 and 1 sixteenths add up to the whole error. For example, red 200
                ' mapped to 255 gives error -55: -24.06 to the right, -10.31 below-left, -17.19
                ' below and -3.44 below-right.
                RedError = RedValueBefore - RednewValue
                GreenError = GreenValueBefore - GreennewValue
                BlueError = BlueValueBefore - BluenewValue
                FSPixelarray(f + 1, i, 0) = FSPixelarray(f + 1, i, 0) + 7 / 16 * RedError
                FSPixelarray(f + 1, i, 1) = FSPixelarray(f + 1, i, 1) + 7 / 16 * GreenError
                FSPixelarray(f + 1, i, 2) = FSPixelarray(f + 1, i, 2) + 7 / 16 * BlueError
                FSPixelarray(f - 1, i + 1, 0) = FSPixelarray(f - 1, i + 1, 0) + 3 / 16 * RedError
                FSPixelarray(f - 1, i + 1, 1) = FSPixelarray(f - 1, i + 1, 1) + 3 / 16 * GreenError
                FSPixelarray(f - 1, i + 1, 2) = FSPixelarray(f - 1, i + 1, 2) + 3 / 16 * BlueError
                FSPixelarray(f, i + 1, 0) = FSPixelarray(f, i + 1, 0) + 5 / 16 * RedError
                FSPixelarray(f, i + 1, 1) = FSPixelarray(f, i + 1, 1) + 5 / 16 * GreenError
                FSPixelarray(f, i + 1, 2) = FSPixelarray(f, i + 1, 2) + 5 / 16 * BlueError
                FSPixelarray(f + 1, i + 1, 0) = FSPixelarray(f + 1, i + 1, 0) + 1 / 16 * RedError
                FSPixelarray(f + 1, i + 1, 1) = FSPixelarray(f + 1, i + 1, 1) + 1 / 16 * GreenError
                FSPixelarray(f + 1, i + 1, 2) = FSPixelarray(f + 1, i + 1, 2) + 1 / 16 * BlueError
            Next f
        Next i
        ' Clamps every cell, edges included, back to 0 to 255 after the spread.
        For f = 0 To SizeY
            For k = 0 To SizeX
                For l = 0 To 2
                    If FSPixelarray(k, f, l) < 0 Then FSPixelarray(k, f, l) = 0
                    If FSPixelarray(k, f, l) > 255 Then FSPixelarray(k, f, l) = 255
                Next l
            Next k
        Next f
    End Sub
End Class
