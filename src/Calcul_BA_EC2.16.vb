' Draws the interaction curves Ni/Mi as red polylines onto a Graphics surface, with the axial
' force N (MN) across and the moment M (MN.m) up. Affichage_Interaction first fixes the drawing
' size from support and scans the chosen columns of Ni and Mi for their extremes. From those
' extremes it derives pixels per unit and the pixel position of the origin, then draws the curves,
' the light and black grids, the axes with their titles, and the extreme values. It disposes the
' pens and fonts it creates but not g, which stays with the caller. The private DrawLine extension
' converts Double coordinates to Single before passing them to Graphics.DrawLine.
Imports System.Math


Partial Module Calcul_BA_EC2

#Region "Affichage interaction Ni Mi"

    ''' <summary>
    ''' Every coordinate is narrowed to Single with CSng, so very large Double values lose precision
    ''' before they reach GDI+.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Private Sub DrawLine(ByVal g As Graphics, ByVal stylo As Pen, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double)
        g.DrawLine(stylo, CSng(x1), CSng(y1), CSng(x2), CSng(y2))
    End Sub

    ''' <summary>
    ''' Ni and Mi are read from row 1 to ncycle, and only two columns are used: 1 and 2 in the plane
    ''' case, or two columns chosen from Incl when _3D is set. Rotation only matters when _3D is
    ''' True, apart from choosing the title Mx or My.
    ''' </summary>
    Public Sub Affichage_Interaction(ByVal g As Graphics, ByVal support As Integer, ByVal ncycle As Integer, ByVal Ni(,) As Double, ByVal Mi(,) As Double, _
               Optional ByVal _3D As Boolean = False, Optional ByVal Rotation As Boolean = False, Optional ByVal Incl As Integer = 42)

        Dim Mmax As Double, Mmin As Double, Nmax As Double, Nmin As Double, txt As String, tf As SizeF
        Dim lf As Integer, vf As Integer, agrandissement As Boolean
        Dim npas As Integer, Y As Double, Z As Double, x As Double, s As Double
        Dim longueur As Integer, largeur As Integer

        'Stylos
        Dim stylo_noir_fin As New Pen(Color.Black, 1)
        ' The thick black pen is used only for the two axes, and the thick light-blue pen marks
        ' every fifth grid line.
        Dim stylo_noir_epais As New Pen(Color.Black, 2)
        Dim stylo_rouge_fin As New Pen(Color.Red, 1)
        Dim stylo_bleu_ciel_fin As New Pen(Color.LightBlue, 1)
        Dim stylo_bleu_ciel_epais As New Pen(Color.LightBlue, 2)

        'Pinceaux
        Dim Remplissage_bleu_ciel As New SolidBrush(Color.LightSkyBlue)

        'Police 
        Dim police As New Font("Times New Roman", 8, FontStyle.Regular)
        ' The bold font is used only for the red extreme values, and the larger title font for the
        ' axis names.
        Dim police_gras As New Font("Times New Roman", 8, FontStyle.Bold)
        Dim police_titre As New Font("Times New Roman", 10, FontStyle.Bold)

        ' Support 1 takes its size from the PbInter picture box, and support 2 uses a fixed 530 by
        ' 330 pixel area. Any other value leaves both sizes at zero.
        Select Case support
            Case 1
                largeur = frmInteraction.PbInter.Width
                longueur = frmInteraction.PbInter.Height
            Case 2
                largeur = 530
                longueur = 330
        End Select

        'Calcul des valeurs max de N et de M 
        '------------------------------------

        If _3D = False Then
            ' The extremes start from row 1 so that the comparisons below only need to widen them.
            ' Both columns are scanned because each one becomes its own curve.
            Mmax = Mi(1, 1)
            Nmax = Ni(1, 1)
            Nmin = Ni(1, 1)
            Mmin = Mi(1, 1)
            For i = 1 To ncycle
                For j = 1 To 2
                    If Mmax < Mi(i, j) Then Mmax = Mi(i, j)
                    If Mmin > Mi(i, j) Then Mmin = Mi(i, j)
                    If Nmax < Ni(i, j) Then Nmax = Ni(i, j)
                    If Nmin > Ni(i, j) Then Nmin = Ni(i, j)
                Next
            Next
        Else
            If _3D = True Then
                If Rotation = False Then
                    ' With the default Incl of 42 the scanned columns are 21 and 42. CInt rounds
                    ' halves to even, so an Incl of 45 gives 22.5 and therefore column 22.
                    Mmax = Mi(1, CInt(Incl / 2))
                    Nmax = Ni(1, CInt(Incl / 2))
                    Nmin = Ni(1, CInt(Incl / 2))
                    Mmin = Mi(1, CInt(Incl / 2))
                    For i = 1 To ncycle
                        If Mmax < Mi(i, CInt(Incl / 2)) Then Mmax = Mi(i, CInt(Incl / 2))
                        If Mmin > Mi(i, CInt(Incl / 2)) Then Mmin = Mi(i, CInt(Incl / 2))
                        If Nmax < Ni(i, CInt(Incl / 2)) Then Nmax = Ni(i, CInt(Incl / 2))
                        If Nmin > Ni(i, CInt(Incl / 2)) Then Nmin = Ni(i, CInt(Incl / 2))
                        If Mmax < Mi(i, Incl) Then Mmax = Mi(i, Incl)
                        If Mmin > Mi(i, Incl) Then Mmin = Mi(i, Incl)
                        If Nmax < Ni(i, Incl) Then Nmax = Ni(i, Incl)
                        If Nmin > Ni(i, Incl) Then Nmin = Ni(i, Incl)
                    Next
                Else
                    If Rotation = True Then
                        ' With rotation the two scanned columns are 1 and CInt(Incl / 2) + 1,
                        ' which is 1 and 22 for Incl = 42.
                        Mmax = Mi(1, 1)
                        Nmax = Ni(1, 1)
                        Nmin = Ni(1, 1)
                        Mmin = Mi(1, 1)
                        For i = 1 To ncycle
                            If Mmax < Mi(i, 1) Then Mmax = Mi(i, 1)
                            If Mmin > Mi(i, 1) Then Mmin = Mi(i, 1)
                            If Nmax < Ni(i, 1) Then Nmax = Ni(i, 1)
                            If Nmin > Ni(i, 1) Then Nmin = Ni(i, 1)
                            If Mmax < Mi(i, CInt(Incl / 2) + 1) Then Mmax = Mi(i, CInt(Incl / 2) + 1)
                            If Mmin > Mi(i, CInt(Incl / 2) + 1) Then Mmin = Mi(i, CInt(Incl / 2) + 1)
                            If Nmax < Ni(i, CInt(Incl / 2) + 1) Then Nmax = Ni(i, CInt(Incl / 2) + 1)
                            If Nmin > Ni(i, CInt(Incl / 2) + 1) Then Nmin = Ni(i, CInt(Incl / 2) + 1)
                        Next
                    End If
                End If
            End If
        End If


        'Calcul des pas et des origines de l'échelle des moments M
        '---------------------------------------------------------

        If Mmin * Mmax < 0 Then
            ' Y is pixels per MN.m over the height minus a 30 pixel margin. Both branches divide
            ' by the distance from Mmin to Mmax. s is the sum of magnitudes, which equals that
            ' distance only when the signs differ.
            Y = (longueur - 30) / Abs(Abs(Mmax) + Abs(Mmin))
            s = Abs(Abs(Mmax) + Abs(Mmin))
        Else
            Y = (longueur - 30) / Abs(Abs(Mmax) - Abs(Mmin))
            s = Abs(Abs(Mmax) + Abs(Mmin))
        End If

        'Calcul des pas et des origines de l'échelle des efforts normaux N
        '---------------------------------------------------------

        If Nmin * Nmax < 0 Then
            ' Z is pixels per MN over the width minus 40 pixels, that is 20 on each side. Both
            ' branches again divide by the distance from Nmin to Nmax.
            Z = (largeur - 40) / Abs(Abs(Nmax) + Abs(Nmin))
        Else
            Z = (largeur - 40) / Abs(Abs(Nmax) - Abs(Nmin))
        End If

        ' lf is the pixel column of N = 0, rounded to an Integer. For example, a width of 530 with
        ' Nmin = -1 and Nmax = 4 gives Z = 490 / 5 = 98 and lf = 118, so Nmin lands at 20 and Nmax
        ' at 510.
        lf = Abs(Z * Nmin) + 20
        ' vf is the pixel row of M = 0. With a height of 330, Mmax = 2 and Mmin = -1, Y = 100, s =
        ' 3 and vf = 215, so Mmax plots at row 15 and Mmin at row 315.
        vf = CInt((longueur - 30) * Abs(Mmax) / s) + 15

        'Traçage de l'interaction Mi / Ni
        '--------------------------------

        If _3D = False Then
            ' Each segment joins point i to point i + 1. M is subtracted from vf because screen
            ' rows grow downward, which puts positive moments above the N axis.
            For i = 1 To ncycle - 1
                g.DrawLine(stylo_rouge_fin, lf + Z * Ni(i, 1), vf - Y * Mi(i, 1), lf + Z * Ni(i + 1, 1), vf - Y * Mi(i + 1, 1))
            Next
            For i = 1 To ncycle - 1
                g.DrawLine(stylo_rouge_fin, lf + Z * Ni(i, 2), vf - Y * Mi(i, 2), lf + Z * Ni(i + 1, 2), vf - Y * Mi(i + 1, 2))
            Next
        Else
            If _3D = True Then
                If Rotation = False Then
                    ' The curves use the same two columns that were scanned for the extremes, so
                    ' the scales fit what is drawn.
                    For i = 1 To ncycle - 1
                        g.DrawLine(stylo_rouge_fin, lf + Z * Ni(i, CInt(Incl / 2)), vf - Y * Mi(i, CInt(Incl / 2)), lf + Z * Ni(i + 1, CInt(Incl / 2)), vf - Y * Mi(i + 1, CInt(Incl / 2)))
                    Next
                    For i = 1 To ncycle - 1
                        g.DrawLine(stylo_rouge_fin, lf + Z * Ni(i, Incl), vf - Y * Mi(i, Incl), lf + Z * Ni(i + 1, Incl), vf - Y * Mi(i + 1, Incl))
                    Next
                Else
                    If Rotation = True Then
                        ' In the rotation case the curves are columns 1 and CInt(Incl / 2) + 1,
                        ' matching the scan above.
                        For i = 1 To ncycle - 1
                            g.DrawLine(stylo_rouge_fin, lf + Z * Ni(i, 1), vf - Y * Mi(i, 1), lf + Z * Ni(i + 1, 1), vf - Y * Mi(i + 1, 1))
                        Next
                        For i = 1 To ncycle - 1
                            g.DrawLine(stylo_rouge_fin, lf + Z * Ni(i, CInt(Incl / 2) + 1), vf - Y * Mi(i, CInt(Incl / 2) + 1), lf + Z * Ni(i + 1, CInt(Incl / 2) + 1), vf - Y * Mi(i + 1, CInt(Incl / 2) + 1))
                        Next
                    End If
                End If
            End If
        End If

        'Affichage des quadrillages : vertical
        '-------------------------------------
        agrandissement = False
        ' npas is halved, down to 1, while npas * Nmax is above 50 and, for a positive Nmax,
        ' doubled while it is below 5. For example, Nmax = 8 gives 80, which halves to 5 and
        ' then 40.
        npas = 10
        Do
            agrandissement = True
            If npas > 1 AndAlso npas * Nmax > 50 Then
                npas = CInt(Fix(npas / 2))
                agrandissement = False
            End If
            If Nmax > 0 AndAlso npas * Nmax < 5 Then
                ' Halving with Fix takes 10 to 5, 2 and then 1, while doubling takes it to 20, 40
                ' and so on. npas therefore always ends at one of these values.
                npas = npas * 2
                agrandissement = False
            End If
        Loop While agrandissement = False

        'Partie positive
        For i = 1 To CInt(npas * Nmax) + 1
            ' Light lines fall every 1 / npas MN, since the spacing is Z / npas, so the
            ' npas * Nmax + 1 lines drawn span the positive range.
            g.DrawLine(stylo_bleu_ciel_fin, lf + Z * i / npas, 10, lf + Z * i / npas, longueur - 10)
            ' i / 5 equals CInt(i / 5) only when i is a multiple of 5. This gives a thick line
            ' every 5 / npas MN here.
            If i / 5 = CInt(i / 5) Then
                g.DrawLine(stylo_bleu_ciel_epais, lf + Z * i / npas, 10, lf + Z * i / npas, longueur - 10)
            End If
        Next

        'Partie négative
        For i = 1 To CInt(npas * Abs(Nmin)) + 1
            ' The negative half mirrors the positive one to the left of lf, and its line count
            ' comes from the magnitude of Nmin.
            g.DrawLine(stylo_bleu_ciel_fin, lf - Z * i / npas, 10, lf - Z * i / npas, longueur - 10)
            If i / 5 = CInt(i / 5) Then
                g.DrawLine(stylo_bleu_ciel_epais, lf - Z * i / npas, 10, lf - Z * i / npas, longueur - 10)
            End If
        Next

        'Affichage des quadrillages : horizontal
        '---------------------------------------
        agrandissement = False

        ' Black lines and labels are drawn at a step and in a format picked by the size of Nmax.
        ' A value below 0.01 matches no case, so no labels are drawn.
        Select Case Nmax
            ' Above 10 MN a black line and a label fall every 10 MN. Each label sits 5 pixels
            ' below the N axis at the line's column.
            Case Is >= 10
                For i = 1 To CInt(Nmax / 10)
                    g.DrawLine(stylo_noir_fin, lf + Z * 10 * i, 10, lf + Z * 10 * i, longueur - 10)
                    g.DrawString(CStr(10 * i), police, Brushes.Black, lf + Z * 10 * i, vf + 5)
                Next
                For i = 1 To CInt(Abs(Nmin) / 10)
                    g.DrawLine(stylo_noir_fin, lf - Z * 10 * i, 10, lf - Z * 10 * i, longueur - 10)
                    g.DrawString(CStr(i * -10), police, Brushes.Black, lf - Z * 10 * i, vf + 5)
                Next
            Case Is >= 1
                ' Between 1 and 10 MN the black lines fall on each whole MN, and the "#" format
                ' prints the label without decimals.
                For i = 1 To CInt(Nmax)
                    g.DrawLine(stylo_noir_fin, lf + Z * i, 10, lf + Z * i, longueur - 10)
                    x = i
                    g.DrawString(CStr(x.ToString("#")), police, Brushes.Black, lf + Z * i, vf + 5)
                Next
                ' The negative labels are printed from -i directly, so they read -1, -2 and so on.
                For i = 1 To CInt(Abs(Nmin))
                    g.DrawLine(stylo_noir_fin, lf - Z * i, 10, lf - Z * i, longueur - 10)
                    If Not npas = 10 Then
                        x = (2 * i)
                    Else
                        x = i
                    End If
                    g.DrawString(CStr((i * -1).ToString("#")), police, Brushes.Black, lf - Z * i, vf + 5)
                Next
            Case Is >= 0.1
                ' Between 0.1 and 1 MN the step is 0.1. Each label is placed at lf + Z * x, the
                ' same column as its line.
                For i = 1 To CInt(10 * Nmax)
                    g.DrawLine(stylo_noir_fin, lf + Z * i / 10, 10, lf + Z * i / 10, longueur - 10)
                    x = i / 10
                    g.DrawString(x.ToString("0.0"), police, Brushes.Black, lf + Z * x, vf + 5)
                Next
                For i = 1 To CInt(10 * Abs(Nmin))
                    x = i / 10
                    g.DrawLine(stylo_noir_fin, lf - Z * x, 10, lf - Z * x, longueur - 10)
                    g.DrawString((x * -1).ToString("0.0"), police, Brushes.Black, lf - Z * x, vf + 5)
                Next
            Case Is >= 0.01
                ' Between 0.01 and 0.1 MN the step is 0.01, with two decimals in the labels.
                For i = 1 To CInt(100 * Nmax)
                    g.DrawLine(stylo_noir_fin, lf + Z * i / 100, 10, lf + Z * i / 100, longueur - 10)
                    x = i / 100
                    g.DrawString(x.ToString("0.00"), police, Brushes.Black, lf + Z * x, vf + 5)
                Next
                For i = 1 To CInt(100 * Abs(Nmin))
                    x = i / 100
                    g.DrawLine(stylo_noir_fin, lf - Z * x, 10, lf - Z * x, longueur - 10)
                    g.DrawString((x * -1).ToString("0.00"), police, Brushes.Black, lf - Z * x, vf + 5)
                Next
        End Select

        ' The horizontal grid is sized from Mmax alone, so the part below vf reaches as far down
        ' as the part above reaches up. An Mmax above 1 matches no case, and then no horizontal
        ' lines or M labels are drawn.
        Select Case Mmax
            Case Is <= 0.1
                ' Light lines fall every 0.01 MN.m, so the thick ones fall every 0.05 MN.m, on
                ' both sides of the M = 0 row.
                For i = 1 To CInt(100 * Mmax) + 1
                    g.DrawLine(stylo_bleu_ciel_fin, 10, vf - Y * i / 100, largeur - 10, vf - Y * i / 100)
                    g.DrawLine(stylo_bleu_ciel_fin, 10, vf + Y * i / 100, largeur - 10, vf + Y * i / 100)
                    If i / 5 = CInt(i / 5) Then
                        g.DrawLine(stylo_bleu_ciel_epais, 10, vf - Y * i / 100, largeur - 10, vf - Y * i / 100)
                        g.DrawLine(stylo_bleu_ciel_epais, 10, vf + Y * i / 100, largeur - 10, vf + Y * i / 100)
                    End If
                Next
                'Partie positive
                For i = 1 To CInt(100 * Mmax) + 1
                    ' Each label is measured so that its right edge ends 10 pixels left of the
                    ' vertical axis at lf, level with its line.
                    g.DrawLine(stylo_noir_fin, 10, vf - Y * i / 100, largeur - 10, vf - Y * i / 100)
                    txt = (i / 100).ToString("#0.00")
                    tf = g.MeasureString(txt, police)
                    g.DrawString(txt, police, Brushes.Black, lf - tf.Width - 10, vf - Y * i / 100)
                Next
                'Partie négative
                For i = 1 To CInt(100 * Mmax) + 1
                    g.DrawLine(stylo_noir_fin, 10, vf + Y * i / 100, largeur - 10, vf + Y * i / 100)
                    txt = (-1 * i / 100).ToString("#0.00")
                    tf = g.MeasureString(txt, police)
                    g.DrawString(txt, police, Brushes.Black, lf - tf.Width - 10, vf + Y * i / 100)
                Next

            Case Is <= 0.5
                ' The light grid is kept at 0.01 MN.m here, but the black lines and labels step by
                ' 0.1 MN.m.
                For i = 1 To CInt(100 * Mmax) + 1
                    g.DrawLine(stylo_bleu_ciel_fin, 10, vf - Y * i / 100, largeur - 10, vf - Y * i / 100)
                    g.DrawLine(stylo_bleu_ciel_fin, 10, vf + Y * i / 100, largeur - 10, vf + Y * i / 100)
                    If i / 5 = CInt(i / 5) Then
                        g.DrawLine(stylo_bleu_ciel_epais, 10, vf - Y * i / 100, largeur - 10, vf - Y * i / 100)
                        g.DrawLine(stylo_bleu_ciel_epais, 10, vf + Y * i / 100, largeur - 10, vf + Y * i / 100)
                    End If
                Next
                'Partie positive
                For i = 1 To CInt(10 * Mmax) + 1
                    g.DrawLine(stylo_noir_fin, 10, vf - Y * i / 10, largeur - 10, vf - Y * i / 10)
                    txt = (i / 10).ToString("#0.0")
                    tf = g.MeasureString(txt, police)
                    g.DrawString(txt, police, Brushes.Black, lf - tf.Width - 10, vf - Y * i / 10)
                Next
                'Partie négative
                For i = 1 To CInt(10 * Mmax) + 1
                    g.DrawLine(stylo_noir_fin, 10, vf + Y * i / 10, largeur - 10, vf + Y * i / 10)
                    txt = (-1 * i / 10).ToString("#0.0")
                    tf = g.MeasureString(txt, police)
                    g.DrawString(txt, police, Brushes.Black, lf - tf.Width - 10, vf + Y * i / 10)
                Next

            Case Is <= 1
                ' Here light lines fall every 0.02 MN.m (Y / 50), so every fifth one is a thick
                ' line at 0.1 MN.m, on the same rows as the black labelled lines below.
                For i = 1 To CInt(50 * Mmax) + 1
                    g.DrawLine(stylo_bleu_ciel_fin, 10, vf - Y * i / 50, largeur - 10, vf - Y * i / 50)
                    g.DrawLine(stylo_bleu_ciel_fin, 10, vf + Y * i / 50, largeur - 10, vf + Y * i / 50)
                    If i / 5 = CInt(i / 5) Then
                        g.DrawLine(stylo_bleu_ciel_epais, 10, vf - Y * i / 50, largeur - 10, vf - Y * i / 50)
                        g.DrawLine(stylo_bleu_ciel_epais, 10, vf + Y * i / 50, largeur - 10, vf + Y * i / 50)
                    End If
                Next

                'Partie positive
                For i = 1 To CInt(10 * Mmax) + 1
                    g.DrawLine(stylo_noir_fin, 10, vf - Y * i / 10, largeur - 10, vf - Y * i / 10)
                    txt = (i / 10).ToString("#0.0")
                    tf = g.MeasureString(txt, police)
                    g.DrawString(txt, police, Brushes.Black, lf - tf.Width - 10, vf - Y * i / 10)
                Next

                'Partie négative
                For i = 1 To CInt(10 * Mmax) + 1
                    g.DrawLine(stylo_noir_fin, 10, vf + Y * i / 10, largeur - 10, vf + Y * i / 10)
                    txt = (-1 * i / 10).ToString("#0.0")
                    tf = g.MeasureString(txt, police)
                    g.DrawString(txt, police, Brushes.Black, lf - tf.Width - 10, vf + Y * i / 10)
                Next
        End Select

        'Affichage des axes
        g.DrawLine(stylo_noir_epais, lf, 10, lf, longueur - 10)
        ' The axes are drawn after the grids so that they lie on top, crossing at the pixel point
        ' (lf, vf) that stands for N = 0 and M = 0.
        g.DrawLine(stylo_noir_epais, 10, vf, largeur - 10, vf)
        g.DrawString("0", police, Brushes.Black, lf - 10, vf + 5)

        Select Case Rotation
            Case False
                ' Rotation picks the moment title, Mx without rotation and My with it. The title
                ' is right-aligned against the vertical axis at the top.
                txt = "Mx" & ChrW(160)
            Case True
                txt = "My" & ChrW(160)
        End Select

        tf = g.MeasureString(txt, police_titre)
        g.DrawString(txt, police_titre, Brushes.Black, lf - tf.Width - 10, 10)
        txt = "(MN.m)"
        tf = g.MeasureString(txt, police)
        ' The unit text sits below the title, at 20 pixels plus one line height.
        g.DrawString(txt, police, Brushes.Black, lf - tf.Width - 10, 20 + tf.Height)

        txt = "N" & ChrW(160)

        tf = g.MeasureString(txt, police_titre)
        ' The N title is set at the right end just above the horizontal axis, and its unit just
        ' below it.
        g.DrawString(txt, police_titre, Brushes.Black, largeur - 10 - tf.Width, vf - 5 - tf.Height)
        txt = "(MN)"
        tf = g.MeasureString(txt, police)
        g.DrawString(txt, police, Brushes.Black, largeur - 10 - tf.Width, vf + 5)

        ' The extreme N values are written in red at 90 percent of the way from the origin to each
        ' extreme, so they stay inside the plot.
        g.DrawString(Nmax.ToString("#0.000"), police_gras, Brushes.Red, lf + Z * 0.9 * Nmax, vf + 5)
        g.DrawString(Nmin.ToString("#0.000"), police_gras, Brushes.Red, lf - Z * 0.9 * Abs(Nmin), vf + 5)

        txt = Mmax.ToString("#0.000")
        tf = g.MeasureString(txt, police_gras)
        ' Mmax and Mmin are written at their own heights on the M scale, shifted right of the
        ' vertical axis by the text width plus 2 pixels.
        g.DrawString(txt, police_gras, Brushes.Red, lf + tf.Width + 2, vf - Y * Mmax)

        txt = Mmin.ToString("#0.000")
        tf = g.MeasureString(txt, police_gras)
        g.DrawString(txt, police_gras, Brushes.Red, lf + tf.Width + 2, vf - Y * Mmin)

        ' Only the pens, brush and fonts created in this method are disposed, since g belongs to
        ' the caller and remains usable after the call.
        stylo_noir_fin.Dispose()
        stylo_noir_epais.Dispose()
        stylo_rouge_fin.Dispose()
        stylo_bleu_ciel_fin.Dispose()
        stylo_bleu_ciel_epais.Dispose()
        Remplissage_bleu_ciel.Dispose()
        police.Dispose()
        police_gras.Dispose()
        police_titre.Dispose()

        Exit Sub

    End Sub

#End Region

End Module
