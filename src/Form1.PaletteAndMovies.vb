' Converts pictures into a grid of one-byte colour codes, 128 by 96 cells, and writes those codes
' to files; it also fills a grid of colour swatches. Each pixel's hue, saturation and brightness
' come from Color.GetHue, GetSaturation and GetBrightness. Greyish, very dark or very bright
' pixels become codes 2 to 7. Coloured pixels become 16 times a hue group, plus a brightness level
' from 0 to 4, plus 10. Button22_Click converts one picture and previews the quantised colours
' through HSL_to_RGB. Button8_Click converts a numbered .bmp sequence through RGB_to_PropTV and
' appends 12288 row-major bytes per frame to one file.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The parameters are untyped, so they arrive as Object. Value keeps the scale of the inputs,
    ''' so 0–255 channels give a Value of 0–255. Sat is 0–1 and Hue is in degrees, 0 up to below
    ''' 360. For example, (0,0,255) gives Value 255, Sat 1 and Hue 4*60 = 240.
    ''' </summary>
    Public Sub RGBtoHSV(ByVal Red, ByVal Green, ByVal Blue, ByRef Hue, ByRef Sat, ByRef Value)
        Dim Delta As Double
        Dim Cmax As Double
        Dim Cmin As Double

        ' The tests are independent rather than ElseIf. When two channels tie, both assignments
        ' store the same value.
        If Red <= Green And Red <= Blue Then Cmin = Red
        If Green <= Red And Green <= Blue Then Cmin = Green
        If Blue <= Red And Blue <= Green Then Cmin = Blue

        If Red >= Green And Red >= Blue Then Cmax = Red
        If Green >= Red And Green >= Blue Then Cmax = Green
        If Blue >= Red And Blue >= Green Then Cmax = Blue

        Value = Cmax
        Delta = Cmax - Cmin

        ' A zero Delta also covers black, where Cmax is 0, so the division by Cmax only runs when
        ' Cmax is positive.
        If Delta <> 0 Then
            Sat = Delta / Cmax
        Else
            Sat = 0
            Hue = 0
            Exit Sub
        End If

        ' The hue is first found in 60-degree sectors: the red-max case gives -1..1, green-max
        ' gives 1..3 and blue-max gives 3..5.
        If Red = Cmax Then
            Hue = (Green - Blue) / Delta
        ElseIf Green = Cmax Then
            Hue = 2 + (Blue - Red) / Delta
        Else
            Hue = 4 + (Red - Green) / Delta
        End If

        Hue = Hue * 60
        ' A negative hue only comes from the red-max sector when Blue exceeds Green. For example,
        ' (255,0,128) gives -128/255*60 ≈ -30.1, which becomes 329.9.
        If Hue < 0 Then Hue = Hue + 360

    End Sub

    ''' <summary>
    ''' H is a fraction of the colour circle (0–1, not degrees), and S and L are 0–1. Keeping them
    ''' in range keeps each channel within 0–255, which Color.FromArgb requires.
    ''' </summary>
    Public Function HSL_to_RGB(ByVal H As Double, ByVal S As Double, ByVal L As Double) As System.Drawing.Color

        Dim TR As Double = 0
        Dim TG As Double = 0
        Dim TB As Double = 0

        ' Black and grey are handled directly, because the hue arithmetic below is only needed
        ' when there is saturation.
        If L = 0 Then
            TR = 0 : TG = 0 : TB = 0
        ElseIf S = 0 Then
            TR = L : TG = L : TB = L
        Else
            Dim TS As Double, TL As Double
            ' TL is the upper and TS the lower channel level. For L 0.5 and S 0.7, TL = 0.85 and
            ' TS = 0.15.
            TL = IIf(L <= 0.5, L * (1 + S), L + S - L * S)
            TS = 2 * L - TL

            Dim TC(0 To 2) As Double
            ' The red and blue channels sample the hue a third of the circle (120 degrees) ahead
            ' and behind.
            TC(0) = H + 1 / 3
            TC(1) = H
            TC(2) = H - 1 / 3

            Dim Color(2) As Double
            Dim n As Integer

            For n = 0 To 2

                ' Only one wrap is done, which is enough while H stays within 0–1, since each TC
                ' then lies between -1/3 and 4/3.
                If TC(n) < 0 Then TC(n) += 1
                If TC(n) > 1 Then TC(n) -= 1

                ' Each channel is a trapezoid over the circle: it ramps up below 1/6, holds TL
                ' until 1/2, ramps down until 2/3 and stays at TS after that. With H 23/32, S 0.7
                ' and L 0.5, red falls on the first ramp at 0.369, green at TS 0.15 and blue at TL
                ' 0.85, giving (94, 38, 217).
                If 6.0 * TC(n) < 1.0 Then
                    Color(n) = TS + (TL - TS) * TC(n) * 6
                ElseIf 2.0 * TC(n) < 1.0 Then
                    Color(n) = TL
                ElseIf 3.0 * TC(n) < 2 Then
                    Color(n) = TS + (TL - TS) * ((2.0 / 3) - TC(n)) * 6
                Else
                    Color(n) = TS
                End If
            Next
            TR = Color(0)
            TG = Color(1)
            TB = Color(2)
        End If

        ' Here Color means System.Drawing.Color, because the local array named Color only exists
        ' inside the Else block. CInt rounds each scaled channel to the nearest integer.
        Return Color.FromArgb(CInt(255 * TR), CInt(255 * TG), CInt(255 * TB))

    End Function

    ''' <summary>
    ''' The dialog result is not checked, so cancelling applies whatever colour the dialog already
    ''' holds. Str puts a leading space before each non-negative number.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ColorDialog1.ShowDialog()
        PictureBox8.BackColor = ColorDialog1.Color
        Dim palette_box As System.Drawing.Color = PictureBox8.BackColor

        Label50.Text = Str(palette_box.R)
        Label51.Text = Str(palette_box.G)
        Label52.Text = Str(palette_box.B)

    End Sub

    ''' <summary>
    ''' Fills five rows of 16 swatches at a fixed saturation of 0.7. The hues are the odd 32nds, the
    ''' centre of each sixteenth of the circle, ordered so that column k shows the hue group coded
    ''' k. For example, 23/32*16 = 11.5 falls in the range that gives group 0, and 31/32 gives group
    ''' 12. Each column uses five consecutive PictureBox numbers, from darkest to lightest.
    ''' </summary>
    Private Sub Button20_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Dim lum, sat As Double 'Speichert korrespondierende Farbeigenschaften
        sat = 0.7
        lum = 0.5
        PictureBox11.BackColor = HSL_to_RGB(23 / 32, sat, lum)
        PictureBox16.BackColor = HSL_to_RGB(21 / 32, sat, lum)
        PictureBox21.BackColor = HSL_to_RGB(19 / 32, sat, lum)
        PictureBox26.BackColor = HSL_to_RGB(17 / 32, sat, lum)
        PictureBox31.BackColor = HSL_to_RGB(15 / 32, sat, lum)
        PictureBox36.BackColor = HSL_to_RGB(13 / 32, sat, lum)
        PictureBox41.BackColor = HSL_to_RGB(11 / 32, sat, lum)
        PictureBox46.BackColor = HSL_to_RGB(9 / 32, sat, lum)
        PictureBox51.BackColor = HSL_to_RGB(7 / 32, sat, lum)
        PictureBox56.BackColor = HSL_to_RGB(5 / 32, sat, lum)
        PictureBox61.BackColor = HSL_to_RGB(3 / 32, sat, lum)
        PictureBox66.BackColor = HSL_to_RGB(1 / 32, sat, lum)
        PictureBox71.BackColor = HSL_to_RGB(31 / 32, sat, lum)
        PictureBox76.BackColor = HSL_to_RGB(29 / 32, sat, lum)
        PictureBox81.BackColor = HSL_to_RGB(27 / 32, sat, lum)
        PictureBox86.BackColor = HSL_to_RGB(25 / 32, sat, lum)

        ' For coloured pixels, the brightness level is floor((b - 0.16)*7.5) clamped to 4.
        ' Lightness 1/6, 1/3, 1/2, 2/3 and 5/6 give levels 0, 1, 2, 3 and 4 (5.05 clamped), so
        ' each swatch row matches one level.
        lum = 2 / 3
        PictureBox12.BackColor = HSL_to_RGB(23 / 32, sat, lum)
        PictureBox17.BackColor = HSL_to_RGB(21 / 32, sat, lum)
        PictureBox22.BackColor = HSL_to_RGB(19 / 32, sat, lum)
        PictureBox27.BackColor = HSL_to_RGB(17 / 32, sat, lum)
        PictureBox32.BackColor = HSL_to_RGB(15 / 32, sat, lum)
        PictureBox37.BackColor = HSL_to_RGB(13 / 32, sat, lum)
        PictureBox42.BackColor = HSL_to_RGB(11 / 32, sat, lum)
        PictureBox47.BackColor = HSL_to_RGB(9 / 32, sat, lum)
        PictureBox52.BackColor = HSL_to_RGB(7 / 32, sat, lum)
        PictureBox57.BackColor = HSL_to_RGB(5 / 32, sat, lum)
        PictureBox62.BackColor = HSL_to_RGB(3 / 32, sat, lum)
        PictureBox67.BackColor = HSL_to_RGB(1 / 32, sat, lum)
        PictureBox72.BackColor = HSL_to_RGB(31 / 32, sat, lum)
        PictureBox77.BackColor = HSL_to_RGB(29 / 32, sat, lum)
        PictureBox82.BackColor = HSL_to_RGB(27 / 32, sat, lum)
        PictureBox87.BackColor = HSL_to_RGB(25 / 32, sat, lum)

        lum = 5 / 6
        PictureBox13.BackColor = HSL_to_RGB(23 / 32, sat, lum)
        PictureBox18.BackColor = HSL_to_RGB(21 / 32, sat, lum)
        PictureBox23.BackColor = HSL_to_RGB(19 / 32, sat, lum)
        PictureBox28.BackColor = HSL_to_RGB(17 / 32, sat, lum)
        PictureBox33.BackColor = HSL_to_RGB(15 / 32, sat, lum)
        PictureBox38.BackColor = HSL_to_RGB(13 / 32, sat, lum)
        PictureBox43.BackColor = HSL_to_RGB(11 / 32, sat, lum)
        PictureBox48.BackColor = HSL_to_RGB(9 / 32, sat, lum)
        PictureBox53.BackColor = HSL_to_RGB(7 / 32, sat, lum)
        PictureBox58.BackColor = HSL_to_RGB(5 / 32, sat, lum)
        PictureBox63.BackColor = HSL_to_RGB(3 / 32, sat, lum)
        PictureBox68.BackColor = HSL_to_RGB(1 / 32, sat, lum)
        PictureBox73.BackColor = HSL_to_RGB(31 / 32, sat, lum)
        PictureBox78.BackColor = HSL_to_RGB(29 / 32, sat, lum)
        PictureBox83.BackColor = HSL_to_RGB(27 / 32, sat, lum)
        PictureBox88.BackColor = HSL_to_RGB(25 / 32, sat, lum)


        lum = 1 / 6
        PictureBox9.BackColor = HSL_to_RGB(23 / 32, sat, lum)
        PictureBox14.BackColor = HSL_to_RGB(21 / 32, sat, lum)
        PictureBox19.BackColor = HSL_to_RGB(19 / 32, sat, lum)
        PictureBox24.BackColor = HSL_to_RGB(17 / 32, sat, lum)
        PictureBox29.BackColor = HSL_to_RGB(15 / 32, sat, lum)
        PictureBox34.BackColor = HSL_to_RGB(13 / 32, sat, lum)
        PictureBox39.BackColor = HSL_to_RGB(11 / 32, sat, lum)
        PictureBox44.BackColor = HSL_to_RGB(9 / 32, sat, lum)
        PictureBox49.BackColor = HSL_to_RGB(7 / 32, sat, lum)
        PictureBox54.BackColor = HSL_to_RGB(5 / 32, sat, lum)
        PictureBox59.BackColor = HSL_to_RGB(3 / 32, sat, lum)
        PictureBox64.BackColor = HSL_to_RGB(1 / 32, sat, lum)
        PictureBox69.BackColor = HSL_to_RGB(31 / 32, sat, lum)
        PictureBox74.BackColor = HSL_to_RGB(29 / 32, sat, lum)
        PictureBox79.BackColor = HSL_to_RGB(27 / 32, sat, lum)
        PictureBox84.BackColor = HSL_to_RGB(25 / 32, sat, lum)

        lum = 1 / 3
        PictureBox10.BackColor = HSL_to_RGB(23 / 32, sat, lum)
        PictureBox15.BackColor = HSL_to_RGB(21 / 32, sat, lum)
        PictureBox20.BackColor = HSL_to_RGB(19 / 32, sat, lum)
        PictureBox25.BackColor = HSL_to_RGB(17 / 32, sat, lum)
        PictureBox30.BackColor = HSL_to_RGB(15 / 32, sat, lum)
        PictureBox35.BackColor = HSL_to_RGB(13 / 32, sat, lum)
        PictureBox40.BackColor = HSL_to_RGB(11 / 32, sat, lum)
        PictureBox45.BackColor = HSL_to_RGB(9 / 32, sat, lum)
        PictureBox50.BackColor = HSL_to_RGB(7 / 32, sat, lum)
        PictureBox55.BackColor = HSL_to_RGB(5 / 32, sat, lum)
        PictureBox60.BackColor = HSL_to_RGB(3 / 32, sat, lum)
        PictureBox65.BackColor = HSL_to_RGB(1 / 32, sat, lum)
        PictureBox70.BackColor = HSL_to_RGB(31 / 32, sat, lum)
        PictureBox75.BackColor = HSL_to_RGB(29 / 32, sat, lum)
        PictureBox80.BackColor = HSL_to_RGB(27 / 32, sat, lum)
        PictureBox85.BackColor = HSL_to_RGB(25 / 32, sat, lum)

        ' These six greys land on the grey codes 2 to 7. Brightness 0 is below 0.16, so it becomes
        ' 0. Brightness 0.2, 0.4, 0.6 and 0.8 round to the same fifths. 255 is above 0.84 and
        ' snaps to 1.
        PictureBox94.BackColor = Color.FromArgb(255, 0, 0, 0)
        PictureBox95.BackColor = Color.FromArgb(255, 51, 51, 51)
        PictureBox96.BackColor = Color.FromArgb(255, 102, 102, 102)
        PictureBox97.BackColor = Color.FromArgb(255, 153, 153, 153)
        PictureBox98.BackColor = Color.FromArgb(255, 204, 204, 204)
        PictureBox99.BackColor = Color.FromArgb(255, 255, 255, 255)

    End Sub
    ''' <summary>
    ''' Reads one picture and quantises each of its 128x96 pixels. It shows a preview in
    ''' PictureBox90 and writes one code byte per pixel. The third index of col_ar holds, in order:
    ''' the RGB channels (0–2), the raw hue, saturation and brightness (3–5), the quantised hue
    ''' fraction, saturation flag and brightness (6–8), and the output code (9). The picture must be
    ''' at least 128x96, or GetPixel throws.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim x_last, y_last, x, y, c As Integer
        Dim r_val, g_val, b_val As Double
        Dim Br, hue_step, Hu, Sa As Double
        Dim page_name As String
        Dim prop_stream As System.IO.FileStream
        Dim data_nr As Integer
        Dim source_picture_name As String
        Dim bit_map_img As System.Drawing.Image
        Dim work_map As System.Drawing.Bitmap
        Dim pixel As System.Drawing.Color
        Dim out_ar() As Byte
        Dim prop_stream_2 As System.IO.FileStream
        Dim col_ar(,,) As Double
        Dim map_col As System.Drawing.Color


        x_last = 127
        y_last = 95

        ReDim col_ar(0 To x_last, 0 To y_last, 0 To 9) 'Farbraum für aktuelles bild
        ReDim out_ar(0 To 20000)


        source_picture_name = TextBox31.Text + TextBox32.Text
        prop_stream = New IO.FileStream(source_picture_name, IO.FileMode.Open)
        ' The picture is shown in PictureBox89, and a separate Bitmap copy is made from it.
        ' SetPixel then edits that copy and not the displayed image.
        bit_map_img = CopyPicture(prop_stream)

        PictureBox89.Image = bit_map_img

        work_map = New Bitmap(PictureBox89.Image)

        For y = 0 To y_last Step 1
            For x = 0 To x_last Step 1

                map_col = work_map.GetPixel(x, y)

                col_ar(x, y, 0) = map_col.R
                col_ar(x, y, 1) = map_col.G
                col_ar(x, y, 2) = map_col.B

            Next
        Next


        For y = 0 To y_last Step 1
            For x = 0 To x_last Step 1


                r_val = col_ar(x, y, 0) 'zugriff auf RBG Wert Rot des aktuellen Pixels vom Mischungs-Hintergrundbild
                g_val = col_ar(x, y, 1) 'zugriff auf RBG Wert Gruen des aktuellen Pixels vom Mischungs-Hintergrundbild
                b_val = col_ar(x, y, 2) 'zugriff auf RBG Wert Blau des aktuellen Pixels vom Mischungs-Hintergrundbild

                ' The Double channels are whole numbers from 0 to 255, and they convert implicitly
                ' to the Integer arguments of FromArgb.
                pixel = System.Drawing.Color.FromArgb(255, r_val, g_val, b_val)

                Hu = pixel.GetHue

                Sa = pixel.GetSaturation
                Br = pixel.GetBrightness

                col_ar(x, y, 3) = Hu
                col_ar(x, y, 4) = Sa
                col_ar(x, y, 5) = Br


                ' Saturation becomes a flag: 1 above 0.25, else 0. Very bright or very dark pixels
                ' are then forced to grey and snapped to brightness 1 or 0.
                If Sa > 0.25 Then
                    Sa = 1
                Else
                    Sa = 0
                End If

                If Br > 0.84 Then
                    Sa = 0
                    Br = 1
                End If

                If Br < 0.16 Then
                    Sa = 0
                    Br = 0
                End If

                ' Rounds the brightness to the nearest fifth, half up, because Int floors. For
                ' example, 0.5 becomes 3.0, then 3, then 0.6.
                Br = Br * 5 + 0.5
                Br = Int(Br)
                Br = Br / 5

                ' Snaps the hue to the nearest multiple of 22.5 degrees and stores it as a
                ' fraction of the circle. For example, 200 degrees gives 9.389, then 9, then
                ' 202.5, then 0.5625. A hue of 350 rounds up to step 16, or 1.0, which HSL_to_RGB
                ' wraps back to red.
                Hu = 0.5 + Hu / 22.5
                Hu = Int(Hu)
                Hu = Hu * 22.5
                Hu = Hu / 360

                col_ar(x, y, 6) = Hu
                col_ar(x, y, 7) = Sa
                col_ar(x, y, 8) = Br

                ' The preview shows each pixel as either a pure grey at the snapped brightness or
                ' a fully saturated hue.
                map_col = HSL_to_RGB(Hu, Sa, Br)
                work_map.SetPixel(x, y, map_col)

            Next
        Next


        PictureBox90.Image = work_map

        c = 0 'Pointer für Ausgabe-Array

        For y = 0 To y_last Step 1   'Arbeitet Array in der richtigen Reihenfolge

            For x = 0 To x_last Step 1

                Hu = col_ar(x, y, 6)
                Sa = col_ar(x, y, 7)
                Br = col_ar(x, y, 8)

                ' With brightness in fifths, 2 + Br*5 gives the grey codes 2 to 7.
                If Sa = 0 Then

                    col_ar(x, y, 9) = 2 + (Br * 5)

                Else

                    ' Hu was k*22.5/360, which is k/16, so multiplying by 16 recovers the whole
                    ' step k.
                    hue_step = Hu * 16

                    ' hue_step is always a whole number from 0 to 16, and neighbouring ranges
                    ' share endpoints, so the first matching branch wins. 11 and 12 both give 0,
                    ' 15 and 16 both give 12, 0 gives 11, and the data_nr = 15 branch is never
                    ' reached.
                    If hue_step >= 11 And hue_step <= 12 Then
                        data_nr = 0
                    ElseIf hue_step >= 10 And hue_step <= 11 Then
                        data_nr = 1
                    ElseIf hue_step >= 9 And hue_step <= 10 Then
                        data_nr = 2
                    ElseIf hue_step >= 8 And hue_step <= 9 Then
                        data_nr = 3
                    ElseIf hue_step >= 7 And hue_step <= 8 Then
                        data_nr = 4
                    ElseIf hue_step >= 6 And hue_step <= 7 Then
                        data_nr = 5
                    ElseIf hue_step >= 5 And hue_step <= 6 Then
                        data_nr = 6
                    ElseIf hue_step >= 4 And hue_step <= 5 Then
                        data_nr = 7
                    ElseIf hue_step >= 3 And hue_step <= 4 Then
                        data_nr = 8
                    ElseIf hue_step >= 2 And hue_step <= 3 Then
                        data_nr = 9
                    ElseIf hue_step >= 1 And hue_step <= 2 Then
                        data_nr = 10
                    ElseIf hue_step >= 0 And hue_step <= 1 Then
                        data_nr = 11
                    ElseIf hue_step >= 15 And hue_step <= 16 Then
                        data_nr = 12
                    ElseIf hue_step >= 14 And hue_step <= 15 Then
                        data_nr = 13
                    ElseIf hue_step >= 13 And hue_step <= 14 Then
                        data_nr = 14
                    ElseIf hue_step >= 12 And hue_step <= 13 Then
                        data_nr = 15
                    End If

                    ' Coloured pixels use the raw brightness from layer 5 rather than the fifths.
                    ' For example, 0.5 gives (0.34*7.5) = 2.55, floored to level 2. Values up to
                    ' 0.84 can reach 5.1, hence the clamp to 4.
                    Br = col_ar(x, y, 5)
                    Br = Br - 0.16
                    Br = Br * 7.5
                    Br = Int(Br)

                    If Br > 4 Then Br = 4
                    If Br < 0 Then Br = 0

                    ' For example, hue group 3 with level 2 gives 48 + 2 + 10 = 60. Coloured codes
                    ' stay between 10 and 238, so they never overlap the grey codes 2 to 7.
                    col_ar(x, y, 9) = (data_nr * 16) + Br + 10
                End If

                ' Storing into the Byte array converts the Double code. The codes are laid out row
                ' by row, with x changing fastest.
                out_ar(c) = col_ar(x, y, 9)
                c = c + 1


            Next 'Bildbreite
        Next 'Bildhöhe

        page_name = TextBox31.Text + TextBox33.Text

        ' FileMode.Create replaces any existing file. Only the first 128*96 = 12288 bytes of
        ' out_ar are written.
        prop_stream_2 = New IO.FileStream(page_name, IO.FileMode.Create, IO.FileAccess.Write)

        prop_stream_2.Write(out_ar, 0, 128 * 96)

        prop_stream_2.Close()

    End Sub

    ''' <summary>
    ''' Returns the same per-pixel code that Button22_Click computes, as a Byte value inside an
    ''' Object. The greyness and snap checks read the original org_ values, so setting Br or Sa
    ''' earlier does not change later tests.
    ''' </summary>
    Private Function RGB_to_PropTV(ByVal R As Byte, ByVal G As Byte, ByVal B As Byte) As Object
        Dim org_hu, org_sa, org_br As Double
        Dim Br, hue_step, Hu, Sa As Double
        Dim data_nr As Integer
        Dim pixel As System.Drawing.Color
        Dim result As Byte

        pixel = System.Drawing.Color.FromArgb(255, R, G, B)

        org_hu = pixel.GetHue

        org_sa = pixel.GetSaturation
        org_br = pixel.GetBrightness

        ' Br starts at the raw brightness so that grey pixels between the two thresholds still get
        ' rounded to a fifth below.
        Br = org_br

        If org_sa > 0.25 Then
            Sa = 1
        Else
            Sa = 0
        End If

        If org_br > 0.84 Then
            Sa = 0
            Br = 1
        End If

        If org_br < 0.16 Then
            Sa = 0
            Br = 0
        End If

        Hu = 0.5 + org_hu / 22.5
        Hu = Int(Hu)
        Hu = Hu * 22.5
        Hu = Hu / 360

        If Sa = 0 Then

            Br = Br * 5 + 0.5
            Br = Int(Br)
            Br = Br / 5


            result = 2 + (Br * 5)


        Else

            hue_step = Hu * 16

            ' This is the same hue-step table as in Button22_Click, so the same overlaps and
            ' first-match order apply.
            If hue_step >= 11 And hue_step <= 12 Then
                data_nr = 0
            ElseIf hue_step >= 10 And hue_step <= 11 Then
                data_nr = 1
            ElseIf hue_step >= 9 And hue_step <= 10 Then
                data_nr = 2
            ElseIf hue_step >= 8 And hue_step <= 9 Then
                data_nr = 3
            ElseIf hue_step >= 7 And hue_step <= 8 Then
                data_nr = 4
            ElseIf hue_step >= 6 And hue_step <= 7 Then
                data_nr = 5
            ElseIf hue_step >= 5 And hue_step <= 6 Then
                data_nr = 6
            ElseIf hue_step >= 4 And hue_step <= 5 Then
                data_nr = 7
            ElseIf hue_step >= 3 And hue_step <= 4 Then
                data_nr = 8
            ElseIf hue_step >= 2 And hue_step <= 3 Then
                data_nr = 9
            ElseIf hue_step >= 1 And hue_step <= 2 Then
                data_nr = 10
            ElseIf hue_step >= 0 And hue_step <= 1 Then
                data_nr = 11
            ElseIf hue_step >= 15 And hue_step <= 16 Then
                data_nr = 12
            ElseIf hue_step >= 14 And hue_step <= 15 Then
                data_nr = 13
            ElseIf hue_step >= 13 And hue_step <= 14 Then
                data_nr = 14
            ElseIf hue_step >= 12 And hue_step <= 13 Then
                data_nr = 15
            End If


            ' Br is reloaded from the raw brightness because coloured codes use the 7.5-step
            ' scale, not the fifths.
            Br = org_br
            Br = Br - 0.16
            Br = Br * 7.5
            Br = Int(Br)

            If Br > 4 Then Br = 4
            If Br < 0 Then Br = 0


            result = (data_nr * 16) + Br + 10
        End If

        Return result

    End Function
    ''' <summary>
    ''' Converts the frames numbered from TextBox12 to TextBox13 into one output file, appending
    ''' 12288 code bytes per frame. A frame's bytes start at (number - first number)*12288. The
    ''' Finally block closes the output file even if a frame fails, but the exception still
    ''' propagates.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim x_last, y_last, x, y, c As Integer
        Dim page_name As String
        Dim prop_stream As System.IO.FileStream
        Dim source_picture_name As String
        Dim bit_map_img As System.Drawing.Image
        Dim work_map As System.Drawing.Bitmap
        Dim pixel As System.Drawing.Color
        Dim out_ar() As Byte
        Dim file_start As Integer
        Dim file_end As Integer
        Dim filenr_string As String
        Dim img_1, img_2 As System.Drawing.Bitmap
        Dim g_1 As System.Drawing.Graphics
        Dim prop_stream_2 As System.IO.FileStream
        Dim col_ar(,,) As Byte


        x_last = 127
        y_last = 95

        ReDim col_ar(0 To x_last, 0 To y_last, 0 To 3) 'Farbraum für aktuelles bild
        ReDim out_ar(0 To 20000)


        page_name = TextBox10.Text + TextBox20.Text

        ' Val returns 0 for empty or non-numeric text. If the end is below the start, the loop
        ' never runs and the output file is left empty.
        file_start = Val(TextBox12.Text)
        file_end = Val(TextBox13.Text)


        prop_stream_2 = New IO.FileStream(page_name, IO.FileMode.Create, IO.FileAccess.Write)

        Try
            For filenr = file_start To file_end Step 1

                source_picture_name = TextBox10.Text + TextBox11.Text

                ' The frame number is left-padded with zeros to the length of the text in
                ' TextBox12. For example, "0001" with frame 12 gives "00000012", which becomes
                ' "0012". Trim removes the leading space that Str adds.
                filenr_string = Microsoft.VisualBasic.Right("000000" + Trim(Str(filenr)), Len(TextBox12.Text))
                Label25.Text = filenr_string

                source_picture_name = source_picture_name + filenr_string + ".bmp"
                '********************
                prop_stream = New IO.FileStream(source_picture_name, IO.FileMode.Open)
                bit_map_img = CopyPicture(prop_stream)
                PictureBox4.Image = bit_map_img
                work_map = New Bitmap(PictureBox4.Image)

                ' Every frame is drawn scaled into a fresh 128x96 bitmap. The destination
                ' rectangle is one pixel larger in each direction, so the scaled frame reaches
                ' past the right and bottom edges.
                img_2 = New Bitmap(x_last + 1, y_last + 1)

                g_1 = Graphics.FromImage(img_2)

                g_1.DrawImage(work_map, 0, 0, img_2.Width + 1, img_2.Height + 1)

                PictureBox7.Image = img_2

                ' img_2 is not disposed because it stays displayed in PictureBox7. img_1 is a
                ' separate copy, used only for reading pixels.
                g_1.Dispose()
                work_map.Dispose()


                img_1 = New Bitmap(PictureBox7.Image)

                '****************************

                For y = 0 To y_last Step 1
                    For x = 0 To x_last Step 1

                        pixel = img_1.GetPixel(x, y)

                        col_ar(x, y, 0) = pixel.R
                        col_ar(x, y, 1) = pixel.G
                        col_ar(x, y, 2) = pixel.B
                        ' Layer 3 is seeded with 27, and the conversion pass below overwrites it
                        ' for every pixel.
                        col_ar(x, y, 3) = 27

                    Next
                Next
                img_1.Dispose()


                For y = 0 To y_last Step 1
                    For x = 0 To x_last Step 1

                        For byte_offset = 0 To 2 Step 1

                            ' The Object returned by RGB_to_PropTV is converted back to Byte when
                            ' stored in col_ar.
                            col_ar(x, y, 3) = RGB_to_PropTV(col_ar(x, y, 0), col_ar(x, y, 1), col_ar(x, y, 2))

                        Next

                    Next
                Next

                c = 0

                For y = 0 To y_last Step 1
                    For x = 0 To x_last Step 1

                        out_ar(c) = col_ar(x, y, 3)
                        c = c + 1

                    Next
                Next

                ' Lets the form repaint Label25 and the picture boxes between frames. It also
                ' processes other pending input while the loop runs.
                Application.DoEvents()

                ' Each frame is written straight after the previous one. For example, frames 1 to
                ' 10 produce 122880 bytes.
                prop_stream_2.Write(out_ar, 0, 128 * 96)

            Next

        Finally
            prop_stream_2.Close()
        End Try

    End Sub


End Class
