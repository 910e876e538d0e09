' Computes a series of curvature–eccentricity points for a reinforced concrete section of constant
' width bw under combined bending and axial force, and draws such points as a chart.
' Couple_ei_etot keeps the top concrete strain εbc fixed and lowers the strain εs of the deepest
' bar by Δεs on each pass. From each strain pair it derives the neutral axis depth, adds up the
' steel forces and the forces of concrete slices into N and M about yG, and appends each accepted
' M/N with its curvature to the ByRef arrays. affichage_Courbure takes arrays in that same layout
' (1-based, nPoint entries) plus an etot pair, and plots eccentricity against curvature with grids
' scaled to the drawing area.
Partial Module Calcul_BA_EC2

#Region "Calcul de la flexion composée"

#Region "Déformation Pivot A ou B, flexion composée si excentricité ELU"
    ''' <summary>
    ''' Builds r_1() and ei() from index 1 up to nPoint, which counts only the accepted points, so
    ''' callers must read from 1 and ignore index 0; each pass keeps εbc and moves only εs, so
    ''' points run from a deep neutral axis (small curvature) toward a shallow-tension state.
    ''' </summary>
    Private Sub Couple_ei_etot(ByVal bw As Double, ByVal h As Double, ByVal yG As Double, ByVal fcd As Double,
                    ByVal Ecm As Integer, ByVal εc1 As Double, ByVal εcu1 As Double, ByVal φef As Double,
                    ByVal fyd As Double, ByVal Rehologie_Acier As Integer, ByVal εuk As Double, ByVal ksteel As Double,
                    ByVal ds() As Double, ByVal Ass() As Double, ByVal Ne As Double, ByVal Mext As Double,
                    ByVal L0 As Double, ByVal εbc As Double, ByVal εs As Double, ByVal Δεs As Double, ByVal Δh As Double,
                    ByVal ei_ref As Double, ByRef nPoint As Integer, ByRef r_1() As Double, ByRef ei() As Double)

        Dim εc As Double, σc As Double, η As Double
        Dim εs1 As Double, εsi As Double, σs As Double
        ' Holds the force of each bar for the current pass; index 0 is never filled because the
        ' bar loop starts at 1.
        Dim d(0 To UBound(Ass)) As Double
        Dim dZ As Double
        Dim Nsc As Double, Nst As Double, Nc As Double, Ms As Double, Mst As Double, Mc As Double
        Dim N As Double, M As Double
        Dim k As Double
        Dim p As Integer
        Dim dZc As Double

        ' Steel modulus in the stress unit of fyd, so εs1 = fyd / Es is the yield strain.
        Dim Es As Integer = 200000

        εs1 = fyd / Es
        ' Only feeds the shape factor k of the concrete law below.
        dZc = Ecm / 1.2
        'Application de l'effort normal élu
        nPoint = 0
        Do
            ' Neutral axis depth from similar triangles between the top fibre and the deepest bar
            ' ds(UBound); e.g. εbc = 0.0035, εs = 0.01, ds = 0.5 gives dZ = 0.00175 / 0.0135 ≈
            ' 0.130.
            dZ = εbc * ds(UBound(Ass)) / (εbc + εs)

            Nst = 0
            Nsc = 0
            Ms = 0
            Mst = 0
            'Tirant
            For p = 1 To UBound(Ass)
                ' Bars at or above the neutral axis are compressed, with strain growing linearly
                ' from zero at dZ to εbc at the top; their force adds to Nsc and their moment arm
                ' is yG − ds.
                If ds(p) <= dZ Then
                    εsi = (dZ - ds(p)) * εbc / (dZ)
                    ' Law 1 is elastic then flat at fyd; law 2 rises from fyd at εs1 to ksteel·fyd
                    ' at εuk, with strains above 0.9·εuk held at the 0.9·εuk stress.
                    Select Case Rehologie_Acier
                        Case 1
                            If εsi < εs1 Then
                                σs = Es * εsi
                            Else
                                σs = fyd
                            End If
                        Case 2
                            If εsi < εs1 Then
                                σs = Es * εsi
                            ElseIf εsi > 0.9 * εuk Then
                                σs = fyd + fyd * (ksteel - 1) * (0.9 * εuk - εs1) / (εuk - εs1)
                            Else
                                σs = fyd + fyd * (ksteel - 1) * (εsi - εs1) / (εuk - εs1)
                            End If
                    End Select
                    ' The bar force stays positive here; whether it compresses or pulls depends
                    ' only on which sum it joins.
                    d(p) = σs * Ass(p)
                    Nsc = Nsc + d(p)
                    Ms = Ms + d(p) * (yG - ds(p))
                Else
                    εsi = (ds(p) - dZ) * εs / (ds(UBound(Ass)) - dZ)
                    Select Case Rehologie_Acier
                        Case 1
                            If εsi < εs1 Then
                                σs = Es * εsi
                            Else
                                σs = fyd
                            End If
                        Case 2
                            If εsi < εs1 Then
                                σs = Es * εsi
                            ElseIf εsi > 0.9 * εuk Then
                                σs = fyd + fyd * (ksteel - 1) * (0.9 * εuk - εs1) / (εuk - εs1)
                            Else
                                σs = fyd + fyd * (ksteel - 1) * (εsi - εs1) / (εuk - εs1)
                            End If
                    End Select
                    ' Tensile forces go into Nst, which is later subtracted, and their arm ds − yG
                    ' keeps their moment the same sign as the compressive parts.
                    d(p) = σs * Ass(p)
                    Nst = Nst + d(p)
                    Mst = Mst + d(p) * (ds(p) - yG)
                End If
            Next

            'Bloc béton comprimé (Compression)
            'Integrales simplifiées: épaisseur Δy constante pour à chaque intégration
            k = 1.05 * dZc * εc1 / (fcd * 1)

            Nc = 0
            Mc = 0
            p = 0
            ' Slices of thickness Δh are taken from the top; each is evaluated at its mid-depth (p
            ' − ½)·Δh, so the strain of slice 1 is slightly below εbc.
            Do
                p = p + 1
                'Déformation de la fibre à la position y
                εc = (dZ - Δh * p + Δh / 2) * εbc / dZ

                'Contrainte de la fibre à la position y
                η = εc / (εc1 * (1 + φef))
                'Parabole rectangle
                σc = fcd * (k * η - η ^ 2) / (1 + (k - 2) * η)

                'Effort normal de compression pour chaque Δh
                Nc = Nc + σc * Δh * bw
                ' Moment of the slice about yG, with the arm measured to its mid-depth.
                Mc = Mc + σc * Δh * bw * (yG - p * Δh + Δh / 2)

                ' Stops before a slice would pass the bottom of the section; otherwise the loop
                ' ends once the slices reach dZ, and at least one slice is always counted.
                If (p + 1) * Δh > h Then Exit Do
            Loop While p * Δh < dZ

            ' Compression is positive: concrete and compressed steel add, tensile steel subtracts.
            N = Nc + Nsc - Nst
            M = Mc + Mst + Ms
            ' Only points with 0 ≤ M/N ≤ 8·ei_ref are kept, so a pass can add nothing and nPoint
            ' can stay below the number of strain steps.
            If M / N < 0 OrElse M / N > 8 * ei_ref Then
                'Valeur non prise en compte
                'pour s'assurer que le calcul ne part pas dans des valeurs irréalistes du bulbe des GN
            Else
                nPoint = nPoint + 1
                ' Grows both arrays by one with Preserve so earlier points stay in place.
                ReDim Preserve r_1(0 To nPoint), ei(0 To nPoint)
                ei(nPoint) = M / N 'Sens non conventionnelle: positif vers la gauche de la pièce
                εc = dZ / εbc
                ' Curvature is εbc / dZ, the strain slope over the compressed depth; εc is reused
                ' here only as a temporary.
                r_1(nPoint) = 1 / εc
            End If

            εs = εs - Δεs
            ' Stops once the bottom steel strain reaches zero or goes negative; with εs = 0.01 and
            ' Δεs = 0.001 this gives at most ten passes.
            If εs <= 0 Then Exit Sub 'Equilibre état limite ultime
            ' As εs falls, dZ grows; passes stop once the neutral axis lies more than 10·h below
            ' the top.
            dZ = εbc * ds(UBound(Ass)) / (εbc + εs)
            'Limiter le domaine de traction à 10h sous l'axe neutre
            If dZ > 10 * h Then Exit Sub 'Pas de courbure
        Loop

    End Sub
#End Region

#Region "Affichage Ouvrage"
    ''' <summary>
    ''' Affichage des courbures X et Y
    ''' </summary>
    Public Sub affichage_Courbure(ByVal g As Graphics, ByVal nPoint As Integer, ByVal r_1() As Double, ByVal etot() As Double, ByVal ei() As Double, ByVal l0 As Double, Optional ByVal support As Integer = 2, Optional ByVal W1 As Integer = 0, Optional ByVal H1 As Integer = 0)

        Dim W, H As Integer, stpy, stpy2, stpx, stpxx, x, y, xα0, yα0, rMax, rMin, graduation As Double
        Dim i, j, k, ii, jj As Integer
        Dim textString As String
        Dim ar As New SizeF

        'initialisation des crayons
        Dim BluePen As New Pen(Color.Black, 1)
        Dim BlueTick As New Pen(Color.Black, 2)
        Dim RedPen As New Pen(Color.Red, 1)
        Dim GreenPen As New Pen(Color.Green, 1)
        Dim lightBluePen As New Pen(Color.LightBlue, 1)
        Dim tickBluePen As New Pen(Color.LightBlue, 2)
        Dim LightSkyBrush As New SolidBrush(Color.LightSkyBlue)
        Dim myFont As New Font("Times New Roman", 8, FontStyle.Regular)
        Dim FontNumbers As New Font("Times New Roman", 8, FontStyle.Bold)
        Dim myTitleFont As New Font("Times New Roman", 10, FontStyle.Bold)

        ' Support 1 uses the caller's size, support 2 a fixed 530 × 330 area; any other value
        ' leaves W and H at zero.
        Select Case support
            Case 1
                W = W1 : H = H1
            Case 2
                W = 530 : H = 330
        End Select
        ' etot(1) is the eccentricity at zero curvature for the red line, and etot(2) the level of
        ' the brown line.
        xα0 = etot(1)
        yα0 = etot(2)

        ' y ends as the largest ei and rMax as the largest curvature; rMin stays 0, so the loops
        ' for negative curvature draw nothing.
        x = 0 : y = ei(1) : rMin = 0 : rMax = 0
        For i = 1 To nPoint
            If y < ei(i) Then
                y = ei(i)
            End If
            If rMax < r_1(i) Then
                rMax = r_1(i)
            End If
        Next i

        'Détermination de l'origine des axes
        'Calcul du facteur multiplicateur pour chaque axe
        stpy = (H - 60) / yα0
        ' The vertical scale must fit both etot(2) and the largest ei into H − 60 pixels, so the
        ' smaller factor wins; e.g. H = 330, etot(2) = 0.05 and max ei = 0.09 give 5400 and 3000,
        ' so 3000 is used and stpy2 = 0.09.
        stpy2 = yα0

        stpx = (H - 60) / y
        stpxx = y

        ' stpy2 follows the chosen factor and later selects the vertical grid spacing.
        If stpx < stpy Then
            'x en premier avec ................ max > dessin
            stpy = stpx
            stpy2 = stpxx
        End If
        ' The horizontal scale maps rMax onto W − 60 pixels; origin is 40 px from the left and 30
        ' px above the bottom.
        stpx = (W - 60) / rMax
        'pt d'origine (0;0) points fort pour la compression
        i = 40 : j = H - 30
        ' End point of the straight line e = etot(1) + (1/r)·l0²/π², drawn in red from zero
        ' curvature to rMax.
        x = etot(1) + rMax * (l0 / Math.PI) ^ 2
        'Trace de x et y maximaux
        g.DrawLine(RedPen, i, CSng(j - stpy * etot(1)), CSng(i + stpx * rMax), CSng(j - stpy * x))
        ' Horizontal line at etot(2), starting 5 px left of the vertical axis.
        Using BrownPen As New Pen(Color.Brown)
            g.DrawLine(BrownPen, i - 5, CSng(j - stpy * etot(2)), CSng(i + stpx * rMax), CSng(j - stpy * etot(2)))
        End Using
        'Courbe Y-X
        For k = 1 To nPoint - 1
            ' Joins successive points in array order, so the green curve follows the order in
            ' which they were stored.
            g.DrawLine(GreenPen, CSng(i + stpx * r_1(k)), CSng(j - stpy * ei(k)), CSng(i + stpx * r_1(k + 1)), CSng(j - stpy * ei(k + 1)))
        Next


        'Echelle axe y de courbure
        Dim triplage As Boolean = False
        ' Fixed at 10, so each graduation equals the loop index.
        Dim typeAxey As Integer = 10

        'Axe x de courbure
        Select Case rMax
            ' Curvature grid: one line per unit when rMax ≥ 1; every 0.01 with a label every 0.05
            ' when rMax ≥ 0.1; every 0.01 with half-step lines when rMax ≥ 0.01. Below 0.01 no
            ' vertical grid is drawn.
            Case Is >= 1
                'Courbure en mètre non adapté au graphique
                For ii = 1 To CInt(rMax)
                    g.DrawLine(BluePen, CSng(i + stpx * ii), 10, CSng(i + stpx * ii), H - 10)
                    If typeAxey = 10 Then
                        graduation = ii
                    Else : graduation = 2 * ii
                    End If
                    g.DrawString(graduation.ToString("#"), myFont, Brushes.Black, CSng(i + stpx * ii), j + 5)
                Next
                For jj = 1 To CInt(Math.Abs(rMin))
                    g.DrawLine(BluePen, CSng(i - stpx * jj), 10, CSng(i - stpx * jj), H - 10)
                    If typeAxey = 10 Then
                        graduation = jj
                    Else : graduation = 2 * jj
                    End If
                    g.DrawString((jj * -1).ToString("#"), myFont, Brushes.Black, CSng(i - stpx * jj), j + 5)
                Next
            Case Is >= 0.1
                ' Truncate keeps lines inside the plot; e.g. rMax = 0.37 gives 37 lines up to
                ' 0.37.
                For ii = 1 To CInt(Math.Truncate(100 * rMax))
                    g.DrawLine(lightBluePen, CSng(i + stpx * ii / 100), 10, CSng(i + stpx * ii / 100), H - 10)
                    If ii Mod 5 = 0 Then g.DrawString((ii / 100).ToString("0.00"), myFont, Brushes.Blue, CSng(i + stpx * ii / 100), j + 5)
                Next
            Case Is >= 0.01
                For ii = 1 To CInt(Math.Truncate(100 * rMax))
                    g.DrawLine(lightBluePen, CSng(i + stpx * (ii - 1 + 0.5) / 100), 10, CSng(i + stpx * (ii - 1 + 0.5) / 100), j)
                    g.DrawLine(tickBluePen, CSng(i + stpx * ii / 100), 10, CSng(i + stpx * ii / 100), H - 10)
                    g.DrawString((ii / 100).ToString("0.00"), myFont, Brushes.Blue, CSng(i + stpx * ii / 100), j + 5)
                Next
        End Select

        'Courbure en 1/m
        Select Case stpy2
            ' Eccentricity grid chosen by stpy2: every 0.01 up to 0.1, labels every 0.1 up to 1,
            ' and no horizontal grid above 1; each band is mirrored below the x-axis.
            Case Is <= 0.1
                For ii = 1 To CInt(100 * stpy2) + 1
                    g.DrawLine(lightBluePen, 10, CSng(j - stpy * ii / 100), W - 10, CSng(j - stpy * ii / 100))
                    g.DrawLine(lightBluePen, 10, CSng(j + stpy * ii / 100), W - 10, CSng(j + stpy * ii / 100))
                    ' True on every fifth line, which is then redrawn with the thicker pen.
                    If ii / 5 = CInt(ii / 5) Then
                        g.DrawLine(tickBluePen, 10, CSng(j - stpy * ii / 100), W - 10, CSng(j - stpy * ii / 100))
                        g.DrawLine(tickBluePen, 10, CSng(j + stpy * ii / 100), W - 10, CSng(j + stpy * ii / 100))
                    End If
                Next
                'axe positif y
                For ii = 1 To CInt(100 * stpy2) + 1
                    ' Labels sit left of the vertical axis, offset by the measured text width so
                    ' their right edge stays 10 px from it.
                    g.DrawLine(BluePen, 10, CSng(j - stpy * ii / 100), W - 10, CSng(j - stpy * ii / 100))
                    textString = (ii / 100).ToString("#0.00")
                    ar = g.MeasureString(textString, myFont)
                    g.DrawString(textString, myFont, Brushes.Black, CSng(i - ar.Width - 10), CSng(j - stpy * ii / 100))
                Next
                'axe négatif y'
                For jj = 1 To CInt(100 * stpy2) + 1
                    g.DrawLine(BluePen, 10, CSng(j + stpy * jj / 100), W - 10, CSng(j + stpy * jj / 100))
                    textString = ((jj * -1) / 100).ToString("#0.00")
                    ar = g.MeasureString(textString, myFont)
                    g.DrawString(textString, myFont, Brushes.Black, CSng(i - ar.Width - 10), CSng(j + stpy * jj / 100))
                Next
            Case Is <= 0.5
                For ii = 1 To CInt(100 * stpy2) + 1
                    g.DrawLine(lightBluePen, 10, CSng(j - stpy * ii / 100), W - 10, CSng(j - stpy * ii / 100))
                    g.DrawLine(lightBluePen, 10, CSng(j + stpy * ii / 100), W - 10, CSng(j + stpy * ii / 100))
                    If ii / 5 = CInt(ii / 5) Then
                        g.DrawLine(tickBluePen, 10, CSng(j - stpy * ii / 100), W - 10, CSng(j - stpy * ii / 100))
                        g.DrawLine(tickBluePen, 10, CSng(j + stpy * ii / 100), W - 10, CSng(j + stpy * ii / 100))
                    End If
                Next
                'axe positif y
                For ii = 1 To CInt(10 * stpy2) + 1
                    g.DrawLine(BluePen, 10, CSng(j - stpy * ii / 10), W - 10, CSng(j - stpy * ii / 10))
                    textString = (ii / 10).ToString("#0.0")
                    ar = g.MeasureString(textString, myFont)
                    g.DrawString(textString, myFont, Brushes.Black, CSng(i - ar.Width - 10), CSng(j - stpy * ii / 10))
                Next
                'axe négatif y
                For jj = 1 To CInt(10 * stpy2) + 1
                    g.DrawLine(BluePen, 10, CSng(j + stpy * jj / 10), W - 10, CSng(j + stpy * jj / 10))
                    textString = ((jj * -1) / 10).ToString("#0.0")
                    ar = g.MeasureString(textString, myFont)
                    g.DrawString(textString, myFont, Brushes.Black, CSng(i - ar.Width - 10), CSng(j + stpy * jj / 10))
                Next
            Case Is <= 1
                ' Light lines every 0.02, heavier every fifth (0.1), matching the 0.1 label step
                ' below.
                For ii = 1 To CInt(50 * stpy2) + 1
                    g.DrawLine(lightBluePen, 10, CSng(j - stpy * ii / 50), W - 10, CSng(j - stpy * ii / 50))
                    g.DrawLine(lightBluePen, 10, CSng(j + stpy * ii / 50), W - 10, CSng(j + stpy * ii / 50))
                    If ii / 5 = CInt(ii / 5) Then
                        g.DrawLine(tickBluePen, 10, CSng(j - stpy * ii / 50), W - 10, CSng(j - stpy * ii / 50))
                        g.DrawLine(tickBluePen, 10, CSng(j + stpy * ii / 50), W - 10, CSng(j + stpy * ii / 50))
                    End If
                Next
                'axe positif y
                For ii = 1 To CInt(10 * stpy2) + 1
                    g.DrawLine(BluePen, 10, CSng(j - stpy * ii / 10), W - 10, CSng(j - stpy * ii / 10))
                    textString = (ii / 10).ToString("#0.0")
                    ar = g.MeasureString(textString, myFont)
                    g.DrawString(textString, myFont, Brushes.Black, CSng(i - ar.Width - 10), CSng(j - stpy * ii / 10))
                Next
                'axe négatif y
                For jj = 1 To CInt(10 * stpy2) + 1
                    g.DrawLine(BluePen, 10, CSng(j + stpy * jj / 10), W - 10, CSng(j + stpy * jj / 10))
                    textString = ((jj * -1) / 10).ToString("#0.0")
                    ar = g.MeasureString(textString, myFont)
                    g.DrawString(textString, myFont, Brushes.Black, CSng(i - ar.Width - 10), CSng(j + stpy * jj / 10))
                Next
        End Select

        'Axes des X et Y
        g.DrawLine(BlueTick, CSng(i), 10, CSng(i), H - 10)
        ' Axes are drawn after the grids so they stay on top.
        g.DrawLine(BlueTick, 10, CSng(j), W - 10, CSng(j))

        g.DrawString("0", myFont, Brushes.Black, CSng(i - 10), CSng(j + 5))


        'Affichage du titre
        textString = "Excentricité"
        ' Measured height places "totale" two lines under "Excentricité".
        ar = g.MeasureString(textString, myTitleFont)
        g.DrawString(textString, myTitleFont, Brushes.Black, CSng(i + 10), 10)
        textString = "totale"
        g.DrawString(textString, myTitleFont, Brushes.Black, CSng(i + 10), CSng(10 + 2 * ar.Height))
        textString = "(m)"
        ar = g.MeasureString(textString, myFont)
        g.DrawString(textString, myFont, Brushes.Black, CSng(i - ar.Width - 10), CSng(20 + ar.Height))

        textString = "Courbure 1/r"
        ar = g.MeasureString(textString, myTitleFont)
        g.DrawString(textString, myTitleFont, Brushes.Black, CSng(W - 10 - ar.Width), CSng(j - 5 - ar.Height))
        textString = "(m-1)"
        ar = g.MeasureString(textString, myFont)
        g.DrawString(textString, myFont, Brushes.Black, CSng(W - 10 - ar.Width), CSng(j + 5))

        'Affichage des valeurs max en X et Y
        textString = xα0.ToString("#0.000")
        ' Writes the two etot values at their own heights; the second is lifted by its text height
        ' so it sits above its brown line.
        ar = g.MeasureString(textString, FontNumbers)
        g.DrawString(textString, FontNumbers, Brushes.Brown, CSng(i + 2), CSng(j - stpy * xα0))
        textString = yα0.ToString("#0.000")
        ar = g.MeasureString(textString, FontNumbers)
        g.DrawString(textString, FontNumbers, Brushes.Brown, CSng(i + 2), CSng(j - stpy * yα0 - ar.Height))

        ' Frees the GDI+ objects made above; the brown pen was already freed by its Using block.
        BluePen.Dispose() : BlueTick.Dispose() : RedPen.Dispose() : GreenPen.Dispose()
        lightBluePen.Dispose() : tickBluePen.Dispose() : LightSkyBrush.Dispose()
        myFont.Dispose() : FontNumbers.Dispose() : myTitleFont.Dispose()

    End Sub


#End Region
#End Region

End Module
