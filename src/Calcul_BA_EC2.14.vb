' Writes the opening part of an RTF calculation note for checking a reinforced concrete column. It
' first reads the project name, author, partial factors and steel class parameters from an ini
' file, and returns early with Verif set to False if that fails. It then writes the header, the
' hypotheses (concrete, steel, bars, formwork, loads) and the heading of section 2 into the
' caller's writer. The chosen steel class's k and εuk are handed back to the caller through ByRef,
' along with γc and γs. The caller then goes on writing to the same writer.
Partial Module Calcul_BA_EC2

#Region "Ecriture des entrées de données"

    Private Sub Poteau_Ecriture_Entree_Donnees(fck As Double, fyk As Double, Classe As Integer, dHA() As Double, nbHA() As Integer, ØHA() As Double, _
                                                    coffrage As Integer, h As Double, bw As Double, Lx As Double, Ly As Double, TypeEffort As Integer, _
                                                    Nu As Double, Mu1x As Double, Mu2x As Double, Nsqp As Double, Msqp1x As Double, Msqp2x As Double, _
                                                    C0x As Double, ByRef γc As Double, ByRef γs As Double, ByRef k As Double, ByRef εuk As Double, _
                                                    ByRef Editeur As Integer, ByRef msgResult As String, ByRef rtf As To_Rtf.RtfAnsiTextWriter, ByRef Verif As Boolean)

        Dim ligne As String
        Dim fichier_cfg As String
        Dim chantier As String = String.Empty
        Dim redacteur As String = String.Empty
        Dim esp As String = String.Empty
        Dim fcd As Double
        Dim fyd As Double
        Dim kA As Double
        Dim kB As Double
        Dim kC As Double
        Dim εukA As Double
        Dim εukB As Double
        Dim εukC As Double
        Dim As_HA As Double
        Dim compo_HA As String = String.Empty
        Dim k1 As Integer
        Dim η As Double

        Try
            ' The path is built from the process's current working directory, not the executable's
            ' folder, so the note depends on the directory the program was started from.
            fichier_cfg = System.IO.Directory.GetCurrentDirectory.ToString + "\" + "cfg_CalculetteBA.ini"

            chantier = ""
            redacteur = ""

            ' kA, kB, kC and εukA to εukC are locals whose only source is this call, so a failed
            ' read leaves them at zero. k1 fills two slots here, but the later For loop sets it
            ' from 1, so anything written into it is overwritten.
            Call Lecture_Fichier_Cfg_ini(fichier_cfg, chantier, redacteur, k1, k1, esp, msgResult, esp, Editeur, γc, Nothing, Nothing, Nothing, Nothing, γs, 0, kA, _
                          kB, kC, εukA, εukB, εukC, 0, 0, 0, 0, 0, 0, Verif)

            ' Leaving here, before the group is opened, keeps the RTF writer untouched when the
            ' configuration cannot be read; the caller sees this through Verif.
            If Verif = False Then Exit Sub
        Catch ex As Exception
            ' Any exception during the read is reported in a message box, then Verif is cleared so
            ' the caller stops in the same way as on a failed read.
            MessageBox.Show("Erreur lors de la lecture du fichier de configuration:  " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace, _
                               "Module Poteau_Ecriture_Entree_Donnees", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Verif = False
            Exit Sub
        End Try

        With rtf
            ' This group is closed by WriteEndGroup at the end of the With block, and every write
            ' of this method falls between the two calls.
            .WriteStartGroup()

            .Bold = True
            .FontSize = 16
            .Underline = True
            .WriteString("Note de calcul de vérification de dimensionnement de poteau en béton armé")
            .NewLine()
            .Bold = False
            .FontSize = 10
            .Underline = False

            .NewParagraph()
            .WriteString("Note de calcul du : ")
            Dim datecalcul As String = Mise_en_Forme(Date.Now)
            .WriteString(datecalcul)
            .NewLine()
            .WriteString("Rédacteur : " + redacteur)
            .NewLine()
            .WriteString("Chantier : " + chantier)
            .NewLine()
            ' The version comes from the assembly's own version information; the second year is
            ' the current year when the note is produced.
            .WriteString("Logiciel : Calculette Béton Armé version " + My.Application.Info.Version.ToString + "   2020 - " + Date.Now.Year.ToString)
            .NewLine()
            .NewLine()
            .FontSize = 12
            .Bold = True
            .Underline = True
            .WriteString("1 - Rappel des hypothèses")
            .Bold = False
            .FontSize = 10
            .Underline = False
            .NewLine()
            .NewLine()
            .WriteString("Code de calculs: NF EN 1992-1-1 octobre 2005 et AN mars 2007")
            .NewLine()
            .Bold = True
            .WriteString("Béton:")
            .Bold = False
            .NewLine()
            .WriteString(" - fck :" + fck.ToString + " MPa.")
            .NewLine()
            .WriteString(" - γc :" + γc.ToString)
            .NewLine()
            ' η reduces the strength only for concretes above C50. For example, fck = 60 gives η =
            ' 1 − 10/200 = 0.95, and with γc = 1.5, fcd = 0.95 × 60 / 1.5 = 38.00 MPa. The label
            ' "η.fcd" reflects that the printed fcd already includes η.
            If fck > 50 Then
                η = 1 - ((fck - 50) / 200)
            Else
                η = 1
            End If
            fcd = η * fck / γc   ' EC2-1-1 §3.1.6(1)P
            .WriteString(" -  η.fcd :" + fcd.ToString("#0.00") + " MPa.")
            .NewLine()
            .Bold = True
            .WriteString("Acier:")
            .Bold = False
            .NewLine()
            ' Only the class selected here sets k and εuk for the caller; a value other than 1, 2
            ' or 3 writes no class line and leaves both ByRef arguments as they came in. εuk is
            ' held as a fraction and printed as a percentage, so 0.05 shows as 5.00 %.
            Select Case Classe
                Case 1 '"Classe A"
                    .WriteString(" - Classe A - k = " + kA.ToString("#0.00") + " - εuk = " + (εukA * 100).ToString("#0.00") + " %")
                    .NewLine()
                    k = kA
                    εuk = εukA
                Case 2 '"Classe B"
                    .WriteString(" - Classe B - k = " + kB.ToString("#0.00") + " - εuk = " + (εukB * 100).ToString("#0.00") + " %")
                    .NewLine()
                    k = kB
                    εuk = εukB
                Case 3 '"Classe C"
                    .WriteString(" - Classe C - k = " + kC.ToString("#0.00") + " - εuk = " + (εukC * 100).ToString("#0.00") + " %")
                    .NewLine()
                    k = kC
                    εuk = εukC
            End Select
            .WriteString(" - fyk :" + fyk.ToString + " MPa.")
            .NewLine()
            .WriteString(" - γs :" + γs.ToString("#.00"))
            .NewLine()
            ' With fyk = 500 and γs = 1.15, fyd = 434.78, printed as 434.8 MPa.
            fyd = fyk / γs  ' EC2-1-1 §3.2.7(3)P
            .WriteString(" - fyd :" + fyd.ToString("#0.0") + " MPa.")
            .NewLine()
            ' The arrays are read from index 1, so element 0 is ignored. Each entry of nbHA with
            ' bars adds its group to the composition.
            For k1 = 1 To UBound(nbHA)
                ' As_HA starts at zero from its declaration and sums every group, including those
                ' with zero bars, which add nothing. ØHA must have at least the same upper bound
                ' as nbHA.
                As_HA = As_HA + (nbHA(k1) * 10000 * Math.PI * (ØHA(k1) ^ 2)) / 4
                If nbHA(k1) > 0 Then
                    If compo_HA <> String.Empty Then compo_HA = compo_HA + " + "
                    compo_HA = compo_HA + nbHA(k1).ToString + " barres HA" + (ØHA(k1) * 1000).ToString("#")
                End If
            Next
            ' Each group of bars is taken at its own diameter ØHA(k1), given in metres. The factor 10000 turns
            ' m² into cm². For example, 4 bars with Ø = 0.016 give 4 × 10000 × π × 0.016² / 4 =
            ' 8.04 cm².
            .WriteString(" - Composition armatures: " + compo_HA + " soit As = " + _
                         As_HA.ToString("#0.00") + " cm².")
            .NewLine()
            ' Only the first entry of dHA is printed, converted from metres to millimetres, e.g.
            ' 0.045 gives 45 mm.
            .WriteString(" - Cdg/parement: " + (dHA(1) * 1000).ToString("#") + " mm")
            .NewLine()
            .Bold = True
            .WriteString("Coffrage:")
            .Bold = False
            .NewLine()
            ' Dimensions are in metres and are printed in centimetres: h = 0.30 gives 30.0 cm.
            ' Case 1 uses h as the side and case 3 uses h as the diameter. Case 2 is the only one
            ' that uses bw. The circular case prints only Lx. The sentences about the column rules
            ' applying are written as fixed text; no dimension is compared in this method.
            Select Case coffrage
                Case 1
                    .WriteString(" - poteau carré de coté a = " + (h * 100).ToString("#,##0.0") + " cm - Hauteur libre suivant x: " + Lx.ToString("#0.000") + " m et suivant y: " + Ly.ToString("#0.000") + " m.")
                    .NewLine()
                    .WriteString(" - a >= 15cm, les règles concernant le calcul des poteaux s'appliquent.")
                    .NewLine()
                Case 2
                    .WriteString(" - poteau rectangulaire de coté: ")
                    .NewLine()
                    .WriteString(" - hauteur section       h: " + (h * 100).ToString("#,##0.0") + " cm.")
                    .NewLine()
                    .WriteString(" - largeur section      bw: " + (bw * 100).ToString("#,##0.0") + " cm - bw<4.h et bw>h/4, les règles concernant le calcul des poteaux s'appliquent.")
                    .NewLine()
                    .WriteString(" - Hauteur libre suivant x: " + Lx.ToString("#0.000") + " m et suivant y: " + Ly.ToString("#0.000") + " m.")
                    .NewLine()
                Case 3
                    .WriteString(" - poteau circulaire de diamètre Ø = " + (h * 100).ToString("#,##0.0") + " cm- Hauteur libre: " + Lx.ToString("#0.000") + " m.")
                    .NewLine()
                    .WriteString(" - Ø >= 15cm, les règles concernant le calcul des poteaux s'appliquent.")
                    .NewLine()
            End Select
            .Bold = True
            .WriteString("Sollicitations:")
            .Bold = False
            .NewLine()
            ' Forces and moments are multiplied by 1000 before printing as kN and kN.m, so they
            ' are expected in MN and MN.m; Nu = 1.2 gives "1,200.0 KN."
            Select Case TypeEffort
                Case 1  ' E.L.S et E.L.U
                    .WriteString("  - Etat Limite Ultime:")
                    .NewLine()
                    .WriteString("     - Effort normal  Nu: " + (Nu * 1000).ToString("#,##0.0") + " KN.")
                    .NewLine()
                    .WriteString("     - Moment de flexion  Mu suivant x - tête de poteau: " + (Mu1x * 1000).ToString("#,##0.0") + _
                                 " KN.m - pied de poteau: " + (Mu2x * 1000).ToString("#,##0.0") + " KN.m.")
                    .NewLine()
                    .WriteString(" - Etat Limite de Service - Combinaison Quasi-Permanente: ")
                    .NewLine()
                    .WriteString("     - Effort normal  Ns: " + (Nsqp * 1000).ToString("#,##0.0") + " KN.")
                    .NewLine()
                    .WriteString("     - Moment de flexion  Ms suivant x - tête de poteau: " + (Msqp1x * 1000).ToString("#,##0.0") + _
                                 " KN.m - pied de poteau: " + (Msqp2x * 1000).ToString("#,##0.0") + " KN.m.")
                    .NewLine()
                    .WriteString("  - Distribution des moments du 1ier ordre de type ")
                    ' C0x is matched by exact equality on Doubles, so only the values 8.0, 9.6 and
                    ' 12.0 complete the sentence with a distribution name.
                    Select Case C0x
                        Case 8.0
                            .WriteString("constant.")
                            .NewLine()
                        Case 9.6
                            .WriteString("parabolique.")
                            .NewLine()
                        Case 12.0
                            .WriteString("triangulaire symétrique.")
                            .NewLine()
                    End Select
                Case 2 ' ELU avec combinaisons accidentelles

            End Select
            .NewLine()
            ' ===========================================================================================
            '   2-     Détermination des efforts avec prise en compte ou pas de l'effet de 2ème ordre  
            '                             RÈGLES DE CONCEPTION - CHARGES
            ' ===========================================================================================
            .FontSize = 12
            .Bold = True
            .Underline = True
            .WriteString("2 - Détermination des efforts avec prise en compte ou pas de l'effet de second ordre")
            .Bold = False
            .Underline = False
            .NewLine()
            .FontSize = 10
            .NewLine()

            .Bold = True
            .Underline = True
            .WriteString("2 - 1  Vérification des dispositions mécaniques et géométrique - Influence des effets du 2nd ordre")
            .Bold = False
            .Underline = False
            .NewLine()

            ' Closes the group opened at the start of the With block; any further content the
            ' caller adds to this writer falls outside that group.
            .WriteEndGroup()

        End With


    End Sub

#End Region

End Module
