' Writes a section-check summary into an RTF writer that the caller supplies. First comes a status
' heading chosen from two flags. Then come two bordered tables, each with a label row, a unit row
' and a value row. The first table covers strains, forces, two percentages, a cycle number and a
' pass mark; the second covers moments, curvature and the same pass mark. Each table sits in its
' own RTF group, opened with WriteStartGroup and closed with WriteEndGroup, so two balanced groups
' are appended after whatever the writer already holds.
Imports To_Rtf
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing

Partial Module Calcul_BA_EC2

#Region "Méthodes"
    ''' <summary>Méthode d'écriture du tableau de synthèse</summary>
    Private Sub Tableau_Methode_Generale(ByVal section_Verifie As Boolean, ByVal εb As Double, ByVal εs As Double, ByVal Nb As Double, ByVal Nsc As Double, ByVal NsT As Double, ByVal Ni As Double, ByVal Mi As Double, ByVal Ne As Double, ByVal Moed As Double, ByVal courbure As Double, ByVal Moedtot As Double, ByVal Δi As Double, ByVal ncycle As Double, ByVal ΔN As Double, ByVal ncycleFinal As Integer, ByVal Section_Superieure As Boolean, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        ' Opens the first group, which holds the status heading and the first table; WriteEndGroup
        ' further down closes it.
        rtf.WriteStartGroup() 'Début groupe
        rtf.NewParagraph()
        ' The second assignment overrides this one, so the heading and the first table are written
        ' at size 9.
        rtf.FontSize = 12
        rtf.FontSize = 9
        ' Three possible headings: verified; not verified with Section_Superieure False; or not
        ' verified with Section_Superieure True. Only the last two print ncycleFinal, the cycle
        ' reported as closest.
        If section_Verifie = True Then
            rtf.WriteString("Section vérifiée avec les caractéristiques suivantes :")
            rtf.NewLine()
            rtf.NewLine()
        Else
            ' When the check fails, Section_Superieure decides whether the section is reported as
            ' failing or as not sensitive to buckling. Both texts then introduce the same table of
            ' closest characteristics.
            If Section_Superieure = False Then
                rtf.WriteString("Section NON vérifiée - Cycle n°" + ncycleFinal.ToString)
                rtf.NewLine()
                rtf.WriteString("Les caractéristiques mécaniques les plus proches des valeurs sollicitantes sont les suivantes :   ")
                rtf.NewLine()
                rtf.NewLine()

            Else
                rtf.WriteString("Section non sensible au flambement - Cycle n°" + ncycleFinal.ToString + " le plus proche du point critique")
                rtf.NewLine()
                rtf.WriteString("Les caractéristiques mécaniques les plus proches des valeurs sollicitantes sont les suivantes :   ")
                rtf.NewLine()
                rtf.NewLine()
            End If
        End If

        ' Every row follows the same pattern: BeginRow, then DeclareCell and BeginCell/EndCell for
        ' each column, then EndRow. Declaring a cell just before writing it keeps the cell
        ' definitions and contents in step.
        rtf.NewParagraph()
        ' Label row with eleven columns: nine cells declared with 800, then two with 900. The unit
        ' row and value row repeat these arguments in the same order so the columns line up.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The label order must match the value row below: εb, εs, Nb, Nsc, NsT, Ni, Ne, ΔN, Δi,
        ' ncycle, then the pass mark. Reordering one row without the others shifts values under
        ' the wrong headings.
        rtf.WriteString("εbc ")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("εs ")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Nb")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Nsc")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Ns ")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Ni")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Ne")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ΔN")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" Δi")
        rtf.EndCell()
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Cycle n°")
        rtf.EndCell()
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" Δi < ΔN")
        rtf.EndCell()
        rtf.EndRow()

        ' Unit row. Per mille for the two strains matches the ×1000 scaling applied to them, and %
        ' for ΔN and Δi matches their ×100 scaling.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("‰ ")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("‰ ")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("NMN")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Mn")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("%")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("%")
        rtf.EndCell()
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("  ")
        rtf.EndCell()
        rtf.EndRow()

        ' Value row. Each entry is formatted as a string here, and none is rounded before this
        ' point.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The strain is scaled to per mille, e.g. εb = 0.0035 gives 3.5, printed as "3.50"; εs
        ' uses the same scaling and format.
        rtf.WriteString((εb * 1000).ToString("#0.00"))
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString((εs * 1000).ToString("#0.00"))
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Forces are shown to three decimals, e.g. Nb = 1.23456 gives "1.235"; "#0" keeps a
        ' leading zero, so 0.5 gives "0.500".
        rtf.WriteString(Nb.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Nsc.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(NsT.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Ni.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Ne.ToString("#0.000"))
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The space inside the format string is copied literally, so ΔN = 0.052 becomes "5.2 " and
        ' then "5.2 %". Δi below follows the same rule.
        rtf.WriteString((ΔN * 100).ToString("#0.0 ") + "%")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString((Δi * 100).ToString("#0.0 ") + "%")
        rtf.EndCell()
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' ncycle is a Double rounded to a whole number by "#0"; this column uses ncycle, while the
        ' heading uses the Integer ncycleFinal.
        rtf.WriteString(ncycle.ToString("#0"))
        rtf.EndCell()
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The pass mark comes only from the two flags, not from comparing Δi and ΔN here. "KO "
        ' appears only when the section is not verified and Section_Superieure is False. Each
        ' branch calls EndCell once, so the cell is closed on every path.
        If section_Verifie = True Then
            rtf.WriteString("OK ")
            rtf.EndCell()
        Else
            If Section_Superieure = False Then
                rtf.WriteString("KO ")
                rtf.EndCell()
            Else
                rtf.WriteString("OK ")
                rtf.EndCell()
            End If
        End If
        rtf.EndRow()
        ' Closes the first group and immediately opens a second one for the moment table, keeping
        ' the two tables as separate groups.
        rtf.WriteEndGroup() 'Fin groupe
        rtf.WriteStartGroup() 'Début groupe - Suite des résultats

        rtf.NewParagraph()
        rtf.FontSize = 12
        ' As before, the later assignment wins, so the second table is written at size 10.
        rtf.FontSize = 10
        ' Second table with five columns declared with 900, 900, 1600, 1600 and 800. The wider
        ' middle pair leaves room for the curvature text with its suffix and for the total moment.
        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Mi")
        rtf.EndCell()
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("M0ed")
        rtf.EndCell()
        rtf.DeclareCell(1600, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("1/r")
        rtf.EndCell()
        rtf.DeclareCell(1600, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("Moed total")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' The unit row pairs each moment column with MN.m and the curvature column with m-1. The
        ' last column has no unit because it holds the pass mark.
        rtf.WriteString("MN.m")
        rtf.EndCell()
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN.m")
        rtf.EndCell()
        rtf.DeclareCell(1600, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("m-1")
        rtf.EndCell()
        rtf.DeclareCell(1600, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString("MN.m")
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(" ")
        rtf.EndCell()
        rtf.EndRow()

        rtf.BeginRow(70, 70, 70, 70, 70)
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Moments Mi and Moed are shown to four decimals, e.g. 0.123456 gives "0.1235"; Moedtot
        ' uses the same format.
        rtf.WriteString(Mi.ToString("#0.0000"))
        rtf.EndCell()
        rtf.DeclareCell(900, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Moed.ToString("#0.0000"))
        rtf.EndCell()
        rtf.DeclareCell(1600, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Curvature is scaled by 1000 and labelled with a textual exponent, e.g. courbure =
        ' 0.00125 gives "1.25x1E-3". The scaling and the suffix must change together.
        rtf.WriteString((courbure * 1000).ToString("#0.00") + "x1E-3")
        rtf.EndCell()
        rtf.DeclareCell(1600, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        rtf.WriteString(Moedtot.ToString("#0.0000"))
        rtf.EndCell()
        rtf.DeclareCell(800, &HFF000000, To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top, 10, 10, 10, 10)
        rtf.BeginCell(True)
        ' Repeats the pass-mark rule of the first table, so both tables always show the same mark
        ' for the same flags.
        If section_Verifie = True Then
            rtf.WriteString("OK ")
            rtf.EndCell()
        Else
            If Section_Superieure = False Then
                rtf.WriteString("KO ")
                rtf.EndCell()
            Else
                rtf.WriteString("OK ")
                rtf.EndCell()
            End If
        End If
        rtf.EndRow()
        ' Closes the second group, so after this call the writer is back outside both groups that
        ' were opened here.
        rtf.WriteEndGroup() 'Fin groupe

    End Sub
#End Region 'Méthodes

End Module
