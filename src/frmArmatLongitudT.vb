''' <summary>
''' Collects the dimensions of a T-section (web width, total height, flange width and thickness),
''' top and bottom cover, concrete and steel classes, the ULS and SLS bending moments and,
''' optionally, existing steel areas for an SLS check. BtnCalcul_Click runs Lecture, then
''' Verification_coherence, then Calcul_BA_EC2.Flexion_Simple_Te_ELU, and finally
''' Affichage_Resultat. Lecture converts every length to metres, every moment to MN.m and steel
''' areas to m² before the calculation is called. The fields note_de_calcul, Editeur and msgResult
''' are shared between the calculation call and BtnEdit_Click, which opens the calculation note.
''' BtnEdit is only shown after a calculation reaches the display step.
''' </summary>
Public Class frmArmatLongitudT

    ''' <summary>
    ''' note_de_calcul, Editeur and msgResult are handed to Flexion_Simple_Te_ELU and later read by
    ''' BtnEdit_Click to build the note's path and choose how to open it.
    ''' </summary>
    Dim note_de_calcul As String = ""
    Dim Editeur As Integer
    Dim msgResult As String
    Dim msgData As String

    Private Sub frmArmatLongitudT_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form makes frmMenu visible again.
        frmMenu.Visible = True
    End Sub

    Private Sub frmArmatLongitudT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' Only TextBoxes placed directly on the form are cleared, because Me.Controls does not
        ' include controls nested inside panels or group boxes.
        For Each c As Control In Controls
            If TypeOf c Is TextBox Then c.Text = ""
        Next

        ' Stays hidden until a calculation has run, so no attempt is made to open a note before
        ' one exists.
        BtnEdit.Visible = False

        '---Affichage des différents paramètres.

        'Affichage de la classe de béton
        Dim classeBeton() As String = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
        CbBeton.Items.Clear()
        For i = 0 To UBound(classeBeton)
            CbBeton.Items.Add(classeBeton(i))
        Next
        ' Index 3 selects C25/30. Lecture maps SelectedIndex to fck, so the order of this list
        ' must stay in step with its Select Case.
        CbBeton.Text = CbBeton.Items.Item(3).ToString
        'Affichage de la classe d'acier
        CbAcier.Items.Clear()
        Dim classeAcier() As String = {"B500A", "B500B", "B540B", "B540C"}
        For i = 0 To UBound(classeAcier)
            CbAcier.Items.Add(classeAcier(i))
        Next
        ' Index 1 selects B500B, which Lecture turns into fyk = 500 and classe = 2.
        CbAcier.Text = CbAcier.Items.Item(1).ToString


        Dim type_longueur() As String = {"m", "cm", "mm"}

        CbLin1.Items.Clear()
        Cblin2.Items.Clear()
        Cblin3.Items.Clear()
        Cblin4.Items.Clear()
        CbLin5.Items.Clear()
        Cblin6.Items.Clear()

        ' All six length combos share the same order, which gestionlongueur relies on: index 0 is
        ' m, 1 is cm and 2 is mm.
        For i = 0 To UBound(type_longueur)
            CbLin1.Items.Add(type_longueur(i))
            Cblin2.Items.Add(type_longueur(i))
            Cblin3.Items.Add(type_longueur(i))
            Cblin4.Items.Add(type_longueur(i))
            CbLin5.Items.Add(type_longueur(i))
            Cblin6.Items.Add(type_longueur(i))
        Next

        ' Lengths default to cm, so typing 30 for bw gives 0.30 m after gestionlongueur.
        CbLin1.Text = CbLin1.Items.Item(1).ToString
        Cblin2.Text = Cblin2.Items.Item(1).ToString
        Cblin3.Text = Cblin3.Items.Item(1).ToString
        Cblin4.Text = Cblin4.Items.Item(1).ToString
        CbLin5.Text = CbLin5.Items.Item(1).ToString
        Cblin6.Text = Cblin6.Items.Item(1).ToString

        ' The default cover is 2.5 in the default cm unit, which becomes 0.025 m. The comma
        ' assumes a culture whose decimal separator is a comma.
        TxtCinf.Text = "2,5"
        TxtCsup.Text = "2,5"

        Dim type_Effort() As String = {"KN.m", "MN.m", "Tonne.m", "Kg.m"}
        ' The order of these units must match gestionEffort: 0 is kN.m, 1 is MN.m, 2 is tonne.m
        ' and 3 is kg.m.
        For i = 0 To UBound(type_Effort)
            CbEffM1.Items.Add(type_Effort(i))
            CbEffM2.Items.Add(type_Effort(i))
        Next
        CbEffM1.Text = CbEffM1.Items.Item(0).ToString
        CbEffM2.Text = CbEffM2.Items.Item(0).ToString

        ' A zero moment keeps the matching result panel hidden, because Affichage_Resultat only
        ' shows a panel when its moment exceeds 1e-5 MN.m.
        TxtMu.Text = "0"
        TxtMs.Text = "0"

        PlAs.Visible = False
        PlContrainte.Visible = False

        ChkbVerifELS.Checked = False
        txtAcierInf.Text = ""
        ' The existing-steel boxes stay disabled until ChkbVerifELS is checked;
        ' ChkbVerifELS_CheckedChanged toggles them.
        txtAcierInf.Enabled = False
        TxtAcierSup.Text = ""
        TxtAcierSup.Enabled = False
    End Sub
    ''' <summary>
    ''' Every KeyPress handler delegates to Gestion_Keypress. Dimension, cover and steel boxes pass
    ''' True as the first flag, while the two moment boxes pass False.
    ''' </summary>
    Private Sub Txtbw_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtbw.KeyPress
        Gestion_Keypress(e, Me.Txtbw, True, False)
    End Sub
    Private Sub Txtb1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtb1.KeyPress
        Gestion_Keypress(e, Me.Txtb1, True, False)
    End Sub
    Private Sub TxtCinf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCinf.KeyPress
        Gestion_Keypress(e, Me.TxtCinf, True, False)
    End Sub
    Private Sub TxtCsup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCsup.KeyPress
        Gestion_Keypress(e, Me.TxtCsup, True, False)
    End Sub
    Private Sub Txth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txth.KeyPress
        Gestion_Keypress(e, Me.Txth, True, False)
    End Sub
    Private Sub Txth1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txth1.KeyPress
        Gestion_Keypress(e, Me.Txth1, True, False)
    End Sub
    Private Sub TxtMs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMs.KeyPress
        ' The moment fields differ from the geometry fields only in this first flag passed to
        ' Gestion_Keypress.
        Gestion_Keypress(e, Me.TxtMs, False, False)
    End Sub
    Private Sub TxtMu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMu.KeyPress
        Gestion_Keypress(e, Me.TxtMu, False, False)
    End Sub
    Private Sub TxtAcierSup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAcierSup.KeyPress
        Gestion_Keypress(e, Me.TxtAcierSup, True, False)
    End Sub
    Private Sub TxtAcierInf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAcierInf.KeyPress
        Gestion_Keypress(e, Me.txtAcierInf, True, False)
    End Sub
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        ' Verif starts True and is only ever cleared by Lecture or Verification_coherence, so any
        ' rejected field stops the run before the calculation.
        Dim Verif As Boolean = True
        Dim Bs As Double
        Dim Hs As Double
        Dim B1s As Double
        Dim H1s As Double
        Dim CsupS As Double
        Dim CinfS As Double


        Dim fck As Integer
        Dim classe As Integer
        Dim fyk As Integer
        Dim Ms As Double
        Dim Mu As Double
        Dim situation As Integer
        Dim VerifELS As Boolean = False

        ' Asup and Ainf carry the user's existing steel areas in m² for the SLS check; Asup_ELU
        ' and Ainf_ELU are passed in for the required areas.
        Dim Asup As Double
        Dim Ainf As Double

        Dim Asup_ELU As Double
        Dim Ainf_ELU As Double
        Dim Sigc As Double
        Dim SigsSup As Double
        Dim SigsInf As Double

        Try
            ' -------------------------------------- Vérif des données -------------------------------------- '

            '******************************************
            '**** Lecture et vérif données saisies ****
            '******************************************

            Lecture(Bs,
                        Hs,
                        B1s,
                        H1s,
                        CsupS,
                        CinfS,
                        fck,
                        fyk,
                        classe,
                        Mu,
                        Ms,
                        situation,
                        VerifELS,
                        Asup,
                        Ainf,
                        Verif)
            ' Lecture checks every field before returning, so all invalid boxes show their error
            ' icon at once rather than only the first.
            If Verif = False Then
                Exit Sub
            End If

            '****************************************************

            Verification_coherence(VerifELS, Ms, Verif)
            ' The coherence check runs only after every field was read successfully, and it
            ' rejects an SLS check requested with no SLS moment.
            If Verif = False Then
                Exit Sub
            End If


            ' -------------------------------------- FIN Vérif des données -------------------------------------- '

            ' -------------------------------------- Calculs -------------------------------------- '
            Call Calcul_BA_EC2.Flexion_Simple_Te_ELU(fck,
                                    fyk,
                                    situation,
                                    classe,
                                    Bs,
                                    Hs,
                                    B1s,
                                    H1s,
                                    CsupS,
                                    CinfS,
                                    Mu,
                                    Ms,
                                    VerifELS,
                                    Asup,
                                    Ainf,
                                    Asup_ELU,
                                    Ainf_ELU,
                                    Sigc,
                                    SigsSup,
                                    SigsInf,
                                    note_de_calcul,
                                    Editeur,
                                    msgResult)

            ' -------------------------------------- FIN Calculs -------------------------------------- '

            Beep()
            ' ---------------------------------- Affichage des résultats (partiels ou finaux) ---------------------------------- '
            Affichage_Resultat(Mu,
                                   Asup_ELU,
                                   Ainf_ELU,
                                   Ms,
                                   Asup,
                                   Sigc,
                                   SigsSup,
                                   SigsInf)
            ' ---------------------------------- FIN Affichage des résultats (partiels ou finaux) ---------------------------------- '

            BtnEdit.Visible = True

        Catch ex As Exception
            ' Any exception raised while reading, calculating or displaying, such as a failed
            ' text-to-number conversion, is reported here with its stack trace. In that case
            ' BtnEdit is not made visible by this run.
            MessageBox.Show("Erreur: " & Environment.NewLine &
                            ex.Message & Environment.NewLine & ex.StackTrace, "Calculette béton armé",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Verif is only ever set to False here. Because the caller invokes this only when Verif is
    ''' True, the message box appears only for this check. Any moment below 1e-7 MN.m counts as
    ''' missing: for example, 0 kN.m converts to 0 MN.m and is refused when the SLS check is ticked.
    ''' </summary>
    Private Sub Verification_coherence(VerifELS As Boolean, MS As Double, ByRef Verif As Boolean)
        Dim msgError As String = String.Empty
        If VerifELS = True Then
            If MS < 10 ^ -7 Then
                msgError = "Le moment sous ELS n'a pas été renseigné."

                Verif = False
            End If
        End If

        If Verif = False Then
            MessageBox.Show(msgError, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Each value is validated with gestionderreur, converted, then scaled to SI units in the ByRef
    ''' outputs. A failing field sets Verif to False but reading continues, so the remaining fields
    ''' still get checked.
    ''' </summary>
    Private Sub Lecture(ByRef b As Double,
                           ByRef h As Double,
                           ByRef b1 As Double,
                           ByRef h1 As Double,
                           ByRef Csup As Double,
                           ByRef Cinf As Double,
                           ByRef fck As Integer,
                           ByRef fyk As Integer,
                           ByRef classe As Integer,
                           ByRef Mu As Double,
                           ByRef Ms As Double,
                           ByRef situation As Integer,
                           ByRef VerifELS As Boolean,
                           ByRef Asup_ELS As Double,
                           ByRef Ainf_ELS As Double,
                           ByRef Verif As Boolean)
        '----------bw-------------
        If gestionderreur(Me.Txtbw) = True Then
            ' The text is converted implicitly to Double, then scaled to metres by the unit in
            ' CbLin1. For example, 30 in cm gives 0.30.
            b = Me.Txtbw.Text
            gestionlongueur(Me.CbLin1, b)
        Else
            Verif = False
        End If
        '----------h-------------
        If gestionderreur(Me.Txth) = True Then
            h = Me.Txth.Text
            gestionlongueur(Me.Cblin2, h)
        Else
            Verif = False
        End If
        '--------b1--------
        If gestionderreur(Me.Txtb1) = True Then
            b1 = Me.Txtb1.Text
            gestionlongueur(Me.CbLin5, b1)
        Else
            Verif = False
        End If
        '--------h1--------
        If gestionderreur(Me.Txth1) = True Then
            h1 = Me.Txth1.Text
            gestionlongueur(Me.Cblin6, h1)
        Else
            Verif = False
        End If
        '----------Csup-------------
        If gestionderreur(Me.TxtCsup) = True Then
            Csup = Me.TxtCsup.Text
            gestionlongueur(Me.Cblin3, Csup)
        Else
            Verif = False
        End If
        '----------Cinf---------------
        If gestionderreur(Me.TxtCinf) = True Then
            Cinf = Me.TxtCinf.Text
            gestionlongueur(Me.Cblin4, Cinf)
        Else
            Verif = False
        End If
        '-------Mu---------
        If gestionderreur(Me.TxtMu) = True Then
            ' The moment is converted to MN.m by gestionEffort. For example, 150 in kN.m gives
            ' 0.15.
            Mu = CDbl(Me.TxtMu.Text)
            gestionEffort(Me.CbEffM1, Mu)
        Else
            Verif = False
        End If
        '-------Ms---------
        If gestionderreur(Me.TxtMs) = True Then
            Ms = CDbl(Me.TxtMs.Text)
            gestionEffort(Me.CbEffM2, Ms)
        Else
            Verif = False
        End If

        '------classe béton
        Select Case Me.CbBeton.SelectedIndex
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
        '-------classe d'acier----------
        Select Case Me.CbAcier.SelectedIndex
            Case 0
                fyk = 500
                classe = 1
            Case 1
                fyk = 500
                classe = 2
            Case 2
                fyk = 540
                classe = 2
            Case 3
                fyk = 540
                classe = 3
        End Select
        '----------Durable------------
        If Me.RbtnDurable.Checked = True Then
            situation = 1
        End If
        '----------accidentel---------
        If Me.RbtnAccidentel.Checked = True Then
            situation = 2
        End If
        '--------Verifications ELS----------
        If Me.ChkbVerifELS.Checked = True Then
            VerifELS = True
        End If

        If VerifELS = True Then
            'asup
            If gestionderreur(Me.TxtAcierSup) = True Then
                ' The entered area is multiplied by 10^-4, the inverse of the ×10000 used when
                ' areas are displayed. For example, 12.57 becomes 0.001257 m².
                Asup_ELS = CDbl(Me.TxtAcierSup.Text) * 10 ^ -4
            Else
                Verif = False
            End If
            'ainf
            If gestionderreur(Me.txtAcierInf) = True Then
                Ainf_ELS = CDbl(Me.txtAcierInf.Text) * 10 ^ -4
            Else
                Verif = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' An empty box and a non-numeric box get different messages. On success the error text is
    ''' cleared, so the icon disappears once the user corrects the field.
    ''' </summary>
    Private Function gestionderreur(e As TextBox) As Boolean
        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            Return False
        ElseIf Not IsNumeric(e.Text) Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            Return False
        Else
            EP1.SetError(e, "")
            Return True
        End If
    End Function
    ''' <summary>
    ''' Metres are left unchanged, cm are divided by 100 and mm by 1000. If no unit is selected, the
    ''' value also stays as typed.
    ''' </summary>
    Private Sub gestionlongueur(e As ComboBox, ByRef Var1 As Double)
        Select Case e.SelectedIndex
            Case 0  '-----------m
            Case 1  '------------cm
                Var1 = Var1 / 100
            Case 2 '-----------mm
                Var1 = Var1 / 1000
        End Select
    End Sub

    ''' <summary>
    ''' The target unit is MN.m. kN.m are divided by 1000, and tonne.m use 9.81 kN per tonne, so 10
    ''' t.m gives 10 × 9.81 × 1000 / 10^6 = 0.0981 MN.m. kg.m are multiplied by 9.81 and divided by
    ''' 10^6.
    ''' </summary>
    Private Sub gestionEffort(e As ComboBox, ByRef Var1 As Double)
        Select Case e.SelectedIndex
            Case 0  '-----------KN.m
                Var1 = Var1 / 1000
            Case 1  '------------MN.m
            Case 2 '-----------Tonne.m
                Var1 = Var1 * 9.81 * 1000 / 10 ^ 6
            Case 3 '-----------Kg.m
                Var1 = Var1 * 9.81 / 10 ^ 6
        End Select
    End Sub

    ''' <summary>
    ''' Areas arrive in m² and are shown multiplied by 10000, so 0.000804 gives 8.04. A panel
    ''' appears only when its moment exceeds 1e-5 MN.m, that is 0.01 kN.m.
    ''' </summary>
    Private Sub Affichage_Resultat(ByVal Mu As Double,
                                       ByVal Asup As Double,
                                       ByVal Ainf As Double,
                                       ByVal Ms As Double,
                                       ByVal Asup_ELS As Double,
                                       ByVal σc As Double,
                                       ByVal σsSup As Double,
                                       ByVal σsInf As Double)
        'Affichage des résultats de la section d'armatures-----
        If Mu > 10 ^ -5 Then
            Me.PlAs.Visible = True
            Me.LblAsup.Text = (Asup * 10000).ToString("#,##0.00")
            Me.LblAinf.Text = (Ainf * 10000).ToString("#,##0.00")
        Else
            Me.PlAs.Visible = False
        End If

        'Affichage des contraintes---------
        If Ms > 10 ^ -5 Then
            Me.PlContrainte.Visible = True
            '-----σc-----
            Me.LblSigBeton.Text = σc.ToString("#,##0.00")
            '------sigma s sup-----
            If Asup_ELS > 10 ^ -7 Then
                Me.LblSigAcierSup.Text = σsSup.ToString("#,##0.00")
            Else
                Me.LblSigAcierSup.Text = "S.O."
            End If
            '-------Sigma s inf---
            Me.LblSigAcierInf.Text = σsInf.ToString("#,##0.00")
        Else
            Me.PlContrainte.Visible = False
        End If
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try
            ' Editeur selects the viewer. With 1, the note at msgResult\note_de_calcul opens in
            ' Editeur.frmEdit. With 2, the same path is passed to Process.Start, which opens it
            ' with the application associated with the file. Any other value does nothing.
            Select Case Me.Editeur
                Case 1
                    Dim frmEdit As New Editeur.frmEdit
                    frmEdit.Affichage_frmEdit(msgResult & "\" & note_de_calcul)
                Case 2
                    Dim EmplacementApp As String = My.Application.Info.DirectoryPath
                    Dim sei As New ProcessStartInfo("word.exe")
                    sei.WindowStyle = ProcessWindowStyle.Normal
                    sei.Arguments = msgResult & "\" & note_de_calcul
                    Process.Start(sei.Arguments)
            End Select
        Catch ex As Exception
            ' Failing to open the note is reported with the exception details, and the form stays
            ' usable.
            Dim msg As String = "Impossible d'afficher la note de calcul" & Environment.NewLine & "Exception: " & ex.Message & ex.StackTrace
            MsgBox(msg, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub ChkbVerifELS_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbVerifELS.CheckedChanged
        ' Checking the box enables both steel-area boxes and puts the cursor in the top one.
        ' Unchecking it empties and disables them.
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

    Private Sub BtnHlpBeton_Click(sender As Object, e As EventArgs) Handles BtnHlpBeton.Click
        Dim frmAide As New frmAide
        ' FichierAide is set before the help form is shown; this button uses 1 and the steel help
        ' button uses 2.
        FichierAide = 1
        frmAide.Show()
    End Sub

    Private Sub BtnHlpAcier_Click(sender As Object, e As EventArgs) Handles BtnHlpAcier.Click
        Dim frmAide As New frmAide
        ' This is the same as the concrete help button but with FichierAide = 2, and each click
        ' opens a new frmAide.
        FichierAide = 2
        frmAide.Show()
    End Sub
End Class
