Imports To_Rtf
Imports System.IO

Partial Module Calcul_BA_EC2


    ''' <summary>
    ''' Calcul d'une section rectangulaire à l'ELU
    ''' </summary>
    ''' <param name="fck">Résistance caractéristique du béton à la compresion en Mpa</param>
    ''' <param name="fyk">limite d'élasticité de l'acier</param>
    ''' <param name="Situation">1=durable ou transitoire, 2=accidentelle</param>
    ''' <param name="Classe">classe de l'acier (1=A, 2=B, 3=C)</param>
    ''' <param name="PalierHorizontal">L'utilisateur souhaite-t-il avec un palier horizontal (TRUE) ou palier incliné en fonction de la deformation de l'acier (FALSE)</param>
    ''' <param name="ArmatSym">L'utilisateur souhaite-t-il des sections d'acier sup et inf symétrique?</param>
    ''' <param name="bw">bw largeur de la section béton en m</param>
    ''' <param name="h">h hauteur de la section béton en m</param>
    ''' <param name="Csup">distance entre arête superieure et cdg acier superieur en m</param>
    ''' <param name="Cinf">distance entre arête inferieure et cdg acier inferieur en m</param>
    ''' <param name="Poteau">Est-ce un poteau (TRUE) ou autre élément (POUTRE,DALLE...)</param>
    ''' <param name="l0">Longueur libre en m, utile seulement pour un poteau afin de déterminer l'excentricité additionnelle ea=l0/400</param>
    ''' <param name="Nu">Effort normal pondéré en MN, N>0 compression / N<0 traction</param>
    ''' <param name="Mu">Moment de flexion pondéré en MN.m</param>
    ''' <param name="TauxErreur">Taux erreur toléré sur la détermination de As par rapport à Nu par dichotomie, typiquement 0.0001 soit 0.01% d'erreur</param>
    ''' <param name="Ns">Effort normal N, N>0 compression / N<0 traction</param>
    ''' <param name="Ms">Moment de flexion en MN.m: M>0 fibre inf tendue; M<0 fibre inf comprimée</param>
    ''' <param name="VerifELS">L'utilisateur souhaite-t-il vérifier vis à vis de l'ELS</param>
    ''' <param name="Asup_ELS">Section d'acier supérieur en m²</param>
    ''' <param name="Ainf_ELS">Section d'acier inférieur en m²</param>
    ''' <param name="Asup">retour - Section d'acier de la nappe supérieure en m²</param>
    ''' <param name="Ainf">retour - Section d'acier de la nappe inférieure en m²</param>
    ''' <param name="σc">retour - Contrainte normale dans le béton</param>
    ''' <param name="σsSup">retour - Contrainte normale nappe acier supérieure</param>
    ''' <param name="σsInf">retour - Contrainte normale nappe acier inférieure</param>
    ''' <param name="note_de_calcul">retour - nom du fichier de la note de calcul</param>
    ''' <param name="Editeur">retour - 0 pour aucun affichage, 1 pour editeur interne ou par defaut, 2 pour notepad</param>
    ''' <param name="msgResult">retour - répertoire d'enregistrement de la note de calcul</param>
    ''' <remarks></remarks>
    Public Sub Flexion_Compose_Rectangulaire_ELU(ByVal fck As Integer, ByVal fyk As Integer, ByVal Situation As Integer, ByVal Classe As Integer, _
                                                 ByVal PalierHorizontal As Boolean, ByVal ArmatSym As Boolean, ByVal bw As Double, ByVal h As Double, _
                                                 ByVal Csup As Double, ByVal Cinf As Double, ByVal Poteau As Boolean, ByVal l0 As Double, _
                                                 ByVal Nu As Double, ByVal Mu As Double, ByVal TauxErreur As Double, _
                                                 ByVal Ns As Double, ByVal Ms As Double, ByVal VerifELS As Boolean, ByVal Asup_ELS As Double, ByVal Ainf_ELS As Double, _
                                                 ByRef Asup As Double, ByRef Ainf As Double, ByRef σc As Double, ByRef σsSup As Double, ByRef σsInf As Double,
                                                 ByRef note_de_calcul As String, ByRef Editeur As Integer, ByRef msgResult As String)

        Dim Init_Ok As Boolean = True

        Dim TxtAide As String = String.Empty
        Dim Redacteur As String = String.Empty
        Dim Chantier As String = String.Empty
        Dim cheminCfgCalcul As String

        Dim γs, γc As Double
        Dim γcU, γcA, CoefBeton, Es, γsU, γsA As Double
        Dim k1, k2, k3, εuk1, εuk2, εuk3 As Double
        Dim FlecheAdm As Integer

        Try
            'Chemin du fichier définissant les matériaux et les paramètres
            cheminCfgCalcul = Directory.GetCurrentDirectory.ToString & "\cfg_CalculetteBA.ini"
            ' msgResult is handed to the reader here and afterwards used as the folder the report
            ' file is written to.
            Lecture_Fichier_Cfg_ini(cheminCfgCalcul, Chantier, Redacteur, FlecheAdm, FlecheAdm, TxtAide, msgResult, TxtAide, Editeur, γcU, γcA, _
                                    CoefBeton, Nothing, Es, γsU, γsA, k1, k2, k3, εuk1, εuk2, εuk3, _
                                    Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Init_Ok)
            ' A failed read returns before any report is built or written, so the ByRef results
            ' keep their incoming values.
            If Not Init_Ok Then Return

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du fichier de configuration: " & Environment.NewLine & _
                             ex.Message & Environment.NewLine & ex.StackTrace, "Module calcul flexion composée", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        'Création de l'instance RtfAnsiTextWriter qui va servir à créer la note au format Rtf
        Dim sw As New StringWriter
        Dim rtf As New RtfAnsiTextWriter(sw, New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))

        'Début de la note de calcul 
        rtf.NewParagraph(RtfAnsiTextWriter.Align.center)
        rtf.Bold = True
        rtf.FontSize = 18
        rtf.Underline = True
        rtf.WriteString("Dimensionnement armatures de flexion section rectangulaire")
        rtf.NewLine()
        rtf.Bold = False
        rtf.FontSize = 10
        rtf.Underline = False

        rtf.NewParagraph(RtfAnsiTextWriter.Align.left)

        'Date de la note de calcul
        Dim Ladate As DateTime = Nothing 'declare la variable 
        Ladate = DateTime.Now

        rtf.WriteString("Note de calcul du ")
        ' Day and month names follow the current culture.
        rtf.WriteString(Ladate.ToString("dddd d MMMM yyyy à HH:mm:ss"))
        rtf.NewLine()
        rtf.WriteString("Rédacteur : " & Redacteur)
        rtf.NewLine()
        rtf.WriteString("Chantier : " & Chantier)
        rtf.NewLine()

        rtf.WriteString("Logiciel : Calculette Béton Armé version " & My.Application.Info.Version.ToString & "   2014 - " & DateTime.Now.Year.ToString)
        rtf.NewLine()
        rtf.NewLine()

        'Définit taille et épaisseur des textes
        rtf.FontSize = 12
        rtf.Bold = True
        rtf.Underline = True
        rtf.WriteString("1 - Rappel des hypothèses")
        rtf.Bold = False
        rtf.FontSize = 10
        rtf.Underline = False
        rtf.NewLine()
        rtf.NewLine()

        rtf.WriteString("Code de calculs: NF EN 1992-1-1 octobre 2005 et AN mars 2007")
        rtf.NewLine()

        'Affectation des valeurs en fonction de la situation étudiée
        Select Case Situation
            Case 1          'Situation durable ou transitoire

                γs = γsU
                γc = γcU

            Case 2 '  'Situation accidentelle

                γs = γsA
                γc = γcA

        End Select

        'Caractéristique du béton
        rtf.WriteString("Béton:")
        rtf.NewLine()
        rtf.WriteString(" - fck :" & fck.ToString & " MPa.")
        rtf.NewLine()
        rtf.WriteString(" - γc :" & γc.ToString)
        rtf.NewLine()

        Dim η, fcd2 As Double
        If fck > 50 Then
            η = 1 - (fck - 50) / 200
        Else
            η = 1
        End If

        ' Example: fck = 30, γc = 1.5 gives 20 MPa. This equals σc in the sizing routine.
        fcd2 = η * fck / γc
        rtf.WriteString(" -  η.fcd :" & fcd2.ToString("#0.00") & " MPa.")
        rtf.NewLine()
        rtf.NewLine()

        'Caractéristique de l'acier
        rtf.WriteString("Acier:")
        rtf.NewLine()

        Dim k, εud, fydsym As Double
        Select Case Classe
            Case 1  'Classe A
                rtf.WriteString(" - Classe A - k = " & k1.ToString("#0.00") & " - εuk = " & (εuk1 * 100).ToString("#0.00") & " %")
                rtf.NewLine()

                k = k1
                εud = εuk1

            Case 2    'Classe B 
                rtf.WriteString(" - Classe B - k = " & k2.ToString("#0.00") & " - εuk = " & (εuk2 * 100).ToString("#0.00") & " %")
                rtf.NewLine()

                k = k2
                εud = εuk2

            Case 3  'Classe C
                rtf.WriteString(" - Classe C - k = " & k3.ToString("#0.00") & " - εuk = " & (εuk3 * 100).ToString("#0.00") & " %")
                rtf.NewLine()

                k = k3
                εud = εuk3

        End Select

        rtf.WriteString(" - fyk :" & fyk.ToString & " MPa.")
        rtf.NewLine()
        rtf.WriteString(" - γs :" & γs.ToString("#.00"))
        rtf.NewLine()

        ' Example: 500 / 1.15 = 434.8 MPa.
        fydsym = fyk / γs
        rtf.WriteString(" - fyd :" & fydsym.ToString("#0.0") & " MPa.")
        rtf.NewLine()
        rtf.NewLine()

        rtf.WriteString("Coffrage:")
        rtf.NewLine()
        ' Lengths are in m; the factor 100 prints cm.
        rtf.WriteString(" - hauteur section       h: " & (h * 100).ToString("#,##0.0") & " cm.")
        rtf.NewLine()
        rtf.WriteString(" - largeur section      bw: " & (bw * 100).ToString("#,##0.0") & " cm.")
        rtf.NewLine()
        rtf.WriteString(" - distance cdg acier sup./arête sup. Csup: " & (Csup * 100).ToString("#,##0.0") & " cm.")
        rtf.NewLine()
        rtf.WriteString(" - distance cdg acier inf./arête inf. Cinf: " & (Cinf * 100).ToString("#,##0.0") & " cm.")
        rtf.NewLine()
        rtf.NewLine()

        rtf.WriteString("Sollicitations:")
        rtf.NewLine()

        'Sollicitations relatives à l'ELU
        Select Case Situation
            Case 1          'Situation durable ou transitoire

                rtf.WriteString("  - Etat Limite Ultime:")
                rtf.NewLine()

            Case 2 '  'Situation accidentelle

                rtf.WriteString("  - Etat Limite Accidentel:")
                rtf.NewLine()

        End Select
        rtf.WriteString("Rappel: N>0 = compression, N>0 = traction, M>0 fibre inférieure tendue, M<0 fibre inférieure comprimée")
        rtf.NewLine()
        ' Forces are in MN and moments in MN.m; the factor 1000 prints kN and kN.m.
        rtf.WriteString("     - Effort normal  Nu: " & (Nu * 1000).ToString("#,##0.0") & " KN")
        rtf.NewLine()
        rtf.WriteString("     - Moment de flexion  Mu: " & (Mu * 1000).ToString("#,##0.0") & " KN.m.")
        rtf.NewLine()

        'Sollicitations relatives à l'ELS
        rtf.WriteString("  - Etat Limite de Service:")
        rtf.NewLine()
        rtf.WriteString("     - Effort normal  Ns: " & (Ns * 1000).ToString("#,##0.0") & " KN")
        rtf.NewLine()
        rtf.WriteString("     - Moment de flexion  Ms: " & (Ms * 1000).ToString("#,##0.0") & " KN.m.")
        rtf.NewLine()

        If VerifELS Then
            ' Areas are in m²; the factor 10000 prints cm².
            rtf.WriteString("     - section d'acier supérieur  A sup: " & (Asup_ELS * 10000).ToString("#,##0.00") & " cm².")
            rtf.NewLine()
            rtf.WriteString("     - section d'acier inférieur  A inf: " & (Ainf_ELS * 10000).ToString("#,##0.00") & " cm²")
            rtf.NewLine()
        End If

        rtf.NewLine()
        rtf.FontSize = 12
        rtf.Bold = True
        rtf.Underline = True
        rtf.WriteString("2 - Calcul")
        rtf.Bold = False
        rtf.FontSize = 10
        rtf.Underline = False
        rtf.NewLine()
        rtf.NewLine()

        ' Sizing runs only for Mu above 1e-6 MN.m (0.001 kN.m). For zero or negative Mu the report
        ' has no section 2-1, and Asup and Ainf keep the values the caller passed.
        If Mu > 0.000001 Then

            rtf.Underline = True
            rtf.WriteString("2 - 1  Détermination des sections d'acier à l'ELU")
            rtf.Underline = False
            rtf.NewLine()
            rtf.NewLine()
            rtf.WriteString("Les calculs sont réalisés avec les modélisations suivantes:")
            rtf.NewLine()
            rtf.WriteString("  - Diagramme simplifié rectangulaire des contraintes de compression du béton suivant art. 3.1.7(3) - figure 3.5")
            rtf.NewLine()

            If PalierHorizontal Then
                rtf.WriteString("  - Diagramme élasto-plastique parfait pour l'acier suivant art. 3.2.7(2) avec branche supérieure horizontale (aucune limite de déformation imposée à l'acier).")
                rtf.NewLine()
            Else
                rtf.WriteString("  - Diagramme élasto-plastique parfait pour l'acier suivant art. 3.2.7(2) avec prise en compte de la branche supérieure inclinée suivant " & _
                                " la valeur de la déformation de l'acier (voir tableau calcul ci-dessous).")
                rtf.NewLine()
            End If
            ' A rate of 0.0001 prints as 0.01%.
            rtf.WriteString("  - Taux d'erreur maximum toléré sur la valeur Ned calculée: " & (TauxErreur * 100).ToString("#0.00") & "%.")
            rtf.NewLine()
            rtf.NewLine()
            rtf.WriteString("Les résultats du calcul sont regroupés dans le tableau ci-après.")
            rtf.NewLine()

            ' Only Cinf reaches the sizing routine. The top layer is placed at h - g = Cinf from
            ' the top edge, so Csup is printed but does not enter the result. Ainf and Asup
            ' receive the same area.
            If ArmatSym Then

                'par défaut je me suis codé un modèle d'armature symétrique (nappe sup = nappe inf.)
                Calcul_Flexion_Composee_ELU_Rect_Armat_Sym(fck, γc, fydsym, bw, h, Cinf, Poteau, l0, Es, Classe, PalierHorizontal, Nu, Mu, TauxErreur, Ainf, Asup, rtf)

            Else
                rtf.NewLine()
                rtf.WriteString("Modèle de calcul non implémenté")
                rtf.NewLine()
            End If


        End If

        ' The name uses a fresh DateTime.Now, not Ladate, so it can differ from the time printed
        ' in the header.
        note_de_calcul = "Ndc_FlexComp_" & Mise_en_Forme(DateTime.Now) & ".rtf"

        ' The document is generated before the StringWriter is read, so the finished text is what
        ' gets written.
        rtf.Generate()

        'récupère le contenu de la note dans un string
        Dim rtfContents As String = sw.ToString

        'écrit le contenu du rtf dans un fichier
        File.WriteAllText(msgResult & "\" & note_de_calcul, rtfContents)

    End Sub


    ''' <summary>
    ''' Calcul d'une section rectangulaire à l'ELU avec As1=As2 (modèle défini pour les poteaux rectangulaires)
    ''' </summary>
    ''' <param name="fck">Résistance caractéristique du béton à la compresion en Mpa</param>
    ''' <param name="γc">Coefficient partiel béton</param>
    ''' <param name="fyd">Résistance de calcul de l'acier en Mpa</param>
    ''' <param name="b"> largeur de la section béton en m</param>
    ''' <param name="h"> hauteur de la section béton en m</param>
    ''' <param name="Cinf">distance entre arête inferieure et cdg acier inferieur en m</param>
    ''' <param name="Poteau">Est-ce une section de poteau (TRUE) ou autre (POUTRE,DALLE...)</param>
    ''' <param name="l0">Longueur libre en m, utile seulement pour un poteau afin de déterminer l'excentricité additionnelle ea=l0/400</param>
    ''' <param name="Es">Module d'Young de l'acier en MPa</param>
    ''' <param name="Classe">classe de l'acier 1, 2 ,3</param>
    ''' <param name="PalierHorizontal">Palier horizontal ou incliné</param>
    ''' <param name="Nu">Effort normal pondéré en MN, N>0 compression / N<0 traction</param>
    ''' <param name="Mu">Moment de flexion pondéré en MN.m</param>
    ''' <param name="TauxErreur">Taux erreur toléré sur la détermination de As par rapport à Nu par dichotomie, typiquement 0.0001 soit 0.01% d'erreur</param>
    ''' <param name="Ainf">ByRef retour: Section d'acier en m² de la nappe inférieure</param>
    ''' <param name="AinfC">ByRef retour: Section d'acier en m² de la nappe supérieure (égale à Ainf)</param>
    ''' <param name="rtf">ByRef entrant/sortant: instance rtf </param>
    ''' <remarks></remarks>
    Private Sub Calcul_Flexion_Composee_ELU_Rect_Armat_Sym(ByVal fck As Double, ByVal γc As Double, ByVal fyd As Double, ByVal b As Double, ByVal h As Double, ByVal Cinf As Double, _
                                           ByVal Poteau As Boolean, ByVal l0 As Double, ByVal Es As Double, ByVal Classe As Integer, ByVal PalierHorizontal As Boolean, ByVal Nu As Double, _
                                           ByVal Mu As Double, ByVal TauxErreur As Double, _
                                           ByRef Ainf As Double, ByRef AinfC As Double, ByRef rtf As RtfAnsiTextWriter)

        '---------------------------------------------------------------------------
        '   Calcul section armatures avec nappe supérieure = nappe inférieure
        '---------------------------------------------------------------------------

        Dim Vrai As Boolean = True

        ' Both outputs start at 0, so every early Exit Sub below returns zero steel to the caller.
        Ainf = 0
        AinfC = 0

        Dim α, λ, η, e0, εcu2, εuk, εud, εs1U, σs1U, εs2U, σs2U, εs1, σs1, εs2, σs2, A, g, ea, σc, k As Double
        Dim MedA, MedFrontiere, Ned, NedRetenu, NedBorneMin, NedBorneMax, ErreurRetenue, xu, xuMin, xuMax, xuRetenu As Double
        Dim VerifPositionAxe As Boolean
        Dim VerifPosBornes As Boolean
        Dim CompteurIter As Integer

        ' Above 50 MPa only fck 55, 60, 70, 80 and 90 are accepted; any other value, such as 65,
        ' stops the run. Example for fck = 70: η = 1 - 20/200 = 0.9, λ = 0.8 - 20/400 = 0.75, εcu2
        ' = 2.7‰.
        If fck > 50 Then
            'Détermination de η pour fck >50MPa article 3.1.7(3)
            η = 1 - (fck - 50) / 200
            'Détermination de λ pour fck >50MPa 
            λ = 0.8 - (fck - 50) / 400

            'Détermination de εcu2 déformation ultime en compression pour fck> 50 MPa (en ‰)
            Select Case fck
                Case 55
                    εcu2 = 3.1
                Case 60
                    εcu2 = 2.9
                Case 70
                    εcu2 = 2.7
                Case 80
                    εcu2 = 2.6
                Case 90
                    εcu2 = 2.6
                Case Else
                    'ne devrait jamais se produire
                    MessageBox.Show("Calcul arrêté." & Environment.NewLine & " Fck béton incorrectement renseigné", "Module Calcul_Flexion_Composee_ELU_Rect_Armat_Sym", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
            End Select

        Else
            η = 1
            λ = 0.8
            εcu2 = 3.5
        End If

        εcu2 /= 1000

        'Détermination de la contrainte béton
        σc = η * fck / γc
        ' The loops' relative error on N is taken against Nu, or with Nu = 0 against the concrete
        ' section resistance b·h·σc.
        Dim N_reference As Double = If(Nu <> 0, Nu, b * h * σc)

        'Détermination des déformations de l'acier (en ‰)
        Select Case Classe
            ' k and εuk are fixed per class here and are not read from the settings file. Editing
            ' that file changes the values printed in the hypotheses but not the sizing. Any other
            ' Classe leaves both at 0.
            Case 1          'Classe A
                k = 1.05
                εuk = 25
            Case 2          'Classe B
                k = 1.08
                εuk = 50
            Case 3          'Classe C
                k = 1.15
                εuk = 75
        End Select

        εud = εuk * 0.9
        εud /= 1000
        εuk /= 1000

        'Hauteur utile
        g = h - Cinf

        'Excentricité additionnelle en section de poteau seulement si N est de compression
        'Si N est de traction, alors il ne peut pas y avoir flambement, donc pas d'excentricité additionelle
        If Nu > 0 Then
            ' ea and e0 apply only when Nu > 0. Under tension or zero axial force MedA keeps only
            ' the transfer term.
            If Poteau Then

                'ea : excentricité additionelle = l0/400 (voir EN1992-1-1 5.2)
                ea = l0 / 400

                'excentricité minimale e0 = max(h/30 ; 2cm)
                e0 = Math.Max(0.02, h / 30)

                ' MedA is the moment about the bottom layer. The axial force acts at mid-depth,
                ' h/2 - Cinf above that layer, and the column case adds ea and e0. Example: Mu =
                ' 0.1, Nu = 1, h = 0.5, Cinf = 0.05, l0 = 4 gives 0.1 + 0.2 + 0.01 + 0.02 = 0.33
                ' MN.m.
                MedA = Mu + Nu * (h / 2 - Cinf) + Nu * ea + Nu * e0
            Else
                ' cas d'une section rectangulaire autre que poteau (ea = 0 par définition)

                e0 = Math.Max(0.02, h / 30)

                ' e0 = max(2 cm, h/30), so 2 cm governs up to h = 0.6 m.
                MedA = Mu + Nu * (h / 2 - Cinf) + Nu * e0
            End If
        Else

            ' Under tension Nu is negative, so the transfer term lowers MedA.
            MedA = Mu + Nu * (h / 2 - Cinf)
        End If

        'Moment frontière entre nappe supérieure comprimée et nappe supérieure tendue
        MedFrontiere = (h / g - 1) * (λ + λ ^ 2 / 2 - λ ^ 2 / 2 * (h / g)) * b * g ^ 2 * σc

        ' MedFrontiere is the moment of the concrete block about the bottom layer when xu = h - g,
        ' that is with the top layer on the neutral axis. Example: h = 0.5, g = 0.45, b = 0.3, λ =
        ' 0.8, σc = 20 MPa gives 0.24 MN × 0.43 m = 0.103 MN.m. Above it the top layer is
        ' compressed; at or below it the top layer is in tension.
        If MedA > MedFrontiere Then
            '----------------------------------------------------------------------------------
            '   Nappe supérieure comprimée
            '----------------------------------------------------------------------------------

            NedRetenu = 100000
            xuRetenu = 0

            CompteurIter = 0

            'Borne inférieure de xu
            xuMin = Cinf + 1.0E-12
            ' xuMin is kept 1e-12 above Cinf. At xu = Cinf the top-layer strain is zero, σs2 is 0,
            ' and the area formula would divide by zero.
            If PalierHorizontal Then
                Flex_Comp_Horizontal_As2Comprime(εcu2, h, g, xuMin, fyd, Es, λ, b, σc, MedA, NedBorneMin, A, εs1, σs1, εs2, σs2)
            Else
                ' εud is passed both as the strain limit and as the end strain of the inclined
                ' branch. The steel therefore reaches k·fyd at εud, not at εuk. For class B the
                ' branch ends at 0.9 × 50‰ = 45‰.
                Flex_Comp_Incline_As2Comprime(εcu2, εud, h, g, xuMin, fyd, Es, λ, b, σc, k, εud, MedA, NedBorneMin, A, εs1, σs1, εs2, σs2)
            End If

            If Nu < NedBorneMin Then
                VerifPositionAxe = True
            Else
                VerifPositionAxe = False
            End If

            'Borne supérieure de xu
            xuMax = h
            If PalierHorizontal Then
                Flex_Comp_Horizontal_As2Comprime(εcu2, h, g, xuMax, fyd, Es, λ, b, σc, MedA, NedBorneMax, A, εs1, σs1, εs2, σs2)
            Else
                Flex_Comp_Incline_As2Comprime(εcu2, εud, h, g, xuMax, fyd, Es, λ, b, σc, k, εud, MedA, NedBorneMax, A, εs1, σs1, εs2, σs2)
            End If

            If Nu > NedBorneMax Then
                VerifPosBornes = False
            Else
                VerifPosBornes = True
            End If

            ' The bisection needs Nu to lie between the two end values of Ned. Exactly one of the
            ' two flags must be true. Both false or both true means Nu is outside the bracket, and
            ' the run stops with Ainf and AinfC still at 0.
            If Not ((VerifPositionAxe And Not VerifPosBornes) OrElse (Not VerifPositionAxe And VerifPosBornes)) Then
                MessageBox.Show("Calcul arrêté." & Environment.NewLine & "Bornes de calcul non compatible avec l'algorithme de calcul", "Module Calcul_Flexion_Composee_ELU_Rect_Armat_Sym", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            εs1 = 0
            σs1 = 0
            εs2 = 0
            σs2 = 0

            ' Each pass halves the interval. A double cannot split it further after a few dozen
            ' passes, so reaching 1000 passes means the tolerance was not met.
            Do

                xu = (xuMin + xuMax) / 2

                If PalierHorizontal Then
                    Flex_Comp_Horizontal_As2Comprime(εcu2, h, g, xu, fyd, Es, λ, b, σc, MedA, Ned, A, εs1, σs1, εs2, σs2)
                Else
                    Flex_Comp_Incline_As2Comprime(εcu2, εud, h, g, xu, fyd, Es, λ, b, σc, k, εud, MedA, Ned, A, εs1, σs1, εs2, σs2)
                End If

                ' The test is relative. With Nu = 1 MN and TauxErreur = 0.0001, a Ned within 0.1
                ' kN is accepted.
                If Math.Abs((Ned - Nu) / N_reference) < TauxErreur Then

                    'la valeur Ned est correcte pour cette section d'acier, on sort de la boucle
                    ErreurRetenue = Math.Abs((Ned - Nu) / N_reference)
                    ' The converged xu, error, strains and stresses are kept for the result table.
                    ' AinfC mirrors Ainf because both layers are equal.
                    NedRetenu = Ned
                    xuRetenu = xu
                    Ainf = A
                    AinfC = Ainf
                    εs1U = εs1
                    σs1U = σs1
                    εs2U = εs2
                    σs2U = σs2

                    Exit Do
                End If

                ' VerifPositionAxe also records the slope of Ned against xu. When Nu is below Ned
                ' at the lower bound, Ned falls as xu grows, so the half-interval update below is
                ' reversed.
                If Not VerifPositionAxe Then
                    If Ned > Nu Then
                        xuMax = xu
                    Else
                        xuMin = xu
                    End If
                Else
                    If VerifPositionAxe = Vrai Then
                        If Ned > Nu Then
                            xuMin = xu
                        Else
                            xuMax = xu
                        End If

                    End If
                End If

                ' Leaving when xu comes within 1 mm of h means the root sits at the full-depth
                ' end. The check after the loop then stops the run.
                If xu > h - 0.001 Then
                    Exit Do
                End If
                CompteurIter += 1

            Loop While CompteurIter < 1000

            If xu > h - 0.001 Then
                MessageBox.Show("Calcul arrêté." & Environment.NewLine & "xu > h - 0.001", "Module Calcul_Flexion_Composee_ELU_Rect_Armat_Sym", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


        Else

            '----------------------------------------------------------------------------------
            '   Nappe supérieure tendue
            '----------------------------------------------------------------------------------

            NedRetenu = 100000
            xuRetenu = 0

            CompteurIter = 0

            'Borne de départ de xu
            xuMin = Cinf - 1.0E-12
            ' Here xuMin sits 1e-12 below Cinf for the same reason. The interval runs downward
            ' towards xuMax near zero, so xuMin is larger than xuMax in this branch.
            If PalierHorizontal Then
                Flex_Comp_Horizontal_As2Tendu(εcu2, h, g, xuMin, fyd, Es, λ, b, σc, MedA, NedBorneMin, A, εs1, σs1, εs2, σs2)
            Else
                Flex_Comp_Incline_As2Tendu(εcu2, εud, h, g, xuMin, fyd, Es, λ, b, σc, k, εud, MedA, NedBorneMin, A, εs1, σs1, εs2, σs2)
            End If

            If Nu < NedBorneMin Then
                VerifPositionAxe = True
            Else
                VerifPositionAxe = False
            End If

            'Borne d'arrivée de xu
            xuMax = 1.0E-12
            ' xuMax is kept above zero because every strain formula divides by xu.
            If PalierHorizontal Then
                Flex_Comp_Horizontal_As2Tendu(εcu2, h, g, xuMax, fyd, Es, λ, b, σc, MedA, NedBorneMax, A, εs1, σs1, εs2, σs2)
            Else
                Flex_Comp_Incline_As2Tendu(εcu2, εud, h, g, xuMax, fyd, Es, λ, b, σc, k, εud, MedA, NedBorneMax, A, εs1, σs1, εs2, σs2)
            End If

            If Nu > NedBorneMax Then
                VerifPosBornes = False
            Else
                VerifPosBornes = True
            End If

            If Not ((VerifPositionAxe And Not VerifPosBornes) OrElse (Not VerifPositionAxe And VerifPosBornes)) Then
                MessageBox.Show("Calcul arrêté." & Environment.NewLine & "Bornes de calcul non compatible avec l'algorithme de calcul", "Module Calcul_Flexion_Composee_ELU_Rect_Armat_Sym", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            εs1 = 0
            σs1 = 0
            εs2 = 0
            σs2 = 0

            Do

                xu = (xuMin + xuMax) / 2

                If PalierHorizontal Then
                    Flex_Comp_Horizontal_As2Tendu(εcu2, h, g, xu, fyd, Es, λ, b, σc, MedA, Ned, A, εs1, σs1, εs2, σs2)
                Else
                    Flex_Comp_Incline_As2Tendu(εcu2, εud, h, g, xu, fyd, Es, λ, b, σc, k, εud, MedA, Ned, A, εs1, σs1, εs2, σs2)
                End If

                If Math.Abs((Ned - Nu) / N_reference) < TauxErreur Then

                    'la valeur Ned est correcte pour cette section d'acier, on sort de la boucle
                    ErreurRetenue = Math.Abs((Ned - Nu) / N_reference)
                    NedRetenu = Ned
                    xuRetenu = xu
                    Ainf = A
                    AinfC = Ainf
                    εs1U = εs1
                    σs1U = σs1
                    εs2U = εs2
                    σs2U = σs2

                    Exit Do
                End If

                If Not VerifPositionAxe Then
                    If Ned > Nu Then
                        xuMax = xu
                    Else
                        xuMin = xu
                    End If
                Else
                    If VerifPositionAxe = Vrai Then
                        If Ned > Nu Then
                            xuMin = xu
                        Else
                            xuMax = xu
                        End If
                    End If
                End If

                ' Leaving when xu drops under 0.1 mm means the root sits at the zero-depth end.
                ' The check after the loop then stops the run.
                If xu < 0.0001 Then
                    Exit Do
                End If


                CompteurIter += 1

            Loop While CompteurIter < 1000

            If xu < 0.0001 Then
                MessageBox.Show("Calcul arrêté." & Environment.NewLine & "xu < 0.0001", "Module Calcul_Flexion_Composee_ELU_Rect_Armat_Sym", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        End If


        ' This is reached only when neither the tolerance nor an xu guard ended the loop. Every
        ' Exit Sub before the table leaves both areas at 0 and writes no result table into the
        ' report.
        If CompteurIter = 1000 Then
            MessageBox.Show("Calcul arrêté." & Environment.NewLine & "Itération dépassant les 1000 unités.", "Module Calcul_Flexion_Composee_ELU_Rect_Armat_Sym", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        'Tableau de résultats au format Rtf
        Tableau_Flexion_Composee_ELU(g, MedFrontiere, MedA, Nu, NedRetenu, xuRetenu, Ainf, εs1U, σs1U, εs2U, σs2U, ErreurRetenue, rtf)

        ' This must stay paired with WriteEndGroup at the end of the check so the RTF braces
        ' balance.
        rtf.WriteStartGroup()

        'Vérification de la capacité de rotation en analyse plastique (EN1992-1-1 §5.6.3(2))
        rtf.NewLine()
        rtf.WriteString("Vérification de la capacité de rotation en analyse plastique (EN1992-1-1 §5.6.3(2)): ")
        rtf.NewLine()
        ' Below 1 cm the ratio is not reported.
        If xuRetenu > 0.01 Then

            α = xuRetenu / g

            ' α = xu/d. Example: xu = 0.15, d = 0.45 gives 0.333, which passes both limits.
            rtf.WriteString("α = " & α.ToString("#0.000"))

            ' The limit drops from 0.45 to 0.35 above fck 50 MPa.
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
        Else
            rtf.WriteString("Non déterminable - xu<0.01m")
            rtf.NewLine()
        End If

        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' Calcul des déformations, contraintes, de la section d'acier et de l'effort normal en ELU flexion composée rectangulaire
    ''' avec palier horizontal, nappe supérieure tendue.
    ''' </summary>
    ''' <param name="εcu2">Déformation limite ultime du béton en compression</param>
    ''' <param name="h">en m hauteur totale de la section béton</param>
    ''' <param name="d">en m hauteur utile de la section</param>
    ''' <param name="xu">Hauteur de l'axe neutre en m</param>
    ''' <param name="fyd">Limite d'élasticité de calcul en MPa</param>
    ''' <param name="Es">Module d'Young de l'acier en MPa</param>
    ''' <param name="λ">Coefficient bloc de béton en compression</param>
    ''' <param name="b">Largeur de la section béton en m</param>
    ''' <param name="fcu">Contrainte de calcul du béton en MPa</param>
    ''' <param name="MedA">Moment de calcul rapporté aux aciers inférieurs en MN.m</param>
    ''' <param name="Ned">en retour - Effort normal résistant en MN</param>
    ''' <param name="A">en retour - Section d'acier d'une nappe en m²</param>
    ''' <param name="εs1">en retour - Déformation de l'acier de la nappe inférieure</param>
    ''' <param name="σs1">en retour - Contrainte normale dans l'acier de la nappe inférieure en Mpa</param>
    ''' <param name="εs2">en retour - Déformation de l'acier de la nappe supérieure</param>
    ''' <param name="σs2">en retour - Contrainte normale dans l'acier de la nappe supérieure en Mpa</param>
    ''' <remarks></remarks>
    Private Sub Flex_Comp_Horizontal_As2Tendu(ByVal εcu2 As Double, ByVal h As Double, ByVal d As Double, ByVal xu As Double, ByVal fyd As Double, ByVal Es As Double, ByVal λ As Double, ByVal b As Double, _
                                              ByVal fcu As Double, ByVal MedA As Double, _
                                              ByRef Ned As Double, ByRef A As Double, ByRef εs1 As Double, ByRef σs1 As Double, ByRef εs2 As Double, ByRef σs2 As Double)

        ' Es is in MPa, so εyd is dimensionless. Example: 434.8 / 200000 = 0.00217.
        Dim εyd As Double = fyd / Es

        εs2 = εcu2 * (h - d - xu) / xu
        εs1 = εcu2 * (d - xu) / xu

        ' Between xu = h - d and xu near 0 the top layer goes from zero strain to large tension
        ' and stays elastic below εyd. The bottom layer is taken as yielded throughout.
        If εs2 < εyd Then
            σs2 = εs2 * Es
        Else '(εs2>=εyd)
            σs2 = fyd
        End If

        σs1 = fyd

        ' This is moment equilibrium about the bottom layer. The concrete moment minus MedA is
        ' carried by the top layer on a lever of 2d - h, which is 0.40 m for h = 0.5, d = 0.45.
        ' Cinf must stay under h/2, otherwise the lever is zero or negative.
        A = (λ * b * xu * fcu * (d - λ / 2 * xu) - MedA) / (σs2 * (2 * d - h))

        ' Both layers are in tension here, so both stresses reduce the concrete force.
        Ned = λ * b * xu * fcu - A * (σs1 + σs2)

    End Sub

    ''' <summary>
    ''' Calcul des déformations, contraintes, de la section d'acier et de l'effort normal en ELU flexion composée rectangulaire
    ''' avec palier incliné, nappe supérieure tendue.
    ''' </summary>
    ''' <param name="εcu2">Déformation limite ultime du béton en compression</param>
    ''' <param name="εud">Déformation limite de calcul de l'acier</param>
    ''' <param name="h">en m hauteur totale de la section béton</param>
    ''' <param name="d">en m hauteur utile de la section</param>
    ''' <param name="xu">Hauteur de l'axe neutre en m</param>
    ''' <param name="fyd">Limite d'élasticité de calcul en MPa</param>
    ''' <param name="Es">Module d'Young de l'acier en MPa</param>
    ''' <param name="λ">Coefficient bloc de béton en compression</param>
    ''' <param name="b">Largeur de la section béton en m</param>
    ''' <param name="fcu">Contrainte de calcul du béton en MPa</param>
    ''' <param name="k">Rapport de la contrainte en fin de branche inclinée à fyd</param>
    ''' <param name="εuk">Déformation de fin de branche inclinée</param>
    ''' <param name="MedA">Moment de calcul rapporté aux aciers inférieurs en MN.m</param>
    ''' <param name="Ned">en retour - Effort normal résistant en MN</param>
    ''' <param name="A">en retour - Section d'acier d'une nappe en m²</param>
    ''' <param name="εs1">en retour - Déformation de l'acier de la nappe inférieure</param>
    ''' <param name="σs1">en retour - Contrainte normale dans l'acier de la nappe inférieure en Mpa</param>
    ''' <param name="εs2">en retour - Déformation de l'acier de la nappe supérieure</param>
    ''' <param name="σs2">en retour - Contrainte normale dans l'acier de la nappe supérieure en Mpa</param>
    ''' <remarks></remarks>
    Private Sub Flex_Comp_Incline_As2Tendu(ByVal εcu2 As Double, ByVal εud As Double, ByVal h As Double, ByVal d As Double, ByVal xu As Double, ByVal fyd As Double, ByVal Es As Double, ByVal λ As Double, ByVal b As Double, ByVal fcu As Double, ByVal k As Double, ByVal εuk As Double, ByVal MedA As Double, _
                                           ByRef Ned As Double, ByRef A As Double, ByRef εs1 As Double, ByRef σs1 As Double, ByRef εs2 As Double, ByRef σs2 As Double)

        Dim εyd As Double
        εyd = fyd / Es

        ' At the pivot boundary the concrete reaches εcu2 and the bottom steel reaches εud
        ' together: xu = εcu2·d/(εcu2 + εud), e.g. 0.0035 × 0.45 / 0.0485 = 0.032 m. Above it the
        ' concrete strain is fixed at εcu2; below it the bottom steel strain is fixed at εud.
        If xu > (εcu2 * d) / (εcu2 + εud) Then  'pivot B


            εs2 = εcu2 * (h - d - xu) / xu
            εs1 = εcu2 * (d - xu) / xu

            ' On the inclined branch the stress is fyd at εyd and rises linearly to k·fyd at the
            ' end strain. Example: fyd = 434.8, k = 1.08, εyd = 0.00217, end strain 0.045; ε =
            ' 0.01 gives 441.2 MPa.
            If εs2 < εyd Then
                σs2 = εs2 * Es
            Else '(εs2>=εyd)
                σs2 = fyd + (fyd * (k - 1) * (εs2 - εyd)) / (εuk - εyd)
            End If

            σs1 = fyd + (fyd * (k - 1) * (εs1 - εyd)) / (εuk - εyd)

        Else 'pivot A


            εs2 = εud * (h - d - xu) / (d - xu)
            εs1 = εud

            ' In pivot A the strain diagram turns about the bottom layer at εud, so the top-layer
            ' strain scales by (h - d - xu)/(d - xu).
            If εs2 < εyd Then
                σs2 = εs2 * Es
            Else
                σs2 = fyd + (fyd * (k - 1) * (εs2 - εyd)) / (εuk - εyd)
            End If

            σs1 = fyd + (fyd * (k - 1) * (εs1 - εyd)) / (εuk - εyd)
        End If

        A = (λ * b * xu * fcu * (d - λ / 2 * xu) - MedA) / (σs2 * (2 * d - h))
        Ned = λ * b * xu * fcu - A * (σs1 + σs2)

    End Sub


    ''' <summary>
    ''' Calcul des déformations, contraintes, de la section d'acier et de l'effort normal en ELU flexion composée rectangulaire
    ''' avec palier horizontal, nappe supérieure comprimée.
    ''' </summary>
    ''' <param name="εcu2">Déformation limite ultime du béton en compression</param>
    ''' <param name="h">en m hauteur totale de la section béton</param>
    ''' <param name="d">en m hauteur utile de la section</param>
    ''' <param name="xu">Hauteur de l'axe neutre en m</param>
    ''' <param name="fyd">Limite d'élasticité de calcul en MPa</param>
    ''' <param name="Es">Module d'Young de l'acier en MPa</param>
    ''' <param name="λ">Coefficient bloc de béton en compression</param>
    ''' <param name="b">Largeur de la section béton en m</param>
    ''' <param name="fcu">Contrainte de calcul du béton en MPa</param>
    ''' <param name="MedA">Moment de calcul rapporté aux aciers inférieurs en MN.m</param>
    ''' <param name="Ned">en retour - Effort normal résistant en MN</param>
    ''' <param name="A">en retour - Section d'acier d'une nappe en m²</param>
    ''' <param name="εs1">en retour - Déformation de l'acier de la nappe inférieure</param>
    ''' <param name="σs1">en retour - Contrainte normale dans l'acier de la nappe inférieure en Mpa</param>
    ''' <param name="εs2">en retour - Déformation de l'acier de la nappe supérieure</param>
    ''' <param name="σs2">en retour - Contrainte normale dans l'acier de la nappe supérieure en Mpa</param>
    ''' <remarks></remarks>
    Private Sub Flex_Comp_Horizontal_As2Comprime(ByVal εcu2 As Double, ByVal h As Double, ByVal d As Double, ByVal xu As Double, ByVal fyd As Double, ByVal Es As Double, ByVal λ As Double, _
                                                 ByVal b As Double, ByVal fcu As Double, ByVal MedA As Double, _
                                                 ByRef Ned As Double, ByRef A As Double, ByRef εs1 As Double, ByRef σs1 As Double, ByRef εs2 As Double, ByRef σs2 As Double)


        Dim εyd As Double = fyd / Es
        ' g2 is the xu at which the compressed top layer reaches εyd, from εcu2(xu - c)/xu = εyd
        ' with c = h - d. Example: c = 0.05, εcu2 = 0.0035, εyd = 0.00217 gives 0.132 m. This
        ' needs Es·εcu2 > fyd; otherwise g2 is negative or infinite and every xu is treated as
        ' past it.
        Dim g2 As Double = Es * εcu2 * (h - d) / (Es * εcu2 - fyd)

        'Détermination des contraintes dans l'acier comprimé 
        'on a défini g2 tq pour xu=g2 σs2=fyd

        If xu > g2 Then
            σs2 = fyd
            εs2 = εyd
        Else
            σs2 = εcu2 * Es * (xu - (h - d)) / xu
            εs2 = εcu2 * (xu - (h - d)) / xu
        End If

        εs1 = εcu2 * (d - xu) / xu

        'Détermination des contraintes dans l'acier tendu

        If εs1 < εyd Then
            σs1 = Es * εs1
        Else '(εs1>=εyd)
            σs1 = fyd
        End If

        ' The compressed top layer carries the part of MedA that exceeds the concrete moment, on
        ' the same 2d - h lever.
        A = (MedA - λ * b * xu * fcu * (d - λ / 2 * xu)) / (σs2 * (2 * d - h))
        ' Bottom tension lowers Ned and top compression raises it. When xu > d, εs1 and σs1 turn
        ' negative and the bottom layer adds compression too.
        Ned = λ * b * xu * fcu - A * (σs1 - σs2)

    End Sub
    ''' <summary>
    ''' Calcul des déformations, contraintes, de la section d'acier et de l'effort normal en ELU flexion composée rectangulaire
    ''' avec palier incliné, nappe supérieure comprimée.
    ''' </summary>
    ''' <param name="εcu2">Déformation limite ultime du béton en compression</param>
    ''' <param name="εud">Déformation limite de calcul de l'acier</param>
    ''' <param name="h">en m hauteur totale de la section béton</param>
    ''' <param name="d">en m hauteur utile de la section</param>
    ''' <param name="xu">Hauteur de l'axe neutre en m</param>
    ''' <param name="fyd">Limite d'élasticité de calcul en MPa</param>
    ''' <param name="Es">Module d'Young de l'acier en MPa</param>
    ''' <param name="λ">Coefficient bloc de béton en compression</param>
    ''' <param name="b">Largeur de la section béton en m</param>
    ''' <param name="fcu">Contrainte de calcul du béton en MPa</param>
    ''' <param name="k">Rapport de la contrainte en fin de branche inclinée à fyd</param>
    ''' <param name="εuk">Déformation de fin de branche inclinée</param>
    ''' <param name="MedA">Moment de calcul rapporté aux aciers inférieurs en MN.m</param>
    ''' <param name="Ned">en retour - Effort normal résistant en MN</param>
    ''' <param name="A">en retour - Section d'acier d'une nappe en m²</param>
    ''' <param name="εs1">en retour - Déformation de l'acier de la nappe inférieure</param>
    ''' <param name="σs1">en retour - Contrainte normale dans l'acier de la nappe inférieure en Mpa</param>
    ''' <param name="εs2">en retour - Déformation de l'acier de la nappe supérieure</param>
    ''' <param name="σs2">en retour - Contrainte normale dans l'acier de la nappe supérieure en Mpa</param>
    ''' <remarks></remarks>
    Private Sub Flex_Comp_Incline_As2Comprime(ByVal εcu2 As Double, ByVal εud As Double, ByVal h As Double, ByVal d As Double, ByVal xu As Double, _
                                              ByVal fyd As Double, ByVal Es As Double, ByVal λ As Double, ByVal b As Double, ByVal fcu As Double, ByVal k As Double, ByVal εuk As Double, _
                                              ByVal MedA As Double, _
                                              ByRef Ned As Double, ByRef A As Double, ByRef εs1 As Double, ByRef σs1 As Double, ByRef εs2 As Double, ByRef σs2 As Double)


        Dim εyd As Double = fyd / Es 'déformation à partir de laquelle le palier devient plastique.

        'Détermination des contraintes de l'acier

        If xu > (εcu2 * d) / (εcu2 + εud) Then  'pivot B

            ' This is the same g2 as with the horizontal plateau; it is needed only under pivot B.
            Dim g2 As Double = Es * εcu2 * (h - d) / (Es * εcu2 - fyd)

            If xu > g2 Then
                εs2 = εcu2 * (xu - (h - d)) / xu
                σs2 = fyd + fyd * (k - 1) * (εs2 - εyd) / (εuk - εyd)
            Else
                σs2 = εcu2 * Es * (xu - (h - d)) / xu
                εs2 = εcu2 * (xu - (h - d)) / xu
            End If

            εs1 = εcu2 * (d - xu) / xu

            ' Below εyd the stress is elastic, and negative when xu > d.
            If εs1 < εyd Then
                σs1 = Es * εs1
            Else
                σs1 = fyd + fyd * (k - 1) * (εs1 - εyd) / (εuk - εyd)
            End If

        Else 'pivot A
            σs2 = Es * εud * (xu - (h - d)) / (d - xu)
            σs1 = fyd + fyd * (k - 1) * (εud - εyd) / (εuk - εyd)
            εs2 = εud * (xu - (h - d)) / (d - xu)
            εs1 = εud
        End If

        ' The equilibrium is the same as with the horizontal plateau; only the stresses differ.
        A = (MedA - λ * b * xu * fcu * (d - λ / 2 * xu)) / (σs2 * (2 * d - h))
        Ned = λ * b * xu * fcu - A * (σs1 - σs2)

    End Sub


End Module
