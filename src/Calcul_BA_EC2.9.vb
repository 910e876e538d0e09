' Produces part of a reinforced-concrete column check report in RTF, covering second-order
' effects. One routine writes a four-column table (variable, unit, value, observation) of
' already-computed nominal-curvature values, scaling some of them into display units. The other
' computes the nominal-stiffness case. It derives a stiffness coefficient from concrete class,
' normal force and slenderness, adds concrete and bar bending stiffness, gets the buckling load
' and amplifies the first-order moment. It returns Med by reference and then hands every
' intermediate value to a table-writing routine. Both routines write into the writer the caller
' passes in, so report order follows call order.
Partial Module Calcul_BA_EC2
    ''' <summary>
    ''' Nothing is calculated here except scaling for display. Values go through ToString with the
    ''' current culture, so decimal and group separators follow the machine's culture settings.
    ''' Lengths arrive in metres and strains as ratios, because they are multiplied by 100 or 1000
    ''' before printing.
    ''' </summary>
    Private Sub Tableau_Methode_Courbure_Nominale(β As Double, kφ As Double, φef As Double, ω As Double, η As Double, Kr As Double, εyd As Double,
                 d As Double, r0_inv As Double, r_inv As Double, Ned As Double, e2 As Double, l0 As Double,
                 M2 As Double, M0ed As Double, Med As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        With rtf
            ' The group opened here is closed by WriteEndGroup after the last row, and the font
            ' and underline settings made inside it belong to that RTF group.
            .WriteStartGroup()
            .NewParagraph()
            .FontSize = 12
            .FontSize = 10
            ' Underline and bold are switched on only around the title text and reset before the
            ' table, so the rows below are not styled by them.
            .Underline = True
            .Bold = True
            .WriteString("2 - 4  Suivant méthode de la courbure nominale - Article 5.8.8 de l'EN1992-1-1")
            .Underline = False
            .Bold = False
            .NewLine()
            .NewLine()
            .NewParagraph()

            ' Each of the 17 rows (one header row and 16 data rows) repeats the same four
            ' DeclareCell widths: 1200, 700, 1500 and 5500. A width changed in one row must be
            ' changed in all of them, or the columns will no longer line up.
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            ' Every cell in this table, value cells included, is opened with the header flag set
            ' to True.
            .BeginCell(bHeader:=True)
            .WriteString("Variables")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Unité")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Valeur")
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Observations")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 2 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString(" β")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            ' The format string carries a literal leading space. β = 0.35 prints as " 0.350", and
            ' values below one keep their leading zero because of the 0 placeholder.
            .WriteString(β.ToString(" #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("§5.8.8.3(4) - eq. 5.37")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 3 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("φef ")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(φef.ToString("#0.000 "))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Coefficient fluage efficace ")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 4 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("Kφ")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(kφ.ToString(" #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("§5.8.8.3(4) - eq. 5.37")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 5 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("ω")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(ω.ToString(" #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("§5.8.8.3(4) - eq. 5.37")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 6 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString(" η")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(η.ToString(" #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("§5.8.8.3(4) - eq. 5.37")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 7 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("Kr")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            ' Kr alone uses a group separator and two decimals, so 1234.5 prints as " 1,234.50"
            ' under an English culture.
            .WriteString(Kr.ToString(" #,##0.00"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("§5.8.8.3(4) eq. 5.37, ηbal=0,4")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 8 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("εyd")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("‰ ")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            ' εyd is held as a ratio and shown per mille, so 0.002174 times 1000 prints as "
            ' 2.17".
            .WriteString((εyd * 1000).ToString(" #0.00"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 9 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("d")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("cm")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            ' d is held in metres and shown in centimetres, so 0.45 prints as " 45.0".
            .WriteString((d * 100).ToString(" #0.0"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("hauteur utile")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 10 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("1/r0")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("m-1")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            ' The curvature is scaled by 1000 and the factor is written as text after the number,
            ' so 0.01087 m-1 prints as "  10.87x1E-3". The 1/r row below uses the same pattern.
            .WriteString((r0_inv * 1000).ToString("  #0.00") + "x1E-3")
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("courbure")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 11 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("1/r")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("m-1")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString((r_inv * 1000).ToString("  #0.00") + "x1E-3")
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Courbure - eq. 5.34 §5.8.8.3(1)")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 12 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("NEd")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("MN")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            ' Ned, l0 and the three moments are printed unscaled, so they must already be in MN, m
            ' and MN.m, as the unit column states.
            .WriteString(Ned.ToString("  #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Effort normal")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 13 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("l0")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("m")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(l0.ToString("  #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("longueur de flambement")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 14 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("e2")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("cm")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            ' e2 arrives in metres and is printed in centimetres with three decimals, so 0.0123
            ' gives "  1.230".
            .WriteString((e2 * 100).ToString("  #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("déformation - C=10")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 15 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("M2")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("MN.m")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(M2.ToString("  #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("§5.8.8.2(3) - eq. 5.33")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 16 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("M0Ed")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("MN.m")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(M0ed.ToString("  #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Moment")
            .EndCell()

            .EndRow()
            '=============================================
            '------------------- ligne 17 ------------------
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(bHeader:=True)
            .WriteString("MEd")
            .EndCell()
            .DeclareCell(700, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("MN.m")
            .EndCell()
            .DeclareCell(1500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(Med.ToString("  #0.000"))
            .EndCell()
            .DeclareCell(5500, -16777216, 0, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Moment total amplifié - §5.8.8.2(1) - eq. 5.31")
            .EndCell()

            .EndRow()
            '=============================================

            .WriteEndGroup()
        End With

    End Sub
    ''' <summary>
    ''' Computes the second-order design moment by the nominal stiffness approach and returns it
    ''' through Med; rtf only receives the report table at the end. All inputs must share one unit
    ''' system: lengths in metres, stresses and moduli in MPa, and forces in MN. Stiffness then
    ''' comes out in MN.m² and Ncr in MN. The dsHA, nbHA and ØHA arrays are read in parallel,
    ''' starting at index 1.
    ''' </summary>
    Private Sub Methode_Rigidite_Nominale(bw As Double, h As Double, dsHA() As Double, nbHA() As Integer, ØHA() As Double, λmin As Double, fck As Integer,
                fcd As Double, Ecm As Integer, φef As Double, Ned As Double, M0ed As Double, C0x As Double, Isole As Boolean, L0 As Double,
                ByRef Med As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        Dim Verif_OK As Boolean = True
        Dim K1, Ea, EcdI, EsIs, Ic, Ncr, βm, λ0, f, α, K2 As Double
        Dim Ics, dc, Ity As Double

        Dim i As Integer
        ' Steel modulus in MPa, the same unit as Ecm, so EsIs and EcdI can be added directly.
        Const Es = 200000    'MPa

        λ0 = Math.Sqrt(fck / 20)                    '- coefficient dépendant de la classe du béton -eq. 5.11bN
        α = Ned / (bw * h * fcd)                    '- Coefficient d'effort normal réduit
        ' In VB, / on the Integer fck is floating-point division, so fck = 30 gives λ0 = √1.5 =
        ' 1.225. With Ned = 1.2 MN on a 0.40 × 0.40 m section and fcd = 20 MPa, α = 1.2 / 3.2 =
        ' 0.375, and λmin = 60 gives K1 = 0.375 × 60 / 170 = 0.132. A zero bw, h or fcd with
        ' nonzero Ned makes α infinite, which the cap below turns into 0.2.
        K1 = α * λmin / 170                         '- Coefficient K1 (5.37) - §5.8.8.3(4)
        ' Only the upper bound is enforced. A negative Ned gives a negative K1 that passes through
        ' unchanged.
        If K1 > 0.2 Then K1 = 0.2                   '- limitation par la norme
        K2 = 1                                      '- Hypothèse de 1% de ferraillage totale
        ' Continuing the example with φef = 1 gives f = 1.225 × 0.132 / 2 = 0.081. A larger creep
        ' coefficient lowers f and so lowers the concrete part of the stiffness.
        f = λ0 * K1 / (1 + φef)                     '- Coeficient de rigidité relative (eq. 5.36) - §5.8.8.3(4)
        ' Bar positions in dsHA are measured on the same axis as h, so the distance to this
        ' mid-depth line is the lever arm for the parallel-axis term.
        dc = h / 2
        Ics = 0                                    ' - Inertie des ferraillages passifs
        ' The loop starts at 1, so any entry at index 0 of the arrays is ignored, and nbHA and ØHA
        ' must reach at least the upper bound of dsHA. With no entries past index 0 the loop does
        ' not run, Ics stays 0 and only the concrete term remains.
        For i = 1 To UBound(dsHA)
            ' Each bar group adds its own circular inertia plus its area times the squared offset
            ' from mid-depth. Take four Ø0.020 m bars at ds = 0.05 in h = 0.40: the offset is 0.15
            ' and the area 3.14E-4, so each bar gives 7.85E-9 + 7.07E-6 and the group about
            ' 2.83E-5 m^4.
            Ics += nbHA(i) * (Math.PI * ØHA(i) ^ 4 / 64 + (dsHA(i) - dc) ^ 2 * Math.PI * ØHA(i) ^ 2 / 4)
        Next
        ' Gross inertia of the concrete rectangle, with the bars ignored: 0.40 × 0.40³ / 12 =
        ' 2.13E-3 m^4.
        Ity = bw * h ^ 3 / 12
        ' Ecm is an Integer, but / yields a Double, so Ecm = 33000 gives Ea = 27500 MPa.
        Ea = Ecm / 1.2
        ' In the example, 0.081 × 27500 × 2.13E-3 ≈ 4.76 MN.m².
        EcdI = f * Ea * Ity                         '- Rigidité de flexion du béton
        ' In the example, 1 × 200000 × 2.83E-5 ≈ 5.66 MN.m².
        EsIs = K2 * Es * Ics                        '- Rigidité de flexion des armatures longitudinales
        ' The two parts add to about 10.42 MN.m² in the example, and this single value drives Ncr.
        Ic = EcdI + EsIs                            '- Rigidité de flexion totale - eq. 5.35 - §5.8.8.3(3)
        ' Verif_OK is always True here, so the second case matches Isole = True, and only then is
        ' βm set; C0x = 8 gives βm = 1.234. When Isole is False, βm is taken as 1.
        Select Case Isole
            Case False
                βm = 1
            Case Verif_OK
                βm = Math.PI ^ 2 / C0x
        End Select
        ' Euler buckling load over the effective length: with L0 = 6 m, Ncr = 9.87 × 10.42 / 36 ≈
        ' 2.86 MN. L0 = 0 with a positive Ned makes Ncr infinite and Med equal to M0ed.
        Ncr = Math.PI ^ 2 * Ic / (L0 ^ 2)           '- charge critique - eq. 5.38 -
        ' With Ned = 1.2 the factor is 1 + 1.234 / (2.31 / 1.2 - 1) = 2.33. Ned = 0 makes Ncr /
        ' Ned infinite and Med = M0ed. At or above Ncr the column buckles and Med has no bound.
        If Ned < Ncr Then
            ' A negative Ned makes Ncr / Ned negative, so the bracket falls below 1 and Med comes
            ' out smaller than M0ed.
            Med = M0ed * (1 + βm / ((Ncr / Ned) - 1))   '- moment total amplifié du 2nd ordre - eq. 5.32 -
        Else
            ' Reached when Ned equals or exceeds Ncr. The caller receives positive infinity
            ' through Med, and the same value goes into the table call below.
            Med = Double.PositiveInfinity
        End If

        ' Runs on both branches after Med is set, so the table receives the same moment the caller
        ' gets back.
        Tableau_Methode_Rigidite_Nominale(λ0, K1, φef, f, K2, Ics, Ity, Ic, βm, C0x, Ned, Ncr, M0ed, Med, rtf)
    End Sub

End Module
