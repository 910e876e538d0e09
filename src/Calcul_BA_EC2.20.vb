Imports System.Math

Partial Module Calcul_BA_EC2

#Region "Dimensionnement des barres tiré/comprimé/fletion"

    ''' <summary>
    ''' Détermine l'effort maximale qu'une barre peut prendre à l'ELU
    ''' </summary>
    ''' <param name="fyk">En MPa.</param>
    ''' <param name="ɣs">Coefficient de sécurité pour l'acier. Valeur conseillé: 1.15 à l'ELU </param>
    ''' <param name="φbarre">En m</param>
    ''' <param name="Fed">En N</param>
    ''' <remarks></remarks>
    Public Sub Effort_Maxi_Barre(ByVal fyk As Integer, ByVal ɣs As Double, ByVal φbarre As Double, ByRef Fed As Double, ByRef Verif As Boolean)

        Dim fyd As Double

        ' For example, fyk = 500 and ɣs = 1.15 give fyd ≈ 434.8. A 0.02 m bar has an area of about
        ' 3.14e-4.
        fyd = fyk / ɣs

        Fed = fyd * (PI * φbarre ^ 2) / 4

    End Sub

#End Region

#Region "Longueur de recouvrement/ želement 8.7.3"

    ''' <summary>
    ''' Donne la longueur de recouvrement d'une barre ou dans une barre
    ''' </summary>
    ''' <param name="fck">en MPa</param>
    ''' <param name="fctk">en MPa</param>
    ''' <param name="Choix_Acier">Droit ou courbe</param>
    ''' <param name="Mode_Ancrage">Traction ou compression</param>
    ''' <param name="φbarre">en m</param>
    ''' <param name="fyk"> en MPa</param>
    ''' <param name="Classe">Classe de l'acier</param>
    ''' <param name="a">en m</param>
    ''' <param name="C">en m</param>
    ''' <param name="C1">en m</param>
    ''' <param name="nbarre"></param>
    ''' <param name="σcm">en Mpa</param>
    ''' <param name="ρ1">en %</param>
    ''' <param name="Choix_Effort">Donée au mm² ou à partir de la résistance de la barre</param>
    ''' <param name="ELU">combinaison d'action et retour au coefficient de sécurité partielle</param>
    ''' <param name="Intensite_Effort">En N</param>
    ''' <param name="Fed">En N. Valeur maximum d'un barre isolé (ne pas confondre avec Fidéal, effort vue par les différentes barres)</param>
    ''' <param name="Choix_adherence">barre à haute ou à mauvaise adhérence</param>
    ''' <param name="L0">longueur de recouvrement minimal</param>
    ''' <param name="Verif">booléan permettant de vérifier si la valeur a déjà été demandé ou si elle est issu d'un procédé calculatoire</param>
    ''' <param name="note_de_calcul">string d'entrée ou de sortie, permet d'enrichir le ndc en sortie de la fonction ou de la compléter en entrée</param>
    ''' <param name="Editeur">écriture en rtf ou en string, 1: string, 2: rtf</param>
    ''' <remarks></remarks>
    Public Sub Recouvrement(ByVal fck As Integer, ByVal fctk As Double, ByVal Choix_Acier As Integer,
                            ByVal Mode_Ancrage As Integer, ByVal φbarre As Double, ByVal fyk As Integer,
                            ByVal Classe As Integer, ByVal a As Double, ByVal C As Double, ByVal C1 As Double,
                            ByVal nbarre As Integer, ByVal σcm As Double, ByVal ρ1 As Integer, ByVal Choix_Effort As Integer,
                            ByVal ELU As Integer, ByVal Intensite_Effort As Integer, ByVal Fed As Double, ByVal Choix_adherence As Integer,
                            ByVal Ecriture As Boolean, ByRef L0 As Double, ByRef Verif As Boolean,
                            Optional ByRef note_de_calcul As String = "", Optional ByRef Editeur As Integer = 1, Optional ByRef msgResult As String = "")


#Region "Init Var"

        'Inti Variable
        Dim ηadherence As Double 'Coefficient d'adhérence des barres
        Dim ηj As Double 'Coefficient prise en compte de la position de la barre
        Dim φ2 As Double 'Paramètre
        Dim fbd As Double 'Valeur de calcul de la résistance d'adhérence

        Dim αT As Double 'Rapport Fsid/Fs
        Dim αT1 As Double 'Coef relatif aux Types de couture

        Dim αa, αb, αs, αp As Double
        Dim Fst As Double 'Force s'exercant à une distance a de l'appui
        Dim σsd As Double
        Dim ψ4 As Double
        Dim ψ5 As Double

        Dim fctm As Double 'valeur moyenne de la resistance de traction axiale

        Dim f As Double 'Coefficient Distance du bord le plus proche de axe de la barre

        Dim l1, l2, l3, l4, l5 As Double 'Longueur des différents barres du mode d'ancrage.
        Dim r1 As Double

        Dim ɣ1 As Double

        Dim αs1 As Double

        Dim au, αj, αd As Double

        Dim Coef_scell As Double

        Dim ηp1 As Double

        Dim S_scell As Double

        Dim f1, f2 As Double

        Dim σrdmax As Double

        Dim ɣc As Double
#End Region

#Region "Calculs"

#Region "Choix mode d'adhérence"

        ' Only 1 and 2 are handled. Any other value leaves ηadherence at 0, which makes fbd 0.
        Select Case Choix_adherence

            Case 1 'barre à haute adherence

                ηadherence = 1

            Case 2 'barre à mauvaise adherence

                ηadherence = 0.7

        End Select

#End Region

#Region "Paramètre Φ2"

        ' φbarre is in metres, so it is scaled to millimetres here. Only bars over 32 mm are
        ' reduced. For example, 0.040 m gives (132 - 40) / 100 = 0.92.
        If φbarre > 0.032 Then

            φ2 = (132 - (φbarre * 1000)) / 100

        Else
            φ2 = 1

        End If

#End Region

#Region "Coefficient partiel"

        'Au cas où
        If fctk > 3.1 Then
            ' fctk is capped at 3.1 before it enters fbd, whatever value the caller passes.
            fctk = 3.1
        End If

        'Coefficient partiel
        Select Case ELU

            ' Only 1 and 2 set ɣc and ɣ1. Any other value leaves both at 0, and fbd then divides
            ' by zero.
            Case 1 'Fondamentale

                ɣc = 1.5
                ɣ1 = 1.15

            Case 2 'En accidentel

                ɣc = 1.2
                ɣ1 = 1

        End Select

#End Region

#Region "Détermination coef fbd"

        'Valeur de calcul de la contrainte ultime d'adhérence
        fbd = 2.25 * ηadherence * φ2 * fctk / ɣc

#End Region

#Region "Calcul Fsid"

        'Contrainte de calcul dans la barre
        Select Case Intensite_Effort

            Case 1

                Fst = (fyk / ɣ1)

            Case 2

                ' The force is spread over the area of nbarre bars. Because this is a Double
                ' division, nbarre = 0 gives an infinite value instead of raising an error.
                Fst = Fed / (nbarre * PI * φbarre ^ 2 / 4)

        End Select

#End Region

#Region "Calcul l0b /ɣ7.4.3"

        'Calcul de la longueur de l'ancrage.
        'La longueur de l'ancrage à prendre en comte à partir de la section où l'on vérifie l'ancrage (fissure théorique très fine).

        l1 = φbarre / 4 * (Fst / fbd)

#End Region

#Region "Calcul L de l'ancrage"

        Select Case Choix_Acier

            Case 1 'Choix barre droite

                Select Case Mode_Ancrage

                    Case 1 'Choix ancrage en traction


                    Case 2 ' Choix ancrage en compression


                End Select

            Case 2 'Choix Armature courbe

                Select Case Mode_Ancrage

                    Case 1 ' Choix ancrage en traction


                    Case 2 'Choix ancrage en compression


                End Select

        End Select

#End Region

#Region "Calcul paramètres Recouvrement"

#Region "ψ3"

        αa = 1

        Select Case Choix_Effort

            Case 1

                ' The smaller cover is kept, then limited to half the spacing a.
                If C1 > C Then
                    αs = C
                Else
                    αs = C1
                End If

                αs = Min(a / 2, αs)

                αs1 = 1 - 0.15 * (αs - φbarre) / φbarre

                ' αs1 is kept within 0.7 to 1. For example, αs = 0.03 with φ = 0.02 gives 1 -
                ' 0.15·0.5 = 0.925.
                If αs1 < 0.7 Then
                    αs1 = 0.7
                End If

                If αs1 > 1 Then
                    αs1 = 1
                End If

            Case 2 ' Pas recouvrement

                αs1 = 1

        End Select

#End Region

#Region "ψ2"

        αj = 1

        ' αd drops to 0.7 only for a curved bar anchored in compression.
        If Choix_Acier = 2 Then

            Select Case Mode_Ancrage

                Case 1
                    αd = 1

                Case 2 ' Choix ancrage en compression

                    αd = 0.7

            End Select

        Else

            αd = 1

        End If

#End Region

#Region "Ψ4"

        Select Case Choix_Effort

            Case 1

                ψ4 = 1 - 0.04 * σcm

                ' ψ4 is kept within 0.7 to 1. σcm = 5 gives 0.8.
                If ψ4 < 0.7 Then
                    ψ4 = 0.7
                End If
                If ψ4 > 1 Then
                    ψ4 = 1
                End If

            Case 2

                ψ4 = 1

        End Select

#End Region

#Region "Ψ5"

        ' ρ1 is an integer percentage. 30 gives 1.09375 and 50 gives 1.4. Values above 50 give
        ' 1.5, and values of 25 or less, including negatives, give 1.
        Select Case ρ1

            Case Is <= 25

                ψ5 = 1

            Case 26 To 33

                ψ5 = 1 + (ρ1 - 25) * 0.15 / (33 - 25)

            Case 34 To 50

                ψ5 = 1 + (ρ1 - 25) * 0.4 / (50 - 25)

            Case Else

                ψ5 = 1.5

        End Select

#End Region

#End Region

#Region "l0/7.1 EC2"

        ' Each factor here is at most 1 except ψ5, so only ρ1 can lengthen the lap beyond l1.
        L0 = αa * αs1 * αj * αd * ψ4 * ψ5 * l1

#End Region

#Region "Vérif seuil"

        Dim l0min As Double

        ' The minimum lap is the largest of 0.3·ψ5·l1, 15 bar diameters and 0.2 m. For a 0.012 m
        ' bar, 15φ is 0.18, so the 0.2 floor governs unless 0.3·ψ5·l1 is larger.
        l0min = Max(0.3 * ψ5 * l1, 15 * φbarre)

        If l0min < 0.2 Then
            l0min = 0.2
        End If

        If L0 < l0min Then

            L0 = l0min

        End If

#End Region

#End Region

#Region "Retour"

        ' Truncating to a thousandth always rounds down to the whole millimetre, e.g. 0.4567
        ' becomes 0.456. This happens after the minimum check.
        L0 = Truncate(L0 * 1000) / 1000

        If Ecriture Then

            ' The report is written only when Ecriture is set. note_de_calcul is passed by
            ' reference so the caller receives the extended text.
            Ecriture_Ndc_Recouvrement(fck, ɣc, fctk, Choix_Acier, Mode_Ancrage, nbarre, σcm, φbarre, fyk, ɣ1, Classe, C1, C, a,
                           Choix_adherence, ELU, Choix_Effort, Intensite_Effort, Fed, ηadherence, φ2, fbd, Fst,
                           l1, αa, αs1, αj, αd, ψ4, ψ5, ρ1, l0min, L0, note_de_calcul, Editeur, msgResult, Verif)

        End If
#End Region

    End Sub

#End Region

End Module
