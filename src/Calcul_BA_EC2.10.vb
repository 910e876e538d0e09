' Reports and checks reinforced-concrete column sections for second-order effects under
' EN1992-1-1. One routine only lays out an RTF table of values that are already computed for the
' nominal-stiffness method. The other runs the general method on a rectangular section by
' searching for a strain plane. An outer loop lowers the concrete limit strain, and an inner loop
' lowers the steel strain at the last layer until the integrated resistance matches Ne and Mext.
' Mext may be amplified by a curvature term. The best or accepted state is kept in Bilan, handed
' to Couple_ei_etot when usable, and always written out through Tableau_Methode_Generale.
Imports System.Math

Imports To_Rtf
Partial Module Calcul_BA_EC2


    ''' <summary>
    ''' Writes a bold underlined title, then one header row and thirteen value rows into a single
    ''' RTF group. Each row has four cells: symbol, unit, formatted value, and a remark or clause
    ''' reference. No value is computed here except the unit conversion of the two inertias, so all
    ''' arguments must already be final.
    ''' </summary>
    Private Sub Tableau_Methode_Rigidite_Nominale(ByVal k1 As Double, ByVal k2 As Double, _
                                               ByVal φef As Double, ByVal Kc As Double, _
                                               ByVal Ks As Double, ByVal Iss As Double, _
                                               ByVal Ic As Double, ByVal EI As Double, _
                                               ByVal β As Double, ByVal c0 As Double, _
                                               ByVal Ned As Double, ByVal NB As Double, _
                                               ByVal M0ed As Double, ByVal Med As Double, _
                                               ByRef rtf As RtfAnsiTextWriter)
        ' Opens the group that is closed at the end of the routine, so the bold, underline and
        ' font-size changes stay inside this table.
        rtf.WriteStartGroup()
        rtf.NewParagraph()
        rtf.FontSize = 12
        rtf.FontSize = 10
        ' Bold and underline cover only the title string and are switched off before the table
        ' starts.
        rtf.Underline = True
        rtf.Bold = True
        rtf.WriteString("2 - 3  Suivant méthode de la rigidité nominale - Article 5.8.7 de l'EN1992-1-1")
        rtf.Underline = False
        rtf.Bold = False
        rtf.NewLine()
        rtf.NewLine()
        rtf.NewParagraph()
        ' Every row repeats the same four cell declarations of widths 1100, 800, 1000 and 5500. A
        ' new row must copy them exactly, or its columns will not line up with this header.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Variables")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Unité")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur")
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Observations")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("k1")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Dimensionless quantities get a single space in the unit column.
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The format has a literal leading space and three decimals, so 0.5 prints as " 0.500".
        rtf.WriteString(k1.ToString(" #0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("§5.8.7.2(2) - eq. 5.23")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("k2")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(k2.ToString(" #0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("§5.8.7.2(2) - eq. 5.24")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("φef ")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The space is trailing here instead of leading, so this value sits one character left of
        ' the other decimal values.
        rtf.WriteString(φef.ToString("#0.000 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Coefficient fluage efficace ")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("kc")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Kc.ToString(" #0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("§5.8.7.2(2) - eq. 5.22")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ks")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Ks.ToString(" #0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("§5.8.7.2(2)  ")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Is")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("cm4")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Multiplying by 10^8 converts m4 to cm4, so Iss must arrive in m4; 2.5E-5 prints as "
        ' 2,500.0", with separators from the current culture.
        rtf.WriteString((Iss * 10 ^ 8).ToString(" #,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Inertie armatures")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Ic")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("cm4")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Ic uses the same m4 to cm4 conversion as Iss, so Ic must also arrive in m4.
        rtf.WriteString((Ic * 10 ^ 8).ToString(" #,##0.0"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Inertie section droite béton")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("EI")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN.m²")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' EI is printed as passed, with two decimals, and no unit conversion is applied.
        rtf.WriteString(EI.ToString(" #,##0.00"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Rigidité nominale §5.8.7.2(1) - eq. 5.21")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("c0")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' One decimal only, so c0 = 9.87 prints as "  9.9 ".
        rtf.WriteString(c0.ToString("  #0.0 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Suivant distribution moment")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("β")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(β.ToString("  #0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("§5.8.7.3(2) - eq. 5.29")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("NB")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(NB.ToString("  #0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("§5.8.7.3(1) - eq. 5.28")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("NEd")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Ned.ToString("  #0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Effort normal")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("M0Ed")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN.m")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(M0ed.ToString("  #0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Moment")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1100, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MEd")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN.m")
        rtf.EndCell()
        rtf.DeclareCell(1000, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Med.ToString("  #0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, &HFF000000, RtfAnsiTextWriter.VerticalAlign.AlignTop, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' MEd and NB cite the same clause and equation.
        rtf.WriteString("Moment total amplifié - §5.8.7.3(1) - eq. 5.28")
        rtf.EndCell()
        rtf.EndRow()
        ' Closes the group opened at the start of the routine.
        rtf.WriteEndGroup()
    End Sub

    ''' <summary>
    ''' Integrates the section in two parts: steel layer by layer, and concrete in strips of h/100
    ''' from the top fibre down. Each trial strain plane gives a resisting force F and a moment Mrd
    ''' about mid-height. A trial is accepted when F is within ΔN of Ne and Mrd is within 3% of the
    ''' design moment. Results leave through M0edG, Section_Verifie and Section_Superieure and the
    ''' curve arrays.
    ''' </summary>
    Private Sub Poteau_Methode_Generale_Rectangulaire(ByVal bw As Double, _
                                             ByVal h As Double, _
                                             ByVal fyd As Double, _
                                             ByVal ksteel As Double, _
                                             ByVal εuk As Double, _
                                             ByVal ds() As Double, _
                                             ByVal Ass() As Double, _
                                             ByVal εc1 As Double, _
                                             ByVal εcu1 As Double, _
                                             ByVal fcd As Double, _
                                             ByVal Ecm As Integer, _
                                             ByVal φef As Double, _
                                             ByVal Ne As Double, _
                                             ByVal Mext As Double, _
                                             ByVal Isole As Boolean, _
                                             ByVal ΔN As Double, _
                                             ByVal L0 As Double, _
                                             ByRef M0edG As Double, _
                                             ByRef rtf As RtfAnsiTextWriter, _
                                             ByRef nPoint As Integer, _
                                             ByRef r_1() As Double, _
                                             ByRef etot() As Double, _
                                             ByRef ei() As Double, _
                                             ByRef Section_Verifie As Boolean, _
                                             ByRef Section_Superieure As Boolean)
        ' Serves as a Case label: in the Select on Isole below, Case C1ch matches Isole = True.
        Dim C1ch As Boolean = True
        'calcul par la méthode générale pour les sections rectangulaires
        '
        '%% DATA : %%
        Dim nTraces As Integer = UBound(Ass)
        Dim i, Essai, pas2 As Integer
        Dim εclim, εc, εt, εs2, εs, ls, fcc, σs, ζ, ζtemp, σsTemp, Deformation, OK, demi_h, c As Double
        ' Per-layer steel force, overwritten on every trial.
        Dim Fs(nTraces) As Double
        Dim D2, D, Fc, xc, F, Mrd, N, N2, Mrdc, Mext_G, xc_1, σci As Double

        ' Slots 1 to 13 hold the state that is reported. These are, in order: εclim, εt, Fc, D,
        ' D2, F, Mrd, Ne, Mext, curvature, design moment, force error and trial count. Slot 0 is
        ' unused.
        Dim Bilan(13) As Double
        ' fyd must use the same stress unit as Es so that fyd / Es is a strain; for example, fyd =
        ' 434.8 gives ls ≈ 0.00217.
        Dim Es As Integer = 200000
        ' Selects the steel law with an inclined post-yield branch, and the same value is passed
        ' on to Couple_ei_etot.
        Dim C3ch As Integer = 2

        ' Section_Superieure is only ever set to True in this routine, so the caller must reset it
        ' before the call.
        Section_Verifie = False

        εclim = εcu1 * (1.0# + φef)
        εs2 = 0.9 * εuk
        ' Initial radius value; it is overwritten at the first force match before it is used.
        xc_1 = 1.0# / 9999.0#
        demi_h = h / 2
        ' Essai counts trials across both loops. The next two values are the step sizes: 0.0001
        ' for εclim and 0.0002 for εt.
        Essai = 0
        ζtemp = 0.0001
        σsTemp = 0.0002
        ' Strip thickness for the concrete integration, giving about 100 strips over the height.
        Deformation = h * 0.01
        σci = Ecm / 1.2
        ls = fyd / Es

        ' Stays at 1 until the first force-matching but moment-failing state has been stored;
        ' after that, later states replace Bilan only when they are better.
        pas2 = 1
        '
        'Recherche de terminaison de l'armature
        Do
            εt = εs2
            ' Each pass tries one εt. The loop ends on a force match, or when εt or c runs past
            ' its limit. εt restarts at εs2 for every εclim of the outer loop.
            Do
                ' Essai is never reset, so it grows across every εclim pass of the outer loop.
                Essai = Essai + 1

                ' Neutral-axis depth of a plane with εclim at the top and εt at the last layer.
                ' For example, εclim = 0.0035, εt = 0.0225 and d = 0.45 give c = 0.0035 × 0.45 /
                ' 0.026 ≈ 0.061.
                c = εclim * ds(UBound(Ass)) / (εclim + εt)

                ' All four sums restart for each trial, so no force or moment carries over from
                ' the previous strain plane.
                D2 = 0.0#
                D = 0.0#
                N = 0.0#
                N2 = 0.0#
                ' A layer at or above c lies in the compressed zone, and a deeper one lies in
                ' tension. Forces and lever arms go to separate sums for each zone.
                For i = 1 To UBound(Ass)
                    '
                    '%% Stress analysis : %%
                    '
                    If ds(i) <= c Then
                        '%% Section fully compressed %%
                        εs = (c - ds(i)) * εclim / c
                        ' Strain falls linearly from εclim at the top to zero at c. For example,
                        ' ds = 0.05 with c = 0.061 gives about 0.00063, which is elastic, so σs ≈
                        ' 126.
                        Select Case C3ch
                            Case 1
                                If εs < ls Then
                                    σs = Es * εs
                                Else
                                    σs = fyd
                                End If
                            Case 2
                                If εs < ls Then
                                    σs = Es * εs
                                Else
                                    ' Between ls and 0.9·εuk the stress rises from fyd along slope
                                    ' fyd(ksteel−1)/(εuk−ls). With ksteel = 1.08, fyd = 435 and εs
                                    ' = 0.01, this gives ≈ 446.9.
                                    If εs > (0.9 * εuk) Then
                                        σs = fyd
                                    Else
                                        σs = fyd + fyd * (ksteel - 1) * (εs - ls) / (εuk - ls)
                                    End If
                                End If
                        End Select
                        ' Compressed-steel force adds to D, and its moment arm demi_h − ds is
                        ' positive above mid-height.
                        Fs(i) = σs * Ass(i)
                        D = D + Fs(i)
                        N = N + Fs(i) * (demi_h - ds(i))
                        '
                    Else
                        '%% Section not fully compressed %%
                        εs = (ds(i) - c) * εt / (ds(UBound(Ass)) - c)
                        Select Case C3ch
                            Case 1
                                If εs < ls Then
                                    σs = Es * εs
                                Else
                                    σs = fyd
                                End If
                            Case 2
                                If εs < ls Then
                                    σs = Es * εs
                                Else
                                    ' Applies the same stress law as the compressed branch, so a
                                    ' change there must be mirrored here.
                                    If εs > (0.9 * εuk) Then
                                        σs = fyd
                                    Else
                                        σs = fyd + fyd * (ksteel - 1) * (εs - ls) / (εuk - ls)
                                    End If
                                End If
                        End Select
                        ' Tension force adds to D2 and is later subtracted from F. Its moment uses
                        ' the arm ds − demi_h, so it adds to Mrd with the same sign as the
                        ' compressed parts.
                        Fs(i) = σs * Ass(i)
                        D2 = D2 + Fs(i)
                        N2 = N2 + Fs(i) * (ds(i) - demi_h)
                    End If
                    '
                Next i
                '
                xc = 1.05 * σci * εc1 / (fcd * 1.0) 'coef de fcd, ici 1.0
                Fc = 0.0#
                Mrdc = 0.0#
                i = 0
                ' Strip i is centred at depth (i − 0.5)·Deformation. Its strain is read from the
                ' same plane, so it is εclim at the top and zero at c.
                Do
                    '%% Stress analysis for concrete : %%
                    i = i + 1
                    εc = (c - Deformation * i + Deformation / 2) * εclim / c
                    ζ = εc / (εc1 * (1 + φef))
                    ' With η = εc/(εc1(1+φef)), creep stretches the strain axis. When εc =
                    ' εc1(1+φef), η = 1 and fcc equals fcd for any xc.
                    fcc = fcd * (xc * ζ - ζ ^ 2) / (1.0 + (xc - 2.0) * ζ)
                    Fc = Fc + fcc * Deformation * bw
                    ' Each strip's moment is taken about mid-height, like the steel moments, so
                    ' the three parts of Mrd add directly.
                    Mrdc = Mrdc + fcc * Deformation * bw * (demi_h - i * Deformation + Deformation / 2)
                    ' Stops before a strip would pass h, so a plane with c > h is integrated over
                    ' the full height only.
                    If ((i + 1) * Deformation > h) Then
                        Exit Do
                    End If
                Loop While i * Deformation < c
                '
                F = Fc + D - D2      '%% Effort résistant total %%
                '
                If Math.Abs(Math.Abs(F - Math.Abs(Ne)) / Ne) > ΔN Or F * Ne < 0 Then
                    εt = εt - σsTemp
                    ' At εt = −εclim the plane is uniform compression and c's denominator becomes
                    ' zero, so the search stops first.
                    If εt <= -εclim Then
                        Exit Do
                    Else
                        c = εclim * ds(UBound(Ass)) / (εclim + εt)
                        ' A neutral axis beyond ten section heights is treated as uniform
                        ' compression, and further εt steps are abandoned.
                        If c > 10 * h Then
                            Exit Do
                        End If
                    End If
                Else
                    ' c / εclim is the radius, the inverse of the curvature εclim / c. For
                    ' example, 0.061 / 0.0035 ≈ 17.4.
                    xc_1 = c / εclim
                    ' Sum of concrete, compressed steel and tension steel moments, all taken about
                    ' mid-height.
                    Mrd = Mrdc + N2 + N  '%% Moment résistant total %%
                    OK = Math.Abs(Math.Abs(F - Math.Abs(Ne)) / Ne)
                    ' For an isolated member (Isole = True), adds Ne·L0²/(π²·radius); 9.8696… is
                    ' π². For example, Ne = 1.5, L0 = 4 and radius 17.4 add ≈ 0.14.
                    Select Case Isole
                        Case False
                            Mext_G = Mext
                        Case C1ch
                            Mext_G = Mext + Ne * L0 ^ 2 / (xc_1 * 9.869604401089358)
                    End Select

                    'c = large de la zone de compression
                    '
                    If Math.Abs(Math.Abs(Mrd - Math.Abs(Mext_G)) / Mext_G) < 0.03 AndAlso OK <= ΔN AndAlso F * Ne > 0 AndAlso Mrd * Mext > 0 Then
                        ' Acceptance needs the moment within 3% of Mext_G, the force within ΔN,
                        ' and matching signs for both force and moment.
                        Bilan(1) = εclim
                        Bilan(2) = εt
                        Bilan(3) = Fc
                        Bilan(4) = D
                        Bilan(5) = D2
                        Bilan(6) = F
                        Bilan(7) = Mrd
                        Bilan(8) = Ne
                        Bilan(9) = Mext
                        Bilan(10) = 1 / xc_1
                        Bilan(11) = Mext_G
                        Bilan(12) = OK
                        Bilan(13) = Essai
                        Section_Verifie = True
                        ' Only a verified section returns a non-zero amplified moment.
                        M0edG = Mext_G
                        ' Leaves only the inner loop; the outer loop then sees Section_Verifie and
                        ' stops.
                        Exit Do
                        '
                    Else
                        ' The first force-matching state that fails the moment test is always
                        ' kept, so Bilan is never empty once such a state exists.
                        If pas2 = 1 Then
                            Bilan(1) = εclim
                            Bilan(2) = εt
                            Bilan(3) = Fc
                            Bilan(4) = D
                            Bilan(5) = D2
                            Bilan(6) = F
                            Bilan(7) = Mrd
                            Bilan(8) = Ne
                            Bilan(9) = Mext
                            Bilan(10) = 1 / xc_1
                            Bilan(11) = Mext_G
                            Bilan(12) = OK
                            Bilan(13) = Essai
                            pas2 = 2
                        Else
                            'verif des minimums donc courbure minimum
                            If OK < Bilan(12) And Mrd > 0 And Mrd > Bilan(7) Then
                                ' A later state replaces the stored one only when its force error
                                ' is smaller and its moment is larger and positive.
                                Bilan(1) = εclim
                                Bilan(2) = εt
                                Bilan(3) = Fc
                                Bilan(4) = D
                                Bilan(5) = D2
                                Bilan(6) = F
                                Bilan(7) = Mrd
                                Bilan(8) = Ne
                                Bilan(9) = Mext
                                Bilan(10) = 1 / xc_1
                                Bilan(11) = Mext_G
                                Bilan(12) = OK
                                Bilan(13) = Essai
                                If (F * Ne > 0) AndAlso (Mrd * Mext > 0) Then
                                    ' Set when a force-matching state resists more than both Ne
                                    ' and Mext with the same signs; the flag then triggers the
                                    ' fallback after the loops.
                                    If F > Ne AndAlso Mrd > Mext Then
                                        'c'est forcement comme sa
                                        Section_Superieure = True
                                    End If
                                End If
                            End If
                        End If
                        ' A force match that fails the moment test ends this εclim pass. The outer
                        ' loop then retries with εclim lowered by ζtemp.
                        Section_Verifie = False
                        M0edG = 0
                        Exit Do
                    End If
                End If
            Loop
            ' Otherwise εclim drops by 0.0001 per pass until it reaches zero. etot(1) is the
            ' first-order eccentricity, and etot(2) adds curvature·L0²/π².
            If Section_Verifie Then
                etot(1) = Mext / Ne
                etot(2) = Mext / Ne + L0 ^ 2 / (xc_1 * 9.869604401089358)
                εt = εt + 90.0# * σsTemp
                ' εt restarts 90 steps (0.018) more tensile than the matched value and is capped
                ' at εs2. For example, 0.001 becomes 0.019, which stays below εs2 = 0.0225.
                If εt > εs2 Then
                    εt = εs2
                End If

                ' Receives the final search state and the eccentricity Mrd / F; nPoint, r_1 and ei
                ' are passed ByRef through to it.
                Couple_ei_etot(bw, _
                               h, _
                               demi_h, _
                               fcd, _
                               Ecm, _
                               εc1, _
                               εcu1, _
                               φef, _
                               fyd, _
                               C3ch, _
                               εuk, _
                               ksteel, _
                               ds, _
                               Ass, _
                               Ne, _
                               Mext, _
                               L0, _
                               εclim, _
                               εt, _
                               σsTemp, _
                               Deformation, _
                               Mrd / F, _
                               nPoint, _
                               r_1, _
                               ei)
                ' Verified, so no lower εclim is tried.
                Exit Do
            End If
            εclim = εclim - ζtemp
        Loop While εclim > 0.0#


        ' Fallback when no trial passed but a stronger state was stored. The curve starts from the
        ' Bilan state instead of the last trial.
        If Section_Verifie = False And Section_Superieure Then
            '
            etot(1) = Mext / Ne
            ' Bilan(10)·(L0/π)² equals L0²/(radius·π²), the same term used in the verified case.
            etot(2) = Mext / Ne + Bilan(10) * (L0 / Math.PI) ^ 2
            εclim = Bilan(1)
            εt = Bilan(2)
            εt = εt + 90.0# * σsTemp
            ' This path caps εt at 0.01 rather than εs2.
            If εt > 0.01 Then
                εt = 0.01
            End If
            Couple_ei_etot(bw, _
                           h, _
                           demi_h, _
                           fcd, _
                           Ecm, _
                           εc1, _
                           εcu1, _
                           φef, _
                           fyd, _
                           C3ch, _
                           εuk, _
                           ksteel, _
                           ds, _
                           Ass, _
                           Ne, _
                           Mext, _
                           L0, _
                           εclim, _
                           εt, _
                           σsTemp, _
                           Deformation, _
                           Bilan(7) / Bilan(6), _
                           nPoint, _
                           r_1, _
                           ei)
        End If
        ' The report is written in every case. If no trial ever matched the force, all Bilan slots
        ' are still zero. Essai is passed both as the stored count in Bilan(13) and as the running
        ' total.
        Tableau_Methode_Generale(Section_Verifie, _
                                 Bilan(1), _
                                 Bilan(2), _
                                 Bilan(3), _
                                 Bilan(4), _
                                 Bilan(5), _
                                 Bilan(6), _
                                 Bilan(7), _
                                 Bilan(8), _
                                 Bilan(9), _
                                 Bilan(10), _
                                 Bilan(11), _
                                 Bilan(12), _
                                 Bilan(13), _
                                 ΔN, _
                                 Essai, _
                                 Section_Superieure, _
                                 rtf)
        Erase Bilan
    End Sub


End Module
