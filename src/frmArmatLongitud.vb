''' <summary>
''' Windows form that takes the inputs for a rectangular section in simple bending: width, height,
''' top and bottom cover, ultimate and service moments, concrete and steel grades, design situation
''' and, optionally, top and bottom steel areas for the service check. Lecture reads and validates
''' every field and converts lengths to metres, moments to MN.m and steel areas to m². After
''' Verification_coherence passes, the values go to Calcul_BA_EC2.Flexion_Simple_Rectangulaire_ELU,
''' and Affichage_Resultat shows areas in cm² and the stresses. The same call receives
''' note_de_calcul, Editeur and msgResult, which BtnEdit_Click later reads to open the calculation
''' note, so that button is shown only after a calculation succeeds.
''' </summary>
Public Class frmArmatLongitud
    ''' <summary>
    ''' Together with Editeur and msgResult, passed to the calculation routine and read back by
    ''' BtnEdit_Click, which builds the note path as msgResult &amp; "\" &amp; note_de_calcul.
    ''' </summary>
    Dim note_de_calcul As String = ""
    Dim Editeur As Integer
    Dim msgResult As String
    Dim msgData As String

    ''' <summary>
    ''' Closing this form makes the menu form visible again.
    ''' </summary>
    Private Sub frmArmatLongitud_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMenu.Visible = True
    End Sub

    Private Sub frmArmatLongitud_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        'chargement de la fenetre
        'initialisation des champs de saisies
        For Each Ctrl As Control In Panel1.Controls
            If TypeOf (Ctrl) Is TextBox Then
                Ctrl.Text = ""
            End If
        Next
        BtnEdit.Visible = False
        'Béton
        Dim tab_beton() As String = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
        'initialisation de combo béton
        CbBeton.Items.Clear()
        For i As Integer = 0 To UBound(tab_beton)
            CbBeton.Items.Add(tab_beton(i))
        Next
        ' Index 3 selects C25/30 by default; the order of tab_beton must stay in step with the
        ' Select Case on CbBeton.SelectedIndex in Lecture.
        CbBeton.Text = CbBeton.Items(3).ToString
        'Acier
        CbAcier.Items.Clear()
        Dim tab_acier() As String = {"B500A", "B500B", "B540B", "B540C"}
        For j As Integer = 0 To UBound(tab_acier)
            CbAcier.Items.Add(tab_acier(j))
        Next
        ' Index 1 selects B500B; the order of tab_acier must match the fyk/classe cases in
        ' Lecture.
        CbAcier.Text = CbAcier.Items(1).ToString
        'Longueur
        Dim tab_longueur() As String = {"m", "cm", "mm"}
        CbLin1.Items.Clear()
        Cblin2.Items.Clear()
        Cblin3.Items.Clear()
        Cblin4.Items.Clear()
        For k As Integer = 0 To UBound(tab_longueur)
            CbLin1.Items.Add(tab_longueur(k))
            Cblin2.Items.Add(tab_longueur(k))
            Cblin3.Items.Add(tab_longueur(k))
            Cblin4.Items.Add(tab_longueur(k))
        Next
        ' Index 1 selects cm for all four length combos, matching the /100 case in
        ' gestionlongueur.
        CbLin1.Text = CbLin1.Items(1).ToString
        Cblin2.Text = Cblin2.Items(1).ToString
        Cblin3.Text = Cblin3.Items(1).ToString
        Cblin4.Text = Cblin4.Items(1).ToString
        ' The comma decimal default parses as 2.5 only under a culture whose decimal separator is
        ' the comma.
        TxtCinf.Text = "2,5"
        TxtCsup.Text = "2,5"
        'Effort
        Dim tab_effort() As String = {"KN.m", "MN.m", "Tonne.m", "Kg.m"}
        ' The item order must match gestionEffort: 0 kN.m, 1 MN.m, 2 tonne.m, 3 kg.m.
        For l As Integer = 0 To UBound(tab_effort)
            CbEffM1.Items.Add(tab_effort(l))
            CbEffM2.Items.Add(tab_effort(l))
        Next
        CbEffM1.Text = CbEffM1.Items(0).ToString
        CbEffM2.Text = CbEffM2.Items(0).ToString
        ' Ms defaults to 0 so that gestionderreur accepts TxtMs when no service check is wanted.
        TxtMs.Text = "0"
        'Affichage
        PlAs.Visible = False
        PlContrainte.Visible = False
        ChkbVerifELS.Checked = False
        txtAcierInf.Text = ""
        txtAcierInf.Enabled = False
        TxtAcierSup.Text = ""
        TxtAcierSup.Enabled = False

    End Sub

    Private Sub Txtbw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtbw.KeyPress
        'empéché la saisie si autre chose qu'un nombre n'est saisie
        Gestion_Keypress(e, Txtbw, True, False)
    End Sub

    Private Sub TxtCinf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCinf.KeyPress
        'empéché la saisie si autre chose qu'un nombre n'est saisie
        Gestion_Keypress(e, TxtCinf, True, False)
    End Sub

    Private Sub TxtCsup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCsup.KeyPress
        'empéché la saisie si autre chose qu'un nombre n'est saisie
        Gestion_Keypress(e, TxtCsup, True, False)
    End Sub

    Private Sub Txth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txth.KeyPress
        'empéché la saisie si autre chose qu'un nombre n'est saisie
        Gestion_Keypress(e, Txth, True, False)
    End Sub

    ''' <summary>
    ''' The two moment boxes pass False as the third argument of Gestion_Keypress, where the
    ''' dimension and steel boxes pass True.
    ''' </summary>
    Private Sub TxtMs_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMs.KeyPress
        'empéché la saisie si autre chose qu'un nombre n'est saisie
        Gestion_Keypress(e, TxtMs, False, False)
    End Sub

    Private Sub TxtMu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMu.KeyPress
        'empéché la saisie si autre chose qu'un nombre n'est saisie
        Gestion_Keypress(e, TxtMu, False, False)
    End Sub

    Private Sub TxtAcierSup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAcierSup.KeyPress
        'empéché la saisie si autre chose qu'un nombre n'est saisie
        Gestion_Keypress(e, TxtAcierSup, True, False)
    End Sub

    Private Sub TxtAcierInf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcierInf.KeyPress
        'empéché la saisie si autre chose qu'un nombre n'est saisie
        Gestion_Keypress(e, txtAcierInf, True, False)
    End Sub

    Private Sub BtnCalcul_Click(sender As System.Object, e As System.EventArgs) Handles BtnCalcul.Click
        'Déclaration des variables info
        Dim Verif As Boolean = True
        Dim b, h, Csup, Cinf, Mu, Ms, Asup_ELS, Ainf_ELS, Acier_Asup, Acier_Ainf, σc, σsSup, σsInf As Double
        Dim fck, fyk, classe, situation As Integer
        Dim VerifELS As Boolean = False
        ' Every input is read and validated before the routine exits, so all faulty fields get
        ' their error icon in one pass.
        Try
            'Lecture des information de la fenetre
            Lecture(b, h, Csup, Cinf, fyk, fck, classe, Mu, Ms, situation, VerifELS, Asup_ELS, Ainf_ELS, Verif)
            If Verif = False Then Exit Sub

            Verification_coherence(VerifELS, Ms, Verif)
            If Verif = False Then Exit Sub
            'calcul
            Calcul_BA_EC2.Flexion_Simple_Rectangulaire_ELU(fyk, fck, situation, classe, b, h, Csup, Cinf, Mu, Ms, VerifELS, Asup_ELS, Ainf_ELS, Acier_Asup, Acier_Ainf, σc, σsSup, σsInf, note_de_calcul, Editeur, msgResult)
            Beep()
            'affichage du résultat
            Affichage_Resultat(Mu, Acier_Asup, Acier_Ainf, Ms, Asup_ELS, σc, σsSup, σsInf)
            BtnEdit.Visible = True

            'Gestion des erreurs
        Catch ex As Exception
            Dim msgErr = "Erreur: " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace
            MessageBox.Show(msgErr, "Calculette béton armé - Flexion simple section rectangulaire", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only matters when the service check is on: Ms, already in MN.m, must be at least 1e-7. For
    ''' example, 0.05 kN.m gives 5e-5 MN.m and passes, while the default 0 fails. Verif is only ever
    ''' set to False here, never back to True.
    ''' </summary>
    Private Sub Verification_coherence(ByVal VerifELS As Boolean, ByVal MS As Double, ByRef Verif As Boolean)
        Dim msgErr As String = String.Empty
        If VerifELS Then
            If MS < 0.0000001 Then
                msgErr = "Le moment sous ELS n'a pas été renseigné."
                Verif = False
            End If
        End If

        If Verif = False Then
            MessageBox.Show(msgErr, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The caller passes its fyk into the fck parameter and its fck into fyk, so the caller's fyk
    ''' receives the concrete strength and its fck the steel yield strength.
    ''' </summary>
    Private Sub Lecture(ByRef b As Double, ByRef h As Double, ByRef Csup As Double, ByRef Cinf As Double, ByRef fck As Integer, ByRef fyk As Integer, ByRef classe As Integer, ByRef Mu As Double, ByRef Ms As Double, ByRef situation As Integer, ByRef VerifELS As Boolean, ByRef Asup_ELS As Double, ByRef Ainf_ELS As Double, ByRef Verif As Boolean)
        '-----------------------------------------------------------------------------------------------------------------------
        ''Récupération des informations saisies'
        If gestionderreur(Txtbw) Then
            ' The implicit String-to-Double conversion uses the current culture; gestionderreur
            ' has already confirmed IsNumeric.
            b = Txtbw.Text
            ' Converts to metres in place, e.g. 30 with cm selected becomes 0.30.
            gestionlongueur(CbLin1, b)
        Else
            Verif = False
        End If
        If gestionderreur(Txth) Then
            h = Txth.Text
            gestionlongueur(Cblin2, h)
        Else
            Verif = False
        End If
        If gestionderreur(TxtCsup) Then
            Csup = TxtCsup.Text
            gestionlongueur(Cblin3, Csup)
        Else
            Verif = False
        End If
        If gestionderreur(TxtCinf) Then
            Cinf = TxtCinf.Text
            gestionlongueur(Cblin4, Cinf)
        Else
            Verif = False
        End If
        If gestionderreur(TxtMu) Then
            Mu = TxtMu.Text
            ' Converts to MN.m in place, e.g. 150 kN.m becomes 0.15.
            gestionEffort(CbEffM1, Mu)
        Else
            Verif = False
        End If
        If gestionderreur(TxtMs) Then
            Ms = TxtMs.Text 'renseigné si vérification ELS 
            gestionEffort(CbEffM2, Ms)
        Else
            Verif = False
        End If
        'Données béton
        Select Case CbBeton.SelectedIndex
            Case 0 : fck = 12
            Case 1 : fck = 16
            Case 2 : fck = 20
            Case 3 : fck = 25
            Case 4 : fck = 30
            Case 5 : fck = 35
            Case 6 : fck = 40
            Case 7 : fck = 45
            Case 8 : fck = 50
            Case 9 : fck = 55
            Case 10 : fck = 60
            Case 11 : fck = 70
            Case 12 : fck = 80
            Case 13 : fck = 90
        End Select
        'Données acier
        Select Case CbAcier.SelectedIndex
            ' classe follows the final letter of the grade: A gives 1, B gives 2, C gives 3.
            Case 0 : fyk = 500 : classe = 1
            Case 1 : fyk = 500 : classe = 2
            Case 2 : fyk = 540 : classe = 2
            Case 3 : fyk = 540 : classe = 3
        End Select
        'Situation de projet
        If RbtnDurable.Checked = True Then situation = 1
        If RbtnAccidentel.Checked = True Then situation = 2

        'Vérification ELS
        If ChkbVerifELS.Checked = True Then VerifELS = True
        If VerifELS = True Then
            If gestionderreur(TxtAcierSup) Then
                ' For example, 3.14 cm² becomes 0.000314 m².
                Asup_ELS = CDbl(TxtAcierSup.Text) * 0.0001 'pour passer de cm2 en m2
            Else
                Verif = False
            End If
            If gestionderreur(txtAcierInf) Then
                Ainf_ELS = CDbl(txtAcierInf.Text) * 0.0001 'pour passer de cm2 en m2
            Else
                Verif = False
            End If
        End If


    End Sub

    ''' <summary>
    ''' An empty field and a non-numeric field get different error messages. Setting an empty error
    ''' string removes any earlier icon from the field, so a corrected field is cleared on the next
    ''' calculation.
    ''' </summary>
    Private Function gestionderreur(ByVal e As TextBox) As Boolean
        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            Return False

        ElseIf Not IsNumeric(e.Text) Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            Return False
        End If
        EP1.SetError(e, "")
        Return True
    End Function

    ''' <summary>
    ''' Index 0 (m) leaves the value unchanged; cm divides by 100 and mm by 1000. With no selection,
    ''' the value is also left unchanged.
    ''' </summary>
    Private Sub gestionlongueur(ByVal e As ComboBox, ByRef Var1 As Double)
        Select Case e.SelectedIndex
            Case 0 'mètre : pas de conversion
            Case 1 'diviser par 100
                Var1 = Var1 / 100
            Case 2 'diviser par 1000
                Var1 = Var1 / 1000
        End Select
    End Sub

    ''' <summary>
    ''' Converts to MN.m using g = 9.81, e.g. 2 tonne.m gives 2 × 9.81 × 1000 / 1e6 = 0.01962 MN.m,
    ''' and 500 kg.m gives 0.0049 MN.m.
    ''' </summary>
    Private Sub gestionEffort(ByVal e As ComboBox, ByRef Var1 As Double)
        Select Case e.SelectedIndex
            Case 0 'diviser par 1000
                Var1 = Var1 / 1000
            Case 1 'MN.m : pas de conversion
            Case 2 'tonne.m en MN.m
                Var1 = Var1 * 9.81 * 1000 / 1000000
            Case 3 'kg.m en MN.m
                Var1 = Var1 * 9.81 / 1000000
        End Select
    End Sub

    Private Sub Affichage_Resultat(ByVal Mu As Double, ByVal Asup As Double, ByVal Ainf As Double, ByVal Ms As Double, ByVal Asup_ELS As Double, ByVal σc As Double, ByVal σsSup As Double, ByVal σsInf As Double)
        ' A panel is shown only when its moment is positive; a zero moment hides the panel and
        ' leaves its labels unchanged.
        If Mu > 0.00001 Then
            PlAs.Visible = True
            ' Converts back from m² to cm², e.g. 0.000314 shows as "3.14", using the current
            ' culture's separators.
            LblAsup.Text = CStr((Asup * 10000).ToString("#,##0.00"))
            LblAinf.Text = CStr((Ainf * 10000).ToString("#,##0.00"))
        Else
            PlAs.Visible = False
        End If
        If Ms > 0.00001 Then
            PlContrainte.Visible = True
            LblSigBeton.Text = CStr(σc.ToString("#,##0.00"))
            ' With no top steel given for the service check, the top steel stress is shown as S.O.
            ' instead of a number.
            If Asup_ELS > 0.0000001 Then
                LblSigAcierSup.Text = CStr(σsSup.ToString("#,##0.00"))
            Else
                LblSigAcierSup.Text = "S.O."
            End If

            LblSigAcierInf.Text = CStr(σsInf.ToString("#,##0.00"))
        Else
            PlContrainte.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The Editeur value received from the last calculation chooses the viewer: 1 opens the note in
    ''' the internal frmEdit, 2 hands the path to the shell, which opens it with the application
    ''' associated with its file type. Any other value does nothing.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnEdit.Click
        Try
            ' Editeur Interne
            If Editeur = 1 Then
                Dim fEdit As New Editeur.frmEdit
                fEdit.Affichage_frmEdit(msgResult & "\" & note_de_calcul)
            End If
            ' Editeur extérieur
            If Editeur = 2 Then
                Dim Location As String = My.Application.Info.DirectoryPath
                Dim psi As New System.Diagnostics.ProcessStartInfo("word.exe")
                psi.WindowStyle = ProcessWindowStyle.Normal
                psi.Arguments = msgResult & "\" & note_de_calcul
                System.Diagnostics.Process.Start(psi.Arguments)
            End If
        Catch ex As Exception
            Dim str As String
            str = "Impossible d'afficher la note de calcul" & Environment.NewLine
            str += "Exception: " & ex.Message & ex.StackTrace
            MsgBox(str, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking clears and disables both steel boxes, so stale areas are neither shown nor read;
    ''' checking them moves focus to the top steel field.
    ''' </summary>
    Private Sub ChkbVerifELS_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkbVerifELS.CheckedChanged
        If ChkbVerifELS.Checked = True Then
            txtAcierInf.Enabled = True
            TxtAcierSup.Enabled = True
            TxtAcierSup.Focus()
        Else
            txtAcierInf.Text = ""
            txtAcierInf.Enabled = False
            TxtAcierSup.Text = ""
            TxtAcierSup.Enabled = False
        End If
    End Sub

    Private Sub BtnHlpbeton_Click(sender As System.Object, e As System.EventArgs) Handles BtnHlpbeton.Click
        Dim f As New frmAide
        ' FichierAide is set before frmAide is shown; the steel help button uses 2 instead of 1.
        FichierAide = 1
        f.Show()

    End Sub

    Private Sub BtnHlpAcier_Click(sender As System.Object, e As System.EventArgs) Handles BtnHlpAcier.Click
        Dim f As New frmAide
        FichierAide = 2
        f.Show()
    End Sub
End Class
