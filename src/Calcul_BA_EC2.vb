Imports To_Rtf

Partial Module Calcul_BA_EC2

    Public Sub Flexion_Simple_Rectangulaire_ELU(ByVal fck As Integer, ByVal fyk As Integer, ByVal Situation As Integer, ByVal Classe As Integer, _
                                                ByVal bw As Double, ByVal h As Double, ByVal Csup As Double, ByVal Cinf As Double, _
                                                ByVal Mu As Double, ByVal Ms As Double, ByVal VerifELS As Boolean, _
                                                ByVal Asup_ELS As Double, ByVal Ainf_ELS As Double, _
                                                ByRef Asup As Double, ByRef Ainf As Double, ByRef σc As Double, ByRef σsSup As Double, ByRef σsInf As Double, _
                                                ByRef note_de_calcul As String, ByRef Editeur As Integer, ByRef msgResult As String)

        ' ----------------------------------------------------------
        ' - charge la caluculette en flexion simple : dimensionnement
        ' ----------------------------------------------------------

        Dim configOK As Boolean = True 'variable permettant de vérifier que le fichier de config a bien été lu

        Dim Auteur As String = String.Empty 'auteur
        Dim Chantier As String = String.Empty 'chantier

        'Initialisation des variables servant lors de la lecture de fichier de config
        Dim NameFileConfig, msgErreur As String
        msgErreur = String.Empty
        Dim γc_fond, γc_acc, Alpha_cc, Es, γs_fond, γs_acc, k_ClasseA, k_ClasseB, k_ClasseC, _
            Epsi_uk_A, Epsi_uk_B, Epsi_uk_C As Double
        Dim Param_Int As Integer
        Try
            'Lecture du fichier de config .ini
            NameFileConfig = System.IO.Directory.GetCurrentDirectory.ToString & "\" & "cfg_CalculetteBA.ini"
            ' The config file is looked up in the process working directory, which is not
            ' necessarily the executable's folder.
            Call Lecture_Fichier_Cfg_ini(NameFileConfig, Chantier, Auteur, Param_Int, Param_Int, msgErreur, _
                                         msgResult, msgErreur, Editeur, γc_fond, γc_acc, Alpha_cc, 0, Es, _
                                         γs_fond, γs_acc, k_ClasseA, k_ClasseB, k_ClasseC, Epsi_uk_A, _
                                         Epsi_uk_B, Epsi_uk_C, 0, 0, 0, 0, 0, 0, configOK)


            ' A failed config read ends here with no report written and no ByRef results set.
            If configOK = False Then Exit Sub
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Erreur lors de la lecture du fichier de configuration: " & Environment.NewLine & _
                                                  ex.Message & Environment.NewLine & ex.StackTrace, "Module calcul flexion simple", _
                                                  System.Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error, _
                                                  Windows.Forms.MessageBoxDefaultButton.Button1)
            Exit Sub

        End Try

        'Création du rapport g_NoteCalcul via la librairie RtfWriter
        'cf : http://www.codeproject.com/Articles/35986/RtfTextWriter-and-RtfAnsiTextWriter
        Dim stringWriter As New System.IO.StringWriter()
        Dim rtfWriter As RtfAnsiTextWriter = New RtfAnsiTextWriter _
        (stringWriter, New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))

        'Rédaction dans le rapport de g_NoteCalcul 
        rtfWriter.NewParagraph(RtfAnsiTextWriter.Align.Center)
        rtfWriter.Bold = True
        rtfWriter.FontSize = 18
        rtfWriter.Underline = True
        rtfWriter.WriteString("Dimensionnement armatures de flexion section rectangulaire")
        rtfWriter.NewLine()
        rtfWriter.Bold = False
        rtfWriter.FontSize = 10
        rtfWriter.Underline = False
        rtfWriter.NewParagraph(RtfAnsiTextWriter.Align.Left)

        Dim currentDate As New DateTime
        currentDate = DateTime.Now
        rtfWriter.WriteString("Note de calcul du ")
        rtfWriter.WriteString(currentDate.ToString("dddd d MMMM yyyy à HH:mm:ss"))
        rtfWriter.NewLine()
        rtfWriter.WriteString("Rédacteur : " & Auteur)
        rtfWriter.NewLine()
        rtfWriter.WriteString("Chantier : " & Chantier)
        rtfWriter.NewLine()
        rtfWriter.WriteString("Logiciel : Calculette Béton Armé version " & My.Application.Info.Version.ToString & _
                              "   2014 - " & DateTime.Now.Year.ToString)
        rtfWriter.NewLine()
        rtfWriter.NewLine()
        rtfWriter.FontSize = 12
        rtfWriter.Bold = True
        rtfWriter.Underline = True
        rtfWriter.WriteString("1 - Rappel des hypothèses")
        rtfWriter.Bold = False
        rtfWriter.FontSize = 10
        rtfWriter.Underline = False
        rtfWriter.NewLine()
        rtfWriter.NewLine()
        rtfWriter.WriteString("Code de calculs: NF EN 1992-1-1 octobre 2005 et AN mars 2007")
        rtfWriter.NewLine()
        'Caractéristiques matériaux
        Dim Fcd, fyd As Double 'Résistances à utiliser dans les calculs
        Dim γs, γc As Double 'coefficients de sécurité pour le béton et l'acier
        ' Situation must be 1 or 2. Any other value leaves γs and γc at 0, so fyd and Fcd divide
        ' by zero and become Infinity.
        Select Case Situation
            Case 1
                γs = γs_fond 'L'ELU fondamental
                γc = γc_fond
            Case 2
                γs = γs_acc 'L'ELU accidentel
                γc = γc_acc
        End Select
        rtfWriter.WriteString("Béton:")
        rtfWriter.NewLine()
        rtfWriter.WriteString(" - fck :" & fck.ToString & " MPa.")
        rtfWriter.NewLine()
        rtfWriter.WriteString(" - γc :" & γc.ToString)
        rtfWriter.NewLine()

        Dim η_c As Double 'coefficient de réduction de la résistance en compression du béton
        ' Strength reduction above C50. Example: fck 60 gives 1 − 10/200 = 0.95.
        If fck > 50 Then
            η_c = 1 - ((fck - 50) / 200)
        Else
            η_c = 1
        End If

        Fcd = (η_c * fck) / γc
        rtfWriter.WriteString(" -  η.fcd :" & Fcd.ToString("#0.00") & " MPa.")
        rtfWriter.NewLine()
        rtfWriter.NewLine()

        rtfWriter.WriteString("Acier:")
        rtfWriter.NewLine()
        Dim k, Epsi_uk As Double
        ' Classe must be 1 to 3. Otherwise k and Epsi_uk stay 0 and no steel class line is
        ' written.
        Select Case Classe
            Case 1
                ' Configured strains are fractions, shown ×100 as a percentage; for example 0.025
                ' shows as 2.50 %. They are not the per-mille values used in the ELU routine.
                rtfWriter.WriteString(" - Classe A - k = " & k_ClasseA.ToString("#0.00") & " - εuk = " & (Epsi_uk_A * 100).ToString("#0.00") & " %")
                rtfWriter.NewLine()
                k = k_ClasseA
                Epsi_uk = Epsi_uk_A
            Case 2
                rtfWriter.WriteString(" - Classe B - k = " & k_ClasseB.ToString("#0.00") & " - εuk = " & (Epsi_uk_B * 100).ToString("#0.00") & " %")
                rtfWriter.NewLine()
                k = k_ClasseB
                Epsi_uk = Epsi_uk_B
            Case 3
                rtfWriter.WriteString(" - Classe C - k = " & k_ClasseC.ToString("#0.00") & " - εuk = " & (Epsi_uk_C * 100).ToString("#0.00") & " %")
                rtfWriter.NewLine()
                k = k_ClasseC
                Epsi_uk = Epsi_uk_C
        End Select
        rtfWriter.WriteString(" - fyk :" & fyk.ToString & " MPa.")
        rtfWriter.NewLine()
        rtfWriter.WriteString(" - γs :" & γs.ToString("#.00"))
        rtfWriter.NewLine()
        fyd = fyk / γs
        rtfWriter.WriteString(" - fyd :" & fyd.ToString("#0.0") & " MPa.")
        rtfWriter.NewLine()
        rtfWriter.NewLine()

        'Coffrage 
        rtfWriter.WriteString("Coffrage:")
        rtfWriter.NewLine()
        rtfWriter.WriteString(" - hauteur section       h: " & (h * 100).ToString("#,##0.0") & " cm.")
        rtfWriter.NewLine()
        rtfWriter.WriteString(" - largeur section      bw: " & (bw * 100).ToString("#,##0.0") & " cm.")
        rtfWriter.NewLine()
        rtfWriter.WriteString(" - distance cdg acier sup./arête sup. Csup: " & (Csup * 100).ToString("#,##0.0") & " cm.")
        rtfWriter.NewLine()
        rtfWriter.WriteString(" - distance cdg acier inf./arête inf. Cinf: " & (Cinf * 100).ToString("#,##0.0") & " cm.")
        rtfWriter.NewLine()
        rtfWriter.NewLine()

        'Sollicitations 
        rtfWriter.WriteString("Sollicitations:")
        rtfWriter.NewLine()
        Select Case Situation ' - 1 : ELU et 2 : ELA
            Case 1
                rtfWriter.WriteString("  - Etat Limite Ultime:")
                rtfWriter.NewLine()
            Case 2
                rtfWriter.WriteString("  - Etat Limite Accidentel:")
                rtfWriter.NewLine()
        End Select
        ' Mu and Ms are in MN.m (×1000 gives kN.m), lengths in m and sections in m², which keeps
        ' stresses in MPa.
        rtfWriter.WriteString("     - Moment de flexion  Mu: " & (Mu * 1000).ToString("#,##0.0") & " KN.m.")
        rtfWriter.NewLine()
        rtfWriter.WriteString("  - Etat Limite de Service:")
        rtfWriter.NewLine()
        rtfWriter.WriteString("     - Moment de flexion  Ms: " & (Ms * 1000).ToString("#,##0.0") & " KN.m.")
        rtfWriter.NewLine()
        If VerifELS Then
            rtfWriter.WriteString("     - section d'acier supérieur  A sup: " & (Asup_ELS * 10000).ToString("#,##0.00") & " cm².")
            rtfWriter.NewLine()
            rtfWriter.WriteString("     - section d'acier inférieur  A inf: " & (Ainf_ELS * 10000).ToString("#,##0.00") & " cm²")
            rtfWriter.NewLine()
        End If
        rtfWriter.NewLine()

        'Calcul  
        rtfWriter.FontSize = 12
        rtfWriter.Bold = True
        rtfWriter.Underline = True
        rtfWriter.WriteString("2 - Calcul")
        rtfWriter.Bold = False
        rtfWriter.FontSize = 10
        rtfWriter.Underline = False
        rtfWriter.NewLine()
        rtfWriter.NewLine()

        Dim AinfC As Double 'section d'acier inférieure complémentaire

        'Dimensionnement Ferraillages ELU
        If Mu > 0.000001 Then
            rtfWriter.Underline = True
            rtfWriter.WriteString("2 - 1  Détermination des sections d'acier à l'ELU")
            rtfWriter.Underline = False
            rtfWriter.NewLine()
            rtfWriter.NewLine()
            rtfWriter.WriteString("Les calculs sont réalisés avec les modélisations suivantes:")
            rtfWriter.NewLine()
            rtfWriter.WriteString("  - Diagramme simplifié rectangulaire des contraintes de compression du béton suivant art. 3.1.7(3) - figure 3.5")
            rtfWriter.NewLine()
            rtfWriter.WriteString("  - Diagramme élasto-plastique parfait pour l'acier suivant art. 3.2.7(2) avec prise en compte éventuelle d'une branche supérieure inclinée suivant valeur  de la déformation de l'acier (voir tableau calcul ci-dessous).")
            rtfWriter.NewLine()
            rtfWriter.NewLine()
            rtfWriter.WriteString("Les résultats du calcul sont regroupés dans le tableau ci-après.")
            rtfWriter.NewLine()

            Call Calcul_Flexion_Simple_ELU_Rect(fck, γc, fyd, bw, h, Csup, Cinf, Es, Classe, Mu, Ms, Ainf, AinfC, Asup, rtfWriter)

        End If

        'On vérifie les contraintes à l'ELS si Ms est renseigné (!=0)
        If Ms > 0.000001 Then

            If VerifELS Then


                'Déclaration des variables
                Dim σst, Xg As Double

                Call Calcul_Contrainte_Flexion_Simple(bw, Asup_ELS, Ainf_ELS, Ms, Csup, Cinf, h, Xg, _
                                                      σst, σc, σsInf, σsSup)


                Dim Numero_paragraphe As String

                ' Section numbering follows whether the ELU section 2 - 1 was written.
                If Mu > 0.000001 Then
                    Numero_paragraphe = "2 - 2"
                Else
                    Numero_paragraphe = "2 - 1"
                End If

                'début retranscription note de calcul
                rtfWriter.WriteStartGroup()
                rtfWriter.Underline = True
                rtfWriter.WriteString(Numero_paragraphe & "  Détermination des contraintes sur le béton et l'acier à l'ELS")
                rtfWriter.Underline = False
                rtfWriter.NewLine()
                rtfWriter.NewLine()
                rtfWriter.WriteEndGroup()

                'Ecriture dans le tabbleau note de calcul
                Call Tableau_Flexion_Simple_ELS(fck, fyk, Asup_ELS, Xg, σst, σc, σsInf, σsSup, rtfWriter)


            Else
                ' Without VerifELS, service stresses use the ELU sections, so a valid Mu is
                ' required.
                If Mu < 0.000001 Then
                    System.Windows.Forms.MessageBox.Show("Calcul ELS non effectué." & Environment.NewLine & _
                                                         " Valeur Mu incorrectement renseigné", "Module Flexion_Simple_Rectangulaire_ELU", _
                                                         System.Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
                Else

                    Dim Ainf1 As Double
                    ' Prefer the hardened-branch section AinfC only when it was actually computed
                    ' (positive) and smaller. This excludes both the 0 default and the −1000 flag.
                    If Ainf > AinfC And AinfC > 0.00001 Then
                        Ainf1 = AinfC
                    Else
                        Ainf1 = Ainf
                    End If


                    'si pas de calcul ELU, on calcule les contraintes ELS avec les sections d'aciers de ELU (Asup et Ainf)
                    'Déclaration des variables
                    Dim σst, Xg As Double

                    Call Calcul_Contrainte_Flexion_Simple(bw, Asup, Ainf1, Ms, Csup, Cinf, h, Xg, _
                                                          σst, σc, σsInf, σsSup)

                    'début retranscription note de calcul
                    rtfWriter.WriteStartGroup()
                    rtfWriter.NewLine()
                    rtfWriter.Underline = True
                    rtfWriter.WriteString("2 - 2  Détermination des contraintes sur le béton et l'acier à l'ELS")
                    rtfWriter.Underline = False
                    rtfWriter.NewLine()
                    rtfWriter.NewLine()
                    rtfWriter.WriteEndGroup()

                    'Ecriture dans le tabbleau note de calcul
                    Call Tableau_Flexion_Simple_ELS(fck, fyk, Asup, Xg, σst, σc, σsInf, σsSup, rtfWriter)
                End If
            End If
        End If

        'Vérification du ferraillage minimum si nécessaire
        If Ainf > AinfC And AinfC > 0.00001 Then Ainf = AinfC

        'Génération du fichier de sortie (note de calul)
        Dim fileContent As String 'note de calcul
        ' The file name is built from the current time, formatted by Mise_en_Forme.
        note_de_calcul = "Ndc_BA_" & Mise_en_Forme(DateTime.Now) & ".rtf"

        'Output the code to the StringWriter.
        rtfWriter.Generate()
        fileContent = stringWriter.ToString()
        ' msgResult is used as the report folder. Errors from writing the file are not caught in
        ' this routine.
        System.IO.File.WriteAllText(msgResult & "\" & note_de_calcul, fileContent)

    End Sub

    Private Sub Calcul_Flexion_Simple_ELU_Rect(ByVal fck As Double, ByVal γc As Double, ByVal fyd As Double, ByVal b As Double, ByVal h As Double, _
                                               ByVal Csup As Double, ByVal Cinf As Double, ByVal Es As Double, _
                                               ByVal Classe As Integer, ByVal Mu As Double, ByVal Ms As Double, _
                                               ByRef Ainf As Double, ByRef AinfC As Double, ByRef Asup As Double, ByRef rtf As RtfAnsiTextWriter)
        ' These zeros are what the caller receives on the early exit. AinfC is not reset and keeps
        ' the caller's value.
        Asup = 0 'valeur retournée en cas d'erreur
        Ainf = 0 'valeur retournée en cas d'erreur
        Dim alp_f, Beta_f, eta As Double 'caractéristiques du béton sous charge de longe durée d'application
        Dim Epsi_cu1, Epsi_c2 As Double
        Dim Epsi_c3 As Double
        Dim ecart_h_d, Fcd, ucr, Epsi_uk As Double

        'définition des caractéristiques béton
        If fck > 50 Then
            alp_f = 1 - (fck - 50) / 200
            Beta_f = 0.8 - (fck - 50) / 400
            Epsi_c3 = (1.4 + 23.4 * ((90 - fck) / 100) ^ 4)
            ' Above 50 MPa, fck must be exactly 55, 60, 70, 80 or 90. Any other value shows a
            ' message and exits with Asup = Ainf = 0, writing neither the ELU table nor the
            ' rotation check.
            Select Case fck
                Case 55
                    Epsi_cu1 = 3.1
                    Epsi_c2 = 1.8
                Case 60
                    Epsi_cu1 = 2.9
                    Epsi_c2 = 1.9
                Case 70
                    Epsi_cu1 = 2.7
                    Epsi_c2 = 2 'donnée illisible donc valeur choisie par dévaut
                Case 80
                    Epsi_cu1 = 2.6
                    Epsi_c2 = 2.2
                Case 90
                    Epsi_cu1 = 2.6
                    Epsi_c2 = 2.3
                Case Else
                    System.Windows.Forms.MessageBox.Show("Calcul arrêté." & Environment.NewLine & _
                                                         " Fck béton incorrectement renseigné", "Module Calcul_Flexion_Simple_ELU_Rect", _
                                                         System.Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    Exit Sub
            End Select
        Else
            alp_f = 1
            Beta_f = 0.8
            Epsi_c3 = 2
            Epsi_cu1 = 3.5
            Epsi_c2 = 1.75
        End If

        ' Effective depth d, measured to the bottom steel.
        ecart_h_d = h - Cinf 'on utilise le bras de levier par rapport aux aciers inférieurs
        ' The η reduction enters through alp_f in mur, so Fcd here excludes it. alp_f·Fcd equals
        ' the caller's Fcd. Example: fck 60 with γc 1.5 gives 0.95·40 = 38 MPa.
        Fcd = fck / γc
        Select Case Classe
            Case 1 'Classe A - 1.05≤k<1.15 εuk≥2,5 %
                ucr = 1.05
                ' Per mille, so 25 means 2.5 %. These fixed values replace the configured Epsi_uk
                ' and k.
                Epsi_uk = 25
            Case 2 'Classe B - 1.08≤k<1.35 εuk≥5%
                ucr = 1.08
                Epsi_uk = 50
            Case 3 'Classe C - 1.15≤k<1.35 εuk≥7,5%
                ucr = 1.15
                Epsi_uk = 75
        End Select

        'Calcul du moment réduit µu
        Dim mur As Double 'moment réduit
        ' Reduced moment. Example: Mu 0.15 MN.m, b 0.30 m, d 0.45 m and Fcd 16.67 MPa give 0.15 /
        ' 1.013 ≈ 0.148.
        mur = Mu / (b * ecart_h_d ^ 2 * alp_f * Fcd)

        'Détermination des sections d'aciers
        'définition de la deformation de l'acier 
        Dim Epsilon_ud As Double
        ' Design ultimate strain εud = 0.9·εuk. Example: class A gives 22.5 ‰.
        Epsilon_ud = Epsi_uk * 0.9 'valeur ultimme de calcul

        Dim lambd_lim As Double 'valeur limite de lambda : si lambd>lambd_lim => c'est l'acier qui plastifie l'autre cas c'est le beton
        Dim epsilon_e, Sig_e As Double 'allongmenet et contrainte de l'acier à sa limite élastique

        ' Strains in this routine are in per mille. Example: fyd 434.8 MPa with Es 200000 MPa
        ' gives 2.17 ‰.
        epsilon_e = fyd / Es * 1000 'limite élastique de l'acier (valeur <0.25% en moyenne)
        ' Stress on the inclined top branch at εud, taken linearly from fyd at εe to ucr·fyd at
        ' εuk. ucr is the class minimum set above, not the configured k. Example for class B with
        ' fyd 434.8, εe 2.17, εud 45 and εuk 50: 434.8 + 434.8·0.08·42.83/47.83 ≈ 465.9 MPa.
        Sig_e = fyd + (fyd * (ucr - 1) * (Epsilon_ud - epsilon_e) / (Epsi_uk - epsilon_e)) 'valeur contrainte de calcul

        ' Relative neutral-axis depth at which concrete reaches Epsi_cu1 and the steel reaches εud
        ' together. Example: class A gives 3.5 / 26 ≈ 0.135.
        lambd_lim = Epsi_cu1 / (Epsi_cu1 + Epsilon_ud) 'valeur limite de la profondeur de l'axe neutre

        'Détermination de la position de l'axe neutre
        Dim lambd_ui, mur_ui As Double
        ' Limit reduced moment for that depth. Example: class A gives 0.8·0.135·(1 − 0.4·0.135) ≈
        ' 0.102; class B gives about 0.056.
        mur_ui = Beta_f * lambd_lim * (1 - Beta_f / 2 * lambd_lim) '#moment réduit limite
        Dim alpha As Double 'position de l'axe neutre

        Dim Z_ui As Double 'bras de levier interne à µ ultime
        ' Below the limit only bottom steel is needed, and Asup stays 0.
        If mur < mur_ui Then

            'Détermination de la section inférieure d'aciers: tout est tendu, il y a pas d'aciers comprimés
            alpha = (1 - (1 - 2 * mur) ^ 0.5) / Beta_f
            Z_ui = ecart_h_d * (1 - Beta_f * alpha / 2)
            Ainf = Mu / (Z_ui * Sig_e)

            'Vérification de la capacité de rotation en analyse plastique (EN1992-1-1 §5.6.3(2))
            lambd_ui = Epsilon_ud * alpha / (1 - alpha)
            If lambd_ui < Epsi_c2 Then
                ' Concrete strain below εc2, so the block stress is scaled down linearly.
                eta = alp_f * Fcd * lambd_ui / Epsi_c2
                Call Tableau_Flexion_Simple_ELU(ecart_h_d, mur, mur_ui, alpha, Z_ui, Ainf, AinfC, Asup, lambd_ui, Epsilon_ud, epsilon_e, Epsilon_ud, fyd, Sig_e, eta, rtf, _
                                                alp_f * Fcd, 0, 0, Epsi_c2)
            Else
                eta = alp_f * Fcd
                Call Tableau_Flexion_Simple_ELU(ecart_h_d, mur, mur_ui, alpha, Z_ui, Ainf, AinfC, Asup, lambd_ui, Epsilon_ud, epsilon_e, Epsilon_ud, fyd, Sig_e, eta, rtf, _
                                                0, 0, 0, 0)

            End If

        Else
            'il faut positionner des aciers comprimés

            alpha = (1 - Math.Max(0, 1 - 2 * mur) ^ 0.5) / Beta_f
            Z_ui = ecart_h_d * (1 - Beta_f * alpha / 2)
            ' Unlike the branch above, this uses fyd rather than the inclined-branch stress.
            Ainf = Mu / (Z_ui * fyd)

            Dim Epsi_s2 As Double 'Allongement de l'acier supérieur posé d'office : # allongement pour compression simple de l'acier
            ' Tension steel strain when the top fibre reaches Epsi_cu1. Example: α = 0.5 gives 3.5
            ' ‰.
            Epsi_s2 = Epsi_cu1 * (1 - alpha) / alpha

            Dim Ecart_alpha As Double
            Dim Sig_s As Double 'contrainte de calcul de l'acier tendu
            ' The tension steel has not yielded. The neutral axis is moved to the balance point
            ' where it just yields, and compression steel takes the excess moment.
            If Epsi_s2 < epsilon_e Then
                'Détermination des Section dacier en compression et en traction

                'Détermination de la section d'acier supérieure
                '1 - recalcul de la position de l'axe neutre
                alpha = Epsi_cu1 / (Epsi_cu1 + epsilon_e)
                'recalcul du deformation de l'acier supérieur posé d'office
                Ecart_alpha = Csup / (h - Cinf)

                Dim Epsi_sup As Double
                Epsi_sup = Epsi_cu1 * (alpha - Ecart_alpha) / alpha

                Dim Sig_u As Double
                If Epsi_sup > epsilon_e Then
                    Sig_u = fyd + (fyd * (ucr - 1) * (Epsi_sup - epsilon_e) / (Epsi_uk - epsilon_e)) 'valeur contrainte de calcul
                Else
                    Sig_u = Es * (Epsi_sup / 1000)
                End If

                ' Moment not carried by the concrete block at this α, taken by the top steel over
                ' the lever arm d − d' = h − Cinf − Csup.
                Asup = (Mu - b * ecart_h_d ^ 2 * Beta_f * alpha * (1 - 0.5 * Beta_f * alpha) * alp_f * Fcd) / ((h - Cinf - Csup) * Sig_u)

                'Détermination de la section infèrieure
                Epsi_s2 = epsilon_e
                Dim Sig_inf As Double
                Sig_inf = fyd
                ' Horizontal force equilibrium: tension steel at fyd balances the concrete block
                ' plus the top steel force.
                Ainf = (b * ecart_h_d * Beta_f * alpha * alp_f * Fcd + Asup * Sig_u) / Sig_inf

                Call Tableau_Flexion_Simple_ELU(ecart_h_d, mur, mur_ui, alpha, Z_ui, Ainf, AinfC, Asup, Epsi_cu1, Epsi_s2, epsilon_e, Epsilon_ud, fyd, _
                                                Sig_inf, alp_f * Fcd, rtf, _
                                                0, Epsi_sup, Sig_u, 0)
            Else

                If Epsi_s2 > Epsilon_ud Then

                    '- la section d'acier est tendue au-delà de l'allongement ultime de calcul
                    AinfC = -1000

                    Call Tableau_Flexion_Simple_ELU(ecart_h_d, mur, mur_ui, alpha, Z_ui, Ainf, AinfC, Asup, Epsi_cu1, Epsi_s2, epsilon_e, Epsilon_ud, fyd, Sig_s, alp_f * Fcd, rtf, 0, 0, _
                                                    0, 0)
                Else

                    Sig_s = fyd + (fyd * (ucr - 1) * (Epsi_s2 - epsilon_e) / (Epsi_uk - epsilon_e)) 'valeur contrainte de calcul
                    ' Alternative bottom section using the hardened stress Sig_s. It is never
                    ' larger than the fyd-based Ainf, and the caller takes it when it is positive
                    ' and smaller.
                    AinfC = Mu / (Z_ui * Sig_s)

                    Call Tableau_Flexion_Simple_ELU(ecart_h_d, mur, mur_ui, alpha, Z_ui, Ainf, AinfC, Asup, Epsi_cu1, Epsi_s2, epsilon_e, Epsilon_ud, fyd, Sig_s, alp_f * Fcd, rtf, 0, 0, 0, 0)

                End If

            End If
        End If


        'Retranscription dans la note de calcul: Vérification rotule plastique
        rtf.WriteStartGroup()
        rtf.NewLine()
        rtf.WriteString("Vérification de la capacité de rotation en analyse plastique (EN1992-1-1 §5.6.3(2)): ")
        rtf.NewLine()
        rtf.WriteString("α = " & alpha.ToString("#0.000"))
        ' Plastic-rotation limit on α: 0.45 up to C50, 0.35 above. In the compression-steel case α
        ' is the recomputed balance value.
        If fck > 50 Then
            If alpha <= 0.35 Then
                rtf.WriteString(" <= 0.35 - Formation de la rotule plastique satisfaisante")
                rtf.NewLine()
            Else
                rtf.WriteString(" > 0.35 - Formation de la rotule plastique NON satisfaisante")
                rtf.NewLine()
            End If
        Else
            If alpha <= 0.45 Then
                rtf.WriteString(" <= 0.45 - Formation de la rotule plastique satisfaisante")
                rtf.NewLine()
            Else
                rtf.WriteString(" > 0.45 - Formation de la rotule plastique NON satisfaisante")
                rtf.NewLine()
            End If

        End If
        rtf.WriteEndGroup()

    End Sub

End Module
