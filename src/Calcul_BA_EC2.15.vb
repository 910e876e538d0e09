' Builds the N-M interaction curves of a reinforced concrete section by sweeping through states of
' strain, and reads an axial-force level back off those curves as bending moments. Interaction_BA
' reads the partial factors and steel ductility data from cfg_CalculetteBA.ini. A circular section
' goes to InterBA_circulaire, which sweeps its three strain domains and then mirrors the curve.
' For a rectangle, each face and inclination gets strip widths and bar depths from Param_Geom_3D
' and is then swept by Balayage_InterBA. Each state is integrated by Calcul_N_M_Interne or
' Calcul_N_M_Interne_Circulaire into one row of the shared Ni and Mi arrays, which
' Interpolation3D_N_SectionRectangulaire later scans.
Partial Module Calcul_BA_EC2

    ''' <summary>
    ''' Diagramme d'interaction N-M (N en MN, M en MN.m) d'une section rectangulaire, carrée
    ''' (Coffrage 1, 2) ou circulaire (3). Les lits de barres sont donnés par dHA (distance à la face
    ''' supérieure, m), nbHA et ØHA ; Rehologie_Acier 1 palier horizontal, 2 palier incliné ;
    ''' Rehologie_Beton 1 bilinéaire (εc3, εcu3), 2 parabole-rectangle (εc2, εcu2) ; Δh épaisseur des
    ''' bandes (m). Rend ncycle lignes : la ligne 1 est la traction pure, les suivantes les trois
    ''' balayages ; colonnes 1 et 2 pour les deux faces, ou 42 colonnes (21 inclinaisons de 0 à 90°
    ''' par face) quand _3D.
    ''' </summary>
    Public Sub Interaction_BA(Coffrage As Integer, b As Double, h As Double, fyk As Integer, classe As Integer, dHA() As Double, nbHA() As Integer, ØHA() As Double,
                              Clat As Double, Rehologie_Acier As Integer, fck As Integer, εc2 As Double, εcu2 As Double, εc3 As Double, εcu3 As Double,
                              Rehologie_Beton As Integer, Δεb As Double, Δεs As Double, Δh As Double, _3D As Boolean, ByRef ncycle As Integer, ByRef Ni(,) As Double, ByRef Mi(,) As Double)
        Dim Texte As String = String.Empty
        Dim Verif As Boolean = True
        Dim γc, γs, k(2), εuk(2), kTS(2), εukTS(2) As Double
        ' The k, εuk, kTS and εukTS values come in three-element arrays, one per steel class, and
        ' every later use indexes them with classe - 1. The strings and zeros passed here only
        ' fill the read routine's other slots and are not used afterwards.
        Lecture_Fichier_Cfg_ini(IO.Directory.GetCurrentDirectory().ToString + "\cfg_CalculetteBA.ini", Texte, Texte, 0, 0, Texte, Texte, Texte, 0, _
                                γc, 0, 0, 0, 0, γs, 0, k(0), k(1), k(2), εuk(0), εuk(1), εuk(2), kTS(0), kTS(1), kTS(2), εukTS(0), εukTS(1), εukTS(2), Verif)
        ' If the read fails, the sub returns without touching ncycle, Ni or Mi.
        If Verif = False Then Exit Sub
        ' fck and fyk are divided by the partial factors read above. With Es taken as 200000
        ' further down and areas in m², stresses are in MPa, so forces come out in MN.
        Dim fcd As Double = fck / γc
        Dim fyd As Double = fyk / γs
        ' les lois bilinéaire et parabole-rectangle s'appliquent sur toute la hauteur comprimée (λ = 1)
        Dim λ As Double = 1
        Dim εcu As Double = If(Rehologie_Beton = 1, εcu3, εcu2)
        Dim εc As Double = If(Rehologie_Beton = 1, εc3, εc2)

        'nombre d'états de déformation des trois balayages
        Dim n As Integer = 0
        Dim ε As Double = 0
        ' These three counting loops step ε exactly as the three loops of Balayage_InterBA and
        ' InterBA_circulaire do. n is therefore the number of rows those sweeps write. The first
        ' loop gives roughly εcu/Δεb states, starting from a top strain of zero.
        Do
            n += 1
            ε += Δεb
        Loop While ε < εcu
        ε = 0.9 * εuk(classe - 1)
        ' Second domain: the tensile strain of the reference bar runs down from 0.9·εuk to zero in
        ' steps of Δεs. One state is counted per value that is still at or above zero.
        Do
            n += 1
            ε -= Δεs
        Loop While ε >= 0
        ε = εcu
        ' Third domain: the top strain runs down from εcu to εc in steps of Δεb.
        Do
            n += 1
            ε -= Δεb
        Loop While ε >= εc
        ' The extra row is row 1, the pure-traction state, which is written before the sweeps.
        ncycle = n + 1
        ' Indices start at 0. Row 0 and column 0 are never written by this sub or its callees, so
        ' they stay zero.
        ReDim Ni(ncycle, If(_3D, 42, 2))
        ReDim Mi(ncycle, If(_3D, 42, 2))

        If Coffrage = 3 Then
            'section circulaire : courbe calculée puis symétrique, la ligne 1 en traction pure
            Dim Nt(2 * n, 1), Mt(2 * n, 1) As Double
            Dim nc As Integer
            InterBA_circulaire(b, nbHA, ØHA, dHA, fyd, Rehologie_Acier, k(classe - 1), εuk(classe - 1), fcd, Rehologie_Beton, λ, εc3, εc2, εcu2, εcu3, Δεb, Δεs, nc, Nt, Mt)
            ' This is the steel stress at the capped strain 0.9·εuk. On the inclined branch the
            ' stress grows linearly from fyd at the yield strain fyd/200000 to k·fyd at εuk. For
            ' example, with fyd = 435, k = 1.08 and εuk = 0.05, it gives about 435 +
            ' 34.8·0.0428/0.0478 ≈ 466 MPa.
            Dim σs As Double = If(Rehologie_Acier = 1, fyd, fyd + fyd * (k(classe - 1) - 1) * (0.9 * εuk(classe - 1) - fyd / 200000) / (εuk(classe - 1) - fyd / 200000))
            For j As Integer = 1 To 2
                ' Pure traction uses only the bars of the first layer. Mi(1, j) is left at zero.
                Ni(1, j) = -nbHA(1) * Math.PI * ØHA(1) ^ 2 / 4 * σs
                For i As Integer = 1 To n
                    ' For j = 2 this reads the mirrored second half that InterBA_circulaire
                    ' appends, where N is the same and M has the opposite sign.
                    Ni(i + 1, j) = Nt(i + (j - 1) * n, 1)
                    Mi(i + 1, j) = Mt(i + (j - 1) * n, 1)
                Next
            Next
            Exit Sub
        End If

        Dim l() As Double = Nothing, YdHA() As Double = Nothing, Ass() As Double = Nothing
        Dim htot, yG, dHA_inf As Double
        ' l'autre face : section retournée (chaque lit à h - dHA de la face supérieure), moments inversés
        Dim dHA_retourne(UBound(dHA)) As Double
        For i As Integer = 1 To UBound(dHA)
            dHA_retourne(i) = h - dHA(i)
        Next
        ' Without _3D there are two columns, one per face. With _3D, columns 1 to 21 are face one
        ' and 22 to 42 the reversed face, each at 21 inclinations.
        For incl As Integer = 1 To If(_3D, 42, 2)
            ' For the second face the flipped layer depths are used, and Calcul_N_M_Interne
            ' negates every moment in those columns.
            Dim Inversion As Boolean = incl > If(_3D, 21, 1)
            ' inclinaisons de 0 à -90° par pas de 4,5° : Param_Geom_3D prend le coin gauche supérieur comme
            ' fibre la plus comprimée ; à 0°, ses côtés verticaux n'ont pas de pente et les bandes ont la
            ' largeur b du calcul plan
            Dim Angle As Double = If(_3D, -((incl - 1) Mod 21) * Math.PI / 40, 0)
            ' (incl - 1) Mod 21 restarts at 0 for column 22, so both faces run 0°, -4.5°, ...,
            ' -90°. For example, column 21 gives -20·π/40 = -90°.
            Dim Bandes_3D As Boolean = _3D AndAlso Angle <> 0
            ' The call returns the strip widths l, the total depth htot, the depth yG of the
            ' centroid below the top fibre, the bar depths YdHA, the bar areas Ass and the depth
            ' dHA_inf of the lowest bar.
            Param_Geom_3D(Angle, b, h, Δh, l, htot, yG, nbHA, ØHA, If(Inversion, dHA_retourne, dHA), Clat, YdHA, Ass, dHA_inf)
            'ligne 1 : traction pure, axe neutre rejeté loin au-dessus de la section
            Calcul_N_M_Interne(Inversion, Bandes_3D, -1000 * htot, yG, Δh, l, htot, b, 0, 0.9 * εuk(classe - 1), Ass, YdHA, dHA_inf, fyd, Rehologie_Acier, k(classe - 1), εuk(classe - 1), fcd, Rehologie_Beton, λ, εc3, εc2, 1, Ni, Mi, incl)
            ' Row 1 was written just above with the neutral axis at -1000·htot. Each bar then
            ' strains almost exactly 0.9·εuk: a bar at depth 0 with dHA_inf = htot gets 1000/1001
            ' of it, and no concrete strip is taken. compteur starts at 1 so that the sweep fills
            ' rows 2 to ncycle.
            Dim compteur As Integer = 1
            ' htot·(1 - εc/εcu) is the depth of the point whose strain stays εc in the third
            ' domain. For example, with εc = 0.002 and εcu = 0.0035, it lies at 3/7 of htot.
            Balayage_InterBA(Inversion, Bandes_3D, b, l, htot, yG, fcd, Rehologie_Beton, λ, εc3, εc2, Ass, dHA_inf, YdHA, fyd, Rehologie_Acier, k(classe - 1), εuk(classe - 1), εcu,
                             εc, htot * (1 - εc / εcu), Δεb, Δεs, Δh, compteur, Ni, Mi, incl)
        Next
    End Sub

    ''' <summary>
    ''' Walks the three domains in the same order and with the same steps as the counting loops in
    ''' Interaction_BA. For each state it derives the neutral-axis depth d and writes one row
    ''' through Calcul_N_M_Interne, advancing ncycle by one before each call.
    ''' </summary>
    Private Sub Balayage_InterBA(Inversion As Boolean, _3D As Boolean, bw As Double, l() As Double, htot As Double, yG As Double, fcd As Double, Rehologie_Beton As Integer, λ As Double, εc3 As Double,
                                 εc2 As Double, Ass() As Double, dHA_inf As Double, dHA() As Double, fyd As Double, Rehologie_Acier As Integer, k As Double, εuk As Double, εbc As Double,
                                 ε_pivotC As Double, dhc As Double, Δεb As Double, Δεs As Double, Δy As Double, ByRef ncycle As Integer, ByRef Ni(,) As Double, ByRef Mi(,) As Double, incl As Integer)
        Dim d As Double, εb As Double
        Dim εbc_tot As Double


        εbc_tot = 0.9 * εuk

        εb = 0
        Do
            ' This is the pivot about the lowest bar, held at 0.9·εuk, while the top strain rises
            ' from zero. By similar triangles, with εb = 0.0035, εbc_tot = 0.0225 and dHA_inf =
            ' 0.45 m, d = 0.0035·0.45/0.026 ≈ 0.061 m.
            d = εb * dHA_inf / (εb + εbc_tot)
            ncycle = ncycle + 1
            Calcul_N_M_Interne(Inversion, _3D, d, yG, Δy, l, htot, bw, εb, εbc_tot, Ass, dHA, dHA_inf, fyd, Rehologie_Acier, k, εuk, fcd, Rehologie_Beton, λ, εc3, εc2, ncycle, Ni, Mi, incl)
            εb = εb + Δεb
        Loop While εb < εbc

        εbc_tot = 0.9 * εuk
        εb = εbc

        Do
            ' The top strain is held at εbc while the bar strain drops to zero. When εbc_tot
            ' reaches 0, d equals dHA_inf.
            d = εbc * dHA_inf / (εbc + εbc_tot)
            ncycle = ncycle + 1
            Calcul_N_M_Interne(Inversion, _3D, d, yG, Δy, l, htot, bw, εb, εbc_tot, Ass, dHA, dHA_inf, fyd, Rehologie_Acier, k, εuk, fcd, Rehologie_Beton, λ, εc3, εc2, ncycle, Ni, Mi, incl)
            εbc_tot = εbc_tot - Δεs
        Loop While εbc_tot >= 0


        εb = εbc
        Do
            ' This is the pivot about the point at depth dhc. At εb = εbc the axis sits at d =
            ' htot. As εb falls towards ε_pivotC, d grows without bound and the whole section is
            ' compressed.
            d = εb * dhc / (εb - ε_pivotC)
            ncycle = ncycle + 1
            Calcul_N_M_Interne(Inversion, _3D, d, yG, Δy, l, htot, bw, εb, εbc_tot, Ass, dHA, dHA_inf, fyd, Rehologie_Acier, k, εuk, fcd, Rehologie_Beton, λ,
                               εc3, εc2, ncycle, Ni, Mi, incl)
            εb = εb - Δεb
        Loop While εb >= ε_pivotC

    End Sub

    ''' <summary>
    ''' Turns the b by h rectangle by Angle about its centroid. It measures the turned section by
    ''' strips of depth Δy from the top-left corner, which becomes the highest fibre, and places
    ''' every bar by its depth below that corner. It also keeps the largest bar depth.
    ''' </summary>
    Private Sub Param_Geom_3D(Angle As Double, b As Double, h As Double, Δy As Double, ByRef l() As Double, ByRef htot As Double, ByRef yG As Double, nbHA() As Integer, ØHA() As Double,
                              dHA() As Double, Clat As Double, ByRef YdHA() As Double, ByRef Ass() As Double, ByRef dHA_inf As Double)

        Dim a_g, a_d As Double
        Dim n_g, n_d As Double
        Dim a_inf, n_inf As Double
        Dim a_sup, n_sup As Double
        Dim y_gd, z_gd, y_dd, z_dd, y_dp, z_dp, y_gp, z_gp As Double
        Dim y_g, y_d, z_g As Double
        Dim A_d_an1 As Double
        Dim A_d_an2 As Double

        Dim zAN As Double

        Dim YdHA_1_HA As Double
        Dim Δzlat As Double

        Dim ζ_δ As Double
        Dim l_droit As Double

        ' Each corner (±b/2, ±h/2) is rotated with y' = y·cos − z·sin and z' = y·sin + z·cos. gd
        ' is top-left, dd is top-right, dp is bottom-right and gp is bottom-left.
        y_gd = -b / 2 * System.Math.Cos(Angle) - h / 2 * System.Math.Sin(Angle)
        z_gd = -b / 2 * System.Math.Sin(Angle) + h / 2 * System.Math.Cos(Angle)

        y_dd = b / 2 * System.Math.Cos(Angle) - h / 2 * System.Math.Sin(Angle)
        z_dd = b / 2 * System.Math.Sin(Angle) + h / 2 * System.Math.Cos(Angle)

        y_dp = b / 2 * System.Math.Cos(Angle) - -h / 2 * System.Math.Sin(Angle)
        z_dp = b / 2 * System.Math.Sin(Angle) + -h / 2 * System.Math.Cos(Angle)

        y_gp = -b / 2 * System.Math.Cos(Angle) - -h / 2 * System.Math.Sin(Angle)
        z_gp = -b / 2 * System.Math.Sin(Angle) + -h / 2 * System.Math.Cos(Angle)


        ' For Angle between 0 and -90°, the top-left corner is the highest point, so its height
        ' above the centroid is the centroid's depth below the top fibre.
        yG = z_gd


        Dim i As Integer

        Dim z_min As Double
        Dim z_max As Double

        z_max = Math.Max(Math.Max(z_gd, z_dd), Math.Max(z_dp, z_gp))
        z_min = Math.Min(Math.Min(z_gd, z_dd), Math.Min(z_dp, z_gp))

        ' The turned rectangle is symmetric about its centroid, so this is twice z_max. At Angle =
        ' 0 it is h.
        htot = System.Math.Abs(z_max) + System.Math.Abs(z_min)


        Dim Nb As Integer

        ' Nb only sizes the width array here and is reset to count strips below.
        Nb = CInt(htot / Δy) + 1

        ReDim l(Nb)

        ' The sum equals -b·cos(Angle), so this branch runs when Angle is about ±90°. The turned
        ' section is then an upright rectangle of width h, and every strip gets width h without
        ' the edge lines. The difference z_gd - z_dd equals -b·sin(Angle), so the next branch runs
        ' when Angle is about 0° or 180°, and every strip gets width b.
        If System.Math.Abs(y_gd + y_gp) < 0.0001 Then
            a_g = 0
            l_droit = h
        ElseIf System.Math.Abs(z_gd - z_dd) < 0.0001 Then
            a_g = 0
            l_droit = b
        Else
            'Coefficients des droites gauche, droite, inférieure et supérieure
            a_g = (z_gd - z_gp) / (y_gd - y_gp)
            ' Each edge is stored as z = a·y + n. The coefficients are only computed when no edge
            ' is horizontal or vertical, so the divisions have non-zero denominators.
            n_g = z_gd - a_g * y_gd

            a_d = (z_dp - z_dd) / (y_dp - y_dd)

            n_d = z_dd - a_d * y_dd

            a_inf = (z_gp - z_dp) / (y_gp - y_dp)
            n_inf = z_gp - a_inf * y_gp

            a_sup = (z_gd - z_dd) / (y_gd - y_dd)
            n_sup = z_dd - a_sup * y_dd
            'fin coefficients des droites
        End If

        ' Strips are taken from the top corner downwards, and only as far as the centroid.
        zAN = z_gd


        'boucle de balayage a partir de la position finale de l'AN
        Nb = 0


        ' Each pass measures the width at the strip's top and at its bottom, then moves one Δy
        ' down. The loop stops once zAN drops below the centroid.
        Do
            Nb = Nb + 1
            If a_g = 0 Then
                A_d_an2 = l_droit
                A_d_an1 = l_droit
            Else
                ' Below the top-right corner, the right boundary moves from the top edge to the
                ' right edge.
                If zAN > z_dd Then
                    y_d = (zAN - n_sup) / a_sup
                Else
                    y_d = (zAN - n_d) / a_d
                End If

                ' Below the bottom-left corner, the left boundary moves from the left edge to the
                ' bottom edge.
                If zAN > z_gp Then
                    y_g = (zAN - n_g) / a_g
                Else
                    y_g = (zAN - n_inf) / a_inf
                End If

                A_d_an2 = y_d - y_g

                ζ_δ = zAN - Δy

                If ζ_δ > z_dd Then
                    y_d = (ζ_δ - n_sup) / a_sup
                Else
                    y_d = (ζ_δ - n_d) / a_d
                End If

                If ζ_δ > z_gp Then
                    y_g = (ζ_δ - n_g) / a_g
                Else
                    y_g = (ζ_δ - n_inf) / a_inf
                End If

                A_d_an1 = y_d - y_g

            End If

            ' The strip width is the mean of its top and bottom widths, as for a trapezoid.
            l(Nb) = (A_d_an2 + A_d_an1) / 2

            zAN = zAN - Δy

        Loop Until zAN < 0

        Dim i_idiv As Integer, i_Sym As Integer

        ' Widths below the centroid copy those above in reverse order, because the turned
        ' rectangle is centrally symmetric. Strip Nb is the centre of the mirror, so l(Nb + 1) =
        ' l(Nb - 1), and so on.
        i_Sym = Nb - 1
        For i_idiv = Nb + 1 To 2 * Nb - 1

            l(i_idiv) = l(i_Sym)
            i_Sym = i_Sym - 1

        Next

        Dim nlit As Integer
        Dim a As Integer
        Dim n_Ass As Integer
        Dim nbHA_tot As Integer

        i = 0
        nbHA_tot = nbHA(1)
        dHA_inf = 0
        ' The arrays start with room for the first layer only and are grown layer by layer below.
        ' The bars are numbered continuously across layers.
        ReDim YdHA(nbHA(1))
        ReDim Ass(nbHA(1))

        For nlit = 1 To UBound(dHA)
            For a = 1 To nbHA(nlit)

                ' The end bars sit Clat plus half a diameter from each side face. A layer with a
                ' single bar matches Case 1, so that bar is placed at the left.
                Select Case a

                    Case 1

                        Δzlat = Clat + ØHA(nlit) / 2

                        y_g = Δzlat - b / 2

                    Case nbHA(nlit)

                        Δzlat = Clat + ØHA(nlit) / 2
                        y_g = b - Δzlat - b / 2

                    Case Else

                        n_Ass = nbHA(nlit) - 1
                        ' The inner bars are evenly spaced between the two end-bar centres. For
                        ' example, with b = 0.3, Clat = 0.03, Ø = 0.02 and 3 bars, the spacing is
                        ' 0.22/2 = 0.11 m, which puts the middle bar at y = 0.
                        YdHA_1_HA = (b - 2 * Clat - ØHA(nlit)) / n_Ass
                        y_g = Clat + ØHA(nlit) / 2 + (a - 1) * YdHA_1_HA - b / 2

                End Select

                ' The layer's height above the centroid before rotation, from its distance dHA
                ' below the top face.
                z_g = h / 2 - dHA(nlit)

                i = i + 1
                ' Only the rotated height z' is needed, because strains depend only on depth.
                YdHA(i) = y_g * System.Math.Sin(Angle) + z_g * System.Math.Cos(Angle)
                ' dHA_inf starts at 0, so it tracks the lowest bar height or the centroid,
                ' whichever is lower.
                If YdHA(i) < dHA_inf Then dHA_inf = YdHA(i)
                ' The bar height is converted to depth below the top corner, the same axis as the
                ' strips and yAN.
                YdHA(i) = yG - YdHA(i)

                Ass(i) = System.Math.PI * ØHA(nlit) ^ 2 / 4

            Next a

            ' The arrays are grown before the next layer's bars are written. ReDim Preserve keeps
            ' the bars already placed.
            If nlit < UBound(dHA) Then 'condition pour sortir de la boucle sur nlit
                nbHA_tot = nbHA_tot + nbHA(nlit + 1)
                ReDim Preserve YdHA(nbHA_tot)
                ReDim Preserve Ass(nbHA_tot)
            End If
        Next nlit

        ' This is the depth of the lowest bar below the top fibre, or yG when no bar lies below
        ' the centroid. It serves as the reference depth for tension strains.
        dHA_inf = yG - dHA_inf

    End Sub

    '**************************************************************************************************************************************
    '************************************************************************************************************************************** 
    '**************************************************************************************************************************************

    Private Sub Calcul_N_M_Interne(Inversion As Boolean, _3D As Boolean, yAN As Double, yG As Double, Δy As Double, l() As Double, htot As Double, b As Double, _
                                   εbc As Double, εs As Double, Ass() As Double, _
                                    dHA() As Double, dHA_inf As Double, fyd As Double, Rehologie_Acier As Integer, k As Double, εuk As Double, fcd As Double, Rehologie_Beton As Integer, λ As Double, εc3 As Double,
                                   εc2 As Double, ncycle As Integer, ByRef Ni(,) As Double, ByRef Mi(,) As Double, incl As Integer)

        ' For a neutral-axis depth yAN, with top strain εbc and reference tensile strain εs, this
        ' integrates the bar forces and the concrete strips. It writes N (compression positive)
        ' and M about the centroid into row ncycle, column incl. T is always True, so the 3D
        ' branch always uses the strip widths.
        Dim T As Boolean
        Dim εs_i As Double
        T = True
        Dim i As Integer
        Dim A_i() As Double
        Dim ε_1HA As Double
        Dim Es As Integer
        Dim σsi As Double
        Dim σc As Double

        Dim Ti As Double
        Dim N_tendus As Double

        ReDim A_i(UBound(dHA))

        Dim yi As Double

        ' The elastic limit strain is fyd/Es, for example 435/200000 = 0.002175.
        Es = 200000
        ε_1HA = fyd / Es

        '*********************************
        'début calcul en section barrée
        N_tendus = 0     'N_tendus = résultante des efforts normaux dans les aciers tendus
        Ti = 0     'Ti = résultante des efforts normaux dans les aciers comprimés
        Dim V As Double = 0     'V = Moment associé aux aciers comprimés
        Dim W As Double = 0     'W = Moment associé aux aciers tendus


        'boucle de calcul des efforts dans les aciers
        For i = 1 To UBound(Ass)
            ' A bar at or above the neutral axis is compressed, with a strain proportional to its
            ' distance from the axis and εbc at the top fibre.
            If dHA(i) <= yAN Then
                εs_i = (yAN - dHA(i)) * εbc / yAN
                Select Case Rehologie_Acier
                    Case 1
                        ' Law 1 is elastic up to the yield strain, then flat at fyd.
                        If εs_i < ε_1HA Then σsi = Es * εs_i Else σsi = fyd
                    Case 2
                        ' Law 2 rises linearly after yield towards k·fyd at εuk. The strain is
                        ' capped at 0.9·εuk, so the stress never exceeds the value at that cap.
                        If εs_i < ε_1HA Then σsi = Es * εs_i Else If εs_i > 0.9 * εuk Then σsi = fyd + fyd * (k - 1) * (0.9 * εuk - ε_1HA) / (εuk - ε_1HA) Else σsi = fyd + fyd * (k - 1) * (εs_i - ε_1HA) / (εuk - ε_1HA)
                End Select
                A_i(i) = σsi * Ass(i)
                Ti = Ti + A_i(i)
                ' The lever is yG minus the bar depth, so a compressed bar above the centroid
                ' gives a positive moment.
                V = V + A_i(i) * (yG - dHA(i))

            Else
                'dans ce cas, dHA(i) > yAN
                εs_i = (dHA(i) - yAN) * εs / (dHA_inf - yAN)

                ' The tensile strain is scaled so that the bar at depth dHA_inf reaches εs. The
                ' same two steel laws follow.
                Select Case Rehologie_Acier
                    Case 1
                        If εs_i < ε_1HA Then σsi = Es * εs_i Else σsi = fyd
                    Case 2
                        If εs_i < ε_1HA Then σsi = Es * εs_i Else If εs_i > 0.9 * εuk Then σsi = fyd + fyd * (k - 1) * (0.9 * εuk - ε_1HA) / (εuk - ε_1HA) Else σsi = fyd + fyd * (k - 1) * (εs_i - ε_1HA) / (εuk - ε_1HA)
                End Select
                A_i(i) = σsi * Ass(i)
                N_tendus = N_tendus + A_i(i)

                ' A tensile bar below the centroid gives a positive moment, the same sign as the
                ' compression above.
                W = W + A_i(i) * (dHA(i) - yG)

            End If

        Next i

        Dim Ec As Double = 0
        Dim M As Double = 0
        '*********************************
        'boucle de calcul pour la section de BA
        i = 1
        ' With the axis at or above the top fibre, as in the pure-traction row, no concrete is
        ' counted.
        If yAN > 0.001 Then
            Do
                ' Strip i covers depths (i−1)·Δy to i·Δy below the top fibre. yi is the distance
                ' from its centre to the neutral axis, and the strain is proportional to yi.
                yi = yAN - Δy * i + Δy / 2       'ordonnée du centre d'aire de la bande considérée
                εs_i = (yi) * εbc / yAN     'déformation dans la bande considérée
                If εs_i < 0 Then εs_i = 0 ' le béton ne reprend pas de traction : la dernière bande peut passer sous l'axe neutre
                Select Case Rehologie_Beton
                    'Calcul de la contrainte en fonction de la déformation du béton
                    Case 1
                        If εs_i <= εc3 Then σc = fcd * (εs_i / εc3) Else σc = fcd
                    Case 2
                        ' Parabola-rectangle law, for example ε = 0.001 with εc2 = 0.002 gives
                        ' 0.75·fcd.
                        If εs_i <= εc2 Then σc = fcd * (1 - (1 - εs_i / εc2) ^ 2) Else σc = fcd
                End Select

                Select Case _3D
                    Case False
                        ' The plane case uses the constant width b, and the lever is from the
                        ' strip centre to the centroid.
                        Ec = Ec + σc * Δy * b * λ
                        M = M + σc * Δy * b * λ * (yG - i * Δy + Δy * λ / 2)
                    Case True
                        If T = True Then
                            ' The 3D case uses the trapezoidal widths of the turned section. l(i)
                            ' belongs to strip i counted from the top corner.
                            Ec = Ec + σc * Δy * l(i) * λ
                            M = M + σc * Δy * l(i) * λ * (yG - i * Δy + Δy * λ / 2)
                        End If

                End Select

                ' After the first strip, a further strip is added only while its bottom stays
                ' within both htot and yAN.
                i = i + 1

            Loop Until i * Δy > htot Or i * Δy > yAN
        End If

        ' Concrete and compressed steel count positive, tensile steel negative.
        Ni(ncycle, incl) = Ec + Ti - N_tendus
        Mi(ncycle, incl) = M + W + V

        ' The reversed face is computed with flipped depths, so its moments are turned back to the
        ' sign convention of the first face.
        If Inversion Then Mi(ncycle, incl) = -Mi(ncycle, incl)
    End Sub


    '******************************************************
    '******************************************************
    '******************************************************

    Private Sub InterBA_circulaire(b As Double, nbHA() As Integer, ØHA() As Double, dHA() As Double, fyd As Double, Rehologie_Acier As Integer, k As Double, εuk As Double, fcd As Double, Rehologie_Beton As Integer,
                                   λ As Double, εc3 As Double, εc2 As Double, εcu2 As Double, εcu3 As Double, Δεb As Double, Δεs As Double, ByRef ncycle As Integer, ByRef Ni(,) As Double, ByRef Mi(,) As Double)

        'Balayage pour calcul des moments de flexion en section circulaire

        Dim Challenge As Integer
        ' Computes the curve of a circular section of diameter b from the first bar layer only.
        ' The bars are lumped into rows parallel to the bending axis. The three domains are swept
        ' as in Balayage_InterBA, and the result is doubled with negated moments for bending the
        ' other way.
        Dim Majorant As Double, Minorant As Double
        Dim εbc As Double
        Dim IT As Integer
        Dim x As Double
        Dim AHA() As Double
        Dim εuk_tot As Double
        Dim εcu2_ou_εcu3 As Double, εc2_ou_εc3 As Double, y_pivotC As Double
        Dim d_12ØHA() As Double

        ' Bars are grouped in pairs symmetric about the vertical diameter, so there are half as
        ' many rows as bars.
        Challenge = CInt(nbHA(1) / 2)

        'Calcul de l'effet Poisson pour une section circulaire:
        'Pour plus de 12 max le nombre de barres est égal à 6

        If nbHA(1) >= 12 Then
            ' From 12 bars upwards, the total steel area is spread evenly over 6 rows.
            Challenge = 6
            ReDim AHA(Challenge)
            ReDim d_12ØHA(Challenge)
            For ib = 1 To Challenge
                AHA(ib) = nbHA(1) * System.Math.PI * ØHA(1) ^ 2 / 4 / Challenge
            Next ib
        Else
            ReDim AHA(Challenge)
            ReDim d_12ØHA(Challenge)
            For ib = 1 To Challenge
                ' Each row holds two bars.
                AHA(ib) = 2 * Math.PI * ØHA(1) ^ 2 / 4
            Next ib
        End If

        'Distance des barres par rapport à l'axe de flexion
        Select Case nbHA(1)

            Case 4

                ' The bar circle has radius b/2 - dHA(1), and rows lie at b/2 ∓ radius·sin(angle).
                ' For example, b = 0.5 and dHA = 0.05 give 0.25 ∓ 0.2·0.707, that is 0.109 m and
                ' 0.391 m for 4 bars.
                d_12ØHA(1) = b / 2 - (b / 2 - dHA(1)) * Math.Sin(45 * Math.PI / 180)
                d_12ØHA(2) = b - d_12ØHA(1)

            Case 6

                d_12ØHA(1) = b / 2 - (b / 2 - dHA(1)) * Math.Sin(60 * Math.PI / 180)
                d_12ØHA(2) = b / 2
                d_12ØHA(3) = b - d_12ØHA(1)

            Case 8

                d_12ØHA(1) = b / 2 - (b / 2 - dHA(1)) * Math.Sin(67.5 * Math.PI / 180)
                d_12ØHA(2) = b / 2 - (b / 2 - dHA(1)) * Math.Sin(22.5 * Math.PI / 180)
                d_12ØHA(3) = b / 2 + (b / 2 - dHA(1)) * Math.Sin(22.5 * Math.PI / 180)
                d_12ØHA(4) = b / 2 + (b / 2 - dHA(1)) * Math.Sin(67.5 * Math.PI / 180)

            Case 10

                d_12ØHA(1) = b / 2 - (b / 2 - dHA(1)) * Math.Sin(72 * Math.PI / 180)
                d_12ØHA(2) = b / 2 - (b / 2 - dHA(1)) * Math.Sin(36 * Math.PI / 180)
                d_12ØHA(3) = b / 2
                d_12ØHA(4) = b / 2 + (b / 2 - dHA(1)) * Math.Sin(36 * Math.PI / 180)
                d_12ØHA(5) = b / 2 + (b / 2 - dHA(1)) * Math.Sin(72 * Math.PI / 180)

            Case Is >= 12

                d_12ØHA(1) = b / 2 - (b / 2 - dHA(1)) * Math.Sin(75 * Math.PI / 180)
                d_12ØHA(2) = b / 2 - (b / 2 - dHA(1)) * Math.Sin(45 * Math.PI / 180)
                d_12ØHA(3) = b / 2 - (b / 2 - dHA(1)) * Math.Sin(15 * Math.PI / 180)
                d_12ØHA(4) = b / 2 + (b / 2 - dHA(1)) * Math.Sin(15 * Math.PI / 180)
                d_12ØHA(5) = b / 2 + (b / 2 - dHA(1)) * Math.Sin(45 * Math.PI / 180)
                d_12ØHA(6) = b / 2 + (b / 2 - dHA(1)) * Math.Sin(75 * Math.PI / 180)

        End Select

        Select Case Rehologie_Beton
            Case 1
                εcu2_ou_εcu3 = εcu3
                εc2_ou_εc3 = εc3

                ' This is the depth of the pivot point whose strain stays at εc3 or εc2, and it is
                ' measured on the full diameter.
                y_pivotC = b * (1 - εc3 / εcu3)


            Case 2
                εcu2_ou_εcu3 = εcu2
                εc2_ou_εc3 = εc2

                y_pivotC = b * (1 - εc2 / εcu2)
        End Select

        εuk_tot = 0.9 * εuk
        ' The first domain pivots about the deepest row, held at 0.9·εuk.
        Minorant = εuk_tot
        εbc = 0
        ncycle = 0
        'balayage
        Do
            ' The axis depth comes from similar triangles between the top strain and the strain of
            ' the deepest row.
            x = εbc * d_12ØHA(Challenge) / (εbc + Minorant) 'positionnement de l'axe neutre suivant rotation autour de l'acier le plus sollicité en traction
            ncycle = ncycle + 1

            Calcul_N_M_Interne_Circulaire(x, b, εbc, Minorant, AHA, d_12ØHA, fyd, Rehologie_Acier, k, εuk, fcd, Rehologie_Beton, λ, εc3, εc2, _
                                          ncycle, Ni, Mi)
            εbc = εbc + Δεb

        Loop While εbc < εcu2_ou_εcu3

        Majorant = εuk_tot
        εbc = εcu2_ou_εcu3
        Do
            ' The top strain is held at εcu2 or εcu3 while the deepest row's strain falls to zero.
            x = εcu2_ou_εcu3 * d_12ØHA(Challenge) / (εcu2_ou_εcu3 + Majorant) 'positionnement de l'axe neutre suivant rotation autour de l'acier le plus sollicité en traction
            ncycle = ncycle + 1

            Calcul_N_M_Interne_Circulaire(x, b, εbc, Majorant, AHA, d_12ØHA, fyd, Rehologie_Acier, k, εuk, fcd, Rehologie_Beton, λ, εc3, εc2, _
                                          ncycle, Ni, Mi)
            Majorant = Majorant - Δεs

        Loop While Majorant >= 0

        εbc = εcu2_ou_εcu3
        Do
            ' At εbc = εcu2_ou_εcu3 the axis is at depth b. It moves down as εbc falls towards
            ' εc2_ou_εc3.
            x = εbc * y_pivotC / (εbc - εc2_ou_εc3) 'positionnement de l'axe neutre suivant rotation autour du point de déformation nulle
            ncycle = ncycle + 1

            Calcul_N_M_Interne_Circulaire(x, b, εbc, Majorant, AHA, d_12ØHA, fyd, Rehologie_Acier, k, εuk, fcd, Rehologie_Beton, λ, εc3, εc2, _
                                          ncycle, Ni, Mi)
            εbc = εbc - Δεb

        Loop While εbc >= εc2_ou_εc3

        ' ReDim without Preserve allocates new arrays. The old references keep the swept rows so
        ' they can be copied back.
        Dim Ni_old(,) As Double = Ni
        Dim Mi_old(,) As Double = Mi
        ReDim Ni(2 * ncycle, 1)
        ReDim Mi(2 * ncycle, 1)
        For IT = 0 To ncycle
            Ni(IT, 0) = Ni_old(IT, 0)
            Ni(IT, 1) = Ni_old(IT, 1)
            Mi(IT, 0) = Mi_old(IT, 0)
            Mi(IT, 1) = Mi_old(IT, 1)
        Next IT

        Dim J As Integer

        J = 0
        ' The appended rows repeat N with the moment negated, which is the section bending the
        ' other way. Only column 1 is mirrored.
        For IT = ncycle + 1 To 2 * ncycle
            J = J + 1
            'Conversion des moments et efforts normaux dans les cas sans symétrie
            Ni(IT, 1) = Ni(J, 1)
            Mi(IT, 1) = -Mi(J, 1)
        Next IT
        ' The caller reads the first half as one face and the second half as the other.
        ncycle = 2 * ncycle

    End Sub

    '****************************************************************************************************
    '****************************************************************************************************
    '****************************************************************************************************

    Private Sub Calcul_N_M_Interne_Circulaire(yAN As Double, b As Double, εbc As Double, εs As Double, Ass() As Double, d_Ass() As Double, fyd As Double, Rehologie_Acier As Integer, k As Double, εuk As Double, fcd As Double, Rehologie_Beton As Integer, λ As Double, εc3 As Double,
                                              εc2 As Double, ncycle As Integer, ByRef Ni(,) As Double, ByRef Mi(,) As Double)

        'Calcul des moments et efforts normaux dans les cas d'une section circulaire

        Dim ζ As Double
        ' Integrates a circular section for a neutral-axis depth yAN. The bar rows are given by
        ' their area and depth, and the concrete is cut into horizontal strips 1 cm deep. N
        ' (compression positive) and the moment about the centre are written into row ncycle,
        ' column 1.
        Dim σs_i As Double
        Dim σc As Double, εs_i As Double, σ_1HA As Double, Es As Double
        Dim midiam As Double

        Dim Ti As Double
        Dim N_tendus As Double
        Dim A_i() As Double
        Dim somme_aire As Double
        Dim MomentG As Double, compress As Double, Moment_beton As Double
        Dim d_ζ As Double

        ReDim A_i(UBound(Ass))
        ' The centroid of the circle is at mid-diameter, and all levers are measured from it.
        midiam = b / 2
        Es = 200000
        σ_1HA = fyd / Es
        Ti = 0     'Ti = résultante des efforts normaux dans les aciers comprimés
        N_tendus = 0     'N_tendus = résultante des efforts normaux dans les aciers tendus
        compress = 0
        MomentG = 0

        'début boucle aciers
        For i = 1 To UBound(Ass)
            ' Rows at or above the axis are compressed, with strains proportional to their
            ' distance from the axis.
            If d_Ass(i) <= yAN Then

                εs_i = (yAN - d_Ass(i)) * εbc / yAN
                Select Case Rehologie_Acier
                    Case 1
                        If εs_i < σ_1HA Then σs_i = Es * εs_i Else σs_i = fyd
                    Case 2
                        If εs_i < σ_1HA Then σs_i = Es * εs_i Else If εs_i > 0.9 * εuk Then σs_i = fyd + fyd * (k - 1) * (0.9 * εuk - σ_1HA) / (εuk - σ_1HA) Else σs_i = fyd + fyd * (k - 1) * (εs_i - σ_1HA) / (εuk - σ_1HA)
                End Select
                A_i(i) = σs_i * Ass(i)
                Ti = Ti + A_i(i)
                compress = compress + A_i(i) * (midiam - d_Ass(i))

            Else
                ' Tension strains are scaled to εs at the deepest row. If that row lies exactly on
                ' the axis, tensile forces are taken as zero so the scaling does not divide by
                ' zero.
                If d_Ass(UBound(Ass)) - yAN <> 0 Then
                    εs_i = (d_Ass(i) - yAN) * εs / (d_Ass(UBound(Ass)) - yAN)

                    Select Case Rehologie_Acier
                        Case 1
                            If εs_i < σ_1HA Then σs_i = Es * εs_i Else σs_i = fyd
                        Case 2
                            If εs_i < σ_1HA Then σs_i = Es * εs_i Else If εs_i > 0.9 * εuk Then σs_i = fyd + fyd * (k - 1) * (0.9 * εuk - σ_1HA) / (εuk - σ_1HA) Else σs_i = fyd + fyd * (k - 1) * (εs_i - σ_1HA) / (εuk - σ_1HA)
                    End Select

                    A_i(i) = σs_i * Ass(i)
                    N_tendus = N_tendus + A_i(i)
                Else
                    A_i(i) = 0
                    N_tendus = N_tendus + A_i(i)
                End If

                ' This is the lever of a tensile row below the centre, and it carries the same
                ' sign convention as the compressed rows.
                MomentG = MomentG + A_i(i) * (d_Ass(i) - midiam)

            End If

        Next i

        somme_aire = 0        'sommation des aires dans le calcul par découpe en trapèze
        Moment_beton = 0

        Dim V1 As Double, V2 As Double
        Dim V As Double

        Dim p As Integer

        ' This gives the number of whole 1 cm strips in the compressed depth, capped at the
        ' diameter. If yAN is under 1 cm, no concrete is counted.
        If yAN > b Then
            p = CInt(Fix(b * 100))
        Else
            p = CInt(Fix(yAN * 100))
        End If

        V1 = 0
        V = 0
        V2 = 0

        'début boucle béton comprimé (on utilise un balayage par tranches fines)
        For i = 1 To p
            ζ = yAN - i * 0.01 + 0.005   'ζ correspond à l'ordonnée du centre d'aire du béton dans la bande considérée
            εs_i = (ζ) * εbc / yAN
            Select Case Rehologie_Beton
                Case 1
                    If εs_i <= εc3 Then σc = fcd * (εs_i / εc3) Else σc = fcd
                Case 2
                    If εs_i <= εc2 Then σc = fcd * (1 - (1 - εs_i / εc2) ^ 2) Else σc = fcd
            End Select

            ' V1 is the area of the circular segment of depth i cm, b²/8·(2θ − sin 2θ) with θ =
            ' acos(1 − 2t/b). Subtracting the previous segment V gives the strip area. For
            ' example, with b = 0.5 the first strip is about 0.00094 m².
            d_ζ = Math.Acos(1 - (2 * (i / 100) / b))
            V1 = b ^ 2 / 8 * (2 * d_ζ - Math.Sin(2 * d_ζ))
            V2 = V1 - V

            somme_aire = somme_aire + σc * V2 * λ
            If λ = 1 Then
                ' The lever runs from the strip's mid-depth to the centre of the circle.
                Moment_beton = Moment_beton + σc * V2 * (midiam - i * 0.01 + 0.005)
            Else
                Moment_beton = Moment_beton + σc * V2 * (midiam - i * 0.01 + 0.01 * (1 - λ / 2))
            End If

            V = V1

            ' The loop stops before a strip would pass below the bottom of the circle.
            If (i + 1) * 0.01 > b Then Exit For

        Next i

        'fin calcul des moments résultants et des efforts normaux résultants

        Ni(ncycle, 1) = somme_aire + Ti - N_tendus
        Mi(ncycle, 1) = Moment_beton + MomentG + compress

    End Sub

    '**************************************************************************************************************************************************
    '
    Public Sub Interpolation3D_N_SectionRectangulaire(Ndet As Double, ncycle As Integer, Ni(,) As Double, Mi(,) As Double, ByRef Mdet() As Double)
        ' For an axial force Ndet, this finds by linear interpolation the moment of each column of
        ' a curve from Interaction_BA. Faces are read from the first 21 columns and from the
        ' columns after them.
        ReDim Mdet(2 * 21)
        Dim a As Integer
        Dim x_OA As Double, x_OB As Double
        For i = 1 To 21
            ' Row 1 must be the pure-traction state and row ncycle must be compressive, so that
            ' Ndet can lie strictly between them.
            If Ni(1, i) < Ni(ncycle, i) And Ni(ncycle, i) > 0 Then
                If Ndet > Ni(1, i) And Ndet < Ni(ncycle, i) Then
                    a = 1
                    ' The scan finds the first row whose N exceeds Ndet and interpolates between
                    ' it and the row before it.
                    Do
                        x_OB = Ni(a, i)
                        If Ndet < x_OB Then
                            Exit Do 'pour sortir de la boucle de sélection pour l'interpolation
                        Else
                            a = a + 1
                        End If
                    Loop While a < ncycle + 1
                    x_OA = Ni(a - 1, i)
                    ' For example, with N = 1.0 → M = 0.3, N = 2.0 → M = 0.5 and Ndet = 1.5, Mdet
                    ' = 0.4.
                    Mdet(i) = Mi(a - 1, i) + (Mi(a, i) - Mi(a - 1, i)) / (Ni(a, i) - Ni(a - 1, i)) * (Ndet - Ni(a - 1, i))

                Else
                    ' A failure in the first face shows a message and leaves the sub, so later
                    ' columns keep the zeros from the ReDim.
                    MessageBox.Show("Pb algorithme - Sub Interpolation3D_N_SectionRectangulaire")
                    Exit Sub
                End If
            Else
                MessageBox.Show("Pb algorithme - Sub Interpolation3D_N_SectionRectangulaire")
                Exit Sub
            End If

        Next i
        x_OA = 0
        x_OB = 0
        ' This is the same search for the reversed face, starting at column 21.
        For i = 21 To 21 + 21
            If Ni(1, i) < Ni(ncycle, i) And Ni(ncycle, i) > 0 Then
                If Ndet > Ni(1, i) And Ndet < Ni(ncycle, i) Then
                    a = 1
                    Do
                        x_OB = Ni(a, i)
                        If Ndet < x_OB Then
                            Exit Do 'pour sortir de la boucle de sélection pour l'interpolation
                        Else
                            a = a + 1
                        End If
                    Loop While a < ncycle
                    x_OA = Ni(a - 1, i)
                    Mdet(i) = Mi(a - 1, i) + (Mi(a, i) - Mi(a - 1, i)) / (Ni(a, i) - Ni(a - 1, i)) * (Ndet - Ni(a - 1, i))

                Else
                    MessageBox.Show("Pb algorithme - Sub Interpolation3D_N_SectionRectangulaire")
                    ' A failure here stops the second loop only.
                    Exit For
                End If
            Else
                MessageBox.Show("Pb algorithme - Sub Interpolation3D_N_SectionRectangulaire")
                Exit For
            End If

        Next i
    End Sub


End Module
