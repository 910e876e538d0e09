' Lets the user enter column data and run a reinforced-concrete column pre-sizing, then shows the
' resulting calculation note. Both buttons follow the same path: Lecture reads and checks every
' field into local variables, and only if its Verif flag is still True is
' Calcul_BA_EC2.Predim_Poteau called. The note is then taken from the file at Chemin_Note & "\" &
' Nom_Note. BtnEdit opens that file in a viewer chosen by the file type, while BtnCalcul loads it
' into the on-form rich text box and deletes it.
Imports Editeur

Public Class frmPredimPoteau


    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Dim Coffrage As Integer
        Dim bw As Double
        Dim Lf As Double

        Dim fyk As Integer
        Dim Classe As Integer
        Dim fck As Integer
        Dim Nu As Double

        Dim BAEL As Boolean
        Dim Thonier As Boolean

        Dim Chemin_Note As String = String.Empty
        Dim Nom_Note As String = String.Empty
        Dim Verif As Boolean = True

        Dim type_fichier As Integer

        Lecture(Coffrage, bw, Lf, fyk, Classe, fck, Nu, BAEL, Thonier, Verif)


        ' Predim_Poteau is skipped when any field failed validation; Lecture has already shown the
        ' message or error marker.
        If Verif = False Then Exit Sub

        Calcul_BA_EC2.Predim_Poteau(Coffrage, bw, Lf, fyk, Classe, fck, Nu, BAEL, Thonier, Chemin_Note, type_fichier, Nom_Note)

        'Affichage de la note de calcul
        Try
            ' Only type values 1 and 2 are handled; any other value shows nothing and raises no
            ' error.
            Select Case type_fichier
                Case 1
                    Dim Afficher_note As New frmEdit
                    Afficher_note.Affichage_frmEdit(Chemin_Note & "\" & Nom_Note)
                Case 2
                    Dim Chemin_base As String = My.Application.Info.DirectoryPath
                    Dim my_start_info As New System.Diagnostics.ProcessStartInfo("word.exe")
                    my_start_info.WindowStyle = System.Diagnostics.ProcessWindowStyle.Normal
                    my_start_info.Arguments = (Chemin_Note & "\" & Nom_Note)
                    ' Process.Start receives only the note's path string, so the file is opened by
                    ' the program associated with its extension.
                    System.Diagnostics.Process.Start(my_start_info.Arguments)
            End Select



        Catch Exception As Exception
            ' Any failure while opening the note is reported with its message and stack trace
            ' instead of being thrown out of the click handler.
            Dim txtErreur As String = "Impossible d'afficher la note de calcul" & Environment.NewLine & "Exception: " & Environment.NewLine & Exception.Message & Environment.NewLine & Exception.StackTrace
            MsgBox(txtErreur, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)

        End Try

    End Sub

    Private Sub BtnCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalcul.Click
        Dim Coffrage As Integer
        Dim bw As Double
        Dim Lf As Double

        Dim fyk As Integer
        Dim Classe As Integer
        Dim fck As Integer
        Dim Nu As Double

        Dim BAEL As Boolean
        Dim Thonier As Boolean

        Dim Chemin_Note As String = String.Empty
        Dim Nom_Note As String = String.Empty
        Dim Verif As Boolean = True
        Dim Type_fichier As Integer

        Lecture(Coffrage, bw, Lf, fyk, Classe, fck, Nu, BAEL, Thonier, Verif)

        If Verif = False Then Exit Sub

        Calcul_BA_EC2.Predim_Poteau(Coffrage, bw, Lf, fyk, Classe, fck, Nu, BAEL, Thonier, Chemin_Note, Type_fichier, Nom_Note)
        ' The note is loaded into Rtb1 before the file is deleted; reversing these two lines would
        ' make LoadFile fail on a missing file.
        Rtb1.LoadFile(Chemin_Note & "\" & Nom_Note)
        My.Computer.FileSystem.DeleteFile(Chemin_Note & "\" & Nom_Note)

    End Sub

    ''' <summary>
    ''' Fills every ByRef argument from the form controls. Verif is only ever set to False here,
    ''' never back to True, so the caller's initial True survives only if every check passes. Checks
    ''' keep running after a failure, so all bad fields are flagged in one pass.
    ''' </summary>
    Private Sub Lecture(ByRef Coffrage As Integer, ByRef b As Double, ByRef Lf As Double, ByRef fyk As Integer, ByRef Classe As Integer, ByRef fck As Integer, ByRef Nu As Double, ByRef BAEL As Boolean, ByRef Thonier As Boolean, ByRef Verif As Boolean)
        'Utilisation de la fonction de gestion des erreurs afin de vérifier que tous les champs ont été correctement renseignés

        'Déclaration des variables
        Dim Message_Erreur As String = String.Empty

        Try

            'Détermination du type de coffrage à partir du bouton radio activé
            If RbtnCarre.Checked = True Then Coffrage = 1
            ' If no radio button is checked, Coffrage keeps the caller's value, which is 0 for a
            ' fresh Integer.
            If RbtnRectangulaire.Checked = True Then Coffrage = 2
            If RbtnCirculaire.Checked = True Then Coffrage = 3

            'Lecture de la dimension minimale et de la longueur de flambement
            If gestionderreur(Txtbw) = True Then
                ' The text is rounded to a whole number by CInt and then divided by 100; for
                ' example "25" gives 0.25 and "30.6" gives 31 and then 0.31.
                b = CInt(Txtbw.Text)
                b = b / 100
            Else
                Verif = False
            End If
            If gestionderreur(TxtLf) = True Then
                ' Lf is stored as entered, with no unit scaling, unlike bw.
                Lf = CDbl(TxtLf.Text)
            Else
                Verif = False
            End If
            'Sélection de la classe du béton et récupération du fck
            Select Case CbBeton.SelectedIndex
                ' Each index maps to a fixed fck value, from 12 to 90. If nothing is selected
                ' (index -1), no case matches and fck stays 0.
                Case 0
                    fck = 12
                Case 1
                    fck = 16
                Case 2
                    fck = 20
                Case 3
                    fck = 25
                Case 4
                    fck = 30
                Case 5
                    fck = 35
                Case 6
                    fck = 40
                Case 7
                    fck = 45
                Case 8
                    fck = 50
                Case 9
                    fck = 55
                Case 10
                    fck = 60
                Case 11
                    fck = 70
                Case 12
                    fck = 80
                Case 13
                    fck = 90
            End Select

            'Sélection fct acier
            Select Case CbAcier.SelectedIndex
                ' Each steel entry sets both the yield strength fyk and the ductility class number
                ' passed on to the calculation.
                Case 0 '500 A
                    fyk = 500
                    Classe = 1
                Case 1 '500B
                    fyk = 500
                    Classe = 2
                Case 2 '540B
                    fyk = 540
                    Classe = 2
                Case 3
                    fyk = 540
                    Classe = 3
            End Select


            'Récupération des données d'entrée de la fenêtre
            If txtNu.Text = "" Then
                ' An empty effort gets a message box here as well as no ErrorProvider marker,
                ' because gestionderreur is not reached in this branch.
                Message_Erreur = "Aucun effort n'a été renseigné !!!"
                MessageBox.Show(Message_Erreur, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Verif = False
            Else
                If gestionderreur(txtNu) = True Then
                    Nu = CDbl(txtNu.Text)
                Else
                    Verif = False
                End If
            End If

            BAEL = False
            Thonier = False
            If ChkbBAEL.Checked = True Then BAEL = True
            If ChkbThonier.Checked = True Then Thonier = True

            ' At least one method must be ticked. Both may be ticked together, and then both flags
            ' are passed on as True.
            If BAEL = False AndAlso Thonier = False Then
                Message_Erreur = "Aucune méthode de calcul n'a été renseignée !!!"
                MessageBox.Show(Message_Erreur, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Verif = False
            End If


        Catch Exception As Exception
            Message_Erreur = "Impossible de lire le formulaire." & Environment.NewLine & "Exception: " & Environment.NewLine & Exception.Message & Environment.NewLine & Exception.StackTrace
            MessageBox.Show(Message_Erreur, "Calculette béton armé - Module Lecture", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Verif = False
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only for non-empty text that IsNumeric accepts. It also sets or clears the EP1
    ''' error marker on that TextBox, so a corrected field loses its earlier warning.
    ''' </summary>
    Private Function gestionderreur(ByVal e As TextBox) As Boolean
        'Déclaration des variables
        Dim valeurlue As String = e.Text

        'Gestion des erreurs standards
        If e.Text = "" Then 'Cas où le champ de texte est vide
            'Déclaration de l'erreur sur le TextBox via un errorprovider
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            Return False
        ElseIf Not IsNumeric(valeurlue) Then 'Cas où le champ de texte n'est pas une valeur numérique
            'Déclaration de l'erreur sur le TextBox via un errorprovider
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            Return False
        Else 'Dans tous les autres cas sans erreur
            ' An empty message removes any previous error indicator from the control.
            EP1.SetError(e, "")
            Return True
        End If
    End Function

    Private Sub frmPredimPoteau_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting Text to an item's own text selects that item. Lecture maps these defaults to fyk
        ' 500 with Classe 2 and fck 25.
        CbAcier.Text = CbAcier.Items(1).ToString
        CbBeton.Text = CbBeton.Items(3).ToString
        Txtbw.Focus()
    End Sub

    Private Sub BtnHlpbeton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnHlpbeton.Click
        Dim frmhlp As New frmAide
        ' FichierAide is assigned before the help form is shown; the concrete button uses 1 and
        ' the steel button uses 2.
        FichierAide = 1
        frmhlp.Show()
    End Sub

    Private Sub BtnHlpAcier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnHlpAcier.Click
        Dim frmhlp As New frmAide
        FichierAide = 2
        frmhlp.Show()
    End Sub

    '---------------------- Gestion de l'Evenement KeyPress de chaque TextBox
    Private Sub Txtbw_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Txtbw.KeyPress
        ' Txtbw is the only field passed True for the last Gestion_Keypress argument; TxtLf and
        ' txtNu pass False.
        Gestion_Keypress(e, Txtbw, True, True)
    End Sub


    Private Sub TxtLf_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtLf.KeyPress
        Gestion_Keypress(e, TxtLf, True, False)
    End Sub


    Private Sub txtNu_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtNu.KeyPress
        Gestion_Keypress(e, txtNu, True, False)
    End Sub

End Class
