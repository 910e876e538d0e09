' Designs the reinforcement of a T-section beam in simple bending and writes an RTF calculation
' note. Flexion_Simple_Te_ELU reads partial factors, steel ductility data and an output folder
' from an ini file, and prints the hypotheses. It then calls Calcul_Flexion_Simple_ELU_Te for the
' ultimate-state steel area and Calcul_Contrainte_Flexion_Simple_Te for cracked-section service
' stresses. Both feed one shared RtfAnsiTextWriter, whose text is saved as a timestamped .rtf file
' at the end. Lengths are in metres, areas in m², moments in MN.m, stresses in MPa, and strains
' are in per mille inside the ultimate routine.
Imports System.IO
Partial Module Calcul_BA_EC2
    ' version 4.0 du 19 14 2017
    '   code de calculs: EN 1992-1-1 Octobre 2005 et NA mars 2007
    ' sous programme de calcul du ferraillage des sections Té en flexion simple
    '-------------------------------------------------------------------------------------------------

    Public Sub Flexion_Simple_Te_ELU(ByVal fck As Integer, ByVal fyk As Integer,
    ByVal Situation As Integer, ByVal Classe As Integer,
    ByVal bw As Double, h As Double, ByVal bT As Double,
    hT As Double, ByVal Csup As Double, Cinf As Double,
    ByVal Mu As Double, Ms As Double, VerifELS As Boolean,
    Asup_ELS As Double, Ainf_ELS As Double,
    ByRef Asup As Double, ByRef Ainf As Double, ByRef σc As Double,
    ByRef σsSup As Double, ByRef σsInf As Double,
    ByRef note_de_calcul As String, ByRef Editeur As Integer, ByRef msgResult As String)

        ' Sous programme de dimensionnement des armatures en flexion simple
        ' Section en Té
        ' l'ensemble des sollicitations est donné à l'ELU
        ' calculs dans le sous programme: Calcul_Flexion_Simple_ELU_Te
        ' calcul des contraintes dans le sous programme: Calcul_Contrainte_Flexion_Simple_Te

        Dim errLect As Boolean = True
        Dim msg As String = String.Empty
        Dim CheminIni As String
        Dim Redacteur = String.Empty
        Dim affaire = String.Empty
        Dim ActiverCorr As Integer

        Dim γc As Double
        Dim γs As Double
        Dim ηfck As Double
        Dim fcd As Double
        Dim fyd As Double
        Dim Es As Double
        Dim k_feta As Double
        Dim εuk As Double
        Dim kA As Double
        Dim kB As Double
        Dim kC As Double
        Dim εukA As Double
        Dim εukB As Double
        Dim εukC As Double
        Dim γc_ELU As Double
        Dim γc_Acc As Double
        Dim γs_ELU As Double
        Dim γs_Acc As Double
        Dim αcc As Double
        Dim AinfComp As Double
        Dim ky As Double
        Dim Ishr As Double
        Dim Aux As Double


        ' Fichier de configuration
        Try
            ' The ini path is built from the current working directory, so the file is found only
            ' when the process runs from the folder that holds it.
            CheminIni = Directory.GetCurrentDirectory().ToString() + "\cfg_CalculetteBA.ini"
            ' Besides the project and author names, the read fills partial factors for ultimate
            ' and accidental situations, Es, and the k and εuk values of classes A, B and C;
            ' literal zeros fill slots this routine does not use.
            Lecture_Fichier_Cfg_ini(CheminIni, affaire, Redacteur, ActiverCorr, ActiverCorr,
                               msg, msgResult, msg, Editeur, γc_ELU, γc_Acc, αcc, 0, Es,
                               γs_ELU, γs_Acc, kA, kB, kC, εukA, εukB, εukC,
                               0, 0, 0, 0, 0, 0, errLect)
            ' errLect starts True; when it is False after the read, the sub leaves before any
            ' report or file is produced.
            If errLect = False Then Exit Sub

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du fichier de configuration: " + Environment.NewLine +
                        ex.Message + Environment.NewLine +
                        ex.StackTrace, "Module calcul flexion simple",
                        MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return
        End Try

        ' The whole note is built in memory: the writer fills sw, and sw is read only after
        ' Generate at the end, then saved in one write.
        Dim sw As New StringWriter
        Dim writer As New To_Rtf.RtfAnsiTextWriter(sw, New Drawing.Font(Drawing.FontFamily.GenericSerif, 12))

        writer.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.Center)
        writer.Bold = True
        writer.FontSize = 18
        writer.Underline = True
        writer.WriteString("Dimensionnement armatures de flexion section en Té")
        writer.NewLine()

        writer.Bold = False
        writer.FontSize = 10
        writer.Underline = False
        writer.NewParagraph(To_Rtf.RtfAnsiTextWriter.Align.Left)
        Dim Ladate As Date = Nothing
        Ladate = DateTime.Now
        writer.WriteString("Note de calcul du ")
        writer.WriteString(Ladate.ToString("dddd d MMMM yyyy à HH:mm:ss"))
        writer.NewLine()
        writer.WriteString("Rédacteur : " & Redacteur)
        writer.NewLine()
        writer.WriteString("Chantier : " & affaire)
        writer.NewLine()
        writer.WriteString("Logiciel : Calculette Béton Armé version " _
                       & My.Application.Info.Version.ToString() & "   2014 - " _
                       & DateTime.Now.Year.ToString())
        writer.NewLine()

        writer.NewLine()

        writer.FontSize = 12
        writer.Bold = True
        writer.Underline = True
        writer.WriteString("1 - Rappel des hypothèses")
        writer.Bold = False
        writer.FontSize = 10
        writer.Underline = False
        writer.NewLine()
        writer.NewLine()

        writer.WriteString("Code de calculs: NF EN 1992-1-1 octobre 2005 et AN mars 2007")
        writer.NewLine()

        ' Situation 1 takes the ultimate factors and 2 the accidental ones; the same value also
        ' picks the limit-state heading printed under Sollicitations.
        Select Case Situation
            Case 1
                γs = γs_ELU
                γc = γc_ELU
            Case 2
                γs = γs_Acc
                γc = γc_Acc
        End Select


        writer.WriteString("Béton:")
        writer.NewLine()
        writer.WriteString(" - fck :" + fck.ToString + " MPa.")
        writer.NewLine()
        writer.WriteString(" - γc :" + γc.ToString)
        writer.NewLine()

        ' Strength reduction for grades above 50 MPa: fck = 60 gives 1 - 10/200 = 0.95, so with γc
        ' = 1.5 the printed η.fcd is 0.95 × 60 / 1.5 = 38.00 MPa.
        If fck > 50 Then
            ηfck = 1 - (fck - 50) / 200
        Else
            ηfck = 1
        End If
        fcd = ηfck * fck / γc
        writer.WriteString(" -  η.fcd :" + fcd.ToString("#0.00") + " MPa.")
        writer.NewLine()
        writer.NewLine()


        writer.WriteString("Acier:")
        writer.NewLine()

        ' Classe 1, 2 and 3 map to ductility classes A, B and C; εuk is held as a fraction and
        ' printed as a percentage, so 0.025 shows as 2.50 %.
        Select Case Classe
            Case 1
                writer.WriteString(" - Classe A - k = " + kA.ToString("#0.00") + " - εuk = " + (εukA * 100).ToString("#0.00") + " %")
                writer.NewLine()
                k_feta = kA
                εuk = εukA
            Case 2
                writer.WriteString(" - Classe B - k = " + kB.ToString("#0.00") + " - εuk = " + (εukB * 100).ToString("#0.00") + " %")
                writer.NewLine()
                k_feta = kB
                εuk = εukB
            Case 3
                writer.WriteString(" - Classe C - k = " + kC.ToString("#0.00") + " - εuk = " + (εukC * 100).ToString("#0.00") + " %")
                writer.NewLine()
                k_feta = kC
                εuk = εukC
        End Select

        writer.WriteString(" - fyk :" + fyk.ToString + " MPa.")
        writer.NewLine()
        writer.WriteString(" - γs :" + γs.ToString("#.00"))
        writer.NewLine()

        ' Example: fyk = 500 with γs = 1.15 gives fyd = 434.8 MPa.
        fyd = fyk / γs
        writer.WriteString(" - fyd :" + fyd.ToString("#0.0") + " MPa.")
        writer.NewLine()
        writer.NewLine()

        writer.WriteString("Coffrage:")
        writer.NewLine()
        ' Dimensions held in metres print in centimetres by the factor 100; moments held in MN.m
        ' print in kN.m by 1000, and areas in m² print in cm² by 10000.
        writer.WriteString(" - hauteur totale        h: " + (h * 100).ToString("#,##0.0") + " cm.")
        writer.NewLine()
        writer.WriteString(" - largeur âme          bw: " + (bw * 100).ToString("#,##0.0") + " cm.")
        writer.NewLine()
        writer.WriteString(" - hauteur de la table  ht: " + (hT * 100).ToString("#,##0.0") + " cm.")
        writer.NewLine()
        writer.WriteString(" - largeur de la table  bt: " + (bT * 100).ToString("#,##0.0") + " cm.")
        writer.NewLine()
        writer.WriteString(" - distance cdg acier sup./arête sup. Csup: " + (Csup * 100).ToString("#,##0.0") + " cm.")
        writer.NewLine()
        writer.WriteString(" - distance cdg acier inf./arête inf. Cinf: " + (Cinf * 100).ToString("#,##0.0") + " cm.")
        writer.NewLine()
        writer.NewLine()

        writer.WriteString("Sollicitations:")
        writer.NewLine()
        Select Case Situation
            Case 1
                writer.WriteString("  - Etat Limite Ultime:")
                writer.NewLine()
            Case 2
                writer.WriteString("  - Etat Limite Accidentel:")
                writer.NewLine()
        End Select
        writer.WriteString("     - Moment de flexion  Mu: " + (Mu * 1000).ToString("#,##0.0") + " KN.m.")
        writer.NewLine()
        writer.WriteString("  - Etat Limite de Service:")
        writer.NewLine()
        writer.WriteString("     - Moment de flexion  Ms: " + (Ms * 1000).ToString("#,##0.0") + " KN.m.")
        writer.NewLine()

        ' With VerifELS the user supplies the steel areas used for the service check, so they are
        ' listed among the inputs.
        If VerifELS = True Then
            writer.WriteString("     - section d'acier supérieur  A sup: " + (Asup_ELS * 10000).ToString("#,##0.00") + " cm².")
            writer.NewLine()
            writer.WriteString("     - section d'acier inférieur  A inf: " + (Ainf_ELS * 10000).ToString("#,##0.00") + " cm²")
            writer.NewLine()
        End If
        writer.NewLine()

        writer.FontSize = 12
        writer.Bold = True
        writer.Underline = True
        writer.WriteString("2 - Calcul")
        writer.Bold = False
        writer.FontSize = 10
        writer.Underline = False
        writer.NewLine()
        writer.NewLine()



        ' Values at or below 1e-6 MN.m (0.001 kN.m) count as zero, so the ultimate design is
        ' skipped and only the service part can run.
        If Mu > 0.000001 Then
            writer.Underline = True
            writer.WriteString("2 - 1  Détermination des sections d'acier à l'ELU")
            writer.Underline = False
            writer.NewLine()
            writer.NewLine()
            writer.WriteString("Les calculs sont réalisés avec les modélisations suivantes:")
            writer.NewLine()
            writer.WriteString("  - Diagramme simplifié rectangulaire des contraintes de compression du béton" _
              + " suivant art. 3.1.7(3) - figure 3.5")
            writer.NewLine()
            writer.WriteString("  - Diagramme élasto-plastique parfait pour l'acier suivant art. 3.2.7(2) avec prise" _
            + " en compte éventuelle d'une branche supérieure inclinée suivant valeur " _
             + " de la déformation de l'acier (voir tableau calcul ci-dessous).")
            writer.NewLine()
            writer.NewLine()
            writer.WriteString("Les résultats du calcul sont regroupés dans le tableau ci-après.")
            writer.NewLine()

            ' The design routine writes its own text and table into the same writer, so its output
            ' lands between heading 2 - 1 and the service section.
            Calcul_Flexion_Simple_ELU_Te(fck, γc, fyd, bw, h, bT, hT, Csup, Cinf, Es, Classe, Mu, Ms, Ainf, AinfComp, Asup, writer)
            ' Ainf left at 0 is how the design routine signals a stop (unsupported grade or
            ' compression steel needed); returning here means no .rtf file is written.
            If Ainf = 0 Then Return

        End If

        If Ms > 0.000001 Then
            If VerifELS = True Then
                ' Stresses use the user-given areas, so this check can run even when Mu was zero;
                ' ky, Ishr and the stresses come back by reference and feed the ELS table.
                Calcul_Contrainte_Flexion_Simple_Te(bw, bT, Asup_ELS, Ainf_ELS, Ms, Csup, Cinf, h, hT, ky, Ishr, σc, σsInf, σsSup)
                Dim Num As String
                ' The heading number depends on whether section 2 - 1 was already taken by the
                ' ultimate design.
                If Mu > 0.000001 Then
                    Num = "2 - 2"
                Else
                    Num = "2 - 1"
                End If
                writer.WriteStartGroup()
                writer.NewLine()
                writer.Underline = True
                writer.WriteString(Num + "  Détermination des contraintes sur le béton et l'acier à l'ELS")
                writer.Underline = False
                writer.NewLine()
                writer.NewLine()
                writer.WriteEndGroup()
                Tableau_Flexion_Simple_ELS(fck, fyk, Asup_ELS, ky, Ishr, σc, σsInf, σsSup, writer)

            Else
                ' Without user areas the service check needs the steel just designed, so it cannot
                ' run when Mu was zero.
                If Mu < 0.000001 Then
                    MessageBox.Show("Calcul ELS non effectué." + Environment.NewLine + " Valeur Mu incorrectement renseigné",
                             "Module Flexion_Simple_Rectangulaire_ELU", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    Aux = Ainf
                    ' Here the service stresses are computed for the areas produced by the
                    ' ultimate design above.
                    Calcul_Contrainte_Flexion_Simple_Te(bw, bT, Asup, Ainf, Ms, Csup, Cinf, h, hT, ky, Ishr, σc, σsInf, σsSup)
                    writer.WriteStartGroup()
                    writer.NewLine()
                    writer.Underline = True
                    writer.WriteString("2 - 2  Détermination des contraintes sur le béton et l'acier à l'ELS")
                    writer.Underline = False
                    writer.NewLine()
                    writer.NewLine()
                    writer.WriteEndGroup()
                    Tableau_Flexion_Simple_ELS(fck, fyk, Asup, ky, Ishr, σc, σsInf, σsSup, writer)
                End If
            End If

        End If

        ' The file name joins "Ndc_BA_", the current date and time passed through Mise_en_Forme,
        ' and ".rtf"; it also goes back to the caller through note_de_calcul.
        note_de_calcul = "Ndc_BA_" + Mise_en_Forme(CStr(DateTime.Now)) + ".rtf"
        writer.Generate()
        ' The RTF text is then written into the folder named by msgResult, so that string must
        ' hold a usable directory path at this point.
        Dim result As String = sw.ToString()
        'ecriture sur le disque dur 
        System.IO.File.WriteAllText(msgResult + "\" + note_de_calcul, result)

    End Sub

    ''' <summary>
    ''' Computes the tension steel Ainf of a T-section at the ultimate state, using a rectangular
    ''' stress block (depth factor lamda) and a steel law with an inclined upper branch, then writes
    ''' the table and a plastic rotation check to rtf. It first tests whether the fully compressed
    ''' flange alone carries Mu. If it does, the section is designed as a rectangle of width bT.
    ''' Otherwise the flange overhangs take a share and the web carries the rest.
    ''' </summary>
    Private Sub Calcul_Flexion_Simple_ELU_Te(ByVal fck As Double, ByVal γc As Double, ByVal fyd As Double,
             ByVal b As Double, ByVal h As Double, ByVal bT As Double, ByVal hT As Double, ByVal Csup As Double,
             ByVal Cinf As Double, ByVal Es As Double, ByVal Classe As Integer, ByVal Mu As Double, ByVal Ms As Double,
             ByRef Ainf As Double, ByRef AinfC As Double, ByRef Asup As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)

        'initialisation des variables
        Asup = 0
        ' Outputs are reset first because the caller reads Ainf = 0 as a stopped calculation after
        ' each early Return below.
        Ainf = 0

        Dim ηfck As Double
        Dim lamda As Double
        Dim α As Double
        Dim ky As Double
        Dim σsi As Double
        Dim σs As Double
        Dim εyd As Double
        Dim εi As Double
        Dim εudu As Double
        Dim εyds As Double
        Dim hi As Double
        Dim ε2 As Double
        Dim εcu2 As Double
        Dim Ku As Double
        Dim ry As Double
        Dim Zc As Double
        Dim fcd As Double
        Dim σsIncl As Double
        Dim σud As Double
        Dim Kudu As Double
        Dim MtuLimELU As Double
        Dim MuCalcul As Double
        Dim Mur As Double
        Dim Zu As Double


        ' Grade-dependent parameters: ηfck scales fcd, lamda is the stress block depth factor,
        ' εcu2 the ultimate concrete strain and ε2 the strain at peak stress, both in per mille.
        If fck > 50 Then
            'Béton de résistance entre 50 et 90 MPa
            ηfck = 1.0 - (fck - 50.0) / 200.0
            ' fck = 60 gives ηfck = 0.95 and lamda = 0.8 - 10/400 = 0.775.
            lamda = 0.8 - (fck - 50) / 400
            ' Above 50, only 55, 60, 70, 80 and 90 are accepted. Any other grade returns with Ainf
            ' and Asup still 0, and the caller then writes no report.
            Select Case fck
                Case 55
                    εcu2 = 3.1
                    ε2 = 1.8
                Case 60
                    εcu2 = 2.9
                    ε2 = 1.9
                Case 70
                    εcu2 = 2.7
                    ε2 = 2.0
                Case 80
                    εcu2 = 2.6
                    ε2 = 2.2
                Case 90
                    εcu2 = 2.6
                    ε2 = 2.3
                Case Else
                    MessageBox.Show("Calcul arrêté." + Environment.NewLine + " Fck béton incorrectement renseigné",
             "Module Calcul_Flexion_Simple_ELU_Rect", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
            End Select

        Else
            'Béton de résistance inférieure ou égale à 50 MPa
            ηfck = 1
            ' For grades up to 50 MPa the block is 0.8 deep at full strength, with εcu2 = 3.5 and
            ' ε2 = 1.75 per mille.
            lamda = 0.8
            εcu2 = 3.5
            ε2 = 1.75
        End If

        ' Zc is the effective depth from the top fibre to the bottom steel centroid.
        Zc = (h - Cinf)
        ' fcd here excludes ηfck; each use below multiplies by ηfck explicitly.
        fcd = fck / γc


        ' Kudu is the ratio of ultimate to yield stress and εudu the strain at maximum load in per
        ' mille; the design limit εyds is 90 % of it, so class B gives 0.9 × 50 = 45.
        Select Case Classe
            Case 1
                'classe de ductilité à A à 2.5 % de déformation sous charge maxi
                Kudu = 1.05
                εudu = 25
            Case 2
                'classe de ductilité à B de 2.5 à 5 % de déformation sous charge maxi
                Kudu = 1.08
                εudu = 50
            Case 3
                'classe de ductilité à C > 5 % de déformation sous charge maxi
                Kudu = 1.15
                εudu = 75
        End Select
        εyds = εudu * 0.9


        εyd = fyd / Es
        εyd *= 1000
        ' contrainte de l'acier pour la déformation εyds sur la branche supérieure inclinée
        σud = fyd + fyd * (Kudu - 1) * (εyds - εyd) / (εudu - εyd)


        ' ky is the relative neutral axis depth when concrete reaches εcu2 and steel reaches εyds
        ' together: 3.5 / 48.5 = 0.0722 for class B. σud, the inclined-branch stress at εyds, with
        ' fyd = 434.78 and Es = 200000 (εyd = 2.174) is 434.78 + 434.78 × 0.08 × 42.83 / 47.83 ≈
        ' 465.9 MPa.
        ky = (εcu2 / (εcu2 + εyds))
        ' ry is the reduced moment at that boundary: 0.8 × 0.0722 × (1 - 0.4 × 0.0722) ≈ 0.0561.
        ' Below it the steel strain governs, above it the concrete strain.
        ry = lamda * ky * (1 - lamda / 2 * ky)


        ' Mtu is the moment of the whole flange at η·fcd about the bottom steel, with lever arm Zc
        ' - hT/2. Example: bT = 1.0, hT = 0.15, η·fcd = 16.67 and Zc = 0.55 give 1.0 × 0.15 ×
        ' 16.67 × 0.475 ≈ 1.188 MN.m.
        MtuLimELU = bT * hT * ηfck * fcd * (Zc - hT / 2)
        ' When the flange alone exceeds Mu, the compressed zone stays inside the flange, so the
        ' full flange width acts as a rectangular section.
        If MtuLimELU > Mu Then

            rtf.WriteStartGroup()
            rtf.NewLine()
            rtf.WriteString("Moment repris par la table = Mtu (= " + (MtuLimELU * 1000).ToString("#,##0.00") + "KN.m) >" _
             & " Moment sollicitant = Mu (= " + (Mu * 1000).ToString("#,##0.00") + "KN.m) ")
            rtf.NewLine()
            rtf.WriteString("Calcul similaire à une section rectangulaire de largeur d'âme égale à la largeur de la table")
            rtf.NewLine()
            rtf.WriteEndGroup()


            ' Ku is the reduced moment Mu / (bT · Zc² · η·fcd).
            Ku = Mu / (bT * (Zc ^ 2) * ηfck * fcd)
            If Ku < ry Then
                α = (1 - (1 - 2 * Ku) ^ 0.5) / lamda
                ' α comes from the block equilibrium α = (1 - √(1 - 2Ku)) / lamda: Ku = 0.04 gives
                ' α = 0.0408 / 0.8 = 0.0510 and Zu = Zc × (1 - 0.8 × 0.0510 / 2) ≈ 0.980 Zc.
                Zu = Zc * (1 - lamda * α / 2)
                ' The steel sits at εyds on the inclined branch, so Ainf uses σud instead of fyd.
                Ainf = Mu / (Zu * σud)
                ' hi is the top concrete strain of a linear profile pivoting on εyds: α = 0.0510
                ' gives 45 × 0.0510 / 0.949 ≈ 2.42 per mille, above ε2 = 1.75, so the concrete
                ' stress is η·fcd.
                hi = εyds * α / (1 - α)
                If hi < ε2 Then
                    σsi = ηfck * fcd * hi / ε2
                    Tableau_Flexion_Simple_ELU(Zc, Ku, ry, α, Zu, Ainf, AinfC, Asup, hi, εyds, εyd,
                    εyds, fyd, σud, σsi, rtf, ηfck * fcd, 0, 0, ε2)
                Else
                    σsi = ηfck * fcd
                    Tableau_Flexion_Simple_ELU(Zc, Ku, ry, α, Zu, Ainf, AinfC, Asup, hi, εyds, εyd,
                    εyds, fyd, σud, σsi, rtf, 0, 0, 0, 0)
                End If


            Else
                α = (1 - (1 - 2 * Ku) ^ 0.5) / lamda
                Zu = Zc * (1 - lamda * α / 2)
                ' Concrete at εcu2 governs; Ainf uses the plateau stress fyd, while AinfC below
                ' uses the inclined-branch stress at the actual steel strain.
                Ainf = Mu / (Zu * fyd)
                εi = εcu2 * (1 - α) / α
                ' εi is the steel strain of the profile pivoting on εcu2: α = 0.2 gives 3.5 × 0.8
                ' / 0.2 = 14 per mille.
                If εi > εyds Then
                    ' Beyond εyds no inclined-branch area is computed, and AinfC carries -1000
                    ' into the table routine instead.
                    AinfC = -1000
                    Tableau_Flexion_Simple_ELU(Zc, Ku, ry, α, Zu, Ainf, AinfC, Asup, εcu2, εi, εyd, εyds, fyd, σsIncl, ηfck * fcd, rtf, 0, 0, 0, 0)

                Else

                    σsIncl = fyd + fyd * (Kudu - 1) * (εi - εyd) / (εudu - εyd)

                    ' AinfC is the area needed when the steel works at σsIncl, read on the
                    ' inclined branch at εi.
                    AinfC = Mu / (Zu * σsIncl)
                    Tableau_Flexion_Simple_ELU(Zc, Ku, ry, α, Zu, Ainf, AinfC, Asup, εcu2, εi, εyd, εyds, fyd, σsIncl, ηfck * fcd, rtf, 0, 0, 0, 0)
                End If
            End If
        Else
            ' The overhangs take the flange moment in proportion to their width: with b = 0.3 the
            ' example gives 1.188 × 0.7 ≈ 0.831 MN.m, and the web is designed for Mu minus that.
            Mur = MtuLimELU * (bT - b) / bT
            MuCalcul = Mu - Mur
            rtf.WriteStartGroup()
            rtf.NewLine()
            rtf.WriteString("Moment repris par la table = Mtu (= " + (MtuLimELU * 1000).ToString("#,##0.00") + "KN.m) <" _
             & " Moment sollicitant = Mu (= " + (Mu * 1000).ToString("#,##0.00") + "KN.m) ")
            rtf.NewLine()
            rtf.WriteEndGroup()
            ' The web is then treated as a rectangle of width b carrying MuCalcul.
            Ku = MuCalcul / (b * (Zc ^ 2) * ηfck * fcd)
            If Ku < ry Then
                α = (1 - (1 - 2 * Ku) ^ 0.5) / lamda
                Zu = Zc * (1 - lamda * α / 2)
                Ainf = MuCalcul / (Zu * σud)
                σs = σud
                εi = εyds
                ' Same strain reasoning as the flange-only case; σs and εi are kept for the
                ' overhang steel term and the table.
                hi = εyds * α / (1 - α)
                If hi < ε2 Then
                    σsi = ηfck * fcd * hi / ε2
                Else
                    σsi = ηfck * fcd
                End If


            Else
                α = (1 - Math.Max(0, 1 - 2 * Ku) ^ 0.5) / lamda
                ' Math.Max on the line above keeps the root real when Ku exceeds 0.5: α becomes 1
                ' / lamda = 1.25 and εi = 3.5 × (-0.25) / 1.25 = -0.7, which falls into the stop
                ' branch below.
                Zu = Zc * (1 - lamda * α / 2)
                εi = εcu2 * (1 - α) / α
                ' With the concrete at its ultimate strain, the top strain reported is εcu2
                ' itself.
                hi = εcu2

                ' A steel strain below yield means compression steel would be needed. The run
                ' stops with Ainf still 0, and the caller then writes no report.
                If εi < εyd Then
                    MessageBox.Show("Calcul arrêté." + Environment.NewLine + "Nécessité d'acier comprimé dans la table de compression - Poutre mal dimensionnée",
             "Module Calcul_Flexion_Simple_ELU_Te", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return

                ElseIf εi <= εyds Then
                    σsIncl = fyd + fyd * (Kudu - 1) * (εi - εyd) / (εudu - εyd)
                    ' Between yield and εyds the steel stress rises linearly with strain along the
                    ' inclined branch.
                    Ainf = MuCalcul / (Zu * σsIncl)
                    σs = σsIncl
                Else
                    ' Past εyds the stress stays at the plateau value fyd.
                    Ainf = MuCalcul / (Zu * fyd)
                    σs = fyd
                End If

            End If

            ' Adds the steel that balances the overhang compression force (bT - b) · hT · η·fcd at
            ' stress σs; the example gives 0.7 × 0.15 × 16.67 / 434.78 ≈ 0.00403 m², about 40.3
            ' cm².
            Ainf = Ainf + (bT - b) * hT * ηfck * fcd / σs
            Tableau_Flexion_Simple_ELU(Zc, Ku, ry, α, Zu, Ainf, AinfC, Asup, hi, εi, εyd, εyds, fyd, σs, ηfck * fcd, rtf, 0, 0, 0, 0)
        End If

        ' The rotation check uses the α of whichever branch ran; the limit is 0.45 for fck up to
        ' 50 and 0.35 above.
        rtf.WriteStartGroup()
        rtf.NewLine()
        rtf.WriteString("Vérification de la capacité de rotation en analyse plastique (EN1992-1-1 §5.6.3(2)): ")
        rtf.NewLine()
        rtf.WriteString("α = " + α.ToString("#0.000"))
        If fck > 50 Then
            If α <= 0.35 Then
                rtf.WriteString(" <= 0.35 - Formation de la rotule plastique satisfaisante")
                rtf.NewLine()
            Else
                rtf.WriteString(" > 0.35 - Formation de la rotule plastique NON satisfaisante")
                rtf.NewLine()
            End If
        Else
            If α <= 0.45 Then
                rtf.WriteString(" <= 0.45 - Formation de la rotule plastique satisfaisante")
                rtf.NewLine()
            Else
                rtf.WriteString(" > 0.45 - Formation de la rotule plastique NON satisfaisante")
                rtf.NewLine()
            End If
        End If
        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Computes service stresses of a cracked T-section with steel homogenised by n. It finds the
    ''' neutral axis depth x, then the cracked inertia Ishr about it, then linear-elastic stresses
    ''' under Ms; x and Ishr also return by reference for the caller's table.
    ''' </summary>
    Private Sub Calcul_Contrainte_Flexion_Simple_Te(ByVal bw As Double, ByVal bt As Double, ByVal Asup As Double,
              ByVal Ainf As Double, ByVal Ms As Double, ByVal Csup As Double, ByVal Cinf As Double,
              ByVal h As Double, ByVal ht As Double, ByRef x As Double, ByRef Ishr As Double,
              ByRef σc As Double, ByRef σsInf As Double, ByRef σsSup As Double)

        ' Sous programme de calcul de la contrainte de compression dans le béton et l'acier dans le cas
        ' d"une section d'acier inf et sup en flexion simple.
        ' Section en Té
        ' s'il n'y a pas de section d'armature en partie haute alors il faut saisir 0 pour Asup


        ' hypothèse = contrainte de traction ou de compression < limite élastique (déformation élastique)

        Dim Delta As Double
        Dim Aa As Double
        Dim Ba As Double
        Dim Ca As Double
        ' n is the steel-to-concrete modular ratio, fixed at 15.
        Dim n As Integer
        Dim Zc As Double
        Dim Zs As Double
        Dim S As Double

        'coefficient d'équivalence du béton
        n = 15

        Zc = h - Cinf
        ' Zs is the depth of the top steel from the top fibre, and Zc that of the bottom steel.
        Zs = Csup
        ' S is the first moment of the homogenised section about a trial axis at the flange
        ' underside (x = ht); S <= 0 means the compression side is too small there, so the neutral
        ' axis lies in the web.
        S = bw * ht ^ 2 / 2 + ht * ((bt - bw) * ht + n * (Asup + Ainf)) _
        - ((bt - bw) * ht ^ 2 / 2 + n * Asup * Zs + n * Ainf * Zc)
        If S <= 0 Then

            ' Neutral axis in the web: (bw/2)x² + Ca·x + Aa = 0, with the overhangs as a fixed
            ' area; the positive root divides by 2·Ba = bw.
            Ba = bw / 2
            Ca = (bt - bw) * ht + n * (Ainf + Asup)
            Aa = (bt - bw) * ht ^ 2 / 2 + n * Asup * Zs + n * Ainf * Zc
            Aa = -Aa
            Delta = Ca ^ 2 - 4 * Ba * Aa
            x = (-Ca + Delta ^ 0.5) / bw

            ' Inertia of full width bt down to x, minus the overhang strip between ht and x that
            ' is not concrete, plus both homogenised steels.
            Ishr = bt * x ^ 3 / 3 - (bt - bw) * (x - ht) ^ 3 / 3 + _
            n * Asup * (x - Zs) ^ 2 + n * Ainf * (Zc - x) ^ 2
        Else

            ' Neutral axis in the flange: a rectangle of width bt gives (bt/2)x² + n(Ainf + Asup)x
            ' - n(Ainf·Zc + Asup·Zs) = 0, with the root divided by bt.
            Delta = (n * (Ainf + Asup)) ^ 2 - 4 * (bt / 2) * (-n * (Ainf * Zc + Asup * Zs))
            x = (-n * (Ainf + Asup) + Delta ^ 0.5) / bt

            ' The stresses that follow are Ms times distance from the axis over Ishr, multiplied
            ' by n for steel; σsSup is set to 0 when Asup is below 1e-9 m².
            Ishr = bt * x ^ 3 / 3 + _
            n * Asup * (x - Zs) ^ 2 + n * Ainf * (Zc - x) ^ 2

        End If

        'Contraintes en situation de service : en ELS
        'pour le béton
        σc = Ms * x / Ishr
        'Pour l'acier inférieur

        σsInf = n * Ms * (Zc - x) / Ishr

        '' Si section d'acier en partie supérieure


        If Asup > 0.000000001 Then
            'pour l'acier sup
            σsSup = n * Ms * (x - Zs) / Ishr
        Else
            σsSup = 0

        End If


    End Sub

End Module
