' Builds calculation-note content for rectangular reinforced-concrete sections in simple bending:
' ultimate (ELU) result tables, the elastic cracked-section solution, resistant moments, and ELS
' sizing of top and bottom steel. Values move through the code in metres, m², MPa and MN.m, and
' are converted to cm, cm² or kN.m only when they are written out. Moment_Resistant reads the
' configuration, finds the ELU neutral axis by bisection, and then calls
' Calcul_Contrainte_Flexion_Simple with a unit moment to get the ELS limits.
' Dimensionnement_Flexion_Simple_ELS and Tableau_Flexion_Simple_ELU only write into an RTF writer
' that the caller creates and owns.
Imports To_Rtf

Partial Module Calcul_BA_EC2
    ''' <summary>
    ''' Tableau de calcul flexion simple ELU
    ''' </summary>
    ''' <param name="d"></param>
    ''' <param name="µu"></param>
    ''' <param name="µlimu"></param>
    ''' <param name="αu"></param>
    ''' <param name="zu"></param>
    ''' <param name="Ainf"></param>
    ''' <param name="Asup"></param>
    ''' <param name="εc"></param>
    ''' <param name="εs"></param>
    ''' <param name="εspL"></param>
    ''' <param name="εud"></param>
    ''' <param name="fyd"></param>
    ''' <param name="fydC"></param>
    ''' <param name="σc"></param>
    ''' <param name="rtf"></param>
    ''' <param name="fcd"></param>
    ''' <param name="εsh"></param>
    ''' <param name="σsh"></param>
    ''' <param name="εc2"></param>
    Private Sub Tableau_Flexion_Simple_ELU(d As Double, µu As Double, µlimu As Double, αu As Double, zu As Double, Ainf As Double, AinfC As Double, Asup As Double, εc As Double, εs As Double, εspL As Double, εud As Double, fyd As Double, fydC As Double, σc As Double, ByRef rtf As RtfAnsiTextWriter, Optional fcd As Double = 0, Optional εsh As Double = 0, Optional σsh As Double = 0, Optional εc2 As Double = 0)




        With rtf
            ' The group opened here is closed by WriteEndGroup at the end of the With block, so
            ' every branch below must leave the table balanced.
            rtf.WriteStartGroup() ' Table figure + legende


            .NewParagraph()

            ' Each row repeats the same pattern: BeginRow, then four DeclareCell/BeginCell/EndCell
            ' triplets, then EndRow. Keep the four widths (1200, 600, 1000, 6100) identical in
            ' every row so the columns line up.
            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Variables")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Unité")
            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Valeur")
            .EndCell()
            .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Observations")
            .EndCell()
            .EndRow()


            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("d")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("cm")

            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            ' d arrives in metres and is multiplied by 100 to print in cm, e.g. 0.45 becomes
            ' "45.0".
            .WriteString((d * 100.0).ToString("#,##0.0"))
            .EndCell()
            .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("hauteur utile")
            .EndCell()
            .EndRow()


            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("µ limite AB")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(µlimu.ToString("#0.0000"))
            .EndCell()
            .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("moment réduit limite")
            .EndCell()
            .EndRow()


            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("µ")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(µu.ToString("#0.0000"))
            .EndCell()
            ' A strict comparison sends µu = µlimu to the Pivot B wording. The same test at the σs
            ' rows further down must stay in step with this one.
            If µu < µlimu Then
                .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                .WriteString(" < µ limite - Calcul en Pivot A")
                .EndCell()
                ' Each branch closes its own row, so any new branch also needs its own EndRow.
                .EndRow()
            Else
                .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                .WriteString(" > µ limite - Calcul en Pivot B")
                .EndCell()
                .EndRow()
            End If


            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("α")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(" ")
            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(αu.ToString("#0.0000"))
            .EndCell()
            .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Rapport x/d ")
            .EndCell()
            .EndRow()


            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("Zu")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("cm ")
            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            ' zu is in metres, like d. It is printed with one decimal in cm.
            .WriteString((zu * 100.0).ToString("#0.0"))
            .EndCell()
            .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("bras de levier ")
            .EndCell()
            .EndRow()


            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("As inf")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("cm²")
            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            ' Ainf is in m², and ×10000 gives cm², e.g. 0.00123 prints as "12.30". This row is
            ' written in both pivots.
            .WriteString((Ainf * 10000.0).ToString("#,##0.00"))
            .EndCell()
            .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("section acier armature inférieure ")
            .EndCell()
            .EndRow()


            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("εc")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("‰")
            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            ' εc is printed as received under a ‰ label, so the caller must pass strains already
            ' in per mille. The same applies to εs, εsh, εspL and εud.
            .WriteString(εc.ToString("#,##0.00"))
            .EndCell()
            ' fcd is optional with default 0, so only callers that pass fcd > 1 get the "plastic
            ' limit not reached" wording, which also prints εc2.
            If fcd > 1.0 Then
                .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                .WriteString("< εc2 = " & εc2.ToString("#0.00") & " ‰. Limite plastique non atteinte!")
                .EndCell()
                .EndRow()
            Else
                .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                .WriteString("déformation maximale béton")
                .EndCell()
                .EndRow()
            End If

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("σc")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("MPa")
            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(σc.ToString("#0.00"))
            .EndCell()
            ' The same fcd > 1 switch as the εc row selects the "oversized concrete section"
            ' remark, quoting fcd.
            If fcd > 1.0 Then
                .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                .WriteString("< η.fcd = " & fcd.ToString("#0.00") & " MPa. Section béton surabondante. Equarrisage non pertinent")
                .EndCell()
                .EndRow()
            Else
                .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                .WriteString("contrainte compression béton")
                .EndCell()
                .EndRow()
            End If

            .BeginRow(70, 70, 70, 70, 70)
            .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("εs")
            .EndCell()
            .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString("‰")
            .EndCell()
            .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            .WriteString(εs.ToString("#0.00"))
            .EndCell()
            .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            .BeginCell(True)
            ' The observation shows the yield strain εspL and the limit εud next to εs so the
            ' reader can place εs on the steel law.
            .WriteString("fyd/Es = " & εspL.ToString("#0.00") & "‰ et εud = " & εud.ToString("#0.00") & "‰")
            .EndCell()
            .EndRow()

            ' In Pivot A only the tension-steel stress fydC is added. In Pivot B one of three row
            ' sets follows, depending on Asup and AinfC.
            If µu < µlimu Then

                .BeginRow(70, 70, 70, 70, 70)
                .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                .WriteString("σs")
                .EndCell()
                .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                .WriteString("MPa")
                .EndCell()
                .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                ' fydC is printed directly in MPa. In this branch it is labelled as the
                ' tension-steel stress.
                .WriteString(fydC.ToString("#,##0.00"))
                .EndCell()
                .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                .BeginCell(True)
                .WriteString("contrainte traction acier")
                .EndCell()
                .EndRow()
            Else

                ' Asup is treated as present only above 1e-7 m², so tiny residual values from the
                ' caller do not produce a compression-steel block.
                If Asup > 0.0000001 Then

                    .BeginRow(70, 70, 70, 70, 70)
                    .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("As sup")
                    .EndCell()
                    .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("cm²")
                    .EndCell()
                    .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    ' This block prints Asup in cm², then the strain εsh and stress σsh of the top
                    ' steel. Both come from the optional parameters, which stay 0 if the caller
                    ' omits them.
                    .WriteString((Asup * 10000.0).ToString("#0.00"))
                    .EndCell()
                    .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("section acier armature supérieure ")
                    .EndCell()
                    .EndRow()

                    .BeginRow(70, 70, 70, 70, 70)
                    .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("εs A sup")
                    .EndCell()
                    .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("‰")
                    .EndCell()
                    .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString(εsh.ToString("#0.00"))
                    .EndCell()
                    .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("fyd/Es = " & εspL.ToString("#0.00") & "‰ et εud = " & εud.ToString("#0.00") & "‰")
                    .EndCell()
                    .EndRow()

                    .BeginRow(70, 70, 70, 70, 70)
                    .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("σs A sup")
                    .EndCell()
                    .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("MPa")
                    .EndCell()
                    .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString(σsh.ToString("#,##0.00"))
                    .EndCell()
                    .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("contrainte compression acier sup")
                    .EndCell()
                    .EndRow()

                ElseIf AinfC = -1000.0 Then
                    ' An AinfC exactly equal to -1000.0 selects this row. The value column shows
                    ' "S.O." instead of a corrected area.
                    .BeginRow(70, 70, 70, 70, 70)
                    .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("As inf corrigé")
                    .EndCell()
                    .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("cm²")
                    .EndCell()
                    .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("S.O.")
                    .EndCell()
                    .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("εs > εuk - utilisation de la branche horizontale - Pas de limitation de déformation élastique sur l'acier")
                    .EndCell()
                    .EndRow()

                Else
                    ' This is the remaining Pivot B case with no top steel. fydC from the sloped
                    ' branch is shown against fyd, followed by the corrected bottom area AinfC.
                    .BeginRow(70, 70, 70, 70, 70)
                    .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("σs")
                    .EndCell()
                    .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("MPa")
                    .EndCell()
                    .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString(fydC.ToString("#,##0.00"))
                    .EndCell()
                    .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("utilisation branche incliné ( à comparer à " & fyd.ToString("#0.0") & "MPa)")
                    .EndCell()
                    .EndRow()

                    .BeginRow(70, 70, 70, 70, 70)
                    .DeclareCell(1200, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("A inf corrigé")
                    .EndCell()
                    .DeclareCell(600, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("cm²")
                    .EndCell()
                    .DeclareCell(1000, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    ' AinfC is in m² like Ainf, so ×10000 gives cm².
                    .WriteString((AinfC * 10000.0).ToString("#,##0.00"))
                    .EndCell()
                    .DeclareCell(6100, -16777216, RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    .BeginCell(True)
                    .WriteString("section acier armature inférieure optimisée")
                    .EndCell()
                    .EndRow()
                End If
            End If
            ' This closes the group opened at the start.
            rtf.WriteEndGroup()
        End With
    End Sub

    ''' <summary>
    ''' Routine calculant la valeur des contraintes et la position de l'axe neutre dans une section armée
    ''' </summary>
    ''' <param name="bw"></param>
    ''' <param name="Asup"></param>
    ''' <param name="Ainf"></param>
    ''' <param name="Ms"></param>
    ''' <param name="Csup"></param>
    ''' <param name="Cinf"></param>
    ''' <param name="h"></param>
    ''' <param name="x"></param>
    ''' <param name="Ishr"></param>
    ''' <param name="σc"></param>
    ''' <param name="σsInf"></param>
    ''' <param name="σsSup"></param>
    Private Sub Calcul_Contrainte_Flexion_Simple(bw As Double, Asup As Double, Ainf As Double, Ms As Double, Csup As Double, Cinf As Double, _
                                                 h As Double, ByRef x As Double, ByRef Ishr As Double, ByRef σc As Double, ByRef σsInf As Double, ByRef σsSup As Double)
        ' Solves the cracked elastic section with modular ratio n = 15. All lengths are in m and
        ' areas in m², so x comes out in m, Ishr in m⁴, and the stresses in the units of Ms
        ' divided by m³.
        Dim alpha As Double
        Dim n As Integer = 15
        Dim a As Double
        Dim d1 As Double
        ' a is the depth of the bottom steel from the top fibre, and d1 is the depth of the top
        ' steel.
        a = h - Cinf
        d1 = Csup
        ' Taking first moments about the neutral axis gives bw/2·x² + n(Ainf+Asup)·x − n(Ainf·a +
        ' Asup·d1) = 0. alpha is the discriminant B² − 4AC of that quadratic.
        alpha = (n * (Ainf + Asup)) ^ 2 - 4 * (bw / 2) * (-n * (Ainf * a + Asup * d1))
        ' This is the positive root (−B + √alpha)/(2A), with 2A = bw. For example, bw = 0.3, Ainf
        ' = 0.001, Asup = 0 and a = 0.45 give alpha = 0.004275 and x ≈ 0.168 m.
        x = (-n * (Ainf + Asup) + (alpha) ^ 0.5) / bw
        ' The cracked inertia is the concrete block bw·x³/3 plus both steel areas weighted by n,
        ' taken about the neutral axis. The three stresses below are then linear in Ms, so a
        ' caller can pass Ms = 1 and scale the results.
        Ishr = bw * x ^ 3 / 3 + n * Asup * (x - d1) ^ 2 + n * Ainf * (a - x) ^ 2
        σc = Ms * x / Ishr
        σsInf = n * Ms * (a - x) / Ishr
        σsSup = n * Ms * (x - d1) / Ishr
    End Sub

    ''' <summary>
    ''' Moments résistants d'une section rectangulaire en flexion simple (MN.m). Longueurs en m, aciers
    ''' en m², contraintes en MPa ; fcd = 1000 et fyd = 1000 : valeurs déduites de fck et fyk avec les γ
    ''' de la configuration ; classe 1, 2, 3 = A, B, C. MrELU : diagramme rectangulaire du béton et loi
    ''' à palier incliné de l'acier ; MrELS06 et MrELS1 : section fissurée élastique, contrainte du béton
    ''' limitée à 0,6.fck et à fcd.
    ''' </summary>
    Public Sub Moment_Resistant(ByVal fck As Integer, ByVal fcd As Double, ByVal fyk As Integer, ByVal fyd As Double, ByVal classe As Integer, _
                                ByVal b As Double, ByVal ha As Double, ByVal Csup As Double, ByVal Cinf As Double, ByVal Asup_ELS As Double, ByVal Ainf_ELS As Double, _
                                ByRef MrELU As Double, ByRef MrELS1 As Double, ByRef MrELS06 As Double, _
                                ByRef note_de_calcul As String, ByRef Editeur As Integer, ByRef msgResult As String, ByRef Verif As Boolean)
        ' Texte is reused as a throwaway ByRef target for configuration strings this routine does
        ' not need.
        Dim Texte As String = String.Empty
        Dim γc, γs, ρs, Es, k(2), εuk(2), kTS(2), εukTS(2) As Double
        ' Reads cfg_CalculetteBA.ini from the current directory to fill γc, γs, Es and the
        ' per-class arrays k and εuk, indexed 0..2 for classes A..C.
        Lecture_Fichier_Cfg_ini(IO.Directory.GetCurrentDirectory().ToString + "\cfg_CalculetteBA.ini", Texte, Texte, 0, 0, Texte, msgResult, Texte, Editeur, _
                                γc, 0, 0, ρs, Es, γs, 0, k(0), k(1), k(2), εuk(0), εuk(1), εuk(2), kTS(0), kTS(1), kTS(2), εukTS(0), εukTS(1), εukTS(2), Verif)
        ' If the configuration read leaves Verif False, the sub returns with MrELU, MrELS1 and
        ' MrELS06 untouched.
        If Verif = False Then Exit Sub
        ' This check keeps classe − 1 within the bounds of the k, εuk and label arrays used below.
        If classe < 1 Or classe > 3 Then
            MessageBox.Show("Calcul arrêté." & Environment.NewLine & "Classe d'acier incorrectement renseignée", "Module calcul moment résistant", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Verif = False
            Exit Sub
        End If

        'caractéristiques du béton (diagramme rectangulaire)
        Dim η As Double = 1
        ' η, λ and εcu3 keep their defaults up to fck = 50 and are reduced above it. For example,
        ' fck = 60 gives η = 0.95, λ = 0.775 and εcu3 ≈ 2.88 ‰.
        Dim λ As Double = 0.8
        Dim εcu3 As Double = 0.0035
        If fck > 50 Then
            η = 1 - (fck - 50) / 200
            λ = 0.8 - (fck - 50) / 400
            εcu3 = (2.6 + 35 * ((90 - fck) / 100) ^ 4) / 1000
        End If
        ' 1000 acts as a request to derive the design value. Any other fcd or fyd passed in is
        ' used unchanged.
        If fcd = 1000 Then fcd = fck / γc
        If fyd = 1000 Then fyd = fyk / γs

        'loi de l'acier à palier incliné : σs(εs) pour εs ≤ εud = 0,9.εuk
        Dim εyd As Double = fyd / Es
        ' εud caps the steel strain. The sloped branch still runs from (εyd, fyd) to (εuk, k·fyd),
        ' so the stress at εud stays below k·fyd.
        Dim εud As Double = 0.9 * εuk(classe - 1)
        ' The steel law is symmetric, so it serves both tension and compression.
        Dim σs = Function(ε As Double) As Double
                     ' Below yield the response is linear. For example, Es = 200000 and fyd = 400
                     ' give εyd = 0.002.
                     If Math.Abs(ε) <= εyd Then Return Es * ε
                     ' Above yield the stress interpolates along the slope, with |ε| clipped to
                     ' εud. For example, k = 1.08, εuk = 0.05 and ε = 0.045 give 400 +
                     ' 32·0.043/0.048 ≈ 428.7 MPa.
                     Return Math.Sign(ε) * (fyd + (k(classe - 1) - 1) * fyd * (Math.Min(Math.Abs(ε), εud) - εyd) / (εuk(classe - 1) - εyd))
                 End Function

        'recherche de l'axe neutre x par dichotomie (pivot A si x < xAB, pivot B sinon)
        Dim d As Double = ha - Cinf
        ' xAB is the neutral-axis depth at which the steel reaches εud while the concrete reaches
        ' εcu3. For example, εud = 0.0225 and d = 0.45 give xAB ≈ 0.061 m.
        Dim xAB As Double = εcu3 / (εcu3 + εud) * d
        Dim x, εc, εs1, Fc, Fs1, Fs2, xmin, xmax As Double
        ' The search interval is the full height, from 0 to ha.
        xmin = 0
        xmax = ha
        ' Each pass halves the interval, so 100 passes go far beyond double precision. The final
        ' x, Fc and Fs2 are those of the last midpoint.
        For i As Integer = 1 To 100
            x = (xmin + xmax) / 2
            ' In Pivot A the steel strain is fixed at εud and the concrete strain follows from the
            ' linear strain diagram. In Pivot B the concrete strain is fixed at εcu3 and the steel
            ' strain follows.
            If x < xAB Then
                εs1 = εud
                εc = εud * x / (d - x)
            Else
                εc = εcu3
                εs1 = εcu3 * (d - x) / x
            End If
            ' This is the force of the rectangular stress block, which has depth λ·x and stress
            ' η·fcd.
            Fc = λ * x * b * η * fcd
            ' The tension-steel force uses the steel law at εs1.
            Fs1 = Ainf_ELS * σs(εs1)
            ' The top-steel strain comes from similar triangles, εc·(x − Csup)/x. It turns
            ' negative when x < Csup, which gives Fs2 the sign of a tensile force.
            Fs2 = Asup_ELS * σs(εc * (x - Csup) / x)
            ' If compression exceeds tension, the neutral axis is too deep, so the upper bound
            ' moves down; otherwise the lower bound moves up.
            If Fc + Fs2 > Fs1 Then xmax = x Else xmin = x
        Next
        ' Moments are taken about the bottom steel. The concrete force acts at λx/2 below the top,
        ' and the top steel acts at Csup.
        MrELU = Fc * (d - λ * x / 2) + Fs2 * (d - Csup)

        'section fissurée élastique (n = 15) : contrainte du béton sous un moment unité
        Dim xs, Ishr, σc1, σsInf, σsSup As Double
        ' Passing Ms = 1 makes σc1 the concrete stress per unit moment. Because the elastic
        ' section is linear, the resistant moment is the stress limit divided by σc1.
        Calcul_Contrainte_Flexion_Simple(b, Asup_ELS, Ainf_ELS, 1, Csup, Cinf, ha, xs, Ishr, σc1, σsInf, σsSup)
        ' fck is in MPa and σc1 is in MPa per MN.m, so MrELS06 comes out in MN.m.
        MrELS06 = 0.6 * fck / σc1
        MrELS1 = fcd / σc1

        ' The note is built in memory in w through the RTF writer r before it is handed to
        ' Ndc_Ecriture.
        Dim w As New IO.StringWriter
        Dim r As New To_Rtf.RtfAnsiTextWriter(w, New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))
        Ndc_Entete(r, "Moment résistant section rectangulaire")
        Ndc_Chapitre(r, "1 - Rappel des hypothèses", _
                     "Béton : fck = " + fck.ToString + " MPa - fcd = " + fcd.ToString("#0.00") + " MPa - η = " + η.ToString("#0.00") + " - λ = " + λ.ToString("#0.00") + " - εcu3 = " + (εcu3 * 1000).ToString("#0.00") + " ‰", _
                     "Acier : fyk = " + fyk.ToString + " MPa - fyd = " + fyd.ToString("#0.0") + " MPa - classe " + {"A", "B", "C"}(classe - 1) + " - k = " + k(classe - 1).ToString("#0.00") + _
                     " - εuk = " + (εuk(classe - 1) * 100).ToString("#0.00") + " % - Es = " + Es.ToString("#0") + " MPa", _
                     "Coffrage : b = " + (b * 100).ToString("#0.0") + " cm - h = " + (ha * 100).ToString("#0.0") + " cm - Csup = " + (Csup * 100).ToString("#0.0") + " cm - Cinf = " + (Cinf * 100).ToString("#0.0") + " cm", _
                     "Aciers : Asup = " + (Asup_ELS * 10000).ToString("#0.00") + " cm² - Ainf = " + (Ainf_ELS * 10000).ToString("#0.00") + " cm²")
        Ndc_Chapitre(r, "2 - Résultats")
        r.WriteStartGroup()
        ' The results table uses the same group-bracketing as Tableau_Flexion_Simple_ELU, but
        ' writes its rows through Ndc_Ligne_Tableau.
        Ndc_Ligne_Tableau(r, "Variables", "Unité", "Valeur", "Observations")
        Ndc_Ligne_Tableau(r, "d", "cm", (d * 100).ToString("#0.0"), "hauteur utile")
        ' The pivot label repeats the x < xAB test used inside the loop, applied to the final x.
        Ndc_Ligne_Tableau(r, "xu", "cm", (x * 100).ToString("#0.00"), "axe neutre ELU - pivot " + If(x < xAB, "A", "B"))
        Ndc_Ligne_Tableau(r, "εs1", "‰", (εs1 * 1000).ToString("#0.00"), "allongement des aciers inférieurs")
        Ndc_Ligne_Tableau(r, "σs1", "MPa", σs(εs1).ToString("#0.0"), "contrainte des aciers inférieurs")
        ' Moments are computed in MN.m, and ×1000 prints them in kN.m.
        Ndc_Ligne_Tableau(r, "MrELU", "kN.m", (MrELU * 1000).ToString("#0.00"), "moment résistant ELU")
        Ndc_Ligne_Tableau(r, "x", "cm", (xs * 100).ToString("#0.00"), "axe neutre de la section fissurée (n = 15)")
        ' Ishr is in m⁴, and ×1e8 gives cm⁴.
        Ndc_Ligne_Tableau(r, "I", "cm4", (Ishr * 100000000.0).ToString("#0"), "inertie de la section fissurée")
        Ndc_Ligne_Tableau(r, "MrELS", "kN.m", (MrELS06 * 1000).ToString("#0.00"), "moment résistant ELS pour σc = 0,6.fck")
        Ndc_Ligne_Tableau(r, "MrELS", "kN.m", (MrELS1 * 1000).ToString("#0.00"), "moment résistant ELS pour σc = fcd")
        r.WriteEndGroup()
        ' The finished writer and buffer are passed on with the key "MrRect". note_de_calcul and
        ' msgResult are passed ByRef to that call.
        Ndc_Ecriture(r, w, "MrRect", note_de_calcul, msgResult)
    End Sub

    ''' <summary>
    ''' Dimensionnement flexion simple ELS
    ''' </summary>
    ''' <param name="b"></param>
    ''' <param name="h"></param>
    ''' <param name="Csup"></param>
    ''' <param name="Cinf"></param>
    ''' <param name="Mu"></param>
    ''' <param name="Ms"></param>
    ''' <param name="µul"></param>
    ''' <param name="fcd"></param>
    ''' <param name="fck"></param>
    ''' <param name="Asup_ELS"></param>
    ''' <param name="Ainf_ELS"></param>
    ''' <param name="rtf"></param>
    Private Sub Dimensionnement_Flexion_Simple_ELS(b As Double, h As Double, Csup As Double, Cinf As Double, Mu As Double, Ms As Double, µul As Double, fcd As Double,
                                                   fck As Double, ByRef Asup_ELS As Double, ByRef Ainf_ELS As Double, ByRef rtf As RtfAnsiTextWriter)
        ' This is the elastic ELS sizing with n = 15. The concrete stress is limited to 0.6·fck,
        ' held in d1, and a is the depth of the bottom steel.
        Dim n As Integer = 15
        Dim a As Double
        Dim d1 As Double
        Dim µ As Double
        Dim d As Double
        Dim αr As Double
        Dim k As Double
        Dim dl As Double
        Dim Mr As Double
        Dim yl As Double
        Dim al As Double

        a = h - Cinf
        d1 = 0.6 * fck
        αr = Mu / Ms
        µ = fcd * µul / (d1 * αr)
        ' d is the reduced service moment Ms/(b·a²·0.6fck). When it does not exceed µ, nothing is
        ' assigned, so Asup_ELS and Ainf_ELS keep the caller's values and no table is written.
        d = Ms / (b * a ^ 2 * d1)
        If d > µ Then
            ' Calcul Tableau d'aplication hyp 6.6
            k = 1.5 * (1 - (1 - 8 * µ / 3) ^ 0.5)
            ' k above solves k²/6 − k/2 + µ = 0, the moment of a triangular stress block, for the
            ' relative neutral-axis depth. For example, µ = 0.2 gives k ≈ 0.475, and Mr is the
            ' moment the concrete carries at that limit.
            Mr = µ * b * a ^ 2 * d1
            dl = Csup / a 'delta l
            ' yl is the top-steel stress from strain compatibility: n times the concrete stress
            ' limit, scaled by (x − Csup)/x = (k − dl)/k.
            yl = n * d1 * (k - dl) / k
            ' al is the bottom-steel stress, found in the same way from (a − x)/x = (1 − k)/k.
            al = n * d1 * (1 - k) / k
            ' The excess moment Ms − Mr is carried by a couple between the top steel at stress yl
            ' and the bottom steel, with lever arm a − Csup.
            Asup_ELS = (Ms - Mr) / (yl * (a - Csup))
            ' The bottom steel balances Mr with lever arm (1 − k/3)·a, plus the force Asup·yl,
            ' converted to an area at stress al.
            Ainf_ELS = Mr / ((1 - k / 3) * a * al) + Asup_ELS * yl / al

            ' Every intermediate value is passed on so the table can show the full derivation into
            ' the caller's writer.
            Tableau_Dim_Acier_ELS(a, k, d, µ, Ms, Mr, d1, dl, yl, al, Asup_ELS, Ainf_ELS, rtf)

        End If
    End Sub

End Module
