' Checks the harmful deflection of a reinforced concrete element from values typed into this form.
' The calculate button hands everything to Lecture, which turns each text box and radio choice
' into a number in the units the calculation expects. It then passes those values to
' Calcul_BA_EC2.Fleche_Nuisible and compares the deflection it reads back with the limit. The
' report name, folder and viewer choice kept in the form fields after that call are what the edit
' button uses to open the calculation note.
Imports To_Rtf.RTF
Imports System.Enum
Imports System.Math


Public Class frmFlecheNuisible

    ''' <summary>
    ''' Outside the call to Fleche_Nuisible no line of this form assigns these three fields, and
    ''' BtnEdit_Click reads them, so the edit button depends on a calculation having been run.
    ''' </summary>
    Dim note_de_calcul As String
    Dim Editeur As Integer
    Dim msgResult As String

    Private Sub BtnCalcul_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCalcul.Click

        Dim fck, Choix_Typo, Ψjour As Integer
        Dim fctm, Ecm, b, h, L, Mp, Mc, Mr, Mq, Ψ2, As1, d As Double
        Dim Verif As Boolean = True
        Dim n, Ψ, W_nuisible, w_limite As Double

        ' The labels are hidden first so that an earlier result does not stay on screen when this
        ' run stops on bad input.
        lblResult1.Visible = False
        LblResult.Visible = False

        Call Lecture(fck, fctm, Ecm, b, h, L, Choix_Typo, Mp, Mc, Mr, Mq, Ψ2, n, As1, d, Ψ, Ψjour, Verif)

        ' Lecture only ever sets Verif to False, so the True given when it is declared is what
        ' lets a fully valid form go on.
        If Verif = False Then Exit Sub

        Call Calcul_BA_EC2.Fleche_Nuisible(fck, fctm, Ecm, b, h, L, Choix_Typo, Mp, Mc, Mr, Mq, Ψ2, n, As1, d, Ψ, Ψjour, W_nuisible, w_limite, note_de_calcul, Editeur, msgResult, Verif)

        If Verif = True Then
            lblResult1.Visible = True
            LblResult.Visible = True
            ' Values are in metres and are shown in millimetres with one decimal, e.g. 0.0123
            ' gives "12.3". When both values are equal, the Else branch runs and the result is
            ' reported as satisfactory.
            If W_nuisible > w_limite Then
                LblResult.Text = "W nuisible  = " & (W_nuisible * 1000).ToString("#0.0") & " mm > " & (w_limite * 1000).ToString("#0.0") & " mm = limite de flèche - Résultat non satisfaisant"
            Else
                LblResult.Text = "W nuisible  = " & (W_nuisible * 1000).ToString("#0.0") & " mm < " & (w_limite * 1000).ToString("#0.0") & " mm = limite de flèche - Résultat satisfaisant"

            End If
        End If

    End Sub

    ''' <summary>
    ''' Every control is read even after an earlier one has failed, so each bad box gets its own
    ''' error marker in one pass. Moments and steel area are converted to MN.m and m² here, so the
    ''' calculation receives consistent units.
    ''' </summary>
    Private Sub Lecture(ByRef fck As Integer, ByRef fctm As Double, ByRef Ecm As Double, ByRef b As Double, ByRef h As Double, ByRef L As Double, ByRef Choix_Typo As Integer, ByRef Mp As Double, ByRef Mc As Double, ByRef Mr As Double, ByRef Mq As Double, ByRef Ψ2 As Double, ByRef n As Double, ByRef As1 As Double, ByRef d As Double, ByRef Ψ As Double, ByRef Ψjour As Integer, ByRef Verif As Boolean)

        '****************************************************************************************************************
        '***************************** Récupération des donné des contrôles de la feuille *******************************
        '****************************************************************************************************************

        '****************************************************************************************************************
        '* fonction determinant la valeur de fck et de fctm en fonction de la classe de résistance sélectionnée *
        '****************************************************************************************************************

        Select Case CbBeton.SelectedIndex
            ' The list index picks one row of a fixed table. For example, index 3 gives fck 25,
            ' fctm 2.6 and Ecm 31000.
            Case 0
                fck = 12 : fctm = 1.6 : Ecm = 27000.0
            Case 1
                fck = 16 : fctm = 1.9 : Ecm = 29000.0
            Case 2
                fck = 20 : fctm = 2.2 : Ecm = 30000.0
            Case 3
                fck = 25 : fctm = 2.6 : Ecm = 31000.0
            Case 4
                fck = 30 : fctm = 2.9 : Ecm = 33000.0
            Case 5
                fck = 35 : fctm = 3.2 : Ecm = 34000.0
            Case 6
                fck = 40 : fctm = 3.5 : Ecm = 35000.0
            Case 7
                fck = 45 : fctm = 3.8 : Ecm = 36000.0
            Case 8
                fck = 50 : fctm = 4.1 : Ecm = 37000.0
            Case 9
                fck = 55 : fctm = 4.2 : Ecm = 38000.0
            Case 10
                fck = 60 : fctm = 4.4 : Ecm = 39000.0
            Case 11
                fck = 70 : fctm = 4.6 : Ecm = 41000.0
            Case 12
                fck = 80 : fctm = 4.8 : Ecm = 42000.0
            Case 13
                fck = 90 : fctm = 5.0 : Ecm = 44000.0
            ' This also catches index -1, when no class is selected.
            Case Else
                Verif = False
        End Select
        ' Récupération de la valeur de la largeure (donnée en m)
        If gestionderreur(txtb) = True Then
            b = CDbl(txtb.Text)
        Else
            Verif = False
        End If
        ' Récupération de la valeur de la hauteur (donnée en m)
        If gestionderreur(txtH) = True Then
            h = CDbl(txtH.Text)
        Else
            Verif = False
        End If
        ' Récupération de la valeur de la Portée (donnée en m)
        If gestionderreur(TxtL) = True Then
            L = CDbl(TxtL.Text)
        Else
            Verif = False
        End If
        'Récupération du choix de la typologie de l'élément
        If RbtnHyper.Checked = True Then
            ' Choix_Typo is 2 when the hyper option is checked and 1 in every other case.
            Choix_Typo = 2
        Else
            Choix_Typo = 1
        End If

        'Récupération du ou des moments appliqués à l'élément
        If gestionderreur(TxtMp) = True Then
            Mp = CDbl(TxtMp.Text)
            ' For example, 150 typed in kN.m becomes 0.15 MN.m.
            Mp = Mp / 1000 'conversion  KN.m en MN.m
        Else
            Verif = False
        End If
        If gestionderreur(TxtMc) = True Then
            Mc = CDbl(TxtMc.Text)
            Mc = Mc / 1000 'conversion  KN.m en MN.m
        Else
            Verif = False
        End If
        If gestionderreur(TxtMr) = True Then
            Mr = CDbl(TxtMr.Text)
            Mr = Mr / 1000 'conversion  KN.m en MN.m
        Else
            Verif = False
        End If
        If gestionderreur(TxtMq) = True Then
            Mq = CDbl(TxtMq.Text)
            Mq = Mq / 1000 'conversion  KN.m en MN.m
        Else
            Verif = False
        End If
        'Récupération du coefficient Ψ2 pour Mq
        If gestionderreur(txtPsi2) = True Then
            Ψ2 = CDbl(txtPsi2.Text)
        Else
            Verif = False
        End If
        'Récupération du coefficient d'équivalence Acier-Béton
        If gestionderreur(Txtn) = True Then
            n = CDbl(Txtn.Text)
        Else
            Verif = False
        End If
        'Récupération de la distance entre le cdg des aciers et la fibre comprimée
        If gestionderreur(Txtd) = True Then
            d = CDbl(Txtd.Text)
        Else
            Verif = False
        End If
        'Récupération de la section des aciers tendus
        If gestionderreur(TxtAs) = True Then
            As1 = CDbl(TxtAs.Text)
            ' For example, 12.5 cm² becomes 0.00125 m².
            As1 = As1 / 10000 'conversion en m²
        Else
            Verif = False
        End If

        'Récupération du coefficient Psi pour quasi permanent
        If RbtnMise_en_Oeuvre_Immediate.Checked = True Then ' voir 1.3.4.4.2.1 4ème § page 19
            Ψ = 0
            Ψjour = 0
        End If
        ' These are separate If blocks, not ElseIf, so each checked option writes its own values
        ' in turn.
        If RbtnMise_en_Oeuvre_Retarde.Checked = True Then ' voir 1.3.4.4.2.1 5ème § page 19
            Ψ = 1
            Ψjour = 0
        End If
        If RbtnMise_en_Oeuvre_Differe.Checked = True Then
            If rbtnPsi.Checked = True Then 'le cas ou le coefficient est donné directement par l'utilisateur
                If gestionderreur(TxtPsi) = True Then
                    Ψ = CDbl(TxtPsi.Text)
                    Ψjour = 0
                Else
                    Verif = False
                End If
            Else ' le cas ou le coefficient est calculé automatiquement
                ' IsNumeric accepts decimals, and CInt then rounds them: 28.6 days becomes 29.
                If gestionderreur(TxtPsiJour) = True Then
                    Ψjour = CInt(TxtPsiJour.Text)
                Else
                    Verif = False
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' An empty text is rejected before the numeric test. Text made only of spaces is not equal to
    ''' "", so it goes on to IsNumeric. On success the marker is cleared with "", so an error fixed
    ''' since the last click disappears.
    ''' </summary>
    Private Function gestionderreur(ByVal e As TextBox) As Boolean
        ' On teste que l'entrer n'est pas vide et que c'est une valeur numérique
        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            Return (False)
        ElseIf IsNumeric(e.Text) = False Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            Return (False)
        Else
            ' si l'entré est valide on enlève l'erreurProvider
            EP1.SetError(e, "")
            Return (True)
        End If

    End Function

#Region "gestion curseur souris"
    ''' <summary>
    ''' Checking the deferred option turns on the Ψ group and checks rbtnPsi by default. That in
    ''' turn raises rbtnPsi_CheckedChanged and moves focus to TxtPsi. Leaving the option clears both
    ''' sub-choices and disables the group.
    ''' </summary>
    Private Sub RbtnMise_en_Oeuvre_Differe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnMise_en_Oeuvre_Differe.CheckedChanged
        If RbtnMise_en_Oeuvre_Differe.Checked = True Then
            GbPsi.Enabled = True
            TxtPsi.Enabled = True
            TxtPsiJour.Enabled = True
            rbtnPsi.Checked = True
        Else
            rbtnPsi.Checked = False
            rbtnPsiJour.Checked = False
            GbPsi.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moving focus saves the user a click after choosing how Ψ is given.
    ''' </summary>
    Private Sub rbtnPsi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnPsi.CheckedChanged
        If rbtnPsi.Checked = True Then TxtPsi.Focus()
    End Sub

    Private Sub rbtnPsiJour_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnPsiJour.CheckedChanged
        If rbtnPsiJour.Checked = True Then TxtPsiJour.Focus()
    End Sub

#End Region

    Private Sub BtnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        Try

            ' Both viewers receive the folder and note name joined with "\". Any other Editeur
            ' value, such as 0 before any calculation, does nothing.
            Select Case Editeur

                Case 1
                    Dim Formedite As New Editeur.frmEdit
                    Formedite.Affichage_frmEdit(msgResult + "\" + note_de_calcul)
                Case 2
                    Const ExcelApp As String = "word.exe"
                    Dim StartDir As String = My.Application.Info.DirectoryPath
                    Dim psi As New System.Diagnostics.ProcessStartInfo(ExcelApp)
                    psi.WindowStyle = ProcessWindowStyle.Normal
                    psi.Arguments = msgResult & "\" & note_de_calcul
                    Process.Start(psi.Arguments)
            End Select

        Catch ex As Exception
            ' The stack trace is added to the message, so the box shows where the failure came
            ' from as well as its text.
            Dim message As String = "Impossible d'afficher la note de calcul" & Environment.NewLine & _
                                    "Exception: " & ex.Message & ex.StackTrace

            ' The box uses the form's own caption as its title.
            MsgBox(message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub frmFlecheNuisible_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The result labels stay hidden until a calculation succeeds.
        lblResult1.Visible = False
        LblResult.Visible = False

    End Sub

    Private Sub BtnHlpbeton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnHlpbeton.Click
        Dim rFormAide As New frmAide
        ' The shared value is assigned before the help form is shown.
        General.FichierAide = 1
        rFormAide.Show()
    End Sub

End Class
