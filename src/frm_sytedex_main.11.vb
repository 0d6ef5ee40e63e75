' Renders a scaled dimension sketch for PictureBox_Result_GFX from form-level values, with
' iRC_Mode choosing one of eight layouts. GFX_Show draws into an offscreen bitmap, turns the
' values into pixels with one scale factor, then draws a main shape and dimension chains made of
' gray lines, arrow images and blue labels. Horizontal labels are drawn at once. Vertical labels
' are stored in small arrays and drawn together at the end, after a 180 degree turn of the drawing
' frame. Modes 3 and 5 also write x_dProdukt1 and x_dProdukt2 back to form state, and the finished
' bitmap replaces the picture box image.
Partial Public Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes all of its input from form fields: the mode iRC_Mode, the values dRC_Lges, dRC_Lges1
    ''' and dRC_Lges2, the margins x_dRA1, x_dRA2 and x_dRA, the spacing x_dT and widths x_dOL and
    ''' x_dZR, the counts x_iN, x_iN1, x_iN2 and x_iM, and the values dGS_L1, dGS_L2, x_dL1 and
    ''' x_dL2 with iDec for modes 7 and 8. It first works out a pixel scale from the mode, then runs
    ''' one drawing branch for that same mode, so both Select blocks must keep matching case lists.
    ''' </summary>
    Private Sub GFX_Show()
        ' The sketch is drawn offscreen into a bitmap the size of the picture box, so the box
        ' never shows a half-drawn picture.
        Dim objBMP As New Bitmap(PictureBox_Result_GFX.Width, PictureBox_Result_GFX.Height, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(objBMP)
        g.Clear(Color.FromArgb(254, 249, 241))
        ' Pixel widths used by mode 2 for one bar (dDOL) and one gap (dDZR).
        Dim dDOL, dDZR As Integer

        ' Mark positions for modes 4 and 6, indexed from 1 to the count. Index 0 is never used.
        Dim Lx As Decimal()
        Dim Ly As Decimal()
        Dim som1, som2 As Decimal
        Dim value1, value2 As Decimal
        ' faktor is the pixels-per-unit scale that every branch multiplies by. _xfaktor and
        ' _yfaktor are only set in modes 3 to 6, where the smaller of the two becomes faktor.
        Dim faktor, _xfaktor, _yfaktor As Decimal
        Dim dScale As Decimal

        Dim i, j, _x_offset, _y_offset, m_x_offset, m_y_offset As Integer
        Dim s As String
        Dim arr_s1() As String
        ' ar is the margin on each side, au the x of the right end of the main line, ao an extra
        ' inset used only by the rectangle modes, al the usable height and workWidth the usable
        ' width. All are in pixels.
        Dim ar, al, au, ao, workWidth As Integer
        Dim dGES_T_Pix, dGES_S1_Pix, dGES_S2_Pix As Integer
        Dim dT_Pix As Integer
        Dim helper_x_offset, helper_y_offset As Integer
        ' Slots for up to ten rotated labels with their anchors. Only slots 0 to 4 are ever
        ' filled, and the loop that draws them runs over all ten.
        Dim arr_x_offset(), arr_y_offset() As Integer
        Dim _l As Integer
        Dim dist_a, dist_b, dist_c As Integer
        Dim rect_width, rect_height, rect_left, rect_right, rect_top, rect_bottom As Integer
        Dim dRA_Pix, dd_l, tick_x, tick_y As Integer
        Dim iOL_Pix, iZR_Pix, iOLZR_Pix As Integer
        Dim mark_top, mark_bottom, mark_left, mark_right As Integer
        Dim iL1_Pix, iL2_Pix As Integer
        Dim recQuadrat As Rectangle
        ' pen_b draws main lines, pen_a short ticks, pen_c the 3 px marks of modes 4 and 6, and
        ' pen_d the gray dimension lines. The dash-dot pens draw the grid (pen_e) and the inner
        ' outline of mode 4 (pen_f).
        Dim pen_a As New Pen(Color.Black, 1)
        Dim pen_b As New Pen(Color.Black, 2)
        Dim pen_c As New Pen(Color.Black, 3)
        Dim pen_d As New Pen(Color.DarkGray, 1)
        Dim pen_e As New Pen(Color.Red, 1)
        pen_e.DashStyle = Drawing2D.DashStyle.DashDot
        Dim pen_f As New Pen(Color.LightGray, 1)
        pen_f.DashStyle = Drawing2D.DashStyle.DashDot
        ' The arrow images are drawn at 9 by 7 px on horizontal chains and at 7 by 9 px on
        ' vertical ones. They are disposed at every exit, together with the pens.
        Dim PicArrowLeft As Bitmap = My.Resources.arrow_left
        Dim PicArrowRight As Bitmap = My.Resources.arrow_right
        Dim PicArrowUp As Bitmap = My.Resources.arrow_up
        Dim PicArrowDown As Bitmap = My.Resources.arrow_down

        ' Modes 1, 2, 7 and 8 divide workWidth by dRC_Lges, so the method stops here when it is
        ' zero. The font and StringFormat do not exist yet, which is why these exits dispose only
        ' the graphics, the bitmap, the pens and the arrows.
        If dRC_Lges = 0 Then
            g.Dispose() : objBMP.Dispose()
            pen_a.Dispose() : pen_b.Dispose() : pen_c.Dispose() : pen_d.Dispose() : pen_e.Dispose() : pen_f.Dispose()
            PicArrowLeft.Dispose() : PicArrowRight.Dispose() : PicArrowUp.Dispose() : PicArrowDown.Dispose()
            Exit Sub
        End If
        ' In mode 2, an x_dOL of zero leaves nothing to draw, so the method returns before any
        ' drawing starts.
        If iRC_Mode = 2 And x_dOL = 0 Then
            g.Dispose() : objBMP.Dispose()
            pen_a.Dispose() : pen_b.Dispose() : pen_c.Dispose() : pen_d.Dispose() : pen_e.Dispose() : pen_f.Dispose()
            PicArrowLeft.Dispose() : PicArrowRight.Dispose() : PicArrowUp.Dispose() : PicArrowDown.Dispose()
            Exit Sub
        End If

        'Input-Field: entsprechende Koordinaten einsetzen
        helper_y_offset = PictureBox_Result_GFX.Height / 2
        ' This gives the centre of the picture box. The "/" operator yields a Double and storing
        ' it in an Integer rounds half to even, so a width of 601 gives 300.5 and then 300.
        helper_x_offset = PictureBox_Result_GFX.Width / 2

        ' Example for a 600 by 400 box: au is 580, al is 400 − 40 = 360 and workWidth is 600 − 40
        ' = 560.
        ar = 20
        au = PictureBox_Result_GFX.Width - ar
        ao = 50
        al = PictureBox_Result_GFX.Height - ar - ar
        workWidth = PictureBox_Result_GFX.Width - ar - ar

        ' An iRC_Mode outside 1 to 8 matches no case in either Select block, so only the cleared
        ' background reaches the picture box.
        faktor = 1
        _xfaktor = 1
        _yfaktor = 1

        ' Modes 1, 2, 7 and 8 stretch dRC_Lges across workWidth. For example, a dRC_Lges of 2000
        ' over 560 px gives a faktor of 0.28.
        Select Case iRC_Mode
            Case 1
                'Indirekte: GES.MAß: langer Pfeil
                faktor = workWidth / dRC_Lges

            Case 2
                'Direkt: GES.MAß: langer Pfeil
                faktor = workWidth / dRC_Lges

            Case 3
                'Polar: GES.MAß: langer Pfeil
                workWidth = workWidth - (2 * ao)
                ' Modes 3 to 6 keep 2 × ao = 100 px free in each direction for the chains. Taking
                ' the smaller factor makes the rectangle fit both ways. Example: 460 by 260 px
                ' with dRC_Lges1 1000 and dRC_Lges2 400 gives 0.46 and 0.65, so faktor is 0.46.
                al = al - (2 * ao)

                _xfaktor = workWidth / dRC_Lges1
                _yfaktor = al / dRC_Lges2
                faktor = _xfaktor
                If _xfaktor > _yfaktor Then
                    faktor = _yfaktor
                End If

            Case 4
                'Polar: GES.MAß: langer Pfeil
                workWidth = workWidth - (2 * ao)
                ' Uses the same fit-both-ways scaling as mode 3.
                al = al - (2 * ao)

                _xfaktor = workWidth / dRC_Lges1
                _yfaktor = al / dRC_Lges2
                faktor = _xfaktor
                If _xfaktor > _yfaktor Then
                    faktor = _yfaktor
                End If

            Case 5
                'Polar: Polar
                workWidth = workWidth - (2 * ao)
                ' Uses the same fit-both-ways scaling as mode 3.
                al = al - (2 * ao)

                _xfaktor = workWidth / dRC_Lges1
                _yfaktor = al / dRC_Lges2
                faktor = _xfaktor
                If _xfaktor > _yfaktor Then
                    faktor = _yfaktor
                End If

            Case 6
                'Polar: Polar
                workWidth = workWidth - (2 * ao)
                ' Uses the same fit-both-ways scaling as mode 3.
                al = al - (2 * ao)

                _xfaktor = workWidth / dRC_Lges1
                _yfaktor = al / dRC_Lges2
                faktor = _xfaktor
                If _xfaktor > _yfaktor Then
                    faktor = _yfaktor
                End If

            Case 7
                'Indirekt Gestreckt: 
                faktor = workWidth / dRC_Lges

            Case 8
                'Direkt Gestreckt: 
                faktor = workWidth / dRC_Lges
        End Select

        ' ReDim makes new arrays on every call. Rotated-label slots that a branch does not fill
        ' therefore hold Nothing and offset 0, never values from an earlier call.
        ReDim arr_s1(9)
        ReDim arr_x_offset(9)
        ReDim arr_y_offset(9)
        ' Lx gets indexes 0 to x_iN1 and Ly gets 0 to x_iN2, so mark index i maps straight to
        ' Lx(i) and Ly(j).
        ReDim Lx(x_iN1)
        ReDim Ly(x_iN2)

        'verwendetes Format  
        Dim formatRot As New StringFormat
        ' DirectionVertical turns each label 90 degrees. Combined with the later 180 degree turn
        ' of the frame, vertical labels read bottom to top.
        formatRot.FormatFlags = StringFormatFlags.DirectionVertical
        ' One font for every label, released with the pens at the end.
        Dim font_label As New Font("Arial", 10)

        Select Case iRC_Mode
            Case 1
                ' Mode 1 moves the main line up 10 px. Its chains then reach 105 px below it
                ' (overall and margins) and 95 px above it (spacings).
                helper_y_offset = helper_y_offset - 10
                'Indirekte: GES.MAß: langer Pfeil
                dGES_S1_Pix = Convert.ToInt32(x_dRA1 * faktor)
                dGES_S2_Pix = Convert.ToInt32(x_dRA2 * faktor)
                ' dGES_T_Pix still holds value units here. Scaling by faktor happens when dT_Pix
                ' is formed.
                dGES_T_Pix = Convert.ToInt32((dRC_Lges - x_dRA1 - x_dRA2))

                dT_Pix = (dGES_T_Pix / x_iN) * faktor

                'GES.MAß
                g.DrawLine(pen_b, ar, helper_y_offset, au, helper_y_offset)
                g.DrawLine(pen_b, ar, helper_y_offset - 7, ar, helper_y_offset + 7)
                g.DrawLine(pen_b, au + 1, helper_y_offset - 7, au + 1, helper_y_offset + 7)

                'kleiner Pfeil
                g.DrawLine(pen_a, ar + dGES_S1_Pix, helper_y_offset - 7, ar + dGES_S1_Pix, helper_y_offset + 7)
                g.DrawLine(pen_a, au - dGES_S2_Pix, helper_y_offset - 7, au - dGES_S2_Pix, helper_y_offset + 7)

                ' _x_offset is the screen x where the first spacing starts.
                _x_offset = ar + dGES_S1_Pix
                ' Each inner tick is placed at i × x_dT × faktor from the section start, rounded
                ' per index, so rounding does not add up. With x_dT 250 and faktor 0.28 the ticks
                ' fall 70, 140 and 210 px in. The loop is empty when x_iN is 1 or less.
                For i = 1 To x_iN - 1
                    dT_Pix = (x_dT * i) * faktor
                    g.DrawLine(pen_a, _x_offset + dT_Pix, helper_y_offset - 7, _x_offset + dT_Pix, helper_y_offset + 7)
                Next i

                'GES.MAß Maßzahl
                s = dRC_Lges.ToString
                ' Label width is estimated at 7 px per character. "2000" counts as 28 px, so the
                ' text starts 14 px left of the centre.
                _l = Len(s) * 7
                m_x_offset = helper_x_offset - CInt(_l / 2)

                'horizontale Maßkette
                'gestr. L.
                g.DrawLine(pen_d, ar, helper_y_offset + 9, ar, helper_y_offset + 105)
                g.DrawLine(pen_d, au, helper_y_offset + 9, au, helper_y_offset + 105)
                g.DrawLine(pen_d, ar, helper_y_offset + 100, au, helper_y_offset + 100)

                ' The 7 px high arrows start 3 px above the dimension line so they sit centred on
                ' it. The left arrow starts 1 px inside the extension line.
                g.DrawImage(PicArrowLeft, ar + 1, helper_y_offset + 97, 9, 7)
                g.DrawImage(PicArrowRight, au - 9, helper_y_offset + 97, 9, 7)
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 85)

                ' When x_dRA1 is zero the empty Then branch skips the whole left-margin chain.
                If x_dRA1 = 0 Then
                Else
                    'Maß a1
                    g.DrawLine(pen_d, ar + dGES_S1_Pix, helper_y_offset + 9, ar + dGES_S1_Pix, helper_y_offset + 65)
                    s = x_dRA1.ToString
                    _l = Len(s) * 7
                    ' If the estimated label is at least 20 px shorter than the span, the arrows
                    ' go inside and the label is centred. Otherwise the arrows sit outside
                    ' pointing inward and the label goes beside the span. Example with faktor
                    ' 0.28: 100 gives 28 px, and "100" (21 px) is not under 8, so it goes outside.
                    If _l < dGES_S1_Pix - 20 Then
                        g.DrawLine(pen_d, ar, helper_y_offset + 60, ar + dGES_S1_Pix, helper_y_offset + 60)
                        g.DrawImage(PicArrowRight, ar + dGES_S1_Pix - 9, helper_y_offset + 57, 9, 7)
                        g.DrawImage(PicArrowLeft, ar + 1, helper_y_offset + 57, 9, 7)
                        m_x_offset = ar + Int(dGES_S1_Pix / 2) - Int(_l / 2)
                    Else
                        ' In this outside case the line runs 15 px past each end and under the
                        ' label. The arrow images are swapped so they point back at the span.
                        g.DrawLine(pen_d, ar - 15, helper_y_offset + 60, ar + dGES_S1_Pix + 15 + _l, helper_y_offset + 60)
                        g.DrawImage(PicArrowRight, ar - 9, helper_y_offset + 57, 9, 7)
                        g.DrawImage(PicArrowLeft, ar + dGES_S1_Pix + 1, helper_y_offset + 57, 9, 7)
                        m_x_offset = ar + dGES_S1_Pix + 11
                    End If

                    g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 45)
                End If

                If x_dRA2 = 0 Then
                Else
                    'Maß a2
                    g.DrawLine(pen_d, au - dGES_S2_Pix, helper_y_offset + 9, au - dGES_S2_Pix, helper_y_offset + 65)
                    s = x_dRA2.ToString
                    _l = Len(s) * 7
                    ' Mirrors the left margin, measured leftward from au. When it does not fit,
                    ' the label ends 15 px left of the margin's start.
                    If _l < dGES_S2_Pix - 20 Then
                        g.DrawLine(pen_d, au, helper_y_offset + 60, au - dGES_S2_Pix, helper_y_offset + 60)
                        g.DrawImage(PicArrowRight, au - 9, helper_y_offset + 57, 9, 7)
                        g.DrawImage(PicArrowLeft, au - dGES_S2_Pix + 1, helper_y_offset + 57, 9, 7)
                        m_x_offset = au - Int(dGES_S2_Pix / 2) - Int(_l / 2)
                    Else
                        g.DrawLine(pen_d, au + 15, helper_y_offset + 60, au - dGES_S2_Pix - 15 - _l, helper_y_offset + 60)
                        g.DrawImage(PicArrowRight, au - dGES_S2_Pix - 9, helper_y_offset + 57, 9, 7)
                        g.DrawImage(PicArrowLeft, au + 1, helper_y_offset + 57, 9, 7)
                        m_x_offset = au - dGES_S2_Pix - 15 - _l
                    End If
                    g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 45)
                End If

                ' With several spacings, a chain above the line spans the whole middle section and
                ' is labelled as count × spacing = product. The fit test uses the scaled product,
                ' truncated by Int.
                If x_iN > 1 Then
                    s = x_iN.ToString + " x " + x_dT.ToString + " = " + (x_iN * x_dT).ToString
                    _l = Len(s) * 7
                    g.DrawLine(pen_d, ar + dGES_S1_Pix, helper_y_offset - 9, ar + dGES_S1_Pix, helper_y_offset - 85)
                    g.DrawLine(pen_d, au - dGES_S2_Pix, helper_y_offset - 9, au - dGES_S2_Pix, helper_y_offset - 85)
                    If _l < ((Int(x_iN * x_dT * faktor)) - 20) Then
                        g.DrawLine(pen_d, ar + dGES_S1_Pix, helper_y_offset - 80, au - dGES_S2_Pix, helper_y_offset - 80)
                        g.DrawImage(PicArrowLeft, ar + dGES_S1_Pix + 1, helper_y_offset - 83, 9, 7)
                        g.DrawImage(PicArrowRight, au - dGES_S2_Pix - 9, helper_y_offset - 83, 9, 7)
                        ' The label is centred between the two section ends, then moved 5 px
                        ' further left.
                        m_x_offset = ar + dGES_S1_Pix + Int((au - dGES_S2_Pix - dGES_S1_Pix) / 2) - Int(_l / 2) - 5
                    Else
                        g.DrawImage(PicArrowLeft, au - dGES_S2_Pix + 1, helper_y_offset - 83, 9, 7)
                        g.DrawImage(PicArrowRight, ar + dGES_S1_Pix - 9, helper_y_offset - 83, 9, 7)
                        ' When the label does not fit, it goes on the side with the wider margin.
                        ' If the left margin is wider, it ends 15 px left of the section start.
                        ' Otherwise it starts 15 px right of the section end.
                        If dGES_S1_Pix > dGES_S2_Pix Then
                            g.DrawLine(pen_d, ar + dGES_S1_Pix - 15 - _l, helper_y_offset - 80, au - dGES_S2_Pix + 15, helper_y_offset - 80)
                            m_x_offset = ar + dGES_S1_Pix - 15 - _l
                        Else
                            g.DrawLine(pen_d, ar + dGES_S1_Pix - 15, helper_y_offset - 80, au - dGES_S2_Pix + 15 + _l, helper_y_offset - 80)
                            m_x_offset = au - dGES_S2_Pix + 15
                        End If

                    End If
                    g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset - 95)
                End If

                ' dT_Pix is one spacing in pixels. It sets the single-spacing chain at −40 with
                ' its label at −55.
                dT_Pix = x_dT * faktor
                If x_iN > 1 Then
                    g.DrawLine(pen_d, ar + dGES_S1_Pix + dT_Pix, helper_y_offset - 9, ar + dGES_S1_Pix + dT_Pix, helper_y_offset - 45)
                End If
                ' With a single spacing, the middle section itself is that spacing, so its two
                ' ends get the extension lines.
                If x_iN = 1 Then
                    g.DrawLine(pen_d, ar + dGES_S1_Pix, helper_y_offset - 9, ar + dGES_S1_Pix, helper_y_offset - 45)
                    g.DrawLine(pen_d, au - dGES_S2_Pix, helper_y_offset - 9, au - dGES_S2_Pix, helper_y_offset - 45)
                End If

                s = x_dT.ToString
                _l = Len(s) * 7

                If _l < dT_Pix - 20 Then
                    g.DrawLine(pen_d, ar + dGES_S1_Pix, helper_y_offset - 40, ar + dGES_S1_Pix + dT_Pix, helper_y_offset - 40)
                    ' The right arrow sits at the end of the first spacing. With one spacing it
                    ' sits at the section end instead, because only then is that the spacing's
                    ' end.
                    If x_iN > 1 Then
                        g.DrawImage(PicArrowRight, ar + dGES_S1_Pix + dT_Pix - 9, helper_y_offset - 43, 9, 7)
                    Else
                        g.DrawImage(PicArrowRight, au - dGES_S2_Pix - 9, helper_y_offset - 43, 9, 7)
                    End If
                    g.DrawImage(PicArrowLeft, ar + dGES_S1_Pix + 1, helper_y_offset - 43, 9, 7)
                    m_x_offset = ar + dGES_S1_Pix + Int(dT_Pix / 2) - Int(_l / 2)
                Else
                    g.DrawImage(PicArrowRight, ar + dGES_S1_Pix - 9, helper_y_offset - 43, 9, 7)
                    g.DrawImage(PicArrowLeft, ar + dGES_S1_Pix + dT_Pix + 1, helper_y_offset - 43, 9, 7)
                    ' When the left margin is narrower than the label, the label goes 15 px right
                    ' of the spacing. Otherwise it goes into the left margin, ending 15 px before
                    ' the section start.
                    If dGES_S1_Pix < _l Then
                        g.DrawLine(pen_d, ar + dGES_S1_Pix - 15, helper_y_offset - 40, ar + dGES_S1_Pix + dT_Pix + 15 + _l, helper_y_offset - 40)
                        m_x_offset = ar + dGES_S1_Pix + dT_Pix + 15
                    Else
                        g.DrawLine(pen_d, ar + dGES_S1_Pix - 15 - _l, helper_y_offset - 40, ar + dGES_S1_Pix + dT_Pix + 15, helper_y_offset - 40)
                        m_x_offset = ar + dGES_S1_Pix - 15 - _l
                    End If
                End If

                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset - 55)
            Case 2

                ' Mode 2 draws bars instead of ticks. Its chains sit lower: overall at +140,
                ' margins at +100, first bar at +60, and the first gap above at −40.
                helper_y_offset = helper_y_offset - 10
                'Direkt: GES.MAß: langer Pfeil
                dGES_S1_Pix = Convert.ToInt32(x_dRA1 * faktor)
                dGES_S2_Pix = Convert.ToInt32(x_dRA2 * faktor)
                ' These are the pixel widths of one bar and of one gap between bars.
                dDOL = Convert.ToInt32(x_dOL * faktor)
                dDZR = Convert.ToInt32(x_dZR * faktor)

                'GES.MAß
                g.DrawLine(pen_b, ar, helper_y_offset, au, helper_y_offset)
                g.DrawLine(pen_b, ar, helper_y_offset - 6, ar, helper_y_offset + 6)
                g.DrawLine(pen_b, au + 1, helper_y_offset - 6, au + 1, helper_y_offset + 6)

                'kleiner Pfeil
                'zeichne Rechtecke pro Eichmaß
                _x_offset = ar + dGES_S1_Pix
                ' The first bar starts at the end of the left margin, and each later bar moves
                ' right by one bar plus one gap. With dDOL 28 and dDZR 14, the bars start at x, x
                ' + 42 and x + 84.
                For i = 1 To x_iN
                    If i > 1 Then
                        _x_offset = _x_offset + dDOL + dDZR
                    End If
                    ' Bars are 12 px tall, centred on the main line, and at least 1 px wide, as the
                    ' brush takes no empty rectangle.
                    Dim r1 As New Rectangle(_x_offset, helper_y_offset - 6, Math.Max(dDOL, 1), 12)
                    ' A new gradient brush is made for each bar and disposed in Finally, so it is
                    ' released even if FillRectangle throws.
                    Dim fade As New Drawing2D.LinearGradientBrush(r1, Color.FromArgb(75, 83, 109), Color.FromArgb(53, 58, 69), Drawing2D.LinearGradientMode.Vertical)
                    Try
                        g.FillRectangle(fade, r1)
                    Finally
                        If fade IsNot Nothing Then
                            fade.Dispose()
                        End If
                    End Try
                Next i
                ' The right margin is re-measured from the last bar's right edge to au. The a2
                ' chain then closes exactly on the drawn bars, absorbing the rounding in each bar
                ' and gap width.
                dGES_S2_Pix = au - _x_offset - dDOL

                'GES.MAß Maßzahl
                s = dRC_Lges.ToString
                _l = Len(s) * 7

                'horizontale Maßkette
                'gestr. L.
                g.DrawLine(pen_d, ar, helper_y_offset + 9, ar, helper_y_offset + 145)
                g.DrawLine(pen_d, au, helper_y_offset + 9, au, helper_y_offset + 145)
                g.DrawLine(pen_d, ar, helper_y_offset + 140, au, helper_y_offset + 140)

                g.DrawImage(PicArrowLeft, ar + 1, helper_y_offset + 137, 9, 7)
                g.DrawImage(PicArrowRight, au - 9, helper_y_offset + 137, 9, 7)
                ' Int rounds down, so a 35 px label moves 17 px here. The CInt in mode 1 rounds
                ' 17.5 to even, which gives 18.
                m_x_offset = helper_x_offset - Int(_l / 2)
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 125)

                If x_dRA1 = 0 Then
                Else
                    'Maß a1
                    g.DrawLine(pen_d, ar + dGES_S1_Pix, helper_y_offset + 9, ar + dGES_S1_Pix, helper_y_offset + 105)
                    s = x_dRA1.ToString
                    _l = Len(s) * 7
                    ' Uses the same fit rule as mode 1: the label goes inside only when it is at
                    ' least 20 px shorter than the margin.
                    If _l < (dGES_S1_Pix - 20) Then
                        g.DrawLine(pen_d, ar, helper_y_offset + 100, ar + dGES_S1_Pix, helper_y_offset + 100)
                        g.DrawImage(PicArrowRight, ar + dGES_S1_Pix - 9, helper_y_offset + 97, 9, 7)
                        g.DrawImage(PicArrowLeft, ar + 1, helper_y_offset + 97, 9, 7)
                        m_x_offset = ar + Int(dGES_S1_Pix / 2) - Int(_l / 2)
                    Else
                        g.DrawLine(pen_d, ar - 15, helper_y_offset + 100, ar + dGES_S1_Pix + 15 + _l, helper_y_offset + 100)
                        g.DrawImage(PicArrowRight, ar - 9, helper_y_offset + 97, 9, 7)
                        g.DrawImage(PicArrowLeft, ar + dGES_S1_Pix + 1, helper_y_offset + 97, 9, 7)
                        m_x_offset = ar + dGES_S1_Pix + 11
                    End If

                    g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 85)
                End If

                If x_dRA2 = 0 Then
                Else
                    'Maß a2
                    g.DrawLine(pen_d, au - dGES_S2_Pix, helper_y_offset + 9, au - dGES_S2_Pix, helper_y_offset + 105)
                    s = x_dRA2.ToString
                    _l = Len(s) * 7
                    If _l < (dGES_S2_Pix - 20) Then
                        g.DrawLine(pen_d, au, helper_y_offset + 100, au - dGES_S2_Pix, helper_y_offset + 100)
                        g.DrawImage(PicArrowRight, au - 9, helper_y_offset + 97, 9, 7)
                        g.DrawImage(PicArrowLeft, au - dGES_S2_Pix + 1, helper_y_offset + 97, 9, 7)
                        m_x_offset = au - Int(dGES_S2_Pix / 2) - Int(_l / 2)
                    Else
                        g.DrawLine(pen_d, au + 15, helper_y_offset + 100, au - dGES_S2_Pix - 15 - _l, helper_y_offset + 100)
                        g.DrawImage(PicArrowRight, au - dGES_S2_Pix - 9, helper_y_offset + 97, 9, 7)
                        g.DrawImage(PicArrowLeft, au + 1, helper_y_offset + 97, 9, 7)
                        m_x_offset = au - dGES_S2_Pix - 15 - _l
                    End If
                    g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 85)
                End If

                'Maß b Dir.-Q
                g.DrawLine(pen_d, ar + dGES_S1_Pix + dDOL, helper_y_offset + 9, ar + dGES_S1_Pix + dDOL, helper_y_offset + 65)

                s = x_dOL.ToString + " (" + x_iN.ToString + "x)"
                _l = Len(s) * 7
                If _l < (dDOL - 20) Then
                    g.DrawLine(pen_d, ar + dGES_S1_Pix, helper_y_offset + 60, ar + dGES_S1_Pix + dDOL, helper_y_offset + 60)
                    g.DrawImage(PicArrowRight, ar + dGES_S1_Pix + dDOL - 9, helper_y_offset + 57, 9, 7)
                    g.DrawImage(PicArrowLeft, ar + dGES_S1_Pix + 1, helper_y_offset + 57, 9, 7)
                    m_x_offset = ar + dGES_S1_Pix + Int(dDOL / 2) - Int(_l / 2)
                Else
                    g.DrawLine(pen_d, ar + dGES_S1_Pix - 15, helper_y_offset + 60, ar + dGES_S1_Pix + dDOL + 15 + _l, helper_y_offset + 60)
                    g.DrawImage(PicArrowRight, ar + dGES_S1_Pix - 9, helper_y_offset + 57, 9, 7)
                    g.DrawImage(PicArrowLeft, ar + dGES_S1_Pix + dDOL + 1, helper_y_offset + 57, 9, 7)
                    m_x_offset = ar + dGES_S1_Pix + dDOL + 15
                End If
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 45)
                'Maß c Dir.-Q
                g.DrawLine(pen_d, ar + dGES_S1_Pix + dDOL, helper_y_offset - 9, ar + dGES_S1_Pix + dDOL, helper_y_offset - 45)
                g.DrawLine(pen_d, ar + dGES_S1_Pix + dDOL + dDZR, helper_y_offset - 9, ar + dGES_S1_Pix + dDOL + dDZR, helper_y_offset - 45)
                s = x_dZR.ToString + " (" + x_iM.ToString + "x)"
                _l = Len(s) * 7
                If _l < (dDZR - 20) Then
                    g.DrawLine(pen_d, ar + dGES_S1_Pix + dDOL, helper_y_offset - 40, ar + dGES_S1_Pix + dDOL + dDZR, helper_y_offset - 40)
                    g.DrawImage(PicArrowRight, ar + dGES_S1_Pix + dDOL + dDZR - 9, helper_y_offset - 43, 9, 7)
                    g.DrawImage(PicArrowLeft, ar + dGES_S1_Pix + dDOL + 1, helper_y_offset - 43, 9, 7)
                    m_x_offset = ar + dGES_S1_Pix + dDOL + Int(dDZR / 2) - Int(_l / 2)
                Else
                    g.DrawLine(pen_d, ar + dGES_S1_Pix + dDOL - 15, helper_y_offset - 40, ar + dGES_S1_Pix + dDOL + dDZR + 15 + _l, helper_y_offset - 40)
                    g.DrawImage(PicArrowRight, ar + dGES_S1_Pix + dDOL - 9, helper_y_offset - 43, 9, 7)
                    g.DrawImage(PicArrowLeft, ar + dGES_S1_Pix + dDOL + dDZR + 1, helper_y_offset - 43, 9, 7)
                    m_x_offset = ar + dGES_S1_Pix + dDOL + dDZR + 15
                End If
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset - 55)
            Case 3, 5
                'Polar: GES.MAß: langer Pfeil
                rect_width = Convert.ToInt32(dRC_Lges1 * faktor)
                ' In the rectangle modes the shape is scaled and then centred on the box. Example:
                ' 1000 by 400 at faktor 0.46 gives 460 by 184 px, and in a 600 by 400 box that
                ' makes left 70, right 530, top 108 and bottom 292.
                rect_height = Convert.ToInt32(dRC_Lges2 * faktor)
                '– Es erfolgt eine Zentrierung der passenden Aufmaßskizze. 
                rect_left = helper_x_offset - CInt(rect_width / 2)
                rect_right = rect_left + rect_width
                rect_top = helper_y_offset - CInt(rect_height / 2)
                rect_bottom = rect_top + rect_height
                'ZEICHNEN
                g.DrawRectangle(pen_b, rect_left, rect_top, rect_width, rect_height)

                'ARO oder ARW zeichnen
                dRA_Pix = Convert.ToInt32(x_dRA * faktor)

                dist_a = 1
                If x_iN1 > 0 Then
                    dist_a = (rect_width - dRA_Pix - dRA_Pix) / x_iN1 * faktor
                End If

                'RECHTECK-LINIEN (Aro,Arw) - gestrichelt
                g.DrawLine(pen_e, rect_left + dRA_Pix - 4, rect_top + dRA_Pix, rect_right - dRA_Pix + 5, rect_top + dRA_Pix)
                g.DrawLine(pen_e, rect_left + dRA_Pix - 4, rect_bottom - dRA_Pix - 1, rect_right - dRA_Pix + 5, rect_bottom - dRA_Pix - 1)
                g.DrawLine(pen_e, rect_left + dRA_Pix, rect_top + dRA_Pix - 4, rect_left + dRA_Pix, rect_bottom - dRA_Pix + 5)
                g.DrawLine(pen_e, rect_right - dRA_Pix - 1, rect_top + dRA_Pix - 4, rect_right - dRA_Pix - 1, rect_bottom - dRA_Pix + 5)
                'RECHTECK-PUNKTE (Aro,Arw) - durchgezogen
                _x_offset = rect_left + dRA_Pix
                ' _x_offset and _y_offset are the inner top-left corner, which is the origin for
                ' every spacing offset below. Each corner gets a 2 px dot.
                _y_offset = rect_top + dRA_Pix
                g.DrawEllipse(pen_b, _x_offset - 1, _y_offset - 1, 2, 2)
                g.DrawEllipse(pen_b, _x_offset - 1, rect_bottom - dRA_Pix - 2, 2, 2)
                g.DrawEllipse(pen_b, rect_right - dRA_Pix - 2, _y_offset - 1, 2, 2)
                g.DrawEllipse(pen_b, rect_right - dRA_Pix - 2, rect_bottom - dRA_Pix - 2, 2, 2)

                ' Mode 3 draws only short ticks and dots along the four inner edges. Each position
                ' is rounded from i × x_dT × faktor. For example, x_dT 200 at 0.46 gives 92, 184
                ' and 276 px.
                If iRC_Mode = 3 Then
                    For i = 1 To x_iN1 - 1
                        dist_a = Convert.ToInt32(x_dT * i * faktor)
                        g.DrawLine(pen_e, _x_offset + dist_a, _y_offset - 4, _x_offset + dist_a, _y_offset + 5)
                        g.DrawLine(pen_e, _x_offset + dist_a, rect_bottom - dRA_Pix - 5, _x_offset + dist_a, rect_bottom - dRA_Pix + 4)
                        g.DrawEllipse(pen_b, _x_offset + dist_a - 1, _y_offset - 1, 2, 2)
                        g.DrawEllipse(pen_b, _x_offset + dist_a - 1, rect_bottom - dRA_Pix - 2, 2, 2)
                    Next
                    For i = 1 To x_iN2 - 1
                        dist_a = Convert.ToInt32(x_dT * i * faktor)
                        g.DrawLine(pen_e, _x_offset - 4, _y_offset + dist_a, _x_offset + 5, _y_offset + dist_a)
                        g.DrawLine(pen_e, rect_right - dRA_Pix - 5, _y_offset + dist_a, rect_right - dRA_Pix + 4, _y_offset + dist_a)
                        g.DrawEllipse(pen_b, _x_offset - 1, _y_offset + dist_a - 1, 2, 2)
                        g.DrawEllipse(pen_b, rect_right - dRA_Pix - 2, _y_offset + dist_a - 1, 2, 2)
                    Next
                Else
                    ' Mode 5 draws full grid lines and a dot at every crossing. With a single
                    ' column (x_iN1 = 1) there are no inner vertical lines, so only horizontal
                    ' lines and edge dots are drawn.
                    If x_iN1 = 1 Then
                        For i = 1 To x_iN2 - 1
                            dist_b = Convert.ToInt32(x_dT * i * faktor)
                            g.DrawLine(pen_e, rect_left + dRA_Pix - 4, _y_offset + dist_b, rect_right - dRA_Pix + 5, _y_offset + dist_b)
                        Next
                        For i = 1 To x_iN2 - 1
                            dist_b = Convert.ToInt32(x_dT * i * faktor)
                            g.DrawEllipse(pen_b, _x_offset - 1, _y_offset + dist_b - 1, 2, 2)
                            g.DrawEllipse(pen_b, rect_right - dRA_Pix - 2, _y_offset + dist_b - 1, 2, 2)
                        Next
                    Else
                        For i = 1 To x_iN1 - 1
                            dist_c = Convert.ToInt32(x_dT * i * faktor)
                            ' Each inner vertical line spans the whole inner height, with the same
                            ' 4 to 5 px overrun as the outline.
                            g.DrawLine(pen_e, _x_offset + dist_c, rect_top + dRA_Pix - 4, _x_offset + dist_c, rect_bottom - dRA_Pix + 5)
                            'Waagekrechte

                            For j = 1 To x_iN2 - 1
                                dist_b = Convert.ToInt32(x_dT * j * faktor)
                                g.DrawLine(pen_e, rect_left + dRA_Pix - 4, _y_offset + dist_b, rect_right - dRA_Pix + 5, _y_offset + dist_b)
                            Next
                        Next

                        For i = 1 To x_iN1 - 1
                            dist_c = Convert.ToInt32(x_dT * i * faktor)
                            g.DrawEllipse(pen_b, _x_offset + dist_c - 1, _y_offset - 1, 2, 2)
                            g.DrawEllipse(pen_b, _x_offset + dist_c - 1, rect_bottom - dRA_Pix - 2, 2, 2)

                            For j = 1 To x_iN2 - 1
                                dist_b = Convert.ToInt32(x_dT * j * faktor)
                                g.DrawEllipse(pen_b, _x_offset + dist_c - 1, _y_offset + dist_b - 1, 2, 2)

                                ' The left and right edge dots of each row are drawn only in the
                                ' first column pass, so each row gets them once.
                                If i = 1 Then
                                    g.DrawEllipse(pen_b, _x_offset - 1, _y_offset + dist_b - 1, 2, 2)
                                    g.DrawEllipse(pen_b, rect_right - dRA_Pix - 2, _y_offset + dist_b - 1, 2, 2)
                                End If
                            Next
                        Next
                    End If
                End If

                'Unterste horizontale Maßkette
                'gestr. L.
                s = dRC_Lges1.ToString
                ' The overall width chain sits 50 px below the rectangle with its label at +35.
                ' Its extension lines start 1 px below the outline.
                _l = Len(s) * 7
                g.DrawLine(pen_d, rect_left - 1, rect_bottom + 1, rect_left - 1, rect_bottom + 55)
                g.DrawLine(pen_d, rect_right, rect_bottom + 1, rect_right, rect_bottom + 55)

                ' If the label fits, it is centred. Otherwise the arrows are swapped to point
                ' inward from outside and the label goes 15 px right of the rectangle.
                If _l < (rect_width - 20) Then
                    g.DrawLine(pen_d, rect_left - 1, rect_bottom + 50, rect_right, rect_bottom + 50) 'Mittige Maßlinie
                    g.DrawImage(PicArrowLeft, rect_left, rect_bottom + 47, 9, 7)
                    g.DrawImage(PicArrowRight, rect_right - 9, rect_bottom + 47, 9, 7)
                    m_x_offset = CInt(rect_left + rect_width / 2) - CInt(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_left - 1 - 15, rect_bottom + 50, rect_right + 15 + _l, rect_bottom + 50) 'Mittige Maßlinie
                    g.DrawImage(PicArrowLeft, rect_right + 1, rect_bottom + 47, 9, 7)
                    g.DrawImage(PicArrowRight, rect_left - 1 - 9, rect_bottom + 47, 9, 7)
                    m_x_offset = rect_right + 15
                End If

                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_bottom + 35)

                ' The left and right inset chains sit at +30 with three placements. The label is
                ' centred inside when it is 20 px shorter than the inset. The arrows go outside
                ' but the label stays centred when it is at least 2 px shorter. Otherwise the
                ' label moves beside the inset. Example: dRA_Pix 23 with "50" (14 px) falls in the
                ' middle case.
                If x_dRA = 0 Then
                Else
                    'Maß Aro/Arw
                    g.DrawLine(pen_d, rect_left + dRA_Pix, rect_bottom - dRA_Pix + 6, rect_left + dRA_Pix, rect_bottom + 35)
                    s = x_dRA.ToString
                    _l = Len(s) * 7
                    If _l < (dRA_Pix - 20) Then
                        g.DrawLine(pen_d, rect_left, rect_bottom + 30, rect_left + dRA_Pix, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_left + dRA_Pix - 9, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_left, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_left + Int(dRA_Pix / 2) - Int(_l / 2)
                    ElseIf _l < dRA_Pix - 2 Then
                        g.DrawLine(pen_d, rect_left - 15, rect_bottom + 30, rect_left + dRA_Pix + 15, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_left - 10, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_left + dRA_Pix + 1, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_left + Int(dRA_Pix / 2) - Int(_l / 2)
                    Else
                        g.DrawLine(pen_d, rect_left - 15 - _l, rect_bottom + 30, rect_left + dRA_Pix + 15, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_left - 10, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_left + dRA_Pix + 1, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_left - 15 - _l
                    End If
                    g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_bottom + 15)

                    'Maß Aro/Arw rechts
                    g.DrawLine(pen_d, rect_right - dRA_Pix - 1, rect_bottom - dRA_Pix + 6, rect_right - dRA_Pix - 1, rect_bottom + 35)
                    ' The right inset mirrors the left one, measured leftward from rect_right. An
                    ' outside label goes 15 px right of the rectangle.
                    s = x_dRA.ToString
                    _l = Len(s) * 7
                    If _l < (dRA_Pix - 20) Then
                        g.DrawLine(pen_d, rect_right, rect_bottom + 30, rect_right - dRA_Pix - 1, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_right - 9, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_right - dRA_Pix, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_right - Int(dRA_Pix / 2) - Int(_l / 2)
                    ElseIf _l < dRA_Pix - 2 Then
                        g.DrawLine(pen_d, rect_right - dRA_Pix - 15, rect_bottom + 30, rect_right + 15, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_right - dRA_Pix - 10, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_right + 1, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_right - Int(dRA_Pix / 2) - Int(_l / 2)
                    Else
                        g.DrawLine(pen_d, rect_right - dRA_Pix - 15, rect_bottom + 30, rect_right + _l + 15, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_right - dRA_Pix - 10, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_right + 1, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_right + 15
                    End If
                    g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_bottom + 15)
                End If

                'Untere horizontale Maßkette
                x_dProdukt1 = x_iN1 * x_dT
                ' dd_l is the pixel distance between the left and right inner lines. The top count
                ' chain is tested against it.
                dd_l = rect_right - dRA_Pix - 1 - rect_left - dRA_Pix
                g.DrawLine(pen_d, rect_left + dRA_Pix, rect_top + dRA_Pix - 6, rect_left + dRA_Pix, rect_top - 45) 'Maßlinie links
                g.DrawLine(pen_d, rect_right - dRA_Pix - 1, rect_top + dRA_Pix - 6, rect_right - dRA_Pix - 1, rect_top - 45) 'Maßlinie rechts
                s = x_iN1.ToString + " x " + x_dT.ToString + " = " + x_dProdukt1.ToString
                _l = Len(s) * 7

                If _l < dd_l - 20 Then
                    g.DrawLine(pen_d, rect_left + dRA_Pix, rect_top - 40, rect_right - dRA_Pix - 1, rect_top - 40) 'Mittige Maßlinie
                    g.DrawImage(PicArrowLeft, rect_left + dRA_Pix + 1, rect_top - 43, 9, 7)
                    g.DrawImage(PicArrowRight, rect_right - dRA_Pix - 10, rect_top - 43, 9, 7)
                    m_x_offset = rect_left + dRA_Pix + Int(dd_l / 2) - Int(_l / 2)
                ElseIf _l < dd_l - 2 Then
                    g.DrawLine(pen_d, rect_left + dRA_Pix - 15, rect_top - 40, rect_right - dRA_Pix - 1 + 15, rect_top - 40)
                    g.DrawImage(PicArrowRight, rect_left + dRA_Pix - 9, rect_top - 43, 9, 7)
                    g.DrawImage(PicArrowLeft, rect_right - dRA_Pix + 1, rect_top - 43, 9, 7)
                    m_x_offset = rect_left + dRA_Pix + Int(dd_l / 2) - Int(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_left + dRA_Pix - 15, rect_top - 40, rect_right - dRA_Pix - 1 + 15 + _l, rect_top - 40)
                    g.DrawImage(PicArrowRight, rect_left + dRA_Pix - 9, rect_top - 43, 9, 7)
                    g.DrawImage(PicArrowLeft, rect_right - dRA_Pix + 1, rect_top - 43, 9, 7)
                    m_x_offset = rect_right - dRA_Pix + 15
                End If

                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_top - 55)

                'Maßkette an der von oben zweiten Linie nach unten zum nächsten  Kreuzungspunkt
                tick_x = CInt(x_dT * faktor * (x_iN1 - 1)) + rect_left + dRA_Pix
                dist_a = Convert.ToInt32(x_dT * faktor)
                g.DrawLine(pen_d, tick_x, rect_top + dRA_Pix - 6, tick_x, rect_top - 25) 'Maßlinie links
                s = x_dT.ToString
                _l = Len(s) * 7
                If _l < dist_a - 20 Then
                    g.DrawLine(pen_d, tick_x, rect_top - 20, rect_right - dRA_Pix - 1, rect_top - 20) 'Mittige Maßlinie
                    g.DrawImage(PicArrowLeft, tick_x + 1, rect_top - 23, 9, 7)
                    g.DrawImage(PicArrowRight, rect_right - dRA_Pix - 10, rect_top - 23, 9, 7)
                    m_x_offset = tick_x + Int(dist_a / 2) - Int(_l / 2)
                ElseIf _l < dist_a - 2 Then
                    g.DrawLine(pen_d, tick_x - 15, rect_top - 20, rect_right - dRA_Pix - 1 + 15, rect_top - 20)
                    g.DrawImage(PicArrowRight, tick_x - 9, rect_top - 23, 9, 7)
                    g.DrawImage(PicArrowLeft, rect_right - dRA_Pix + 1, rect_top - 23, 9, 7)
                    m_x_offset = tick_x + Int(dist_a / 2) - Int(_l / 2)

                Else
                    g.DrawImage(PicArrowRight, tick_x - 9, rect_top - 23, 9, 7)
                    g.DrawImage(PicArrowLeft, rect_right - dRA_Pix + 1, rect_top - 23, 9, 7)

                    ' When the label does not fit and one spacing is under half the inner width,
                    ' the label goes left of tick_x. Otherwise it goes right of the inner right
                    ' line.
                    If dist_a < CInt((rect_width - dRA_Pix - dRA_Pix) / 2) Then
                        g.DrawLine(pen_d, tick_x - 15 - _l, rect_top - 20, rect_right - dRA_Pix - 1 + 15, rect_top - 20)
                        m_x_offset = tick_x - 15 - _l
                    Else
                        g.DrawLine(pen_d, tick_x - 15, rect_top - 20, rect_right - dRA_Pix - 1 + 15 + _l, rect_top - 20)
                        m_x_offset = rect_right - dRA_Pix + 15
                    End If
                End If

                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_top - 35)

                'Rechte vertikale Maßkette
                'gestr. L.
                s = dRC_Lges2.ToString
                _l = Len(s) * 7
                g.DrawLine(pen_d, rect_right + 1, rect_top - 1, rect_right + 55, rect_top - 1)
                g.DrawLine(pen_d, rect_right + 1, rect_bottom, rect_right + 55, rect_bottom)

                ' Uses the same fit rule as the horizontal chains, with the rectangle height as
                ' the span.
                If _l < (rect_height - 20) Then
                    g.DrawLine(pen_d, rect_right + 52, rect_top - 1, rect_right + 52, rect_bottom) 'Mittige Maßlinie
                    g.DrawImage(PicArrowUp, rect_right + 49, rect_top, 7, 9)
                    g.DrawImage(PicArrowDown, rect_right + 49, rect_bottom - 9, 7, 9)
                    ' In the rotated frame m_x_offset is the x argument and m_y_offset the y
                    ' argument. Width − rect_right − 55 puts the label at screen x rect_right
                    ' + 55. After the turn, vertical text runs upward from its anchor, so
                    ' adding half the label length centres it on the chain. Example:
                    ' rect_bottom 300, rect_height 200 and label "1000" (_l 28) give screen y
                    ' 300 − 100 + 14 = 214, and the text rises to 186.
                    m_x_offset = PictureBox_Result_GFX.Width - rect_right - 55
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + CInt(rect_height / 2) - CInt(_l / 2)
                Else
                    ' The outside line reaches 15 px plus the label length above the top, to carry
                    ' the label. With m_y_offset as set below, the label's screen anchor is
                    ' rect_top − 12 and the text rises from there.
                    g.DrawLine(pen_d, rect_right + 52, rect_top - 15 - _l, rect_right + 52, rect_bottom + 15)
                    g.DrawImage(PicArrowUp, rect_right + 49, rect_bottom + 1, 7, 9)
                    g.DrawImage(PicArrowDown, rect_right + 49, rect_top - 10, 7, 9)
                    m_x_offset = PictureBox_Result_GFX.Width - rect_right - 55
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + rect_height + 12
                End If

                ' Slot 0 always receives the height label. Slots 1 and 2 follow only when x_dRA is
                ' not zero.
                arr_s1(0) = s
                arr_x_offset(0) = m_x_offset
                arr_y_offset(0) = m_y_offset

                ' The inset chains for the bottom and top margins share x = rect_right + 32. Their
                ' labels are anchored at screen x rect_right + 35, through Width − rect_right −
                ' 35.
                If x_dRA = 0 Then
                Else
                    'Maß Aro/Arw
                    g.DrawLine(pen_d, rect_right - dRA_Pix + 6, rect_bottom - dRA_Pix - 1, rect_right + 35, rect_bottom - dRA_Pix - 1)
                    s = x_dRA.ToString
                    _l = Len(s) * 7
                    m_x_offset = PictureBox_Result_GFX.Width - rect_right - 35
                    If _l < (dRA_Pix - 20) Then
                        g.DrawLine(pen_d, rect_right + 32, rect_bottom - dRA_Pix - 1, rect_right + 32, rect_bottom) 'Mit.ML.
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_bottom - dRA_Pix, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_bottom - 9, 7, 9)
                        ' The screen y is rect_bottom − dRA_Pix/2 + _l/2, so the label rising from
                        ' there is centred on the bottom inset.
                        m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + CInt(dRA_Pix / 2) - CInt(_l / 2)
                    ElseIf _l < dRA_Pix - 2 Then
                        g.DrawLine(pen_d, rect_right + 32, rect_bottom - dRA_Pix - 15, rect_right + 32, rect_bottom + 15)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_bottom + 1, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_bottom - dRA_Pix - 10, 7, 9)
                        m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + CInt(dRA_Pix / 2) - CInt(_l / 2)
                    Else
                        g.DrawLine(pen_d, rect_right + 32, rect_bottom - dRA_Pix - 15 - _l, rect_right + 32, rect_bottom + 15)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_bottom + 1, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_bottom - dRA_Pix - 10, 7, 9)
                        ' When the label does not fit, its screen anchor is 15 px above the inner
                        ' bottom line, at rect_bottom − dRA_Pix − 15.
                        m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + 15
                    End If

                    arr_s1(1) = s
                    arr_x_offset(1) = m_x_offset
                    arr_y_offset(1) = m_y_offset

                    'Maß Aro/Arw untere Höhe
                    g.DrawLine(pen_d, rect_right - dRA_Pix + 6, rect_top + dRA_Pix, rect_right + 35, rect_top + dRA_Pix)
                    s = x_dRA.ToString
                    _l = Len(s) * 7
                    m_x_offset = PictureBox_Result_GFX.Width - rect_right - 35
                    If _l < (dRA_Pix - 20) Then
                        g.DrawLine(pen_d, rect_right + 32, rect_top, rect_right + 32, rect_top + dRA_Pix)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_top, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_top + dRA_Pix - 9, 7, 9)
                        ' The screen y is rect_top + dRA_Pix/2 + _l/2, which centres the label on
                        ' the top inset.
                        m_y_offset = PictureBox_Result_GFX.Height - rect_top - CInt(dRA_Pix / 2) - CInt(_l / 2)
                    ElseIf _l < dRA_Pix - 2 Then
                        g.DrawLine(pen_d, rect_right + 32, rect_top - 15, rect_right + 32, rect_top + dRA_Pix + 15)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_top + dRA_Pix + 1, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_top - 10, 7, 9)
                        m_y_offset = PictureBox_Result_GFX.Height - rect_top - CInt(dRA_Pix / 2) - CInt(_l / 2)
                    Else
                        g.DrawLine(pen_d, rect_right + 32, rect_top - 15 - _l, rect_right + 32, rect_top + dRA_Pix + 15)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_top + dRA_Pix + 1, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_top - 10, 7, 9)
                        ' When the label does not fit, its screen anchor is rect_top − 15 and the
                        ' text rises above the rectangle.
                        m_y_offset = PictureBox_Result_GFX.Height - rect_top + 15
                    End If

                    arr_s1(2) = s
                    arr_x_offset(2) = m_x_offset
                    arr_y_offset(2) = m_y_offset
                End If

                'Vertikale Maßkette links untere
                x_dProdukt2 = x_iN2 * x_dT
                dd_l = rect_bottom - dRA_Pix - 1 - rect_top - dRA_Pix
                g.DrawLine(pen_d, rect_left - 43, rect_top + dRA_Pix, rect_left + dRA_Pix - 6, rect_top + dRA_Pix)
                g.DrawLine(pen_d, rect_left - 43, rect_bottom - dRA_Pix - 1, rect_left + dRA_Pix - 6, rect_bottom - dRA_Pix - 1)
                s = x_iN2.ToString + " x " + x_dT.ToString + " = " + x_dProdukt2.ToString
                _l = Len(s) * 7
                ' Width − rect_left + 38 maps to screen x rect_left − 38, just right of the chain
                ' line at rect_left − 40.
                m_x_offset = PictureBox_Result_GFX.Width - rect_left + 38

                If _l < (dd_l - 20) Then
                    g.DrawLine(pen_d, rect_left - 40, rect_top + dRA_Pix, rect_left - 40, rect_bottom - dRA_Pix - 1)
                    g.DrawImage(PicArrowUp, rect_left - 43, rect_top + dRA_Pix + 1, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 43, rect_bottom - dRA_Pix - 10, 7, 9)
                    ' The screen y is rect_bottom − dRA_Pix − dd_l/2 + _l/2, which is the middle
                    ' of the inner height moved down by half the label.
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + CInt(dd_l / 2) - CInt(_l / 2)
                ElseIf _l < (dd_l - 2) Then
                    g.DrawLine(pen_d, rect_left - 40, rect_top + dRA_Pix - 15, rect_left - 40, rect_bottom - dRA_Pix + 15)
                    g.DrawImage(PicArrowUp, rect_left - 43, rect_bottom - dRA_Pix + 1, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 43, rect_top + dRA_Pix - 10, 7, 9)
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + CInt(dd_l / 2) - CInt(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_left - 40, rect_top + dRA_Pix - 15 - _l, rect_left - 40, rect_bottom - dRA_Pix + 15)
                    g.DrawImage(PicArrowUp, rect_left - 43, rect_bottom - dRA_Pix + 1, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 43, rect_top + dRA_Pix - 10, 7, 9)
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + dd_l + 15
                End If

                arr_s1(3) = s
                arr_x_offset(3) = m_x_offset
                arr_y_offset(3) = m_y_offset

                'Vertikale Maßkette links oberste
                dist_a = Convert.ToInt32(x_dT * faktor)
                ' tick_y is one spacing below the inner top line. With a single row it is the
                ' inner bottom line.
                tick_y = _y_offset + dist_a
                If x_iN2 = 1 Then
                    tick_y = rect_bottom - dRA_Pix - 1
                End If
                g.DrawLine(pen_d, rect_left - 23, tick_y, rect_left + dRA_Pix - 6, tick_y)
                s = x_dT.ToString
                _l = Len(s) * 7
                m_x_offset = PictureBox_Result_GFX.Width - rect_left + 18

                If _l < (dist_a - 20) Then
                    g.DrawLine(pen_d, rect_left - 20, rect_top + dRA_Pix, rect_left - 20, tick_y)
                    g.DrawImage(PicArrowUp, rect_left - 23, rect_top + dRA_Pix + 1, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 23, tick_y - 10, 7, 9)
                    ' This reuses the inner height dd_l set above. The screen y works out to about
                    ' rect_top + dRA_Pix + dist_a/2 + _l/2, which centres the label on the first
                    ' spacing.
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + dd_l - dist_a + CInt(dist_a / 2) - CInt(_l / 2)

                ElseIf _l < (dist_a - 2) Then
                    g.DrawLine(pen_d, rect_left - 20, rect_top + dRA_Pix - 15, rect_left - 20, tick_y + 15)
                    g.DrawImage(PicArrowUp, rect_left - 23, tick_y + 1, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 23, rect_top + dRA_Pix - 10, 7, 9)
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + dd_l - dist_a + CInt(dist_a / 2) - CInt(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_left - 20, rect_top + dRA_Pix - 15 - _l, rect_left - 20, rect_top + dRA_Pix + dist_a + 15)
                    g.DrawImage(PicArrowUp, rect_left - 23, tick_y + 1, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 23, rect_top + dRA_Pix - 10, 7, 9)
                    ' This anchor also depends on dd_l. It puts the text's start 15 px above the
                    ' inner top line.
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + dd_l + 15
                End If

                arr_s1(4) = s
                arr_x_offset(4) = m_x_offset
                arr_y_offset(4) = m_y_offset

                'Schrift drehen
                g.TranslateTransform(CSng(PictureBox_Result_GFX.Width), CSng(PictureBox_Result_GFX.Height))
                g.RotateTransform(180)
                ' Unused slots hold Nothing with anchor 0.
                For i = 0 To 9
                    g.DrawString(arr_s1(i), font_label, Brushes.Blue, arr_x_offset(i), arr_y_offset(i), formatRot)
                Next

            Case 4, 6
                'Polar: GES.MAß: langer Pfeil
                rect_width = Convert.ToInt32(dRC_Lges1 * faktor)
                ' Modes 4 and 6 size and centre the rectangle exactly like modes 3 and 5.
                rect_height = Convert.ToInt32(dRC_Lges2 * faktor)
                '– Es erfolgt eine Zentrierung der passenden Aufmaßskizze. 
                rect_left = helper_x_offset - CInt(rect_width / 2)
                rect_right = rect_left + rect_width
                rect_top = helper_y_offset - CInt(rect_height / 2)
                rect_bottom = rect_top + rect_height
                'ZEICHNEN
                g.DrawRectangle(pen_b, rect_left, rect_top, rect_width, rect_height)

                'ARO oder ARW zeichnen
                dRA_Pix = Convert.ToInt32(x_dRA * faktor)

                dist_a = 1
                If x_iN1 > 0 Then
                    dist_a = (rect_width - dRA_Pix - dRA_Pix) / x_iN1 * faktor
                End If

                ' Both branches below overwrite these pixel widths. The starting value of 1 only
                ' stands until then.
                iOL_Pix = 1
                iZR_Pix = 1
                iOLZR_Pix = 1
                ' Mode 4 draws a light gray dash-dot inner outline and puts marks only along its
                ' four edges.
                If iRC_Mode = 4 Then
                    'Rechteck zeichnen
                    'RECHTECK-LINIEN (Aro,Arw) - gestrichelt
                    g.DrawLine(pen_f, rect_left + dRA_Pix, rect_top + dRA_Pix, rect_right - dRA_Pix, rect_top + dRA_Pix)
                    g.DrawLine(pen_f, rect_left + dRA_Pix, rect_bottom - dRA_Pix - 1, rect_right - dRA_Pix, rect_bottom - dRA_Pix - 1)
                    g.DrawLine(pen_f, rect_left + dRA_Pix, rect_top + dRA_Pix, rect_left + dRA_Pix, rect_bottom - dRA_Pix)
                    g.DrawLine(pen_f, rect_right - dRA_Pix - 1, rect_top + dRA_Pix, rect_right - dRA_Pix - 1, rect_bottom - dRA_Pix)

                    _x_offset = rect_left + dRA_Pix
                    _y_offset = rect_top + dRA_Pix

                    ' iOL_Pix is the length of one mark and iZR_Pix the gap between marks. Their
                    ' sum, iOLZR_Pix, is used by the gap-chain label placement.
                    iOL_Pix = Convert.ToInt32(x_dOL * faktor)
                    iZR_Pix = Convert.ToInt32(x_dZR * faktor)
                    iOLZR_Pix = iOL_Pix + iZR_Pix

                    ' Top and left marks sit 1 px inside the inner lines. Bottom and right marks
                    ' sit 3 px inside, which leaves room for the 3 px pen.
                    mark_top = _y_offset + 1
                    mark_bottom = rect_bottom - dRA_Pix - 3
                    mark_left = _x_offset + 1
                    mark_right = rect_right - dRA_Pix - 3

                    dScale = 100
                    Lx(1) = _x_offset + 1
                    ' The last mark ends 2 px before the inner right line and the first starts 1
                    ' px after the inner left line. The marks in between are spread between these
                    ' two ends.
                    Lx(x_iN1) = rect_right - dRA_Pix - iOL_Pix - 2
                    Ly(1) = _y_offset + 1
                    Ly(x_iN2) = rect_bottom - dRA_Pix - iOL_Pix - 2

                    som1 = (Lx(x_iN1) - Lx(1)) * dScale
                    som2 = (Ly(x_iN2) - Ly(1)) * dScale
                    ' Each inner position moves by the remaining span divided by the remaining
                    ' gaps and is rounded, so rounding error is spread out and the last gap lands
                    ' exactly. Example: Lx(1) 31, Lx(4) 131 gives 64 then 98, so gaps of 33, 34
                    ' and 33. The factor dScale cancels out.
                    value1 = som1 / (x_iN1 - 1)
                    value2 = som2 / (x_iN2 - 1)

                    For i = 2 To x_iN1 - 1
                        Lx(i) = Convert.ToInt32((((Lx(i - 1) * dScale) + value1) / dScale))
                        som1 = (Lx(x_iN1) - Lx(i)) * dScale
                        value1 = som1 / (x_iN1 - i)
                    Next

                    For i = 2 To x_iN2 - 1
                        ' Ly is spread down the inner height in the same way.
                        Ly(i) = Convert.ToInt32((((Ly(i - 1) * dScale) + value2) / dScale))
                        som2 = (Ly(x_iN2) - Ly(i)) * dScale
                        value2 = som2 / (x_iN2 - i)
                    Next

                    ' Each mark is a rectangle iOL_Pix long and 1 px thick, outlined with the 3 px
                    ' pen. They go along the top and bottom at every Lx and along the left and
                    ' right sides at every Ly.
                    For i = 1 To x_iN1
                        g.DrawRectangle(pen_c, CSng(Lx(i)), mark_top, iOL_Pix, 1)
                        g.DrawRectangle(pen_c, CSng(Lx(i)), mark_bottom, iOL_Pix, 1)
                    Next

                    For i = 1 To x_iN2
                        g.DrawRectangle(pen_c, mark_left, CSng(Ly(i)), 1, iOL_Pix)
                        g.DrawRectangle(pen_c, mark_right, CSng(Ly(i)), 1, iOL_Pix)
                    Next
                Else
                    ' Mode 6 computes the same Lx and Ly positions, with no inner outline, and
                    ' fills every crossing with a square.
                    _x_offset = rect_left + dRA_Pix
                    _y_offset = rect_top + dRA_Pix

                    iOL_Pix = Convert.ToInt32(x_dOL * faktor)
                    iZR_Pix = Convert.ToInt32(x_dZR * faktor)
                    iOLZR_Pix = iOL_Pix + iZR_Pix

                    mark_top = _y_offset + 1
                    mark_bottom = rect_bottom - dRA_Pix - iOL_Pix - 2
                    mark_left = _x_offset + 1
                    mark_right = rect_right - dRA_Pix - iOL_Pix - 2

                    dScale = 100
                    Lx(1) = _x_offset + 1
                    Lx(x_iN1) = rect_right - dRA_Pix - iOL_Pix - 2
                    Ly(1) = _y_offset + 1
                    Ly(x_iN2) = rect_bottom - dRA_Pix - iOL_Pix - 2

                    som1 = (Lx(x_iN1) - Lx(1)) * dScale
                    som2 = (Ly(x_iN2) - Ly(1)) * dScale
                    value1 = som1 / (x_iN1 - 1)
                    value2 = som2 / (x_iN2 - 1)

                    For i = 2 To x_iN1 - 1
                        Lx(i) = Convert.ToInt32((((Lx(i - 1) * dScale) + value1) / dScale))
                        som1 = (Lx(x_iN1) - Lx(i)) * dScale
                        value1 = som1 / (x_iN1 - i)
                    Next

                    For i = 2 To x_iN2 - 1
                        Ly(i) = Convert.ToInt32((((Ly(i - 1) * dScale) + value2) / dScale))
                        som2 = (Ly(x_iN2) - Ly(i)) * dScale
                        value2 = som2 / (x_iN2 - i)
                    Next

                    ' There are x_iN1 × x_iN2 squares, each outlined and then filled 1 px larger.
                    ' Every fill brush is disposed in Finally.
                    For i = 1 To x_iN1
                        For j = 1 To x_iN2
                            g.DrawRectangle(pen_c, CSng(Lx(i)), CSng(Ly(j)), iOL_Pix, iOL_Pix)

                            recQuadrat = New Rectangle(Convert.ToInt32(Lx(i)), Convert.ToInt32(Ly(j)), iOL_Pix + 1, iOL_Pix + 1)
                            Dim fade2 As New Drawing2D.LinearGradientBrush(recQuadrat, Color.SteelBlue, Color.LightSteelBlue, Drawing2D.LinearGradientMode.Vertical)
                            Try
                                g.FillRectangle(fade2, recQuadrat)
                            Finally
                                If fade2 IsNot Nothing Then
                                    fade2.Dispose()
                                End If
                            End Try
                        Next
                    Next
                End If

                'Unterste horizontale Maßkette
                'gestr. L.
                s = dRC_Lges1.ToString
                _l = Len(s) * 7
                ' The bottom chains use the same layout and fit rules as modes 3 and 5.
                g.DrawLine(pen_d, rect_left - 1, rect_bottom + 1, rect_left - 1, rect_bottom + 55)
                g.DrawLine(pen_d, rect_right, rect_bottom + 1, rect_right, rect_bottom + 55)

                If _l < (rect_width - 20) Then
                    g.DrawLine(pen_d, rect_left - 1, rect_bottom + 50, rect_right, rect_bottom + 50) 'Mittige Maßlinie
                    g.DrawImage(PicArrowLeft, rect_left, rect_bottom + 47, 9, 7)
                    g.DrawImage(PicArrowRight, rect_right - 9, rect_bottom + 47, 9, 7)
                    m_x_offset = CInt(rect_left + rect_width / 2) - CInt(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_left - 1 - 15, rect_bottom + 50, rect_right + 15 + _l, rect_bottom + 50) 'Mittige Maßlinie
                    g.DrawImage(PicArrowLeft, rect_right + 1, rect_bottom + 47, 9, 7)
                    g.DrawImage(PicArrowRight, rect_left - 1 - 9, rect_bottom + 47, 9, 7)
                    m_x_offset = rect_right + 15
                End If

                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_bottom + 35)

                If x_dRA = 0 Then
                Else
                    'Maß Aro/Arw
                    g.DrawLine(pen_d, rect_left + dRA_Pix, rect_bottom - dRA_Pix + 1, rect_left + dRA_Pix, rect_bottom + 35)
                    s = x_dRA.ToString
                    _l = Len(s) * 7
                    If _l < dRA_Pix - 20 Then
                        g.DrawLine(pen_d, rect_left, rect_bottom + 30, rect_left + dRA_Pix, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_left + dRA_Pix - 9, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_left, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_left + Int(dRA_Pix / 2) - Int(_l / 2)
                    ElseIf _l < dRA_Pix - 2 Then
                        g.DrawLine(pen_d, rect_left - 15, rect_bottom + 30, rect_left + dRA_Pix + 15, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_left - 10, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_left + dRA_Pix + 1, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_left + Int(dRA_Pix / 2) - Int(_l / 2)
                    Else
                        g.DrawLine(pen_d, rect_left - 15 - _l, rect_bottom + 30, rect_left + dRA_Pix + 15, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_left - 10, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_left + dRA_Pix + 1, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_left - 15 - _l
                    End If
                    g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_bottom + 15)

                    'Maß Aro/Arw rechts
                    g.DrawLine(pen_d, rect_right - dRA_Pix - 1, rect_bottom - dRA_Pix + 1, rect_right - dRA_Pix - 1, rect_bottom + 35)
                    s = x_dRA.ToString
                    _l = Len(s) * 7
                    If _l < (dRA_Pix - 20) Then
                        g.DrawLine(pen_d, rect_right, rect_bottom + 30, rect_right - dRA_Pix - 1, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_right - 9, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_right - dRA_Pix, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_right - Int(dRA_Pix / 2) - Int(_l / 2)
                    ElseIf _l < dRA_Pix - 2 Then
                        g.DrawLine(pen_d, rect_right - dRA_Pix - 15, rect_bottom + 30, rect_right + 15, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_right - dRA_Pix - 10, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_right + 1, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_right - Int(dRA_Pix / 2) - Int(_l / 2)
                    Else
                        g.DrawLine(pen_d, rect_right - dRA_Pix - 15, rect_bottom + 30, rect_right + _l + 15, rect_bottom + 30)
                        g.DrawImage(PicArrowRight, rect_right - dRA_Pix - 10, rect_bottom + 27, 9, 7)
                        g.DrawImage(PicArrowLeft, rect_right + 1, rect_bottom + 27, 9, 7)
                        m_x_offset = rect_right + 15
                    End If
                    g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_bottom + 15)
                End If

                'Maß b Dir.-Q
                g.DrawLine(pen_d, rect_left + dRA_Pix, rect_top + dRA_Pix - 2, rect_left + dRA_Pix, rect_top - 45)
                g.DrawLine(pen_d, rect_left + dRA_Pix + 2 + iOL_Pix, rect_top + dRA_Pix - 2, rect_left + dRA_Pix + 2 + iOL_Pix, rect_top - 45)
                s = x_dOL.ToString
                _l = Len(s) * 7
                If _l < (iOL_Pix - 20) Then
                    g.DrawLine(pen_d, rect_left + dRA_Pix, rect_top - 40, rect_left + dRA_Pix + iOL_Pix + 2, rect_top - 40)
                    g.DrawImage(PicArrowLeft, rect_left + dRA_Pix + 1, rect_top - 43, 9, 7)
                    g.DrawImage(PicArrowRight, rect_left + dRA_Pix + iOL_Pix + 2 - 10, rect_top - 43, 9, 7)
                    m_x_offset = rect_left + dRA_Pix + Int(iOL_Pix / 2) - Int(_l / 2)
                ElseIf _l < (iOL_Pix - 2) Then
                    g.DrawLine(pen_d, rect_left + dRA_Pix - 15, rect_top - 40, rect_left + dRA_Pix + iOL_Pix + 2 + 15, rect_top - 40)
                    g.DrawImage(PicArrowRight, rect_left + dRA_Pix - 9, rect_top - 43, 9, 7)
                    g.DrawImage(PicArrowLeft, rect_left + dRA_Pix + iOL_Pix + 3, rect_top - 43, 9, 7)
                    m_x_offset = rect_left + dRA_Pix + Int(iOL_Pix / 2) - Int(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_left + dRA_Pix - 15, rect_top - 40, rect_left + dRA_Pix + iOL_Pix + 2 + 15 + _l, rect_top - 40)
                    g.DrawImage(PicArrowRight, rect_left + dRA_Pix - 9, rect_top - 43, 9, 7)
                    g.DrawImage(PicArrowLeft, rect_left + dRA_Pix + iOL_Pix + 3, rect_top - 43, 9, 7)
                    m_x_offset = rect_left + dRA_Pix + iOL_Pix + 15
                End If

                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_top - 55)

                'Maß c Dir.-Q
                g.DrawLine(pen_d, Lx(2) - 1, rect_top + dRA_Pix - 2, Lx(2) - 1, rect_top - 25)
                s = x_dZR.ToString
                _l = Len(s) * 7
                If _l < (iZR_Pix - 20) Then
                    g.DrawLine(pen_d, rect_left + dRA_Pix + 2 + iOL_Pix, rect_top - 20, Lx(2) - 1, rect_top - 20)
                    g.DrawImage(PicArrowLeft, rect_left + dRA_Pix + 2 + iOL_Pix + 1, rect_top - 23, 9, 7)
                    g.DrawImage(PicArrowRight, Lx(2) - 10, rect_top - 23, 9, 7)
                    m_x_offset = rect_left + dRA_Pix + iOL_Pix + Int(iZR_Pix / 2) - Int(_l / 2)
                ElseIf _l < (iZR_Pix - 2) Then
                    g.DrawLine(pen_d, rect_left + dRA_Pix + 2 + iOL_Pix - 15, rect_top - 20, Lx(2) + 14, rect_top - 20)
                    g.DrawImage(PicArrowRight, rect_left + dRA_Pix + 2 + iOL_Pix - 9, rect_top - 23, 9, 7)
                    g.DrawImage(PicArrowLeft, Lx(2), rect_top - 23, 9, 7)
                    m_x_offset = rect_left + dRA_Pix + iOL_Pix + Int(iZR_Pix / 2) - Int(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_left + dRA_Pix + 2 + iOL_Pix - 15, rect_top - 20, Lx(2) + 14 + _l, rect_top - 20)
                    g.DrawImage(PicArrowRight, rect_left + dRA_Pix + 2 + iOL_Pix - 9, rect_top - 23, 9, 7)
                    g.DrawImage(PicArrowLeft, Lx(2), rect_top - 23, 9, 7)
                    ' When the gap label does not fit, it goes right of the gap, 15 px past
                    ' iOLZR_Pix.
                    m_x_offset = rect_left + dRA_Pix + iOLZR_Pix + 15
                End If

                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, rect_top - 35)

                'Rechte vertikale Maßkette
                'gestr. L.
                s = dRC_Lges2.ToString
                _l = Len(s) * 7
                g.DrawLine(pen_d, rect_right + 1, rect_top - 1, rect_right + 55, rect_top - 1)
                g.DrawLine(pen_d, rect_right + 1, rect_bottom, rect_right + 55, rect_bottom)

                If _l < (rect_height - 20) Then
                    g.DrawLine(pen_d, rect_right + 52, rect_top - 1, rect_right + 52, rect_bottom) 'Mittige Maßlinie
                    g.DrawImage(PicArrowUp, rect_right + 49, rect_top, 7, 9)
                    g.DrawImage(PicArrowDown, rect_right + 49, rect_bottom - 9, 7, 9)
                    m_x_offset = PictureBox_Result_GFX.Width - rect_right - 55
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + CInt(rect_height / 2) - CInt(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_right + 52, rect_top - 15 - _l, rect_right + 52, rect_bottom + 15)
                    g.DrawImage(PicArrowUp, rect_right + 49, rect_bottom + 1, 7, 9)
                    g.DrawImage(PicArrowDown, rect_right + 49, rect_top - 10, 7, 9)
                    m_x_offset = PictureBox_Result_GFX.Width - rect_right - 55
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + rect_height + 12
                End If

                arr_s1(0) = s
                arr_x_offset(0) = m_x_offset
                arr_y_offset(0) = m_y_offset

                If x_dRA = 0 Then
                Else
                    'Maß Aro/Arw
                    g.DrawLine(pen_d, rect_right - dRA_Pix + 1, rect_bottom - dRA_Pix - 1, rect_right + 35, rect_bottom - dRA_Pix - 1)
                    s = x_dRA.ToString
                    _l = Len(s) * 7

                    m_x_offset = PictureBox_Result_GFX.Width - rect_right - 35
                    If _l < (dRA_Pix - 20) Then
                        g.DrawLine(pen_d, rect_right + 32, rect_bottom - dRA_Pix - 1, rect_right + 32, rect_bottom) 'Mit.ML.
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_bottom - dRA_Pix, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_bottom - 9, 7, 9)
                        m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + CInt(dRA_Pix / 2) - CInt(_l / 2)

                    ElseIf _l < dRA_Pix - 2 Then
                        g.DrawLine(pen_d, rect_right + 32, rect_bottom - dRA_Pix - 15, rect_right + 32, rect_bottom + 15)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_bottom + 1, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_bottom - dRA_Pix - 10, 7, 9)
                        m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + CInt(dRA_Pix / 2) - CInt(_l / 2)
                    Else
                        g.DrawLine(pen_d, rect_right + 32, rect_bottom - dRA_Pix - 15 - _l, rect_right + 32, rect_bottom + 15)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_bottom + 1, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_bottom - dRA_Pix - 10, 7, 9)
                        m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + 15
                    End If

                    arr_s1(1) = s
                    arr_x_offset(1) = m_x_offset
                    arr_y_offset(1) = m_y_offset

                    'Maß Aro/Arw untere Höhe
                    g.DrawLine(pen_d, rect_right - dRA_Pix + 1, rect_top + dRA_Pix, rect_right + 35, rect_top + dRA_Pix)
                    s = x_dRA.ToString
                    _l = Len(s) * 7

                    m_x_offset = PictureBox_Result_GFX.Width - rect_right - 35
                    If _l < (dRA_Pix - 20) Then
                        g.DrawLine(pen_d, rect_right + 32, rect_top, rect_right + 32, rect_top + dRA_Pix)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_top, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_top + dRA_Pix - 9, 7, 9)
                        m_y_offset = PictureBox_Result_GFX.Height - rect_top - CInt(dRA_Pix / 2) - CInt(_l / 2)
                    ElseIf _l < dRA_Pix - 2 Then
                        g.DrawLine(pen_d, rect_right + 32, rect_top - 15, rect_right + 32, rect_top + dRA_Pix + 15)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_top + dRA_Pix + 1, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_top - 10, 7, 9)
                        m_y_offset = PictureBox_Result_GFX.Height - rect_top - CInt(dRA_Pix / 2) - CInt(_l / 2)
                    Else
                        g.DrawLine(pen_d, rect_right + 32, rect_top - 15 - _l, rect_right + 32, rect_top + dRA_Pix + 15)
                        g.DrawImage(PicArrowUp, rect_right + 29, rect_top + dRA_Pix + 1, 7, 9)
                        g.DrawImage(PicArrowDown, rect_right + 29, rect_top - 10, 7, 9)
                        m_y_offset = PictureBox_Result_GFX.Height - rect_top + 15
                    End If
                    arr_s1(2) = s
                    arr_x_offset(2) = m_x_offset
                    arr_y_offset(2) = m_y_offset
                End If

                'Vertikale Maßkette links untere
                g.DrawLine(pen_d, rect_left - 43, rect_bottom - dRA_Pix - iOL_Pix - 3, rect_left + dRA_Pix - 2, rect_bottom - dRA_Pix - iOL_Pix - 3)
                g.DrawLine(pen_d, rect_left - 43, rect_bottom - dRA_Pix - 1, rect_left + dRA_Pix - 2, rect_bottom - dRA_Pix - 1)

                s = x_dOL.ToString
                _l = Len(s) * 7
                m_x_offset = PictureBox_Result_GFX.Width - rect_left + 38

                If _l < (iOL_Pix - 20) Then
                    g.DrawLine(pen_d, rect_left - 40, rect_bottom - dRA_Pix - iOL_Pix - 2, rect_left - 40, rect_bottom - dRA_Pix - 1)
                    g.DrawImage(PicArrowUp, rect_left - 43, rect_bottom - dRA_Pix - iOL_Pix - 1, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 43, rect_bottom - dRA_Pix - 10, 7, 9)
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + CInt(iOL_Pix / 2) - CInt(_l / 2)
                ElseIf _l < (iOL_Pix - 2) Then
                    g.DrawLine(pen_d, rect_left - 40, rect_bottom - dRA_Pix - iOL_Pix - 2 - 15, rect_left - 40, rect_bottom - dRA_Pix - 1 + 15)
                    g.DrawImage(PicArrowUp, rect_left - 43, rect_bottom - dRA_Pix, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 43, rect_bottom - dRA_Pix - iOL_Pix - 12, 7, 9)
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + CInt(iOL_Pix / 2) - CInt(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_left - 40, rect_bottom - dRA_Pix - iOL_Pix - 2 - 15 - _l, rect_left - 40, rect_bottom - dRA_Pix - 1 + 15)
                    g.DrawImage(PicArrowUp, rect_left - 43, rect_bottom - dRA_Pix, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 43, rect_bottom - dRA_Pix - iOL_Pix - 12, 7, 9)
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + iOL_Pix + 15
                End If

                arr_s1(3) = s
                arr_x_offset(3) = m_x_offset
                arr_y_offset(3) = m_y_offset

                'Vertikale Maßkette Breite(links)
                dist_a = iOLZR_Pix * (x_iN2 - 2)
                ' The gap chain runs from the bottom of the second-to-last mark to the top of the
                ' last one, so it needs x_iN2 of at least 2. Here the middle placement uses 8 px
                ' instead of 2.
                g.DrawLine(pen_d, rect_left - 23, Ly(x_iN2 - 1) + iOL_Pix + 1, rect_left + dRA_Pix - 2, Ly(x_iN2 - 1) + iOL_Pix + 1)
                s = x_dZR.ToString
                _l = Len(s) * 7
                m_x_offset = PictureBox_Result_GFX.Width - rect_left + 18

                If _l < iZR_Pix - 20 Then
                    g.DrawLine(pen_d, rect_left - 20, Ly(x_iN2 - 1) + iOL_Pix + 1, rect_left - 20, rect_bottom - dRA_Pix - iOL_Pix - 3)
                    g.DrawImage(PicArrowUp, rect_left - 23, Ly(x_iN2 - 1) + iOL_Pix + 2, 7, 9)
                    g.DrawImage(PicArrowDown, rect_left - 23, rect_bottom - dRA_Pix - iOL_Pix - 12, 7, 9)
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + iOL_Pix + CInt(iZR_Pix / 2) - CInt(_l / 2)
                ElseIf _l < iZR_Pix - 8 Then
                    g.DrawLine(pen_d, rect_left - 20, Ly(x_iN2 - 1) + iOL_Pix + 1 - 15, rect_left - 20, rect_bottom - dRA_Pix - iOL_Pix - 3 + 15)
                    g.DrawImage(PicArrowDown, rect_left - 23, Ly(x_iN2 - 1) + iOL_Pix - 8, 7, 9)
                    g.DrawImage(PicArrowUp, rect_left - 23, rect_bottom - dRA_Pix - iOL_Pix - 1, 7, 9)
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + iOL_Pix + CInt(iZR_Pix / 2) - CInt(_l / 2)
                Else
                    g.DrawLine(pen_d, rect_left - 20, Ly(x_iN2 - 1) + iOL_Pix + 1 - 15 - _l, rect_left - 20, rect_bottom - dRA_Pix - iOL_Pix - 3 + 15)
                    g.DrawImage(PicArrowDown, rect_left - 23, Ly(x_iN2 - 1) + iOL_Pix - 8, 7, 9)
                    g.DrawImage(PicArrowUp, rect_left - 23, rect_bottom - dRA_Pix - iOL_Pix - 1, 7, 9)
                    ' When the label does not fit, the screen anchor is rect_bottom − dRA_Pix −
                    ' iOLZR_Pix − 12, just above the gap.
                    m_y_offset = PictureBox_Result_GFX.Height - rect_bottom + dRA_Pix + iOLZR_Pix + 12
                End If

                arr_s1(4) = s
                arr_x_offset(4) = m_x_offset
                arr_y_offset(4) = m_y_offset

                'Schrift drehen
                g.TranslateTransform(CSng(PictureBox_Result_GFX.Width), CSng(PictureBox_Result_GFX.Height))
                g.RotateTransform(180)
                For i = 0 To 9
                    g.DrawString(arr_s1(i), font_label, Brushes.Blue, arr_x_offset(i), arr_y_offset(i), formatRot)
                Next

            Case 7
                ' Mode 7 splits the main line into two sections, dGS_L1 and dGS_L2, with one tick
                ' at the split. The section labels are always centred inside with no fit test, and
                ' the overall chain is the same as in mode 1.
                helper_y_offset = helper_y_offset - 10
                iL1_Pix = Convert.ToInt32(dGS_L1 * faktor)
                iL2_Pix = Convert.ToInt32(dGS_L2 * faktor)

                g.DrawLine(pen_b, ar, helper_y_offset, au, helper_y_offset)
                g.DrawLine(pen_b, ar, helper_y_offset - 7, ar, helper_y_offset + 7)
                g.DrawLine(pen_b, au + 1, helper_y_offset - 7, au + 1, helper_y_offset + 7)
                g.DrawLine(pen_a, ar + iL1_Pix, helper_y_offset - 7, ar + iL1_Pix, helper_y_offset + 7)

                'GES.MAß Maßzahl
                s = dRC_Lges.ToString
                _l = Len(s) * 7
                m_x_offset = helper_x_offset - CInt(_l / 2)

                'horizontale Maßkette
                'gestr. L.
                g.DrawLine(pen_d, ar, helper_y_offset + 9, ar, helper_y_offset + 105)
                g.DrawLine(pen_d, au, helper_y_offset + 9, au, helper_y_offset + 105)
                g.DrawLine(pen_d, ar, helper_y_offset + 100, au, helper_y_offset + 100)

                g.DrawImage(PicArrowLeft, ar + 1, helper_y_offset + 97, 9, 7)
                g.DrawImage(PicArrowRight, au - 9, helper_y_offset + 97, 9, 7)
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 85)

                'Maß L1 links
                g.DrawLine(pen_d, ar + iL1_Pix, helper_y_offset + 9, ar + iL1_Pix, helper_y_offset + 65)
                ' Math.Round keeps iDec decimals, and the invariant culture always writes the
                ' decimal point as ".". With iDec 2, 1234.5678 shows as 1234.57.
                s = Math.Round(dGS_L1, iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                _l = Len(s) * 7
                g.DrawLine(pen_d, ar, helper_y_offset + 60, ar + iL1_Pix, helper_y_offset + 60)
                g.DrawImage(PicArrowRight, ar + iL1_Pix - 9, helper_y_offset + 57, 9, 7)
                g.DrawImage(PicArrowLeft, ar + 1, helper_y_offset + 57, 9, 7)
                m_x_offset = ar + Int(iL1_Pix / 2) - Int(_l / 2)
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 45)

                'Maß L2 rechts
                s = Math.Round(dGS_L2, iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                _l = Len(s) * 7
                ' The second section runs from the split to au. Its label is centred half of
                ' iL2_Pix left of au.
                g.DrawLine(pen_d, ar + iL1_Pix, helper_y_offset + 60, au, helper_y_offset + 60)
                g.DrawImage(PicArrowLeft, ar + iL1_Pix + 1, helper_y_offset + 57, 9, 7)
                g.DrawImage(PicArrowRight, au - 9, helper_y_offset + 57, 9, 7)
                m_x_offset = au - Int(iL2_Pix / 2) - Int(_l / 2)
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 45)
            ' Mode 8 uses the same layout as mode 7 but takes x_dL1 and x_dL2.
            Case 8
                helper_y_offset = helper_y_offset - 10
                iL1_Pix = Convert.ToInt32(x_dL1 * faktor)
                iL2_Pix = Convert.ToInt32(x_dL2 * faktor)

                g.DrawLine(pen_b, ar, helper_y_offset, au, helper_y_offset)
                g.DrawLine(pen_b, ar, helper_y_offset - 7, ar, helper_y_offset + 7)
                g.DrawLine(pen_b, au + 1, helper_y_offset - 7, au + 1, helper_y_offset + 7)
                g.DrawLine(pen_a, ar + iL1_Pix, helper_y_offset - 7, ar + iL1_Pix, helper_y_offset + 7)

                'GES.MAß Maßzahl
                s = Math.Round(dRC_Lges, iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                _l = Len(s) * 7
                m_x_offset = helper_x_offset - CInt(_l / 2)

                'horizontale Maßkette
                'gestr. L.
                g.DrawLine(pen_d, ar, helper_y_offset + 9, ar, helper_y_offset + 105)
                g.DrawLine(pen_d, au, helper_y_offset + 9, au, helper_y_offset + 105)
                g.DrawLine(pen_d, ar, helper_y_offset + 100, au, helper_y_offset + 100)

                g.DrawImage(PicArrowLeft, ar + 1, helper_y_offset + 97, 9, 7)
                g.DrawImage(PicArrowRight, au - 9, helper_y_offset + 97, 9, 7)
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 85)

                'Maß L1 links
                g.DrawLine(pen_d, ar + iL1_Pix, helper_y_offset + 9, ar + iL1_Pix, helper_y_offset + 65)
                s = Math.Round(x_dL1, iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                _l = Len(s) * 7
                g.DrawLine(pen_d, ar, helper_y_offset + 60, ar + iL1_Pix, helper_y_offset + 60)
                g.DrawImage(PicArrowRight, ar + iL1_Pix - 9, helper_y_offset + 57, 9, 7)
                g.DrawImage(PicArrowLeft, ar + 1, helper_y_offset + 57, 9, 7)
                m_x_offset = ar + Int(iL1_Pix / 2) - Int(_l / 2)
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 45)

                'Maß L2 rechts
                s = Math.Round(x_dL2, iDec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                _l = Len(s) * 7
                g.DrawLine(pen_d, ar + iL1_Pix, helper_y_offset + 60, au, helper_y_offset + 60)
                g.DrawImage(PicArrowLeft, ar + iL1_Pix + 1, helper_y_offset + 57, 9, 7)
                g.DrawImage(PicArrowRight, au - 9, helper_y_offset + 57, 9, 7)
                m_x_offset = au - Int(iL2_Pix / 2) - Int(_l / 2)
                g.DrawString(s, font_label, Brushes.Blue, m_x_offset, helper_y_offset + 45)

        End Select

        ' The bitmap is handed to the picture box only after all drawing is done, so an early
        ' exit leaves the previous picture visible. The picture it replaces is released.
        g.Dispose()
        pen_a.Dispose() : pen_b.Dispose() : pen_c.Dispose() : pen_d.Dispose() : pen_e.Dispose() : pen_f.Dispose()
        PicArrowLeft.Dispose() : PicArrowRight.Dispose() : PicArrowUp.Dispose() : PicArrowDown.Dispose()
        ' The font and StringFormat are created only after the early exits, so they are released
        ' only on this path.
        formatRot.Dispose() : font_label.Dispose()
        If PictureBox_Result_GFX.Image IsNot Nothing Then PictureBox_Result_GFX.Image.Dispose()
        ' objBMP is not disposed here because the picture box now shows it. The next call releases
        ' it in the step above when it sets a new image.
        PictureBox_Result_GFX.Image = objBMP
    End Sub

End Class
