Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox105 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox104 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox106 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox107 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox109 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox111 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox110 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Reads one picture from TextBox31 + TextBox32 and writes two files of one palette byte
    ''' per pixel. The top layer is 128 x 96 (12288 bytes, name from TextBox33) and the bottom
    ''' layer is 256 x 96 (24576 bytes, name from TextBox45). The source must be at least 128 x
    ''' 96 or GetPixel throws.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        ' generates a top and bottom layer for a full screen TV image
        Dim TVPalette(85, 3) As Integer
        CreateTVPalette(TVPalette)
        ' XX and YY are last indices, not sizes: 128 x 96 pixels, 12288 in all.
        Dim XX As Integer = 127
        Dim YY As Integer = 95

        Dim fname As String
        Dim Image1(XX, YY, 3) As Double
        Dim fs As FileStream
        Dim P As Color
        ' Holds 12289 bytes; only the first 12288, one per pixel, are written.
        Dim TV(12288) As Byte
        Dim FT As Integer
        Dim Image6 As System.Drawing.Image
        Dim fname2 As String
        ' first the top layer image
        fname2 = TextBox31.Text + TextBox32.Text
        fs = New FileStream(fname2, FileMode.Open)
        Image6 = CopyPicture(fs)
        PictureBox100.Image = Image6
        Dim Newmap As New Bitmap(Me.PictureBox100.Image) ' makes a map of the image to work with
        For DD = 0 To (YY)
            For DX = 0 To (XX)
                P = Newmap.GetPixel(DX, DD)  ' read the color of the pixel
                'image1 is an array of real numbers to keep accumulated errors
                Image1(DX, DD, 0) = P.R
                Image1(DX, DD, 1) = P.G
                Image1(DX, DD, 2) = P.B
            Next DX
        Next DD
        Dim nu As New Bitmap(Me.PictureBox100.Image) ' makes a map of the original image to work with
        ' Undithered preview with each pixel snapped to its nearest palette colour. The loops
        ' skip the outer rows and columns, so those keep their source colour in PictureBox101.
        For DD = 1 To (YY - 1)
            For DX = 1 To (XX - 1)
                Dim R As Double
                Dim G As Double
                Dim B As Double
                Dim PaletteEntry As Integer
                ' sets the new pixel to nearest pixel color
                R = Image1(DX, DD, 0)
                G = Image1(DX, DD, 1)
                B = Image1(DX, DD, 2)
                PaletteEntry = FindNearestColor(TVPalette, 85, R, G, B)
                P = Color.FromArgb(255, TVPalette(PaletteEntry, 0), TVPalette(PaletteEntry, 1), TVPalette(PaletteEntry, 2))
                nu.SetPixel(DX, DD, P) 'colors the displayed image
            Next DX
        Next DD
        PictureBox101.Image = nu
        ' Image1 is read as the dithered result from here on, so this must run before the byte
        ' and preview loops below.
        FloydSteinberg(TVPalette, 85, Image1, XX, YY)
        ' We now have processed the image and can write that with the sync bit to the TV array
        FT = 0
        For DD = 0 To (YY)
            For DX = 0 To (XX)
                Dim R As Double
                Dim G As Double
                Dim B As Double
                Dim PaletteEntry As Integer
                ' sets the new pixel to nearest pixel color
                R = Image1(DX, DD, 0)
                G = Image1(DX, DD, 1)
                B = Image1(DX, DD, 2)
                ' The dithered values are snapped again to find the entry whose column 3 byte
                ' is stored.
                PaletteEntry = FindNearestColor(TVPalette, 85, R, G, B)
                TV(FT) = TVPalette(PaletteEntry, 3)
                FT = FT + 1
            Next DX
        Next DD
        For DD = 0 To (YY)
            For DX = 0 To (XX)
                ' Color.FromArgb throws for any channel outside 0 to 255, so the dithered
                ' values must stay in that range.
                P = Color.FromArgb(255, CInt(Image1(DX, DD, 0)), CInt(Image1(DX, DD, 1)), CInt(Image1(DX, DD, 2)))
                Newmap.SetPixel(DX, DD, P) 'colors the displayed image
            Next DX
        Next DD
        PictureBox102.Image = Newmap

        fname = TextBox31.Text + TextBox33.Text

        ' FileMode.Create replaces any existing file of that name.
        fs = New FileStream(fname, FileMode.Create, FileAccess.Write)
        fs.Write(TV, 0, 12288) ' write it out
        fs.Close()

        ' manipulate bottom layer 
        Dim Newmap2 As New Bitmap(Me.PictureBox100.Image)
        ' 256 x 96 pixels: twice the width of the top layer, same height.
        Dim Image2(255, YY, 3) As Double
        For DD = 0 To (YY)
            For DX = 0 To (XX)
                P = Newmap2.GetPixel(DX, DD)  ' read the color of the pixel
                'image2 is double vertical and double horizontal to fill a x4 bottom layer
                Image2(DX * 2, DD, 0) = P.R
                Image2(DX * 2, DD, 1) = P.G
                Image2(DX * 2, DD, 2) = P.B
                Image2(DX * 2 + 1, DD, 0) = P.R
                Image2(DX * 2 + 1, DD, 1) = P.G
                Image2(DX * 2 + 1, DD, 2) = P.B
            Next DX
        Next DD
        ' XX must be widened before the dither and the loops below, or only the left half of
        ' Image2 would be processed.
        XX = 255
        FloydSteinberg(TVPalette, 85, Image2, XX, YY)

        Dim Image5 As System.Drawing.Image
        ' This fixed bitmap must exist and be at least 256 x 192, since every pixel up to
        ' (255, 191) is set.
        fs = New FileStream("c:\propeller\icons\blank256192.bmp", FileMode.Open)
        Image5 = System.Drawing.Image.FromStream(fs)
        fs.Close()
        PictureBox103.Image = Image5
        Dim Newmap3 As New Bitmap(Me.PictureBox103.Image)
        For DD = 0 To (YY)
            For DX = 0 To (XX)
                P = Color.FromArgb(255, CInt(Image2(DX, DD, 0)), CInt(Image2(DX, DD, 1)), CInt(Image2(DX, DD, 2)))
                ' Each of the 96 rows is drawn twice so the preview fills 192 rows.
                Newmap3.SetPixel(DX, DD * 2, P)
                Newmap3.SetPixel(DX, DD * 2 + 1, P)
            Next DX
        Next DD
        PictureBox103.Image = Newmap3
        ' processed image is now Image2 we will make a TV array of it and write it out

        Dim TV2(24576) As Byte
        FT = 0
        For DD = 0 To (YY)
            For DX = 0 To (XX)
                Dim R As Double
                Dim G As Double
                Dim B As Double
                Dim PaletteEntry As Integer
                ' sets the new pixel to nearest pixel color
                R = Image2(DX, DD, 0)
                G = Image2(DX, DD, 1)
                B = Image2(DX, DD, 2)
                PaletteEntry = FindNearestColor(TVPalette, 85, R, G, B)
                TV2(FT) = TVPalette(PaletteEntry, 3)
                FT = FT + 1
            Next DX
        Next DD
        fname = TextBox31.Text + TextBox45.Text
        fs = New FileStream(fname, FileMode.Create, FileAccess.Write)
        fs.Write(TV2, 0, 24576) ' write it out
        fs.Close()
    End Sub

    ''' <summary>
    ''' Returns the index of the palette entry with the smallest squared RGB distance.
    ''' SizePalette is the last index, not the count, so 85 searches 86 entries. Callers pass
    ''' Doubles, which are rounded to Integer on the way in. Ties go to the lower index because
    ''' the test is strict.
    ''' </summary>
    Private Function FindNearestColor(ByVal Palette As Integer(,), ByVal SizePalette As Integer, ByVal R As Integer, ByVal G As Integer, ByVal B As Integer)
        ' 195076 is one more than 3 x 255 x 255, so for channels in 0 to 255 the first entry
        ' always beats it. If every entry lies farther away, as can happen with values outside
        ' that range, BestColor stays 0.
        Dim Distance As Int64 = 195076 ' Color distance set to maximum
        Dim BestColor As Integer
        Dim T As Integer
        Dim DR As Int64
        Dim DG As Int64
        Dim DB As Int64
        Dim Factor As Int64
        For T = 0 To (SizePalette)
            DR = R - Palette(T, 0)
            DG = G - Palette(T, 1)
            DB = B - Palette(T, 2)
            Factor = (DR * DR) + (DG * DG) + (DB * DB)
            If Factor < (Distance) Then ' determine which color in the palette is closest to the actual color
                Distance = Factor
                BestColor = T  ' save it
            End If
        Next T
        Return BestColor
    End Function

    ''' <summary>
    ''' Decodes the picture in Stream into a Bitmap of its own, so it no longer needs the stream,
    ''' and closes Stream, also when it holds no picture.
    ''' </summary>
    Private Function CopyPicture(ByVal Stream As Stream) As Image
        Try
            Using Decoded As Image = Image.FromStream(Stream)
                Return New Bitmap(Decoded)
            End Using
        Finally
            Stream.Close()
        End Try
    End Function

    ''' <summary>
    ''' Writes the palette to a fixed path as 344 bytes. Each entry takes four bytes in the
    ''' order red, green, blue, output byte, entry 0 first.
    ''' </summary>
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        'Creates a vp set up file.
        ' Makes a TV palette
        Dim TV(344) As Byte
        Dim TVPal(85, 3) As Integer
        CreateTVPalette(TVPal)
        Dim w, i As Integer
        Dim vptr As Integer
        vptr = 0
        For w = 0 To 85
            For i = 0 To (3)
                ' The Integer to Byte conversion throws OverflowException for any value
                ' outside 0 to 255.
                TV(vptr) = TVPal(w, i)
                vptr = vptr + 1
            Next i
        Next w
        Dim fs As New FileStream("c:\propeller\icons\Palette.pal", FileMode.Create, FileAccess.Write)
        fs.Write(TV, 0, 344)
        fs.Close()


    End Sub

    ''' <summary>
    ''' Converts numbered frames into one stream of 12288-byte frames with no header. Frame DD
    ''' starts at (DD - StartNo) * 12288, so with StartNo 10 frame 12 begins at byte 24576. If
    ''' EndNo is below StartNo the output file is left empty.
    ''' </summary>
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        ' converts all the images in the list into playable TV files
        Dim TVPalette(85, 3) As Integer
        CreateTVPalette(TVPalette)
        Dim XX As Integer = 127
        Dim YY As Integer = 95

        Dim fname As String
        Dim Image1(XX, YY, 3) As Double
        Dim fs As FileStream
        Dim fsout As FileStream
        Dim P As Color
        Dim TV(12288) As Byte
        Dim FT As Integer
        Dim DD As Integer
        Dim EndNo As Integer

        fname = TextBox10.Text + TextBox20.Text
        ' Val gives 0 for text that is not a number.
        Dim StartNo As Integer = Val(TextBox12.Text)
        EndNo = Val(TextBox13.Text)
        fsout = New FileStream(fname, FileMode.Create, FileAccess.Write)
        Try
            For DD = StartNo To EndNo

                Dim ad As String
                ad = TextBox10.Text + TextBox11.Text
                Dim mm As String
                ' The number is padded to the length of the start box text, so with "0001" typed
                ' frame 37 becomes "0037". Str puts a leading space before positive numbers, hence
                ' Trim.
                mm = Strings.Right("000000" + Trim(Str(DD)), Len(TextBox12.Text))
                Label25.Text = mm
                ad = ad + mm + ".bmp"
                fs = New FileStream(ad, FileMode.Open)
                Dim Image6 As System.Drawing.Image
                Image6 = CopyPicture(fs)
                PictureBox4.Image = Image6
                Dim Newmap As New Bitmap(Me.PictureBox4.Image) ' makes a map of the image to work with
                ' we need to create a standard size image for a picture box
                Dim Nubit As New Bitmap(XX + 1, YY + 1)
                Dim gr As Graphics
                gr = Graphics.FromImage(Nubit)
                ' The destination is one pixel larger than Nubit; the extra row and column fall
                ' outside and are clipped.
                gr.DrawImage(Newmap, 0, 0, Nubit.Width + 1, Nubit.Height + 1)
                PictureBox7.Image = Nubit
                gr.Dispose()
                Newmap.Dispose()
                Dim NewBit As New Bitmap(Me.PictureBox7.Image)
                For DY = 0 To (YY)
                    For DX = 0 To (XX)
                        P = NewBit.GetPixel(DX, DY)  ' read the color of the pixel
                        'image1 is an array of real numbers to keep accumulated errors
                        Image1(DX, DY, 0) = P.R
                        Image1(DX, DY, 1) = P.G
                        Image1(DX, DY, 2) = P.B
                    Next DX
                Next DY
                NewBit.Dispose()
                FloydSteinberg(TVPalette, 85, Image1, XX, YY)
                ' We now have processed the image and can write that with the sync bit to the TV array
                FT = 0
                For DY = 0 To (YY)
                    For DX = 0 To (XX)
                        Dim R As Double
                        Dim G As Double
                        Dim B As Double
                        Dim PaletteEntry As Integer
                        ' sets the new pixel to nearest pixel color
                        R = Image1(DX, DY, 0)
                        G = Image1(DX, DY, 1)
                        B = Image1(DX, DY, 2)
                        PaletteEntry = FindNearestColor(TVPalette, 85, R, G, B)
                        TV(FT) = TVPalette(PaletteEntry, 3)
                        FT = FT + 1
                    Next DX
                Next DY
                ' Lets the form repaint Label25 and the previews between frames.
                Application.DoEvents()
                fsout.Write(TV, 0, 12288) ' write it out
            Next DD
        Finally
            fsout.Close()
        End Try

    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        Create256TV()
    End Sub

    ''' <summary>
    ''' Crops the picture in TextBox46 + TextBox47 to X1, Y1, WX, WY and scales it to 256 x 192.
    ''' Row pairs are then averaged down to 256 x 96, and 24576 palette bytes are written to
    ''' TextBox46 + TextBox52. Button43 relies on that file name.
    ''' </summary>
    Private Sub Create256TV()
        Dim XX As Integer = 256
        Dim YY As Integer = 192
        ' Manipulate upper layer
        Dim Image6 As System.Drawing.Image
        Dim fname2 As String
        Dim fs As FileStream
        fname2 = TextBox46.Text + TextBox47.Text
        fs = New FileStream(fname2, FileMode.Open)
        Image6 = CopyPicture(fs)
        PictureBox104.Image = Image6
        Dim Newmap As New Bitmap(Me.PictureBox104.Image)
        Dim X1 As Integer
        Dim Y1 As Integer
        Dim WX As Integer
        Dim WY As Integer
        Dim P As Color
        Dim YH As Integer
        Dim FT As Integer
        X1 = Val(TextBox48.Text)
        Y1 = Val(TextBox49.Text)
        WX = Val(TextBox50.Text)
        WY = Val(TextBox51.Text)
        PictureBox105.Width = WX
        PictureBox105.Height = WY
        Dim Nubit As New Bitmap(Me.PictureBox104.Image, WX, WY)
        ' Used as the source rectangle. The part of the picture starting at (X1, Y1), WX by WY
        ' pixels, is drawn at the top left of Nubit, which is the same size.
        Dim destRect As New RectangleF(X1, Y1, WX, WY)
        Dim gr As Graphics
        gr = Graphics.FromImage(Nubit)
        gr.DrawImage(Newmap, 0.0F, 0.0F, destRect, GraphicsUnit.Pixel)

        PictureBox105.Image = Nubit
        gr.Dispose()

        PictureBox106.Width = XX
        PictureBox106.Height = YY
        Dim Nubit2 As New Bitmap(Me.PictureBox105.Image)
        Dim Nubit3 As New Bitmap(XX + 1, YY + 1)
        Dim g3 As Graphics
        g3 = Graphics.FromImage(Nubit3)
        g3.DrawImage(Nubit2, 0, 0, Nubit3.Width + 1, Nubit3.Height + 1)
        PictureBox106.Image = Nubit3
        g3.Dispose()
        Dim NewBit2 As New Bitmap(Me.PictureBox106.Image)
        ' Only columns 0 to 255 and rows 0 to 191 are filled; column 256 and row 192 stay
        ' zero.
        Dim Image2(XX, YY, 3) As Double
        For DY = 0 To (YY - 1)
            For DX = 0 To (XX - 1)
                P = NewBit2.GetPixel(DX, DY)  ' read the color of the pixel
                'image2 is an array of real numbers to keep accumulated errors
                Image2(DX, DY, 0) = P.R
                Image2(DX, DY, 1) = P.G
                Image2(DX, DY, 2) = P.B
            Next DX
        Next DY
        ' 192 / 2 = 96 rows.
        YH = YY / 2
        Dim Image3(XX, YH, 3) As Double
        For DY = 0 To (YH - 1)
            For DX = 0 To (XX)
                For FT = 0 To (3)
                    ' Each output row is the mean of two input rows. Rows 10 and 11 give row
                    ' 5, and red 100 and 60 give 80. Column 256 averages two zeros.
                    Image3(DX, DY, FT) = (Image2(DX, DY * 2, FT) + Image2(DX, DY * 2 + 1, FT)) / 2
                Next FT
            Next DX
        Next DY
        Dim TV(XX * YH) As Byte
        Dim TVPalette(85, 3) As Integer
        CreateTVPalette(TVPalette)
        ' Dithered over columns 0 to 256, but only 0 to 255 are written below.
        FloydSteinberg(TVPalette, 85, Image3, XX, YH)
        FT = 0
        For DY = 0 To (YH - 1)
            For DX = 0 To (XX - 1)
                Dim R As Double
                Dim G As Double
                Dim B As Double
                Dim PaletteEntry As Integer
                ' sets the new pixel to nearest pixel color
                R = Image3(DX, DY, 0)
                G = Image3(DX, DY, 1)
                B = Image3(DX, DY, 2)
                PaletteEntry = FindNearestColor(TVPalette, 85, R, G, B)
                TV(FT) = TVPalette(PaletteEntry, 3)
                FT = FT + 1
            Next DX
        Next DY

        Dim fname As String
        fname = TextBox46.Text + TextBox52.Text
        Dim fs2 As FileStream
        fs2 = New FileStream(fname, FileMode.Create, FileAccess.Write)
        ' 256 x 96 = 24576 bytes, one per pixel, row by row.
        fs2.Write(TV, 0, XX * YH) ' write it out
        fs2.Close()
    End Sub

    ''' <summary>
    ''' Keeps the crop height at 0.662 of the width, rounded down, so 200 gives 132. Str adds a
    ''' leading space, which Val ignores when reading it back.
    ''' </summary>
    Private Sub TextBox50_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox50.TextChanged
        TextBox51.Enabled = True
        TextBox51.Text = Str(Int(0.662 * Val(TextBox50.Text)))
        TextBox51.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs Create256TV on every second numbered frame from TextBox54 to TextBox55 and appends
    ''' each 24576-byte result to one file. Start 1 and end 10 give frames 1, 3, 5, 7 and 9,
    ''' 122880 bytes in all. The crop boxes apply to every frame.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        ' converts all the images in the list into playable TV files
        Dim FrameBytes(24576) As Byte
        Dim filename As String
        Dim FS As FileStream
        filename = TextBox46.Text + TextBox56.Text
        FS = New FileStream(filename, FileMode.Create, FileAccess.Write)
        Try
            ' Must be set before Create256TV runs, so it writes to the same path that filename2
            ' reads back. The temporary file is overwritten for each frame.
            TextBox52.Text = "temp.tv"
            Dim filename2 As String
            filename2 = TextBox46.Text + "temp.tv"
            Dim s, en, c As Integer
            s = Val(TextBox54.Text)
            en = Val(TextBox55.Text)
            For c = s To en Step 2

                Dim mn, mm As String
                mn = TextBox53.Text
                ' Padded to the length of the start box text, as in Button41.
                mm = Strings.Right("000000" + Trim(Str(c)), Len(TextBox54.Text))
                mn = mn + mm + ".bmp"
                ' Create256TV reads its input name from this box, prefixed by TextBox46.
                TextBox47.Text = mn
                Create256TV()
                Dim NFS As FileStream
                NFS = New FileStream(filename2, FileMode.Open, FileAccess.Read)
                NFS.Read(FrameBytes, 0, 24576)
                NFS.Close()
                FS.Write(FrameBytes, 0, 24576)
                Application.DoEvents()
                Label104.Text = Str(c)
            Next c
        Finally
            FS.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Preview only; nothing is written. The picture must be at least 256 x 192 or GetPixel
    ''' throws.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        ' this operation dithers an image to the 16 colour palette
        Dim Palette16(15, 3) As Integer
        Create16Palette(Palette16)

        Dim XX As Integer = 255
        Dim YY As Integer = 191

        Dim fname2 As String
        fname2 = TextBox57.Text
        Dim fs As New FileStream(fname2, FileMode.Open)
        Dim P As Color
        Dim Image1(XX, YY, 3) As Double

        Dim Image6 As System.Drawing.Image
        Image6 = CopyPicture(fs)
        PictureBox107.Image = Image6
        Dim Newmap As New Bitmap(Me.PictureBox107.Image)
        For DY = 0 To (YY)
            For DX = 0 To (XX)
                P = Newmap.GetPixel(DX, DY)  ' read the color of the pixel
                'image1 is an array of real numbers to keep accumulated errors
                Image1(DX, DY, 0) = P.R
                Image1(DX, DY, 1) = P.G
                Image1(DX, DY, 2) = P.B
            Next DX
        Next DY
        ' 15 is the last index of the 16-entry palette.
        FloydSteinberg(Palette16, 15, Image1, XX, YY)
        For DY = 0 To (YY)
            For DX = 0 To (XX)
                P = Color.FromArgb(255, CInt(Image1(DX, DY, 0)), CInt(Image1(DX, DY, 1)), CInt(Image1(DX, DY, 2)))
                Newmap.SetPixel(DX, DY, P) 'colors the displayed image
            Next DX
        Next DY
        PictureBox109.Image = Newmap
    End Sub

    ''' <summary>
    ''' Preview only; nothing is written. The picture must be at least 320 x 240 or GetPixel
    ''' throws.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        ' this operation dithers an image to the TV palette
        Dim TVPalette(85, 3) As Integer
        CreateTVPalette(TVPalette)

        Dim XX As Integer = 319
        Dim YY As Integer = 239

        Dim fname2 As String
        fname2 = TextBox58.Text
        Dim fs As New FileStream(fname2, FileMode.Open)
        Dim P As Color
        Dim Image1(XX, YY, 3) As Double

        Dim Image6 As System.Drawing.Image
        Image6 = CopyPicture(fs)
        PictureBox110.Image = Image6
        Dim Newmap As New Bitmap(Me.PictureBox110.Image)
        For DY = 0 To (YY)
            For DX = 0 To (XX)
                P = Newmap.GetPixel(DX, DY)  ' read the color of the pixel
                'image1 is an array of real numbers to keep accumulated errors
                Image1(DX, DY, 0) = P.R
                Image1(DX, DY, 1) = P.G
                Image1(DX, DY, 2) = P.B
            Next DX
        Next DY
        FloydSteinberg(TVPalette, 85, Image1, XX, YY)
        For DY = 0 To (YY)
            For DX = 0 To (XX)
                P = Color.FromArgb(255, CInt(Image1(DX, DY, 0)), CInt(Image1(DX, DY, 1)), CInt(Image1(DX, DY, 2)))
                Newmap.SetPixel(DX, DY, P) 'colors the displayed image
            Next DX
        Next DY
        PictureBox111.Image = Newmap

    End Sub
End Class
