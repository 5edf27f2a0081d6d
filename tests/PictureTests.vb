''' <summary>
''' The Graphics, Movies, Palette, Hi Res TV, 16 Color and Large FS tabs, and the colour rules
''' they rest on.
''' </summary>
Public Class PictureTests
    Inherits InRunFolder

    ''' <summary>
    ''' Every picture test writes its input bitmaps under this folder and reads the converted output
    ''' back from it, so the file names used below must not clash between tests.
    ''' </summary>
    Const Icons As String = "c:/propeller/icons/"

    <Theory>
    <InlineData("Button5", "c:/sans_serif.c", "       unsigned long sans_serif_font[1664] =", "              0x00000c", 12)>
    <InlineData("Button6", "c:/courier10.c", "       unsigned long courier10_font[2048] =", "              0x00000f", 15)>
    Public Sub FontsBecomeCTables(ByVal Button As String, ByVal Table As String, ByVal Declaration As String, ByVal Header As String, ByVal Rows As Integer)
        ' Deleting the table first means the read below can only succeed if this click wrote the
        ' file again.
        File.Delete(Table)
        Using Form = Ide.Start()
            Ide.Click(Form, Button)
            ' The form shows "Done" in Label29 once the conversion finishes, and the file is read
            ' only after that.
            Assert.Equal("Done", Ide.Part(Form, "Label29").Text)
        End Using
        Dim Lines As String() = File.ReadAllLines(Table)
        Assert.Equal(Declaration, Lines(2))
        ' The expected layout is four lines before the table, 128 rows of glyph data and one
        ' closing line, 133 lines in all.
        Assert.Equal(4 + 128 + 1, Lines.Length)
        For Each Row In Lines.Skip(4).Take(128)
            Assert.StartsWith(Header, Row)
            ' Splitting on "0x" gives one more piece than there are hex values, hence the minus
            ' one; each row holds its header value plus Rows more, e.g. 1 + 12 = 13 for the sans
            ' serif font.
            Assert.Equal(1 + Rows, Row.Split({"0x"}, StringSplitOptions.None).Length - 1)
        Next
    End Sub

    ''' <summary>Baggers TV 128x96 (both formulas) and the Palette tab's nearest HSL.</summary>
    <Theory>
    <InlineData("Button36")>
    <InlineData("Button38")>
    <InlineData("Button22")>
    Public Sub PictureBecomesTvPaletteCodes(ByVal Button As String)
        ' The expected codes below need red at indexes 0 and 63 of the first row and white from
        ' index 64 and at the last pixel, so this test depends on where Ide.Picture puts its two
        ' colours.
        Ide.Picture(Icons & "giraffe128.bmp", 128, 96, Color.Red, Color.White)
        File.Delete(Icons & "giraffe.tv")
        Using Form = Ide.Start()
            Ide.Click(Form, Button)
        End Using
        Dim Codes As Byte() = File.ReadAllBytes(Icons & "giraffe.tv")
        ' The output is one code byte per pixel: 128 * 96 = 12288 bytes.
        Assert.Equal(128 * 96, Codes.Length)
        ' 188 is the code PaletteCodes expects for pure red, and 7 is its code for white.
        Assert.Equal({188, 188, 7, 7}, {Codes(0), Codes(63), Codes(64), Codes(128 * 96 - 1)})
    End Sub

    <Fact>
    Public Sub ProcessReadsA24BitBitmap()
        ' 2 x 2 pixels, rows bottom-up and padded to 8 bytes: bottom row blue then green, top row red then white.
        Dim Header As Byte() = {66, 77, 70, 0, 0, 0, 0, 0, 0, 0, 54, 0, 0, 0, 40, 0, 0, 0, 2, 0, 0, 0, 2, 0, 0, 0, 1, 0, 24, 0}
        ' Each pixel is stored blue, green, red, so 255, 0, 0 is blue and 0, 0, 255 is red, and
        ' each six-byte row ends with two zero bytes.
        Dim Pixels As Byte() = {255, 0, 0, 0, 255, 0, 0, 0, 0, 0, 255, 255, 255, 255, 0, 0}
        ' The 30 header bytes plus 24 zero bytes put the pixels at byte 54, and the file totals 54
        ' + 16 = 70 bytes, the two values the form is expected to show.
        File.WriteAllBytes(Icons & "test.bmp", Header.Concat(New Byte(23) {}).Concat(Pixels).ToArray())
        Using Form = Ide.Start()
            Ide.Click(Form, "Button35")
            ' Each value the form shows carries a leading space, so the expected strings include
            ' it.
            Assert.Equal({" 70", " 54", " 2", " 2"}, {Ide.Part(Form, "TextBox26").Text, Ide.Part(Form, "TextBox27").Text, Ide.Part(Form, "TextBox25").Text, Ide.Part(Form, "TextBox28").Text})
            Dim Shown As Bitmap = Ide.Part(Form, "PictureBox92").Image
            ' The top-left pixel of the image is red because the last stored row is drawn at the
            ' top; Lime is pure green (0, 255, 0).
            Assert.Equal({Color.Red.ToArgb(), Color.White.ToArgb(), Color.Blue.ToArgb(), Color.Lime.ToArgb()}, {Shown.GetPixel(0, 0).ToArgb(), Shown.GetPixel(1, 0).ToArgb(), Shown.GetPixel(0, 1).ToArgb(), Shown.GetPixel(1, 1).ToArgb()})
            ' 200 x 200 white pixels: a file of over 100000 bytes.
            Header(18) = 200
            Header(22) = 200
            ' At 200 pixels of 3 bytes each, a row is 600 bytes, a multiple of four, so the 120000
            ' pixel bytes need no padding.
            File.WriteAllBytes(Icons & "test.bmp", Header.Concat(New Byte(23) {}).Concat(Enumerable.Repeat(CByte(255), 200 * 200 * 3)).ToArray())
            Ide.Click(Form, "Button35")
            ' Checking pixel (199, 0) makes sure the form reads the whole of the larger file.
            Assert.Equal(Color.White.ToArgb(), Ide.Part(Form, "PictureBox92").Image.GetPixel(199, 0).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub ConvertShowsHueSaturationAndLightnessThreeWays()
        Using Form = Ide.Start()
            Ide.Part(Form, "TextBox30").Text = "255"
            Ide.Part(Form, "TextBox34").Text = "0"
            Ide.Part(Form, "TextBox35").Text = "0"
            Ide.Click(Form, "Button37")
            Dim Shown As New List(Of String)
            For Each Box In {"TextBox38", "TextBox37", "TextBox36", "TextBox41", "TextBox40", "TextBox39", "TextBox44", "TextBox43", "TextBox42"}
                Shown.Add(Ide.Part(Form, Box).Text)
            Next
            ' Pure red gives hue 0 in all three triples, but the third triple shows 257 and 128
            ' where the first two show 255 and 127, so the three conversions do not agree on every
            ' value.
            Assert.Equal({" 0", " 255", " 127", " 0", " 255", " 127", " 0", " 257", " 128"}, Shown)
        End Using
    End Sub

    <Theory>
    <InlineData("Button8")>
    <InlineData("Button41")>
    Public Sub NumberedFramesBecomeOneMovie(ByVal Button As String)
        Ide.Picture(Icons & "frame_08.bmp", 160, 120, Color.Red, Color.Red)
        Ide.Picture(Icons & "frame_09.bmp", 160, 120, Color.White, Color.White)
        Using Form = Ide.Start()
            ' The folder ends in a separator, and the prefix and frame numbers are joined to it to
            ' form names such as frame_08.bmp.
            Ide.Part(Form, "TextBox10").Text = "c:\propeller\icons\"
            Ide.Part(Form, "TextBox11").Text = "frame_"
            ' The frame numbers stay text, so the leading zero of "08" is kept in the file name.
            Ide.Part(Form, "TextBox12").Text = "08"
            Ide.Part(Form, "TextBox13").Text = "09"
            Ide.Part(Form, "TextBox20").Text = "frames.tvm"
            Ide.Click(Form, Button)
            ' Label25 ends on the last frame number handled, written with the same zero padding as
            ' the input.
            Assert.Equal("09", Ide.Part(Form, "Label25").Text)
        End Using
        Dim Movie As Byte() = File.ReadAllBytes(Icons & "frames.tvm")
        ' Each 160 x 120 frame is written as 12288 bytes, the same size as a 128 x 96 picture, and
        ' the frames are stored one after another.
        Assert.Equal(2 * 12288, Movie.Length)
        ' Byte 200 of the second frame comes from the all-white frame_09, so it holds the white
        ' code 7.
        Assert.Equal(7, Movie(12288 + 200))
    End Sub

    <Fact>
    Public Sub PaletteShowsTheHslSwatches()
        Using Form = Ide.Start()
            Ide.Click(Form, "Button20")
            ' These two swatches are checked against fixed colours, so a change to the palette's
            ' HSL steps shows up here.
            Assert.Equal(Color.FromArgb(94, 38, 217).ToArgb(), Ide.Part(Form, "PictureBox11").BackColor.ToArgb())
            Assert.Equal(Color.FromArgb(51, 51, 51).ToArgb(), Ide.Part(Form, "PictureBox95").BackColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub FloydSteinbergWritesTopAndBottomLayers()
        Ide.Picture(Icons & "giraffe128.bmp", 128, 96, Color.Red, Color.White)
        Using Form = Ide.Start()
            Ide.Part(Form, "TextBox33").Text = "top.tv"
            Ide.Part(Form, "TextBox45").Text = "bottom.tv"
            Ide.Click(Form, "Button39")
            ' The preview is 256 x 192, twice the source size in each direction.
            Assert.Equal(New Size(256, 192), Ide.Part(Form, "PictureBox103").Image.Size)
        End Using
        Assert.Equal(12288, File.ReadAllBytes(Icons & "top.tv").Length)
        Dim Bottom As Byte() = File.ReadAllBytes(Icons & "bottom.tv")
        ' The bottom layer is 24576 bytes, twice the 12288 bytes of the top layer.
        Assert.Equal(24576, Bottom.Length)
        ' Byte 256 * 50 + 200 = 13000 is expected to hold white (7).
        Assert.Equal(7, Bottom(256 * 50 + 200))
    End Sub

    <Fact>
    Public Sub SavePaletteWritesTheTvPalette()
        Using Form = Ide.Start()
            Ide.Click(Form, "Button40")
        End Using
        Dim Saved As Byte() = File.ReadAllBytes(Icons & "Palette.pal")
        ' 344 bytes is 86 entries of four bytes, matching the 86-row palette arrays used below.
        Assert.Equal(344, Saved.Length)
        Assert.Equal(14, Saved(3))
        ' The last entry is white, 255, 255, 255, followed by its code 7.
        Assert.Equal({255, 255, 255, 7}, Saved.Skip(340).Select(Function(Value) CInt(Value)))
    End Sub

    <Fact>
    Public Sub SingleFileCropsAndConvertsAtHighResolution()
        Ide.Picture(Icons & "wide.bmp", 400, 300, Color.White, Color.White)
        Using Form = Ide.Start()
            Ide.Part(Form, "TextBox46").Text = "c:\propeller\icons\"
            Ide.Part(Form, "TextBox47").Text = "wide.bmp"
            Ide.Part(Form, "TextBox52").Text = "wide.tv"
            Ide.Click(Form, "Button42")
            ' The 400 x 300 source is shown cropped to a 305 x 201 preview.
            Assert.Equal(New Size(305, 201), Ide.Part(Form, "PictureBox105").Image.Size)
        End Using
        Dim Codes As Byte() = File.ReadAllBytes(Icons & "wide.tv")
        Assert.Equal(24576, Codes.Length)
        ' Byte 256 * 40 + 100 = 10340 lies in an all-white area, so it holds code 7.
        Assert.Equal(7, Codes(256 * 40 + 100))
    End Sub

    <Fact>
    Public Sub CropWidthSetsTheHeight()
        Using Form = Ide.Start()
            Ide.Part(Form, "TextBox50").Text = "200"
            ' A crop width of 200 gives a height of 132, about the same proportion as the 305 x
            ' 201 crop above (200 * 201 / 305 is about 131.8).
            Assert.Equal(" 132", Ide.Part(Form, "TextBox51").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CreateMovieTakesEverySecondFrame()
        For Each Frame In {"1", "2", "3"}
            Ide.Picture(Icons & "clip_000" & Frame & ".bmp", 400, 300, Color.White, Color.Red)
        Next
        Using Form = Ide.Start()
            Ide.Part(Form, "TextBox46").Text = "c:\propeller\icons\"
            Ide.Part(Form, "TextBox53").Text = "clip_"
            Ide.Part(Form, "TextBox54").Text = "0001"
            Ide.Part(Form, "TextBox55").Text = "0003"
            Ide.Part(Form, "TextBox56").Text = "clip.tvm"
            Ide.Click(Form, "Button43")
            ' Label104 counts all three source frames, shown with a leading space.
            Assert.Equal(" 3", Ide.Part(Form, "Label104").Text)
        End Using
        ' Only two frames of 24576 bytes are written out of the three source frames.
        Assert.Equal(2 * 24576, File.ReadAllBytes(Icons & "clip.tvm").Length)
    End Sub

    <Theory>
    <InlineData("Button44", "TextBox57", "PictureBox109", 256, 192)>
    <InlineData("Button45", "TextBox58", "PictureBox111", 320, 240)>
    Public Sub FloydSteinbergPreviewsUseOnlyThePalette(ByVal Button As String, ByVal Source As String, ByVal Preview As String, ByVal Width As Integer, ByVal Height As Integer)
        ' Neither source colour is in a palette, so the preview has to be dithered.
        Ide.Picture(Icons & "grey.bmp", Width, Height, Color.FromArgb(90, 100, 110), Color.FromArgb(200, 60, 30))
        Using Form = Ide.Start()
            ' The form fills this 86 x 4 array, and only the first three columns (red, green,
            ' blue) are used to build the set of allowed colours.
            Dim Palette(85, 3) As Integer
            If Button = "Button44" Then Ide.Run(Form, "Create16Palette", Palette) Else Ide.Run(Form, "CreateTVPalette", Palette)
            Dim Colours As New HashSet(Of Integer)
            For Entry = 0 To 85
                Colours.Add(Color.FromArgb(Palette(Entry, 0), Palette(Entry, 1), Palette(Entry, 2)).ToArgb())
            Next
            Ide.Part(Form, Source).Text = "c:\propeller\icons\grey.bmp"
            Ide.Click(Form, Button)
            Dim Shown As Bitmap = Ide.Part(Form, Preview).Image
            ' Every seventh pixel along the middle row must be an exact palette colour, so the
            ' preview may contain no blended colour.
            For X = 1 To Width - 2 Step 7
                Assert.Contains(Shown.GetPixel(X, Height \ 2).ToArgb(), Colours)
            Next
        End Using
    End Sub

    ''' <summary>Greys (dark, light, weakly saturated) get codes 2 to 7; colours hue * 16 + band + 10.</summary>
    <Theory>
    <InlineData(0, 0, 0, 2, 2)>
    <InlineData(255, 255, 255, 7, 7)>
    <InlineData(150, 130, 130, 5, 5)>
    <InlineData(255, 0, 0, 188, 188)>
    <InlineData(0, 0, 255, 12, 28)>
    Public Sub PaletteCodes(ByVal R As Integer, ByVal G As Integer, ByVal B As Integer, ByVal Floating As Integer, ByVal Fixed As Integer)
        Using Form = Ide.Start()
            ' Red gives 11 * 16 + 2 + 10 = 188; for pure blue the floating version returns 12,
            ' which is hue 0, band 2.
            Assert.Equal(Floating, CInt(Ide.Run(Form, "RGB_to_PropTV", CByte(R), CByte(G), CByte(B))))
            ' The fixed version puts pure blue in hue 1, giving 16 + 2 + 10 = 28, one hue step
            ' away from the floating version's 12.
            Assert.Equal(Fixed, CInt(Ide.Run(Form, "RGBtoPropByte", R, G, B)))
        End Using
    End Sub

    <Fact>
    Public Sub FindNearestColorSearchesUpToTheLastIndexAndKeepsTheFirstTie()
        Dim Palette As Integer(,) = {{0, 0, 0}, {20, 20, 20}, {10, 10, 10}}
        Using Form = Ide.Start()
            ' With 1 as the last index only entries 0 and 1 are searched; (10, 10, 10) is equally
            ' far from both, and the first entry wins.
            Assert.Equal(0, Ide.Run(Form, "FindNearestColor", Palette, 1, 10, 10, 10))
            ' Raising the last index to 2 brings in the exact match at index 2.
            Assert.Equal(2, Ide.Run(Form, "FindNearestColor", Palette, 2, 10, 10, 10))
            ' For 16, each channel is 4 away from 20 but 6 away from 10, so entry 1 is nearest.
            Assert.Equal(1, Ide.Run(Form, "FindNearestColor", Palette, 2, 16, 16, 16))
        End Using
    End Sub

    <Fact>
    Public Sub FloydSteinbergSpreadsTheErrorAndClamps()
        Dim Palette As Integer(,) = {{0, 0, 0}, {255, 255, 255}}
        ' The indexes are column, row, then channel.
        Dim Pixels(2, 2, 2) As Double
        For Channel = 0 To 2
            Pixels(1, 1, Channel) = 100
            Pixels(0, 0, Channel) = 300
            Pixels(2, 0, Channel) = -5
        Next
        Using Form = Ide.Start()
            ' Pixel (1, 1) at 100 is nearer to black than to white, so it becomes 0 and its whole
            ' error of 100 is spread to its neighbours.
            Ide.Run(Form, "FloydSteinberg", Palette, 1, Pixels, 2, 2)
        End Using
        ' The neighbours receive 100 times 7/16, 3/16, 5/16 and 1/16; the out-of-range pixels end
        ' clamped to 255 and 0 and pass no error on to (1, 1).
        Assert.Equal({0, 43.75, 18.75, 31.25, 6.25, 255, 0}, {Pixels(1, 1, 1), Pixels(2, 1, 1), Pixels(0, 2, 1), Pixels(1, 2, 1), Pixels(2, 2, 1), Pixels(0, 0, 1), Pixels(2, 0, 1)})
    End Sub

    <Fact>
    Public Sub HslToRgb()
        Using Form = Ide.Start()
            Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), Form.HSL_to_RGB(0, 1, 0.5).ToArgb())
            ' With saturation 0 the result is grey, and a lightness of 0.5 gives 128 in every
            ' channel.
            Assert.Equal(Color.FromArgb(128, 128, 128).ToArgb(), Form.HSL_to_RGB(0.3, 0, 0.5).ToArgb())
            Assert.Equal(Color.Black.ToArgb(), Form.HSL_to_RGB(0.3, 1, 0).ToArgb())
            ' Hue 0.5 is halfway round the colour wheel from red, which gives cyan.
            Assert.Equal(Color.FromArgb(0, 255, 255).ToArgb(), Form.HSL_to_RGB(0.5, 1, 0.5).ToArgb())
        End Using
    End Sub

End Class
