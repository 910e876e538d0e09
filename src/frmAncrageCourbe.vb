Imports Calculette_beton_arme.General
Imports Editeur

Public Class frmAncrageCourbe
    Dim note_de_calcul As String  'variable permettant de stocker le nom de la note de calcul qui vient d'être exporté en RTF
    ''' <summary>
    ''' Passed to Ancrage_Courbe together with note_de_calcul and msgResult. While it is 0,
    ''' BtnEdit_Click matches no case and does nothing.
    ''' </summary>
    Dim Editeur As Integer  'variable permettant de sttocker le choix de l'Editeur opour ouvrir la note de calcul
    Dim msgResult As String
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        'cette Sub permet de lancer successivement la lecture des données la verif du diamètre du mandrin
        'suivant l'EC2 tableau 8.1N et le calcul de Lbd

        Dim fck As Integer
        Dim fctm As Double
        Dim Choix_Acier As Integer
        Dim Mode_Ancrage As Integer
        Dim φbarre As Double
        Dim a As Double
        Dim C1 As Double
        Dim nbarre As Integer
        Dim σcm As Double
        Dim Angle As Integer
        Dim DM As Double
        Dim LA As Double
        Dim Choix_Effort As Integer
        Dim ELU As Integer
        Dim Fed As Double
        Dim Choix_adherence As Integer
        Dim Lbd As Double
        Dim Verif As Boolean = True

        'lecture des données
        Lecture(fck, fctm, Choix_Acier, Mode_Ancrage, φbarre, a, C1, nbarre,
                σcm, Angle, DM, LA, Choix_Effort, ELU, Fed, Choix_adherence, Verif)
        ' Stops before the mandrel check, because the values read so far may still be 0.
        If Verif = False Then Exit Sub
        'verification du diamètre du mandrin suivant tableau 8.1N de l'EC2
        Verif_Diametre_Tab81(Choix_Acier, φbarre, DM, Mode_Ancrage, Verif)
        ' The anchorage length is only computed once the mandrel diameter meets Table 8.1N.
        If Verif = False Then Exit Sub
        'calcul de  l'ancrage sous forme d'une longueur courbe de traction ou de compression
        Calcul_BA_EC2.Ancrage_Courbe(fck, fctm, Choix_Acier, Mode_Ancrage, φbarre, a, C1, nbarre, σcm, Angle,
                                     DM, LA, Choix_Effort, ELU, Fed, Choix_adherence, Lbd, note_de_calcul, Editeur,
                                     msgResult, Verif)

        ' Lbd is in metres and shown rounded to whole millimetres, e.g. 0.4237 gives 424.
        LblLongueurAncrage.Text = "Longueur d'ancrage de calcul  Lbd  = " & (Lbd * 1000).ToString("#0 mm.")

    End Sub

    ''' <summary>
    ''' Every field is read even after one fails, so all faulty boxes get their error icon in one
    ''' pass. Verif is only ever set to False here, and the caller must pass it in as True.
    ''' </summary>
    Private Sub Lecture(ByRef fck As Integer, ByRef fctk As Double, ByRef Choix_Acier As Integer, ByRef Mode_Ancrage As Integer,
                        ByRef φbarre As Double, ByRef a As Double, ByRef C1 As Double, ByRef nbarre As Integer, ByRef σcm As Double, ByRef Angle As Integer,
                        ByRef DM As Double, ByRef LA As Double, ByRef Choix_Effort As Integer, ByRef ELU As Integer,
                        ByRef Fed As Double, ByRef Choix_adherence As Integer, ByRef Verif As Boolean)
        'cette sub permet de lir elles données entrées par l'utilisateur
        'lecture de la classe de resistance du beton et de la résistance du béton à la traction
        Select Case CbBeton.SelectedIndex
            ' The index order must match the class list built in Affichage. If nothing is selected
            ' (index -1), fck and fctk both stay 0. fctk is in MPa.
            Case 0
                fck = 12
                fctk = 1.1
            Case 1
                fck = 16
                fctk = 1.3
            Case 2
                fck = 20
                fctk = 1.5
            Case 3
                fck = 25
                fctk = 1.8
            Case 4
                fck = 30
                fctk = 2
            Case 5
                fck = 35
                fctk = 2.2
            Case 6
                fck = 40
                fctk = 2.5
            Case 7
                fck = 45
                fctk = 2.7
            Case 8
                fck = 50
                fctk = 2.9
            Case 9
                fck = 55
                fctk = 3
            Case 10
                fck = 60
                fctk = 3.1
            Case 11
                fck = 70
                fctk = 3.2
            Case 12
                fck = 80
                fctk = 3.4
            Case 13
                fck = 90
                fctk = 3.5

        End Select

        'type de ferraillage
        If rbtnHA.Checked = True Then Choix_Acier = 1
        ' If neither button is checked, Choix_Acier stays 0, which skips both the diameter lookup
        ' and the mandrel check.
        If RbtnTS.Checked = True Then Choix_Acier = 2
        'mode d'ancrage pour treillis soudé
        If RbtnAncrageTS1.Checked = True Then Mode_Ancrage = 1
        If RbtnAncrageTS2.Checked = True Then Mode_Ancrage = 2
        ' The mode is read whatever the steel type, but Verif_Diametre_Tab81 only uses it for
        ' welded mesh.
        If RbtnAncrageTS3.Checked = True Then Mode_Ancrage = 3
        'nombre de barre au niveau de la zone d'ancrage
        If gestionderreur(txtNbBarres) = True Then
            ' The text is converted implicitly to Integer, so a decimal entry accepted by
            ' IsNumeric is rounded rather than rejected.
            nbarre = txtNbBarres.Text
        Else Verif = False
        End If
        'condition d'adhérence
        If RbtnAdherBonne.Checked = True Then Choix_adherence = 1
        If RbtnAdherMauvais.Checked = True Then Choix_adherence = 2

        'diamètre des barres
        Select Case Choix_Acier
            ' The indices must follow the list order set in rbtnHA_CheckedChanged,
            ' RbtnTS_CheckedChanged and Affichage. Diameters are stored in metres, e.g. index 6
            ' gives 20 mm = 0.02.
            Case 1 'on recherche les diamètres de barres HA
                Select Case CbAcier.SelectedIndex
                    Case 0   '6mm
                        φbarre = 0.006
                    Case 1   '8mm
                        φbarre = 0.008
                    Case 2   'lecture du 10mm
                        φbarre = 0.01
                    Case 3   '12
                        φbarre = 0.012
                    Case 4   '14
                        φbarre = 0.014
                    Case 5    '16
                        φbarre = 0.016
                    Case 6   '20
                        φbarre = 0.02
                    Case 7   '25
                        φbarre = 0.025
                    Case 8   '32
                        φbarre = 0.032
                    Case 9   '40
                        φbarre = 0.04
                End Select

            ' The mesh list has five entries, so indices 0 to 4 map to 5.5 to 9 mm. If no item is
            ' selected, φbarre stays 0.
            Case 2 'lecture des diamètres de barre pour les treillis soudés
                Select Case CbAcier.SelectedIndex
                    Case 0
                        φbarre = 0.0055
                    Case 1
                        φbarre = 0.006
                    Case 2
                        φbarre = 0.007
                    Case 3
                        φbarre = 0.008
                    Case 4
                        φbarre = 0.009
                End Select
        End Select
        'lecture de  l'espacement 
        If gestionderreur(Txta) = True Then
            ' Spacing is entered in mm and kept in metres, e.g. 150 mm becomes 0.15.
            a = Txta.Text
            a = a / 1000
        Else Verif = False
        End If
        'lecture de l'enrobage latéral
        If gestionderreur(TxtC1) = True Then
            C1 = TxtC1.Text
            C1 = C1 / 1000
        Else Verif = False
        End If
        'lecture de la compression transversal
        If gestionderreur(TxtCompTransversal) = True Then
            σcm = TxtCompTransversal.Text
        Else Verif = False
        End If
        'lecture de l'angle du façonnage
        If gestionderreur(TxtAngle) = True Then
            Angle = TxtAngle.Text
        Else Verif = False
        End If
        'lecture du diamètre du mandrin courbée
        If gestionderreur(TxtDM) = True Then
            DM = TxtDM.Text
            DM = DM / 1000
        Else Verif = False
        End If
        'lecture de la longueur développée en ligne droite de l'armature
        If gestionderreur(TxtLA) = True Then
            LA = TxtLA.Text
            LA = LA / 1000
        Else Verif = False
        End If
        'lecture du type d'effort à reprendre traction ou compression
        If RbtnTraction.Checked = True Then Choix_Effort = 1
        If RbtnCompression.Checked = True Then Choix_Effort = 2

        'lecture de la situatoon de projet
        If rbtnDurable.Checked = True Then ELU = 1
        If RbtnAccidentel.Checked = True Then ELU = 2

        If gestionderreur(TxtFed) = True Then
            Fed = TxtFed.Text
            ' Fed is entered in kN and divided by 1000, e.g. 150 kN becomes 0.15. σcm is not
            ' scaled and stays in MPa.
            Fed = Fed / 1000
        Else Verif = False
        End If

    End Sub

    ''' <summary>
    ''' Returns False on empty or non-numeric text and shows the reason next to the box. Setting an
    ''' empty error string removes a previous icon once the entry is valid.
    ''' </summary>
    Private Function gestionderreur(ByVal e As TextBox) As Boolean
        'cette fonction teste si une casecontenant une saisie et renvoie un flag d'information
        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            Return (False)
        End If

        If Not IsNumeric(e.Text) Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            Return (False)
        End If
        EP1.SetError(e, "")
        Return (True)
    End Function

    ''' <summary>
    ''' Compares the mandrel diameter with the minimum for the steel type and anchorage mode. Only
    ''' one message is built, and it is shown once at the end if the check failed.
    ''' </summary>
    Private Sub Verif_Diametre_Tab81(ByVal Choix_Acier As Integer, ByVal φbarre As Double, ByVal DM As Double, ByVal Mode_Ancrage As Integer, ByRef Verif As Boolean)
        ' cette sub verifie si le diamètre du mandrin utilisé pour réaliser la courbure est suffisant par rapport au diamètre de l'armature d'apres tableau 8.1N de l'EC2
        Dim msg As String = ""
        Select Case Choix_Acier
            Case 1
                ' For HA bars the limit switches above 16 mm. A 16 mm bar needs DM ≥ 64 mm, and a
                ' 20 mm bar needs DM ≥ 140 mm.
                If φbarre > 0.016 Then
                    If DM < 7 * φbarre Then
                        msg = "Ancrage courbe standard barre HA:" & Environment.NewLine & " diamètre du mandrin: " & (DM * 1000).ToString("#") & " mm < 7.φbarre (tab. 8.1N)"
                        Verif = False
                    End If
                Else
                    If DM < 4 * φbarre Then
                        msg = "Ancrage courbe standard barre HA:" & Environment.NewLine & " diamètre du mandrin: " & (DM * 1000).ToString("#") & " mm < 4.φbarre (tab. 8.1N)"
                        Verif = False
                    End If
                End If

            Case 2
                Select Case Mode_Ancrage
                    Case 1
                        If DM < 5 * φbarre Then
                            msg = " - ancrage courbe du TS avec acier de répartition intérieur:" & Environment.NewLine & "Diamètre du mandrin: " & (DM * 1000).ToString("#") & " mm < 5.φbarre (tab. 8.1N)"
                            Verif = False
                        End If
                    Case 2
                        If DM < 5 * φbarre Then
                            msg = " - ancrage courbe du TS avec acier de répartition extérieur - d>3.φbarre:" & Environment.NewLine & "Diamètre du mandrin: " & (DM * 1000).ToString("#") & " mm < 5.φbarre (tab. 8.1N)"
                            Verif = False
                        End If
                    Case 3
                        ' Mode 3 needs a much larger mandrel, e.g. a 6 mm wire needs DM ≥ 120 mm.
                        If DM < 20 * φbarre Then
                            msg = " - ancrage courbe du TS avec acier de répartition extérieur - d<3.φbarre:" & Environment.NewLine & "Diamètre du mandrin: " & (DM * 1000).ToString("#") & " mm < 20.φbarre (tab. 8.1N)"
                            Verif = False
                        End If
                End Select
        End Select
        ' msg is only filled when a limit is not met, so the box never appears empty.
        If Verif = False Then MessageBox.Show(msg, "Calcul ancrage courbe", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1)

    End Sub

    Private Sub RbtnAncrageTS1_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAncrageTS1.CheckedChanged
        'rappel de l'image pour guider l'utilisateur
        If RbtnAncrageTS1.Checked = True Then PbTS.Image = My.Resources.AncrageCourbeTS1
    End Sub

    Private Sub RbtnAncrageTS2_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAncrageTS2.CheckedChanged
        'rappel de l'image pour guider l'utilisateur
        If RbtnAncrageTS2.Checked = True Then PbTS.Image = My.Resources.AncrageCourbeTS2
    End Sub

    Private Sub RbtnAncrageTS3_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAncrageTS3.CheckedChanged
        'rappel de l'image pour guider l'utilisateur
        If RbtnAncrageTS3.Checked = True Then PbTS.Image = My.Resources.AncrageCourbeTS2
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        'cette sub affiche la note de calcul au format *.rtf une fois le calcul exécuté avec l'éditeur choisi par l'utilisateur
        'en effet si l'utilisateur ne possède pas office, l'éditeur qu'il peut utiliser se construit à l'aide d'
        'une TextBox à laquelle est attaché un OLE à MS WordPAd (par défaut installé quelle que soit la version de window)
        Try
            ' Values other than 1 and 2, including 0 before any calculation, fall through
            ' silently.
            Select Case Editeur
                Case 1
                    Dim MonEditeur As New frmEdit
                    ' The report path is msgResult and note_de_calcul joined with a backslash.
                    ' Both are empty until Ancrage_Courbe has run.
                    MonEditeur.Affichage_frmEdit(msgResult & "\" & note_de_calcul)
                Case 2
                    Dim app = My.Application.Info.DirectoryPath
                    Dim monWordPad As New ProcessStartInfo("word.exe")
                    monWordPad.WindowStyle = ProcessWindowStyle.Normal
                    monWordPad.Arguments = msgResult & "\" & note_de_calcul
                    Process.Start(monWordPad.Arguments)
            End Select
        Catch ex As Exception
            Dim msg As String = "Impossible d'afficher la note de calcul" & Environment.NewLine & "Exception: " & ex.Message & ex.StackTrace
            MsgBox(msg, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub rbtnHA_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnHA.CheckedChanged
        'selection d'acier à haut adhérence
        If rbtnHA.Checked = True Then
            Dim diamètre_barres_HA As String() = {"6 mm", "8 mm", "10 mm", "12 mm", "14 mm", "16 mm", "20 mm", "25 mm", "32 mm", "40 mm"}
            ' Clearing the list resets the selection to -1. Without the next assignment, Lecture
            ' would find no diameter index and φbarre would stay 0.
            CbAcier.Items.Clear()
            For index As Integer = 0 To UBound(diamètre_barres_HA)
                CbAcier.Items.Add(diamètre_barres_HA(index))
            Next
            ' In a DropDownList combo, setting Text selects the matching item, here the first
            ' diameter.
            CbAcier.Text = CbAcier.Items(0).ToString
        End If
    End Sub

    Private Sub RbtnTS_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnTS.CheckedChanged
        'selection de treillis soudés
        If RbtnTS.Checked = True Then
            Dim diamètre_barres_Treillis_soudés As String() = {"5,5 mm", "6 mm", "7 mm", "8 mm", "9 mm"}
            CbAcier.Items.Clear()
            For index As Integer = 0 To UBound(diamètre_barres_Treillis_soudés)
                CbAcier.Items.Add(diamètre_barres_Treillis_soudés(index))
            Next
            CbAcier.Text = CbAcier.Items(0).ToString
        End If
    End Sub

    Private Sub BtnHlpbeton_Click(sender As Object, e As EventArgs) Handles BtnHlpbeton.Click
        Dim FAide As New frmAide
        FichierAide = 1
        FAide.Show()
    End Sub

    Private Sub frmAncrageCourbe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' On load the form starts with HA bars and class C25/30.
        Call Affichage(1, 25)
    End Sub
    ''' <summary>
    ''' Replaces the concrete list from the designer with 14 classes up to C90/105, which Lecture
    ''' relies on for indices 5 to 13.
    ''' </summary>
    Private Sub Affichage(ByVal Choix_Acier As Integer, ByVal Fck As Integer)
        Dim classe_de_beton As String() = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
        CbBeton.Items.Clear()
        For index As Integer = 0 To UBound(classe_de_beton)
            CbBeton.Items.Add(classe_de_beton(index))
        Next
        ' An Fck outside these values leaves no class selected, so Lecture returns fck = 0.
        Select Case Fck
            Case 12
                CbBeton.Text = CbBeton.Items(0).ToString
            Case 16
                CbBeton.Text = CbBeton.Items(1).ToString
            Case 20
                CbBeton.Text = CbBeton.Items(2).ToString
            Case 25
                CbBeton.Text = CbBeton.Items(3).ToString
            Case 30
                CbBeton.Text = CbBeton.Items(4).ToString
            Case 35
                CbBeton.Text = CbBeton.Items(5).ToString
            Case 40
                CbBeton.Text = CbBeton.Items(6).ToString
            Case 45
                CbBeton.Text = CbBeton.Items(7).ToString
            Case 50
                CbBeton.Text = CbBeton.Items(8).ToString
            Case 55
                CbBeton.Text = CbBeton.Items(9).ToString
            Case 60
                CbBeton.Text = CbBeton.Items(10).ToString
            Case 70
                CbBeton.Text = CbBeton.Items(11).ToString
            Case 80
                CbBeton.Text = CbBeton.Items(12).ToString
            Case 90
                CbBeton.Text = CbBeton.Items(13).ToString
        End Select
        'affichage des diamètres de barres pour le type d'acier sélectionné
        Dim diamètre_barres_HA As String() = {"6 mm", "8 mm", "10 mm", "12 mm", "14 mm", "16 mm", "20 mm", "25 mm", "32 mm", "40 mm"}
        Dim diamètre_barres_Treillis_soudés As String() = {"5,5 mm", "6 mm", "7 mm", "8 mm", "9 mm"}
        CbAcier.Items.Clear()
        Select Case Choix_Acier
            Case 1 'on recherche les diamètres de barres HA
                For index As Integer = 0 To UBound(diamètre_barres_HA)
                    CbAcier.Items.Add(diamètre_barres_HA(index))
                Next
                ' The HA list starts on its second entry, 8 mm.
                CbAcier.Text = CbAcier.Items(1).ToString
            Case 2 'lecture des diamètres de barre pour les treillis soudés
                For index As Integer = 0 To UBound(diamètre_barres_Treillis_soudés)
                    CbAcier.Items.Add(diamètre_barres_Treillis_soudés(index))
                Next
        End Select
        LblLongueurAncrage.Text = ""
    End Sub

End Class
