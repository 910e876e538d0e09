' Draws, onto a caller-supplied Graphics, four polar curves whose radii come from a 42-entry
' array, with a scaled grid, graduated axes and red labels giving the curve extremes. The single
' routine works in a fixed order: it sizes the canvas from the support choice, turns the radii
' into x/y points and finds their extremes, derives one pixel-per-unit scale and the origin, draws
' the curves, then draws the vertical and horizontal grids chosen by the size of the extremes, and
' finally the axes and labels. The pens and fonts it creates are disposed at the end, while the
' Graphics stays with the caller.
Imports To_Rtf
Imports System.Drawing.Printing

Partial Module Calcul_BA_EC2
    ''' <summary>
    ''' Mdet is read at indices 1 to 42 only; index 0 is never used, and an array with fewer than 43
    ''' entries raises an index error.
    ''' </summary>
    Public Sub Affichage_Interaction3D_Ndet(ByVal g As Graphics, ByVal support As Integer, ByVal ncycle As Integer, ByVal Mdet As Double())
        Dim rayon As Integer
        Dim hauteur As Integer
        Dim M As Double
        Dim Mx_min As Double
        Dim Mx_max As Double
        Dim My_max As Double
        Dim My_min As Double
        Dim Mx2_max As Double
        Dim Mx2_min As Double
        Dim My2_max As Double
        Dim My2_min As Double
        Dim Mydete As Double
        Dim Mxdete As Double
        Dim My2dete As Double
        Dim Mx2dete As Double
        Dim alphatmax As Double
        Dim alphatmin As Double
        Dim pas_axe As Double
        Dim pasy_axe As Double
        Dim Mtext As String
        Dim origin_y As Integer
        Dim origin_x As Integer
        Dim nombre_ydecades As Integer
        Dim multi As Integer
        Dim indice1 As Integer
        Dim indice2 As Integer
        Dim mval As Double
        Dim pasx_axe As Double
        Dim nombre_decades_mx_max As Integer
        Dim multi_decades As Integer
        Dim indice3 As Integer
        Dim indice4 As Integer
        Dim val As Integer
        Dim nombre_decades As Integer
        Dim indice5 As Integer
        Dim nombre_decades_my_min As Integer
        Dim indice6 As Integer
        Dim multi1 As Integer
        Dim indice7 As Integer
        Dim indice8 As Integer

        Dim SF As SizeF

        Dim boolMultiple As Boolean

        Dim ptApex As Point
        Dim ptOrigine As Point

        Dim pen As Pen = New Pen(Color.Black, 1)
        Dim penEpais As Pen = New Pen(Color.Black, 2)
        Dim penRouge As Pen = New Pen(Color.Red, 1)
        Dim penBleu As Pen = New Pen(Color.Blue, 1)
        Dim penVert As Pen = New Pen(Color.Green, 1)
        Dim penBrown As Pen = New Pen(Color.Brown, 1)
        Dim Pen_Light_Blue As Pen = New Pen(Color.LightBlue, 2)
        Dim SolidBrush1 As SolidBrush = New SolidBrush(Color.LightSkyBlue)

        Dim Font_Text As Font = New Font("Times New Roman", 8, FontStyle.Regular)
        Dim Font_Bold As Font = New Font("Times New Roman", 8, FontStyle.Bold)
        Dim Font_Bold_10 As Font = New Font("Times New Roman", 10, FontStyle.Bold)

        ' Rows 1 to 21 of columns 1 and 2 hold the first curve pair, and rows 22 to 42 of columns
        ' 3 and 4 hold the second; every other cell, row 0 included, stays 0.
        Dim xp(42, 4) As Double
        Dim yp(42, 4) As Double

        ' Support 1 sizes the plot to the on-screen picture box and support 2 to a fixed 530 × 330
        ' area; any other value leaves both dimensions at 0.
        Select Case support
            Case 1
                rayon = frmInteraction.PbInter.Width
                hauteur = frmInteraction.PbInter.Height
            Case 2
                rayon = 530
                hauteur = 330
            Case Else

        End Select

        ' deltat is π/40, or 4.5 degrees, so 21 points starting at angle 0 sweep exactly a quarter
        ' turn: 20 × 4.5 = 90 degrees.
        Dim deltat As Double = 5 * Math.PI / 200
        Dim alphat As Double = 0#
        Dim alphatp As Double = 0#

        ' Each radius is placed twice: once at a clockwise angle in column 1, ending at -90
        ' degrees, and once at the mirror counterclockwise angle in column 2, ending at +90
        ' degrees. The two curves therefore mirror each other about the horizontal axis; for
        ' example, nd = 3 sits at ±9 degrees.
        For nd = 1 To 21
            xp(nd, 1) = Mdet(nd) * Math.Cos(alphat)
            yp(nd, 1) = Mdet(nd) * Math.Sin(alphat)
            alphat = alphat - deltat
            xp(nd, 2) = Mdet(nd) * Math.Cos(alphatp)
            yp(nd, 2) = Mdet(nd) * Math.Sin(alphatp)
            alphatp = alphatp + deltat
        Next
        ' The angles restart at 0 so the second set of 21 radii sweeps the same two quarter turns.
        alphat = 0#
        alphatp = 0#
        For nd = 22 To 42
            xp(nd, 3) = Mdet(nd) * Math.Cos(alphat)
            yp(nd, 3) = Mdet(nd) * Math.Sin(alphat)
            alphat = alphat - deltat
            xp(nd, 4) = Mdet(nd) * Math.Cos(alphatp)
            yp(nd, 4) = Mdet(nd) * Math.Sin(alphatp)
            alphatp = alphatp + deltat
        Next

        ' Mx2_max and Mx2_min track the radii themselves, My_max and My_min track x coordinates,
        ' and My2_max and My2_min track y coordinates. Point 1 lies at angle 0, so its y is 0;
        ' seeding with it means My2_max never falls below 0 and My2_min never rises above 0.
        Mx2_max = Mdet(1)
        Mx2_min = Mdet(1)
        My_max = xp(1, 1)
        My_min = xp(1, 1)
        My2_max = yp(1, 1)
        My2_min = yp(1, 1)

        For i = 2 To 42

            If Mx2_max < Mdet(i) Then Mx2_max = Mdet(i)
            If Mx2_min > Mdet(i) Then Mx2_min = Mdet(i)

        Next i

        ' For each row range only the filled columns are scanned, so the zero cells of the unused
        ' columns cannot pull the extremes toward 0.
        For i = 1 To 21
            For j = 1 To 2
                If My_max < xp(i, j) Then My_max = xp(i, j)
                If My_min > xp(i, j) Then My_min = xp(i, j)
                If My2_max < yp(i, j) Then My2_max = yp(i, j)
                If My2_min > yp(i, j) Then My2_min = yp(i, j)
            Next j
        Next i
        For i = 22 To 42
            For j = 3 To 4
                If My_max < xp(i, j) Then My_max = xp(i, j)
                If My_min > xp(i, j) Then My_min = xp(i, j)
                If My2_max < yp(i, j) Then My2_max = yp(i, j)
                If My2_min > yp(i, j) Then My2_min = yp(i, j)
            Next j

        Next i

        ' Opposite signs mean the range crosses zero, so the span is the sum of the magnitudes;
        ' otherwise it is their difference, or their sum when the two are equal. For example, a
        ' max of 2 and a min of -1 give a span of
        ' 3, and with hauteur 330 that is 300 / 3 = 100 px per MN.m.
        If (Mx2_min * Mx2_max) < 0.0 Or Mx2_max = Mx2_min Then
            pasy_axe = (hauteur - 30) / Math.Abs(Math.Abs(Mx2_max) + Math.Abs(Mx2_min))
            pas_axe = (rayon - 40) / Math.Abs(Math.Abs(Mx2_max) + Math.Abs(Mx2_min))
        Else
            pasy_axe = (hauteur - 30) / Math.Abs(Math.Abs(Mx2_max) - Math.Abs(Mx2_min))
            pas_axe = (rayon - 40) / Math.Abs(Math.Abs(Mx2_max) - Math.Abs(Mx2_min))
        End If

        ' M is the full radius span used for origin_y; unlike the branch above, it is always the
        ' sum of the magnitudes.
        M = Math.Abs(Math.Abs(Mx2_max) + Math.Abs(Mx2_min))

        ' The smaller of the two scales is kept, so one pixel-per-unit value serves both axes and
        ' the curves keep their shape instead of being stretched.
        If pasy_axe > pas_axe Then pasy_axe = pas_axe
        'traçage de  l'axe des ordonnees
        origin_x = Math.Abs(pasy_axe * Mx2_min) + 20
        origin_y = CInt((hauteur - 30) * Math.Abs(Mx2_max) / M) + 15


        ' Twenty segments join the 21 points of each curve in the first pair. Screen y grows
        ' downward, so y values are subtracted from origin_y to plot upward.
        For j = 1 To 20

            g.DrawLine(penRouge, CSng(origin_x + pasy_axe * xp(j, 1)), CSng(origin_y - pasy_axe * yp(j, 1)), CSng(origin_x + pasy_axe * xp(j + 1, 1)), CSng(origin_y - pasy_axe * yp(j + 1, 1)))

            g.DrawLine(penVert, CSng(origin_x + pasy_axe * xp(j, 2)), CSng(origin_y - pasy_axe * yp(j, 2)), CSng(origin_x + pasy_axe * xp(j + 1, 2)), CSng(origin_y - pasy_axe * yp(j + 1, 2)))

        Next j
        ' The second pair is drawn from row 21 to row 42. Row 21 has no entry in columns 3 and 4,
        ' so those cells are 0 and the first segment of each blue and brown curve starts at the
        ' origin.
        For j = 21 To 41

            g.DrawLine(penBleu, CSng(origin_x + pasy_axe * xp(j, 3)), CSng(origin_y - pasy_axe * yp(j, 3)), CSng(origin_x + pasy_axe * xp(j + 1, 3)), CSng(origin_y - pasy_axe * yp(j + 1, 3)))

            g.DrawLine(penBrown, CSng(origin_x + pasy_axe * xp(j, 4)), CSng(origin_y - pasy_axe * yp(j, 4)), CSng(origin_x + pasy_axe * xp(j + 1, 4)), CSng(origin_y - pasy_axe * yp(j + 1, 4)))

        Next j

        'axe mx negatif
        boolMultiple = False
        ' The loop ends when nombre_decades * My_max lies between 5 and 50, or when the count can
        ' no longer move toward that range. Halving truncates
        ' (10, 5, 2, 1) and stops at 1, and doubling is exact. For example, with My_max 0.3 the count goes
        ' from 10 to 20 and stops at a product of 6.
        nombre_decades = 10
        While boolMultiple = False
            boolMultiple = True
            If nombre_decades * My_max > 50 AndAlso nombre_decades > 1 Then
                nombre_decades = CInt(Math.Truncate(nombre_decades / 2))
                boolMultiple = False
            End If
            If nombre_decades * My_max < 5 AndAlso My_max > 0 Then
                nombre_decades = 2 * nombre_decades
                boolMultiple = False
            End If
        End While
        ' The lines fall every 1 / nombre_decades MN.m, so the count drawn spans the range. For
        ' example, My_max 0.3 with nombre_decades 20 gives CInt(6) + 1 = 7 lines, 0.05 apart,
        ' reaching 0.35.
        nombre_decades_mx_max = CInt(nombre_decades * My_max) + 1
        For indice1 = 1 To nombre_decades_mx_max
            g.DrawLine(penBleu, CSng(origin_x + pasy_axe * indice1 / nombre_decades), CSng(10), CSng(origin_x + pasy_axe * indice1 / nombre_decades), CSng(hauteur - 10))
            ' indice1 / 5 is a Double, so it equals its rounded value only for multiples of 5.
            ' Every fifth line (each 5 / nombre_decades MN.m) is therefore redrawn wider in light blue.
            If indice1 / 5 = CInt(indice1 / 5) Then g.DrawLine(Pen_Light_Blue, CSng(origin_x + pasy_axe * indice1 / nombre_decades), CSng(10), CSng(origin_x + pasy_axe * indice1 / nombre_decades), CSng(hauteur - 10))
        Next indice1

        ' The same spacing continues to the left of the origin, with the line count taken from the
        ' magnitude of My_min.
        multi_decades = CInt(nombre_decades * Math.Abs(My_min)) + 1
        For indice2 = 1 To multi_decades
            g.DrawLine(penBleu, CSng(origin_x - pasy_axe * indice2 / nombre_decades), CSng(10), CSng(origin_x - pasy_axe * indice2 / nombre_decades), CSng(hauteur - 10))
            If indice2 / 5 = CInt(indice2 / 5) Then g.DrawLine(Pen_Light_Blue, CSng(origin_x - pasy_axe * indice2 / nombre_decades), CSng(10), CSng(origin_x - pasy_axe * indice2 / nombre_decades), CSng(hauteur - 10))
        Next indice2

        ' The size of My_max chooses a second set of vertical lines and the numeric labels under
        ' the horizontal axis; in each case the positive side is counted from My_max and the
        ' negative side from My_min.
        Select Case My_max
            Case Is >= 10
                ' At 10 and above there is one line and one integer label per unit, and the count
                ' is My_max / 10 rounded by CInt. For example, My_max 25 gives CInt(2.5) = 2 under
                ' banker's rounding, so lines fall at 1 and 2.
                nombre_ydecades = CInt(My_max / 10)
                'axe positif
                For indice3 = 1 To nombre_ydecades
                    g.DrawLine(pen, CSng(origin_x + pasy_axe * indice3), CSng(10), CSng(origin_x + pasy_axe * indice3), CSng(hauteur - 10))
                    g.DrawString(indice3.ToString, Font_Text, Brushes.Black, CSng(origin_x + pasy_axe * indice3), CSng(origin_y + 5))
                Next indice3
                'axe negatif
                multi = CInt(Math.Abs(My_min) / 10)
                For indice5 = 1 To multi
                    g.DrawLine(pen, CSng(origin_x - pasy_axe * indice5), CSng(10), CSng(origin_x - pasy_axe * indice5), CSng(hauteur - 10))
                    g.DrawString((indice5 * -1).ToString, Font_Text, Brushes.Black, CSng(origin_x - pasy_axe * indice5), CSng(origin_y + 5))
                Next indice5

            ' From 1 up to 10 the lines fall every unit and carry whole-number labels; CInt
            ' rounds, so My_max 2.6 gives three lines, at 1, 2 and 3.
            Case Is >= 1
                val = CInt(My_max)
                'axe positif
                For indice3 = 1 To val
                    g.DrawLine(pen, CSng(origin_x + pasy_axe * indice3), CSng(10), CSng(origin_x + pasy_axe * indice3), CSng(hauteur - 10))
                    If nombre_decades = 10 Then
                        mval = indice3
                    Else
                        mval = indice3
                    End If
                    g.DrawString(mval.ToString("#"), Font_Text, Brushes.Black, CSng(origin_x + pasy_axe * indice3), CSng(origin_y + 5))
                Next indice3
                'axe negatif
                multi = CInt(Math.Abs(My_min))
                For indice5 = 1 To multi
                    g.DrawLine(pen, CSng(origin_x - pasy_axe * indice5), CSng(10), CSng(origin_x - pasy_axe * indice5), CSng(hauteur - 10))
                    If nombre_decades = 10 Then
                        mval = indice5
                    Else
                        mval = 2 * indice5
                    End If
                    g.DrawString((indice5 * -1).ToString("#"), Font_Text, Brushes.Black, CSng(origin_x - pasy_axe * indice5), CSng(origin_y + 5))
                Next indice5

            ' From 0.1 up to 1, a fine light-blue grid is drawn every 0.01, with every fifth line
            ' (each 0.05) overdrawn in blue. Black lines then follow every 0.1, labelled with one
            ' decimal. For example, My_max 0.34 gives CInt(34) + 1 = 35 fine lines reaching 0.35
            ' and CInt(3.4) + 1 = 4 labelled lines reaching 0.4.
            Case Is >= 0.1
                'axe positif
                nombre_decades = CInt(100 * My_max) + 1
                For indice3 = 1 To nombre_decades
                    g.DrawLine(Pen_Light_Blue, CSng(origin_x + pasy_axe * indice3 / 100), CSng(10), CSng(origin_x + pasy_axe * indice3 / 100), CSng(hauteur - 10))
                    If indice3 / 5 = CInt(indice3 / 5) Then g.DrawLine(penBleu, CSng(origin_x + pasy_axe * indice3 / 100), CSng(10), CSng(origin_x + pasy_axe * indice3 / 100), CSng(hauteur - 10))
                Next indice3
                'axe negatif
                multi = CInt(100 * Math.Abs(My_min)) + 1
                For indice5 = 1 To multi
                    g.DrawLine(Pen_Light_Blue, CSng(origin_x - pasy_axe * indice5 / 100), CSng(10), CSng(origin_x - pasy_axe * indice5 / 100), CSng(hauteur - 10))
                    If indice5 / 5 = CInt(indice5 / 5) Then g.DrawLine(penBleu, CSng(origin_x - pasy_axe * indice5 / 100), CSng(10), CSng(origin_x - pasy_axe * indice5 / 100), CSng(hauteur - 10))
                Next indice5

                'axe positif
                nombre_decades = CInt(10 * My_max) + 1
                For indice3 = 1 To nombre_decades
                    g.DrawLine(pen, CSng(origin_x + pasy_axe * indice3 / 10), CSng(10), CSng(origin_x + pasy_axe * indice3 / 10), CSng(hauteur - 10))
                    Mtext = (indice3 / 10).ToString("#0.0")
                    SF = g.MeasureString(Mtext, Font_Text)
                    ' Subtracting the measured text height places the label just above the
                    ' horizontal axis.
                    g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(origin_x + pasy_axe * indice3 / 10), CSng(origin_y - SF.Height))
                Next indice3

                'axe negatif
                multi = CInt(10 * Math.Abs(My_min)) + 1
                For indice5 = 1 To multi
                    g.DrawLine(pen, CSng(origin_x - pasy_axe * indice5 / 10), CSng(10), CSng(origin_x - pasy_axe * indice5 / 10), CSng(hauteur - 10))
                    Mtext = (-1 * indice5 / 10).ToString("#0.0")
                    SF = g.MeasureString(Mtext, Font_Text)
                    g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(origin_x - pasy_axe * indice5 / 10), CSng(origin_y - SF.Height))
                Next indice5

            ' Below 0.1, zero and negative values included, the step comes from nombre_decades.
            ' For any positive My_max under 0.1 the loop above has doubled that count away from
            ' 10, so the step is 0.02; only at 0 or below does the count stay 10, giving 0.01. For
            ' example, My_max 0.08 takes the count from 10 to 80, and val = CInt(0.8) = 1 draws
            ' one line labelled 0.02.
            Case Else
                'axe positif
                val = CInt(10 * My_max)
                For indice3 = 1 To val
                    If nombre_decades = 10 Then
                        mval = indice3 / 100
                    Else
                        mval = 2 * indice3 / 100
                    End If
                    g.DrawLine(pen, CSng(origin_x + pasy_axe * mval), CSng(10), CSng(origin_x + pasy_axe * mval), CSng(hauteur - 10))
                    g.DrawString(mval.ToString("0.00"), Font_Text, Brushes.Black, CSng(origin_x + pasy_axe * mval), CSng(origin_y + 5))
                Next indice3

                'axe negatif
                multi = CInt(10 * Math.Abs(My_min))
                ' When My_max is 0 or below, the positive loop above draws nothing, but this side
                ' still counts from the magnitude of My_min.
                For indice5 = 1 To multi
                    If nombre_decades = 10 Then
                        mval = indice5 / 100
                    Else
                        mval = 2 * indice5 / 100
                    End If
                    g.DrawLine(pen, CSng(origin_x - pasy_axe * mval), CSng(10), CSng(origin_x - pasy_axe * mval), CSng(hauteur - 10))
                    g.DrawString((mval * -1).ToString("0.00"), Font_Text, Brushes.Black, CSng(origin_x - pasy_axe * mval), CSng(origin_y + 5))
                Next indice5

        End Select


        ' My2_max chooses the horizontal grid lines and the labels to the left of the vertical
        ' axis; above 1 no case matches, so none are drawn. The paired curves mirror each other,
        ' so My2_min is the negative of My2_max, which lets most negative sides reuse the count
        ' from My2_max.
        Select Case My2_max
            ' Up to 0.1, lines fall every 0.01 on both sides, in blue with each fifth one
            ' overdrawn in light blue; black lines with two-decimal labels follow at the same
            ' spacing. For example, My2_max 0.07 gives CInt(7) + 1 = 8 lines on each side,
            ' reaching ±0.08.
            Case Is <= 0.1
                'axe negatif
                val = CInt(100 * My2_max) + 1
                For indice3 = 1 To val
                    g.DrawLine(penBleu, CSng(10), CSng(origin_y - pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y - pasy_axe * indice3 / 100))
                    g.DrawLine(penBleu, CSng(10), CSng(origin_y + pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y + pasy_axe * indice3 / 100))
                    If indice3 / 5 = CInt(indice3 / 5) Then
                        g.DrawLine(Pen_Light_Blue, CSng(10), CSng(origin_y - pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y - pasy_axe * indice3 / 100))
                        g.DrawLine(Pen_Light_Blue, CSng(10), CSng(origin_y + pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y + pasy_axe * indice3 / 100))
                    End If
                Next indice3
                'axe positif
                val = CInt(100 * My2_max) + 1
                For indice3 = 1 To val
                    g.DrawLine(pen, CSng(10), CSng(origin_y - pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y - pasy_axe * indice3 / 100))
                    Mtext = (indice3 / 100).ToString("#0.00")
                    SF = g.MeasureString(Mtext, Font_Text)
                    ' Subtracting the measured width right-aligns each label 10 px to the left of
                    ' the vertical axis.
                    g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(origin_x - SF.Width - 10), CSng(origin_y - pasy_axe * indice3 / 100))
                Next indice3

                'axe negatif
                val = CInt(100 * My2_max) + 1
                For indice3 = 1 To val
                    g.DrawLine(pen, CSng(10), CSng(origin_y + pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y + pasy_axe * indice3 / 100))
                    Mtext = (-1 * indice3 / 100).ToString("#0.00")
                    SF = g.MeasureString(Mtext, Font_Text)
                    g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(origin_x - SF.Width - 10), CSng(origin_y + pasy_axe * indice3 / 100))
                Next indice3

            ' Up to 0.5, the same 0.01 fine grid is drawn, then black lines every 0.1 labelled
            ' with one decimal; here the negative side takes its count from My2_min.
            Case Is <= 0.5
                'axe negatif
                val = CInt(100 * My2_max) + 1
                For indice3 = 1 To val
                    g.DrawLine(penBleu, CSng(10), CSng(origin_y - pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y - pasy_axe * indice3 / 100))
                    g.DrawLine(penBleu, CSng(10), CSng(origin_y + pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y + pasy_axe * indice3 / 100))
                    If indice3 / 5 = CInt(indice3 / 5) Then
                        g.DrawLine(Pen_Light_Blue, CSng(10), CSng(origin_y - pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y - pasy_axe * indice3 / 100))
                        g.DrawLine(Pen_Light_Blue, CSng(10), CSng(origin_y + pasy_axe * indice3 / 100), CSng(rayon - 10), CSng(origin_y + pasy_axe * indice3 / 100))
                    End If
                Next indice3
                'axe positif
                val = CInt(10 * My2_max) + 1
                For indice3 = 1 To val
                    g.DrawLine(pen, CSng(10), CSng(origin_y - pasy_axe * indice3 / 10), CSng(rayon - 10), CSng(origin_y - pasy_axe * indice3 / 10))
                    Mtext = (indice3 / 10).ToString("#0.0")
                    SF = g.MeasureString(Mtext, Font_Text)
                    g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(origin_x - SF.Width - 10), CSng(origin_y - pasy_axe * indice3 / 10))
                Next indice3

                'axe negatif
                val = CInt(10 * Math.Abs(My2_min)) + 1
                For indice4 = 1 To val
                    g.DrawLine(pen, CSng(10), CSng(origin_y + pasy_axe * indice4 / 10), CSng(rayon - 10), CSng(origin_y + pasy_axe * indice4 / 10))
                    Mtext = (-1 * indice4 / 10).ToString("#0.0")
                    SF = g.MeasureString(Mtext, Font_Text)
                    g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(origin_x - SF.Width - 10), CSng(origin_y + pasy_axe * indice4 / 10))
                Next indice4

            ' Up to 1, the fine grid steps every 0.02 (1/50), so each fifth line marks 0.1, and
            ' the labelled lines again fall every 0.1. For example, My2_max 0.8 gives CInt(40) + 1
            ' = 41 fine lines reaching 0.82 and CInt(8) + 1 = 9 labelled lines reaching 0.9.
            Case Is <= 1
                'axe negatif
                val = CInt(50 * My2_max) + 1
                For indice3 = 1 To val
                    g.DrawLine(penBleu, CSng(10), CSng(origin_y - pasy_axe * indice3 / 50), CSng(rayon - 10), CSng(origin_y - pasy_axe * indice3 / 50))
                    g.DrawLine(penBleu, CSng(10), CSng(origin_y + pasy_axe * indice3 / 50), CSng(rayon - 10), CSng(origin_y + pasy_axe * indice3 / 50))
                    If indice3 / 5 = CInt(indice3 / 5) Then
                        g.DrawLine(Pen_Light_Blue, CSng(10), CSng(origin_y - pasy_axe * indice3 / 50), CSng(rayon - 10), CSng(origin_y - pasy_axe * indice3 / 50))
                        g.DrawLine(Pen_Light_Blue, CSng(10), CSng(origin_y + pasy_axe * indice3 / 50), CSng(rayon - 10), CSng(origin_y + pasy_axe * indice3 / 50))
                    End If

                Next indice3
                'axe positif
                val = CInt(10 * My2_max) + 1
                For indice3 = 1 To val
                    g.DrawLine(pen, CSng(10), CSng(origin_y - pasy_axe * indice3 / 10), CSng(rayon - 10), CSng(origin_y - pasy_axe * indice3 / 10))
                    Mtext = (indice3 / 10).ToString("#0.0")
                    SF = g.MeasureString(Mtext, Font_Text)
                    g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(origin_x - SF.Width - 10), CSng(origin_y - pasy_axe * indice3 / 10))
                Next indice3

                'axe negatif
                val = CInt(10 * My2_max) + 1
                For indice4 = 1 To val
                    g.DrawLine(pen, CSng(10), CSng(origin_y + pasy_axe * indice4 / 10), CSng(rayon - 10), CSng(origin_y + pasy_axe * indice4 / 10))
                    Mtext = (-1 * indice4 / 10).ToString("#0.0")
                    SF = g.MeasureString(Mtext, Font_Text)
                    g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(origin_x - SF.Width - 10), CSng(origin_y + pasy_axe * indice4 / 10))
                Next indice4
        End Select

        ' The thick axes are drawn after both grids so they lie on top of any grid line passing
        ' through the origin.
        g.DrawLine(penEpais, CSng(origin_x), CSng(10), CSng(origin_x), CSng(hauteur - 10))
        g.DrawLine(penEpais, CSng(10), CSng(origin_y), CSng(rayon - 10), CSng(origin_y))
        g.DrawString("0", Font_Text, Brushes.Black, CSng(origin_x - 10), CSng(origin_y + 5))

        'graduation axe vertical
        Mtext = "My "
        SF = g.MeasureString(Mtext, Font_Bold_10)
        g.DrawString(Mtext, Font_Bold_10, Brushes.Black, CSng(origin_x - SF.Width - 10), CSng(10))
        Mtext = "(MN.m)"
        SF = g.MeasureString(Mtext, Font_Text)
        g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(origin_x - SF.Width - 10), CSng(20 + SF.Height))

        'graduation axe horizontal
        Mtext = "Mx "
        SF = g.MeasureString(Mtext, Font_Bold_10)
        g.DrawString(Mtext, Font_Bold_10, Brushes.Black, CSng(rayon - 10 - SF.Width), CSng(origin_y - 5 - SF.Height))
        Mtext = "(MN.m)"
        SF = g.MeasureString(Mtext, Font_Text)
        g.DrawString(Mtext, Font_Text, Brushes.Black, CSng(rayon - 10 - SF.Width), CSng(origin_y + 5))

        ' The x extremes are printed in red below the axis at 90 percent of their distance from
        ' the origin, which keeps the text inside the plotted range.
        g.DrawString(My_max.ToString("#0.000"), Font_Bold, Brushes.Red, CSng(origin_x + pasy_axe * 0.9 * My_max), CSng(origin_y + 5))


        g.DrawString(My_min.ToString("#0.000"), Font_Bold, Brushes.Red, CSng(origin_x - pasy_axe * 0.9 * Math.Abs(My_min)), CSng(origin_y + 5))
        ' The y extremes are printed at their own heights, offset to the right of the vertical
        ' axis by their text width.
        Mtext = My2_max.ToString("#0.000")
        SF = g.MeasureString(Mtext, Font_Bold)
        g.DrawString(Mtext, Font_Bold, Brushes.Red, CSng(origin_x + SF.Width + 2), CSng(origin_y - pasy_axe * My2_max))
        Mtext = My2_min.ToString("#0.000")
        SF = g.MeasureString(Mtext, Font_Bold)
        g.DrawString(Mtext, Font_Bold, Brushes.Red, CSng(origin_x + SF.Width + 2), CSng(origin_y - pasy_axe * My2_min))

        ' Only the drawing objects created here are disposed; g belongs to the caller and stays
        ' open.
        pen.Dispose()
        penEpais.Dispose()
        penRouge.Dispose()
        penBleu.Dispose()
        penVert.Dispose()
        penBrown.Dispose()
        Pen_Light_Blue.Dispose()
        SolidBrush1.Dispose()
        Font_Text.Dispose()
        Font_Bold.Dispose()
        Font_Bold_10.Dispose()


    End Sub

End Module
