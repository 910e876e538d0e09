Partial Module Calcul_BA_EC2



    ''' <summary>
    ''' Writes the mechanical-check table for a column into rtf, one row per value, under full-width
    ''' section headers. Lengths and areas arrive in SI base units and are scaled only for display:
    ''' m² to cm², m to mm or cm. Moed, θi, the α factors, the creep values, A, B, C, n, λ and λlim
    ''' are printed exactly as given. The rows keep a fixed order. Some rows appear only depending
    ''' on msg1, Kfl, k1, k2 and phiImpose.
    ''' </summary>
    Private Sub Tableau_verif_meca_poteau(ByVal Asmin As Double, ByVal Asmax As Double, ByVal AsTot As Double, ByVal msg1 As String,
                                          ByVal Øtmin As Double, ByVal stmin As Double,
                                  ByVal k1 As Double, ByVal k2 As Double,
                                  ByVal Contrevente As Boolean, ByVal Kfl As Double,
                                  ByVal L0 As Double, ByVal i As Double, ByVal λ As Double,
                                  ByVal αm As Double, ByVal αh As Double,
                                  ByVal θ0 As Double, ByVal θi As Double,
                                  ByVal eical As Double, ByVal ei As Double,
                                  ByVal ImperAN As Boolean,
                                  ByVal Moed As Double,
                                  ByVal phiImpose As Boolean, ByVal φinf As Double,
                                  ByVal φef As Double,
                                  ByVal A As Double, ByVal B As Double, ByVal C As Double, ByVal n As Double, ByVal λlim As Double,
                                  ByRef rtf As To_Rtf.RtfAnsiTextWriter)

        ' The group opened here is closed by WriteEndGroup after the last row, so all rows written
        ' here sit inside this group.
        rtf.WriteStartGroup()
        ' The later FontSize assignment is the one in force when the table text below is written.
        rtf.FontSize = 12
        rtf.FontSize = 10

        ' The table starts on its own paragraph rather than running on from text already in rtf.
        rtf.NewParagraph()
        ' The four column widths add up to 1800 + 700 + 1000 + 5500 = 9000. That equals the width
        ' of the single-cell section headers, so the headers span the whole table. Change the
        ' widths together.
        rtf.BeginRow(70, 70, 70, 70, 70)
        ' Each cell is declared before it is begun. Every BeginRow is matched by an EndRow before
        ' the next row starts or the group ends.
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        ' This first row holds the column titles. Every data row below fills the same four cells
        ' in the same order: label, unit, value, observation.
        rtf.BeginCell(True)
        rtf.WriteString("Variables")
        rtf.EndCell()
        ' The unit column is the narrowest, at 700. Rows with no unit still declare and write this
        ' cell, with an empty string or a single space, so the four columns stay aligned.
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Unité")
        rtf.EndCell()
        ' Each row formats its own value as text before writing it, so this column only ever
        ' receives strings.
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Valeur")
        rtf.EndCell()
        ' The observation column is the widest, at 5500. It holds code references, formula labels
        ' and the check verdicts, including the caller's msg1 text.
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Observations")
        rtf.EndCell()
        ' Closing the title row here lets the next BeginRow start the one-cell section header with
        ' a different cell layout.
        rtf.EndRow()

        ' Section headers are one 9000-wide cell, the full table width.
        rtf.BeginRow(70, 70, 70, 70, 70)
        ' This is the first of several single-cell section headers. They group the rows into
        ' reinforcement, slenderness, imperfection, first-order moment, creep and
        ' limit-slenderness blocks.
        rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Vérification des armatures")
        rtf.EndCell()
        rtf.EndRow()


        ' In Visual Basic a Nothing string compares equal to String.Empty. A msg1 of Nothing
        ' therefore acts like an empty message: no "As prévu" row is written, and the retained row
        ' gets the default observation.
        If msg1 <> String.Empty Then
            ' The "As prévu" row prints AsTot, the same value the retained row prints further
            ' down. When msg1 is set, both rows show the same number and differ only in their
            ' observation text.
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("As prévu")
            rtf.EndCell()
            rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("cm²")
            rtf.EndCell()
            rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' Area in m² times 10000 gives cm², so 0.000804 m² prints as "8.04". The "#,##0.00"
            ' pattern uses the current culture's group and decimal separators.
            rtf.WriteString((AsTot * 10000).ToString("#,##0.00"))
            rtf.EndCell()
            rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("section d'acier initialement prévu")
            rtf.EndCell()
            rtf.EndRow()

        End If

        ' The minimum and maximum rows are always written, whatever msg1 holds. They are never
        ' compared with AsTot here: the verdict comes entirely from msg1 or the default text.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("As min")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("cm²")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Same m² to cm² scaling as the other area rows, so 0.00045 m² prints as "4.50". An area
        ' of 0.12 m² gives 1200 cm², which the group separator shows as "1,200.00" under an
        ' English culture.
        rtf.WriteString((Asmin * 10000).ToString("#,##0.00"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("section d'acier minimale - EC2 §9.5.2")
        rtf.EndCell()
        rtf.EndRow()
        ' The As max row follows As min directly. Its observation capitalises "Maximale", and it
        ' is written as shown.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("As max")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("cm²")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Asmax uses the same scaling and pattern, so 0.0064 m² prints as "64.00".
        rtf.WriteString((Asmax * 10000).ToString("#,##0.00"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("section d'acier Maximale - EC2 §9.5.2")
        rtf.EndCell()
        rtf.EndRow()
        ' The retained row is written in every case. Only its observation cell depends on msg1.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("As retenu")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("cm²")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString((AsTot * 10000).ToString("#,##0.00"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' msg1 decides the retained row's observation as well as whether the "As prévu" row above
        ' appears. Both branches must close the cell and the row, or the row is left open for
        ' whatever follows.
        If msg1 <> String.Empty Then
            ' msg1 goes into the cell unchanged, so any wording, length or punctuation the caller
            ' builds appears verbatim in the report.
            rtf.WriteString(msg1)
            rtf.EndCell()
            rtf.EndRow()
        Else
            ' The default text is used only when msg1 is empty or Nothing. AsTot is still printed
            ' in the value cell above it.
            rtf.WriteString(">Asmin et <Asmax -- As initial OK")
            rtf.EndCell()
            rtf.EndRow()
        End If

        ' The unit cell stays blank here because the value itself carries the unit prefix "HA"
        ' followed by the diameter in millimetres.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Ø HA cadres")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' An empty string is written, not skipped. This keeps the cell present so the row has four
        ' cells like the others.
        rtf.WriteString("")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Diameter in m times 1000 gives mm, rounded to a whole number, so 0.006 prints as "HA6".
        ' The "#" pattern writes nothing for zero, so a zero diameter prints just "HA".
        rtf.WriteString("HA" + (Øtmin * 1000).ToString("#"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The observation is fixed text. It does not depend on Øtmin.
        rtf.WriteString("Ø HA minimal pour les cadres  - EC2 §9.5.3(1)")
        rtf.EndCell()
        rtf.EndRow()
        ' The "St max" row prints the stmin argument. The label and the argument name differ, and
        ' the value is whatever the caller passes as stmin.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("St max")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("cm")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Spacing in m times 100 gives cm, so 0.24 prints as "24". As with the diameter above, a
        ' zero spacing leaves the value cell empty.
        rtf.WriteString((stmin * 100).ToString("#"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Espacement Maximal cadres - EC2 §9.5.3(3)")
        rtf.EndCell()
        rtf.EndRow()


        ' The slenderness block starts here. It may begin with the optional k1, k2, bracing and
        ' Kfl rows before the L0, i and λ rows that are always written.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Détermination de l'élancement du poteau")
        rtf.EndCell()
        rtf.EndRow()

        ' msg4 is assigned on both paths inside the Kfl branch and read only by the Kfl row in
        ' that same branch. It is never used when Kfl is at or below 0.01.
        Dim msg4 As String
        ' A Kfl at or below 0.01 counts as not given. The k1, k2, bracing and Kfl rows are then
        ' all skipped, while L0 and every row after it are still written.
        If Kfl > 0.01 Then
            ' If either restraint factor is above 0.01, Kfl is reported as derived from k1 and k2,
            ' with the equation chosen by Contrevente. Otherwise Kfl is labelled as entered
            ' directly and k1, k2 and the bracing row are left out.
            If k1 > 0.01 Or k2 > 0.01 Then

                ' Worked cases: Kfl 0.70 with k1 0 and k2 0.20 writes the k1, k2, bracing and Kfl
                ' rows. Kfl 0.70 with k1 = k2 = 0 writes only the Kfl row, marked "Renseigné
                ' directement". Kfl 0 writes none of them.
                rtf.BeginRow(70, 70, 70, 70, 70)
                rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("k1")
                rtf.EndCell()
                rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("")
                rtf.EndCell()
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                ' "#0.000" always keeps one integer digit and three decimals, so 0.35 prints as
                ' "0.350" and 0 prints as "0.000".
                rtf.WriteString(k1.ToString("#0.000"))
                rtf.EndCell()
                rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("EC2 §5.8.3.2(3) ")
                rtf.EndCell()
                rtf.EndRow()

                ' The k2 row mirrors the k1 row. Both are written together whenever either factor
                ' passes the 0.01 test, so one of them may print a value at or near zero.
                rtf.BeginRow(70, 70, 70, 70, 70)
                rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("k2")
                rtf.EndCell()
                rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                ' A single space stands in for the empty unit, like the empty string in the k1
                ' row.
                rtf.WriteString(" ")
                rtf.EndCell()
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(k2.ToString("#0.000"))
                rtf.EndCell()
                rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("EC2 §5.8.3.2(3)")
                rtf.EndCell()
                rtf.EndRow()

                ' The bracing row is written only when k1 or k2 is given, because it cites the
                ' equation used to derive Kfl from them.
                rtf.BeginRow(70, 70, 70, 70, 70)
                rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString("Contreventé")
                rtf.EndCell()
                rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                rtf.WriteString(" ")
                rtf.EndCell()
                rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                rtf.BeginCell(True)
                ' Braced columns cite equation 5.15 and unbraced ones cite 5.16. Each branch
                ' closes its own value cell, declares the observation cell and ends the row.
                If Contrevente Then
                    rtf.WriteString("Oui")
                    rtf.EndCell()
                    rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("Kfl suivant eq. 5.15 EC2 §5.8.3.2(3)")
                    rtf.EndCell()
                    rtf.EndRow()
                Else
                    rtf.WriteString("Non")
                    rtf.EndCell()
                    rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
                    rtf.BeginCell(True)
                    rtf.WriteString("Kfl suivant eq. 5.16 EC2 §5.8.3.2(3)")
                    rtf.EndCell()
                    rtf.EndRow()
                End If

                ' A single space leaves the Kfl observation blank. The equation that produced Kfl
                ' is already named in the bracing row just above.
                msg4 = " "

            Else
                ' This is the path for a Kfl above 0.01 with both k1 and k2 at or below 0.01. No
                ' derivation rows are written, so the observation states that the value was
                ' entered directly.
                msg4 = "Renseigné directement"

            End If
            ' The Kfl row is written on both inner paths, after any k1, k2 and bracing rows, so it
            ' always closes the optional block.
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("Kfl")
            rtf.EndCell()
            rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("")
            rtf.EndCell()
            rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' Kfl 0.7 prints as "0.700", using the same pattern as k1 and k2.
            rtf.WriteString(Kfl.ToString("#0.000"))
            rtf.EndCell()
            rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(msg4)
            rtf.EndCell()
            rtf.EndRow()
        End If
        ' L0 is written whether or not the Kfl block appeared. The slenderness rows therefore
        ' always start with the effective length.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("L0")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("m")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' "#0.00" keeps two decimals, so an L0 of 2.1 m prints as "2.10". Any finer precision is
        ' rounded away in the report only.
        rtf.WriteString(L0.ToString("#0.00"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' L0 is printed as passed in, not computed here. With Kfl 0.70 and L 3.00 m, the formula
        ' in the label gives 2.10.
        rtf.WriteString("Longueur efficace = Kfl.L")
        rtf.EndCell()
        rtf.EndRow()

        ' The radius of gyration is printed in metres as given.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("i")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("m")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' With three decimals, 0.0866 m prints as "0.087". A maintainer checking L0/i by hand from
        ' the printed numbers may get a slightly different λ.
        rtf.WriteString(i.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("rayon de giration")
        rtf.EndCell()
        rtf.EndRow()

        ' The λ row is always written. The same λ is compared with λlim at the end of the table to
        ' choose the verdict text.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("λ ")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Three decimals again, so 24.1379 prints as "24.138".
        rtf.WriteString(λ.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' λ is printed as passed in. With L0 = 2.10 m and i = 0.087 m, the label's formula gives
        ' 2.10 / 0.087 ≈ 24.138.
        rtf.WriteString("Elancement du poteau = L0/i")
        rtf.EndCell()
        rtf.EndRow()

        ' This header starts the limit-slenderness part. The imperfection, first-order moment and
        ' creep blocks that follow are all written under it.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Détermination de l'élancement limite - EC2 §5.8.3.1")
        rtf.EndCell()
        rtf.EndRow()

        ' The sub-header is another full-width single cell and carries no values.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("imperfection géométrique ")
        rtf.EndCell()
        rtf.EndRow()

        ' αm and αh rows have a blank observation. Their values are printed as given, with three
        ' decimals.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("αm")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' 0.8 prints as "0.800".
        rtf.WriteString(αm.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        ' The αh row has the same layout and format as the αm row.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("αh")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(αh.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        ' The value cell holds the fixed text "1/200" rather than a formatted number.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("θ0")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("1/200")
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        ' θi is printed as given. The scaling by αm and αh, if any, happens before this call.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("θi")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' θi shows only three decimals, so a value of 0.00354 prints as "0.004".
        rtf.WriteString(θi.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        ' The computed imperfection and the retained one get separate rows. The caller may pass
        ' different eical and ei values, and both are printed.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ei cal.")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("mm")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Eccentricity in m times 1000 gives mm. The "#0 " pattern rounds to whole millimetres and
        ' keeps the trailing space in the text, so 0.012 m prints as "12 ".
        rtf.WriteString((eical * 1000).ToString("#0 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("imperfection calculée ")
        rtf.EndCell()
        rtf.EndRow()

        ' ei uses the same m to mm scaling and "#0 " pattern as the computed row above.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("ei ")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("mm")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' 0.0204 m gives 20.4 mm, which prints as "20 ".
        rtf.WriteString((ei * 1000).ToString("#0 "))
        rtf.EndCell()
        ' msg6 is chosen before its cell is declared, so the value cell above is already closed
        ' when the observation is built.
        Dim msg6 As String

        ' ImperAN only changes the observation text. The ei printed in this row is the value
        ' passed in either way.
        If (ImperAN = False) Then
            msg6 = "Prescription de l'AN non prise en compte"
        Else
            msg6 = "Prescription de l'AN prise en compte"
        End If
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The observation joins a fixed prefix and msg6, for example "Retenue - Prescription de
        ' l'AN prise en compte" when ImperAN is True.
        rtf.WriteString("Retenue - " + msg6)
        rtf.EndCell()
        rtf.EndRow()

        ' This header row carries the first-order moment section. It is a single full-width cell
        ' like the others.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("calcul   Moment 1ier ordre")
        rtf.EndCell()
        rtf.EndRow()

        ' The Moed row prints only the final moment. Mu and Nu from the label's formula are not
        ' arguments here, so they do not appear in the table.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Moed ")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The unit text is written as "Mn.m", while the value is read as MN·m. Moed is not scaled
        ' before printing.
        rtf.WriteString("Mn.m")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Moed is printed without scaling, so it must already be in MN·m. With Mu 0.050 MN·m, ei
        ' 0.012 m and Nu 1.5 MN, the label's formula gives 0.050 + 0.018 = 0.068.
        rtf.WriteString(Moed.ToString("#0.000 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("M0Ed = Mu + ei * Nu")
        rtf.EndCell()
        rtf.EndRow()

        ' The creep header is always written, even when only the φef row follows it.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("coefficient fluage efficace")
        rtf.EndCell()
        rtf.EndRow()

        ' φ∞ gets a row only when it was imposed. Otherwise the table goes straight from the creep
        ' header to φef.
        If phiImpose Then
            ' The φ∞ row is written only on the phiImpose path. Its observation marks the value as
            ' entered directly.
            rtf.BeginRow(70, 70, 70, 70, 70)
            rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString("φ∞ ")
            rtf.EndCell()
            rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(" ")
            rtf.EndCell()
            rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            ' "#0.000 " keeps three decimals plus a trailing space, so 2.5 prints as "2.500 ".
            rtf.WriteString(φinf.ToString("#0.000 "))
            rtf.EndCell()
            rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
            rtf.BeginCell(True)
            rtf.WriteString(" Renseigné directement ")
            rtf.EndCell()
            rtf.EndRow()
        Else

        End If
        ' φef is written in every case, right after the creep header or after the φ∞ row.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("φef ")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Same pattern as φ∞, so 1.75 prints as "1.750 ".
        rtf.WriteString(φef.ToString("#0.000 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("φ efficace ")
        rtf.EndCell()
        rtf.EndRow()

        ' A, B, C, n and λlim follow this header in a fixed order. All are printed as given with
        ' three decimals and a trailing space.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(9000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("calcul de l'élancement limite:  λlim ")
        rtf.EndCell()
        rtf.EndRow()

        ' The rows for A, B, C and n leave the observation blank, using two spaces as filler.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("A")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' 0.7 prints as "0.700 ". A negative value keeps its sign, for example "-0.200 ".
        rtf.WriteString(A.ToString("#0.000 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("  ")
        rtf.EndCell()
        rtf.EndRow()

        ' The B row has the same layout as the A row.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("B")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(B.ToString("#0.000 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("  ")
        rtf.EndCell()
        rtf.EndRow()

        ' The C row has the same layout as the A row.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("C")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(C.ToString("#0.000 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("  ")
        rtf.EndCell()
        rtf.EndRow()

        ' n is printed as passed in, with the same three-decimal pattern.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("n")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(n.ToString("#0.000 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("  ")
        rtf.EndCell()
        rtf.EndRow()

        ' The λlim row is last. Its observation holds the only verdict in the table, chosen by
        ' comparing the λ argument with λlim.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(1800, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("λlim")
        rtf.EndCell()
        rtf.DeclareCell(700, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(1000, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' λlim prints with three decimals and a trailing space, so 30 prints as "30.000 ".
        rtf.WriteString(λlim.ToString("#0.000 "))
        rtf.EndCell()
        rtf.DeclareCell(5500, -16777216, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The test is strict, so a λ equal to λlim takes the second branch and is reported as
        ' negligible second-order effects. A NaN λ or λlim also lands there, because any
        ' comparison with NaN is false.
        If λ > λlim Then
            ' With λ 41.2 and λlim 30.0, the test is true and this text is written.
            rtf.WriteString("λ > λlim: effets du 2nd ordre à prendre en compte")
        Else
            ' With λ 24.138 and λlim 30.0, the test is false and this text is written.
            rtf.WriteString("λ < λlim: effets du 2nd ordre négligeables - Calcul ELU résistance uniquement")
        End If
        ' Both verdict branches share this EndCell and EndRow, so the final row is closed on
        ' either path.
        rtf.EndCell()
        rtf.EndRow()

        ' On every path through the conditional blocks above, each row opened has been ended by
        ' this point. The group therefore closes on complete rows only.
        rtf.WriteEndGroup()

    End Sub


End Module
