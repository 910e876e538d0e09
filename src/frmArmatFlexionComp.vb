' Collects a rectangular concrete section (width, height, covers), the concrete and steel classes,
' and the ULS and SLS axial forces and moments. It converts lengths to metres and forces to MN,
' then passes everything to Flexion_Compose_Rectangulaire_ELU. That routine returns the steel
' areas, the SLS stresses and the location of a calculation note. The Load handler fills the combo
' boxes with defaults, and the KeyPress handlers filter typing through Gestion_Keypress.
' BtnCalcul_Click runs Lecture, then Verification_coherence, then the calculation, then
' Affichage_Resultat, and finally reveals BtnEdit. BtnEdit_Click relies on note_de_calcul, Editeur
' and msgResult, which only the calculation sets, so it is useful only after a successful run.
Imports To_Rtf


Public Class frmArmatFlexionComp
    ''' <summary>
    ''' note_de_calcul, Editeur and msgResult are filled by reference by the calculation routine and
    ''' read later by BtnEdit_Click, which joins msgResult and note_de_calcul with a backslash to
    ''' build a file path.
    ''' </summary>
    Private note_de_calcul As String = ""
    Private Editeur As Integer
    Private msgResult, msgData As String


    Private Sub frmArmatLongitud_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form makes the menu form visible again.
        frmMenu.Visible = True
    End Sub


    Private Sub frmArmatFlexionComp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim arr1, arr2, arr3, arr4, arr5 As String()
        ' Only the form's direct children are visited, so text boxes inside a panel or group box
        ' are not cleared by this loop.
        For Each c As Control In Me.Controls
            If TypeOf (c) Is TextBox Then
                c.Text = ""
            End If
        Next c

        BtnEdit.Visible = False

        ' affichage des classes de bétons
        arr1 = New String() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}

        CbBeton.Items.Clear()
        For i = 0 To UBound(arr1)
            CbBeton.Items.Add(arr1(i))
        Next
        ' The order of arr1 must stay in step with the Select Case on CbBeton.SelectedIndex in
        ' Lecture; the default index 3 is C25/30, which Lecture maps to fck = 25.
        CbBeton.Text = CbBeton.Items.Item(3).ToString

        ' affichage des classes des aciers 
        CbAcier.Items.Clear()

        ' The order must match Lecture's Select Case; the default index 1 (B500B) gives fyk = 500
        ' and classe = 2.
        arr2 = New String() {"B500A", "B500B", "B540B", "B540C"}
        For i = 0 To UBound(arr2)
            CbAcier.Items.Add(arr2(i))
        Next
        CbAcier.Text = CbAcier.Items.Item(1).ToString

        'unités de longueur
        arr3 = New String() {"m", "cm", "mm"}

        CbLin1.Items.Clear()
        Cblin2.Items.Clear()
        Cblin3.Items.Clear()
        Cblin4.Items.Clear()

        For i = 0 To UBound(arr3)
            CbLin1.Items.Add(arr3(i))
            Cblin2.Items.Add(arr3(i))
            Cblin3.Items.Add(arr3(i))
            Cblin4.Items.Add(arr3(i))
        Next

        ' Index 1 selects cm for every length, which gestionlongueur then divides by 100.
        CbLin1.Text = CbLin1.Items.Item(1).ToString
        Cblin2.Text = Cblin2.Items.Item(1).ToString
        Cblin3.Text = Cblin3.Items.Item(1).ToString
        Cblin4.Text = Cblin4.Items.Item(1).ToString

        ' The defaults use a comma as decimal separator, so they read as 2.5 only under a culture
        ' whose decimal separator is the comma.
        TxtCinf.Text = "2,5"
        TxtCsup.Text = "2,5"

        ChkbPoteau.Checked = False
        ChkbPoteau.Text = "Poteau"
        ' Txtl0 stays hidden until ChkbPoteau is checked; see ChkbPoteau_CheckedChanged.
        Txtl0.Visible = False

        'effort
        arr4 = New String() {"KN", "MN", "Tonne", "Kg"}
        ' The index order 0 KN, 1 MN, 2 Tonne, 3 Kg is the order gestionEffort relies on when it
        ' converts to MN.
        For i = 0 To UBound(arr4)
            CbEffN1.Items.Add(arr4(i))
            CbEffN2.Items.Add(arr4(i))
        Next
        CbEffN1.Text = CbEffN1.Items.Item(0).ToString
        CbEffN2.Text = CbEffN2.Items.Item(0).ToString
        ' The SLS force and moment default to 0 so they pass gestionderreur even when no SLS check
        ' is requested.
        TxtNs.Text = "0"

        'moment
        arr5 = New String() {"KN.m", "MN.m", "Tonne.m", "Kg.m"}
        For i = 0 To UBound(arr5)
            CbEffM1.Items.Add(arr5(i))
            CbEffM2.Items.Add(arr5(i))
        Next
        CbEffM1.Text = CbEffM1.Items.Item(0).ToString
        CbEffM2.Text = CbEffM2.Items.Item(0).ToString
        TxtMs.Text = "0"

        ' The result panels stay hidden until Affichage_Resultat decides which of them apply.
        PlAs.Visible = False
        PlContrainte.Visible = False
        ChkbVerifELS.Checked = False
        txtAcierInf.Text = ""
        txtAcierInf.Enabled = False
        TxtAcierSup.Text = ""
        TxtAcierSup.Enabled = False

    End Sub

    Private Sub Txtbw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtbw.KeyPress
        ' Geometry, cover and steel-area boxes pass True as the first flag, while the force and
        ' moment boxes pass False.
        Gestion_Keypress(e, Me.Txtbw, True, False)
    End Sub

    Private Sub TxtCinf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCinf.KeyPress
        Gestion_Keypress(e, Me.TxtCinf, True, False)
    End Sub

    Private Sub TxtCsup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCsup.KeyPress
        Gestion_Keypress(e, Me.TxtCsup, True, False)
    End Sub


    Private Sub Txth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txth.KeyPress
        Gestion_Keypress(e, Me.Txth, True, False)
    End Sub

    Private Sub Txtl0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtl0.KeyPress
        Gestion_Keypress(e, Me.Txtl0, True, False)
    End Sub
    Private Sub Txtns_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNs.KeyPress
        Gestion_Keypress(e, Me.TxtNs, False, False)
    End Sub

    Private Sub TxtMs_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMs.KeyPress
        Gestion_Keypress(e, Me.TxtMs, False, False)
    End Sub


    Private Sub Txtnu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNu.KeyPress
        Gestion_Keypress(e, Me.TxtNu, False, False)
    End Sub

    Private Sub TxtMu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMu.KeyPress
        Gestion_Keypress(e, Me.TxtMu, False, False)
    End Sub

    Private Sub TxtAcierSup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtAcierSup.KeyPress
        Gestion_Keypress(e, Me.TxtAcierSup, True, False)
    End Sub

    Private Sub TxtAcierInf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcierInf.KeyPress
        Gestion_Keypress(e, Me.txtAcierInf, True, False)
    End Sub

    Private Sub BtnCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalcul.Click

        ' Lecture and Verification_coherence can only set this flag to False, so it must start
        ' True.
        Dim VerifDonnee As Boolean = True
        Dim bw, h, Csup, Cinf As Double
        Dim ArmatSymetrique As Boolean
        Dim Nu As Double
        Dim Mu As Double
        Dim fck, fyk, classer As Integer
        Dim Asup As Double
        Dim Ainf As Double
        Dim TauxErreur As Double


        Dim VerifELS As Boolean
        Dim Ns As Double
        Dim Ms As Double

        Dim Asup_ELS As Double
        Dim Ainf_ELS As Double

        Dim σc As Double
        Dim σsSup As Double
        Dim σsInf As Double

        Dim situation As Integer

        ' This local Boolean hides the checkbox of the same name inside this method; Lecture reads
        ' the checkbox itself and returns its state through this variable.
        Dim ChkbPoteau As Boolean = False
        Dim PalierHorizontal As Boolean = True
        Dim l0 As Double

        ' Lecture sets VerifELS only to True and never to False, so it has to be reset here on
        ' each click.
        VerifELS = False
        ArmatSymetrique = False


        Try
            ' lecture des données
            Lecture(bw, h, Csup, Cinf, ChkbPoteau, l0, fck, fyk, classer, PalierHorizontal, ArmatSymetrique, Nu, Mu, TauxErreur, Ns, Ms, situation, VerifELS, Asup_ELS, Ainf_ELS, VerifDonnee)

            ' Lecture has already put an error marker on each bad field, so the method simply
            ' stops here.
            If VerifDonnee = False Then
                Exit Sub
            End If

            ' This runs only after every field has been read, because it checks the converted Ms
            ' value in MN.m.
            Verification_coherence(VerifELS, Ms, VerifDonnee)
            If VerifDonnee = False Then Exit Sub


            '  Calcul
            Flexion_Compose_Rectangulaire_ELU(fck, fyk, situation, classer, PalierHorizontal, ArmatSymetrique, bw, h, Csup, Cinf, ChkbPoteau, l0, Nu, Mu, TauxErreur, Ns, Ms, VerifELS, Asup_ELS, Ainf_ELS, Asup, Ainf, σc, σsSup, σsInf, note_de_calcul, Editeur, msgResult)

            'affichage des résultats
            Beep()
            ' The values passed here are already in metres and MN, so the display thresholds apply
            ' to the converted figures.
            Affichage_Resultat(Mu, Asup, Ainf, Ms, Asup_ELS, σc, σsSup, σsInf)
            BtnEdit.Visible = True

        Catch ex As Exception

            ' Any exception from the conversions or the calculation is shown with its stack trace,
            ' and the edit button stays in its previous state.
            MessageBox.Show("Erreur: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace, "Calculette béton armé - Flexion composée section rectangulaire", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


    ''' <summary>
    ''' Verif is passed by reference and can only be cleared. When an SLS check is requested, an Ms
    ''' below 1e-7 MN.m is rejected, for example 0 or -5 KN.m (which becomes -0.005 MN.m).
    ''' </summary>
    Private Sub Verification_coherence(ByVal VerifELS As Boolean, ByVal MS As Double, ByRef Verif As Boolean)

        Dim msg As String = String.Empty

        If VerifELS Then
            If MS < 0.0000001 Then
                msg = "Le moment sous ELS n'a pas été renseigné."
                Verif = False
            End If
        End If

        If Verif = False Then
            MessageBox.Show(msg, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub


    ''' <summary>
    ''' Each field is checked with gestionderreur, converted implicitly from text to a number, then
    ''' scaled to metres or MN. A failure clears Verif, but reading continues so that every bad
    ''' field gets its own error marker. Outputs whose field fails keep the value they came in with.
    ''' </summary>
    Private Sub Lecture(ByRef b As Double, ByRef h As Double, ByRef Csup As Double, ByRef Cinf As Double, ByRef Poteau As Boolean, ByRef l0 As Double, ByRef fck As Integer, ByRef fyk As Integer, ByRef classe As Integer, ByRef PalierHorizontal As Boolean,
                        ByRef ArmatSym As Boolean, ByRef Nu As Double, ByRef Mu As Double, ByRef TauxErreur As Double, ByRef Ns As Double, ByRef Ms As Double, ByRef situation As Integer, ByRef VerifELS As Boolean,
                          ByRef Asup_ELS As Double, ByRef Ainf_ELS As Double, ByRef Verif As Boolean)

        If gestionderreur(Txtbw) Then
            b = Txtbw.Text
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

        ' With ChkbC1C2 checked, the bottom cover copies the already converted top cover, so
        ' TxtCinf and Cblin4 are ignored.
        If ChkbC1C2.Checked Then
            If gestionderreur(TxtCsup) Then
                Csup = TxtCsup.Text
                gestionlongueur(Cblin3, Csup)
            Else
                Verif = False
            End If
            Cinf = Csup
        Else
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
        End If


        If ChkbPoteau.Checked Then
            Poteau = True
            If gestionderreur(Txtl0) Then
                ' l0 goes through no unit combo and is taken as typed, in metres, as the checkbox
                ' label "l0 (m)" states.
                l0 = Txtl0.Text
            Else
                Verif = False
            End If
        Else
            Poteau = False
            l0 = 0
        End If


        If gestionderreur(TxtNu) Then
            Nu = TxtNu.Text
            gestionEffort(CbEffN1, Nu)
        Else
            Verif = False
        End If

        If gestionderreur(TxtMu) Then
            Mu = TxtMu.Text
            gestionEffort(CbEffM1, Mu)
        Else
            Verif = False
        End If

        ' The up-down value is a percentage, so 5 becomes 0.05.
        TauxErreur = Convert.ToDouble(Nud1.Value)
        TauxErreur = TauxErreur / 100

        If gestionderreur(TxtNs) Then
            Ns = TxtNs.Text
            gestionEffort(CbEffN2, Ns)
        Else
            Verif = False
        End If

        If gestionderreur(TxtMs) Then
            Ms = TxtMs.Text
            gestionEffort(CbEffM2, Ms)
        Else
            Verif = False
        End If

        ' situation is 1 for the durable case and 2 for the accidental case; if neither radio
        ' button is checked, it keeps the caller's value.
        If RbtnDurable.Checked Then
            situation = 1
        End If

        If RbtnAccidentel.Checked Then
            situation = 2
        End If

        ' The index follows arr1 in the Load handler, and fck is the first number of the class
        ' name, for example C30/37 at index 4 gives 30. With no selection (index -1), fck is left
        ' unchanged.
        Select Case CbBeton.SelectedIndex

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

        ' classe is 1, 2 or 3 for steel names ending in A, B or C.
        Select Case CbAcier.SelectedIndex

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


        If RbtnHorizontal.Checked Then
            PalierHorizontal = True
        Else
            PalierHorizontal = False
        End If

        If ChkbArmatSym.Checked Then
            ArmatSym = True
        Else
            ArmatSym = False
        End If

        If ChkbVerifELS.Checked Then
            VerifELS = True
        End If

        If VerifELS Then
            If gestionderreur(TxtAcierSup) Then
                Asup_ELS = TxtAcierSup.Text
                ' The area is typed in cm² and multiplying by 0.0001 gives m², so 12.5 becomes
                ' 0.00125. Affichage_Resultat multiplies by 10000 to go back to cm².
                Asup_ELS = Asup_ELS * 0.0001
            Else
                Verif = False
            End If

            If gestionderreur(txtAcierInf) Then
                Ainf_ELS = txtAcierInf.Text
                Ainf_ELS = Ainf_ELS * 0.0001
            Else
                Verif = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns True only for text that is non-empty and numeric. It also sets or clears the
    ''' ErrorProvider message, so a marker disappears once the field is corrected. IsNumeric follows
    ''' the current culture's decimal separator.
    ''' </summary>
    Private Function gestionderreur(ByVal e As TextBox) As Boolean

        Dim x1 As String = e.Text

        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            gestionderreur = False
        ElseIf Not IsNumeric(x1) Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            gestionderreur = False
        Else
            EP1.SetError(e, "")
            gestionderreur = True
        End If


    End Function


    ''' <summary>
    ''' Converts to metres by SelectedIndex: 30 in cm gives 0.30 and 300 in mm gives 0.30. Metres
    ''' and index -1 leave the value unchanged.
    ''' </summary>
    Private Sub gestionlongueur(ByVal e As ComboBox, ByRef Var1 As Double)

        Select Case e.SelectedIndex
            Case 0  'mètre

            Case 1  'centimètre
                Var1 = Var1 / (100)
            Case 2
                Var1 = Var1 / (1000) 'millimètre
        End Select

    End Sub

    ''' <summary>
    ''' Converts to MN or MN.m. KN is divided by 1000. Tonne goes to kg (×1000), then to N (×9.81),
    ''' then to MN (÷1e6), so 2 t gives 0.01962. Kg uses ×9.81 ÷1e6, so 500 kg gives 0.004905.
    ''' </summary>
    Private Sub gestionEffort(ByVal e As ComboBox, ByRef Var1 As Double)

        Select Case e.SelectedIndex
            Case 0  'KN
                Var1 = Var1 / (1000)
            Case 1  'MN

            Case 2
                Var1 = Var1 * 9.81 * 1000 / 1000000 'Tonne
            Case 3
                Var1 = Var1 * 9.81 / (1000000) 'Kg
        End Select

    End Sub

    ''' <summary>
    ''' The areas panel appears only when Mu exceeds 1e-5 MN.m, with areas converted from m² to cm².
    ''' The stress panel appears only when Ms exceeds 1e-5 MN.m. The top steel stress shows "S.O."
    ''' when no top area was entered for the SLS check.
    ''' </summary>
    Private Sub Affichage_Resultat(ByVal Mu As Double, ByVal Asup As Double, ByVal Ainf As Double, ByVal Ms As Double, ByVal Asup_ELS As Double, ByVal σc As Double,
                                   ByVal σsSup As Double, ByVal σsInf As Double)

        If Mu > 0.00001 Then
            PlAs.Visible = True
            LblAsup.Text = (Asup * 10000).ToString("#,##0.00")
            LblAinf.Text = (Ainf * 10000).ToString("#,##0.00")
        Else
            PlAs.Visible = False
        End If

        If Ms > 0.00001 Then
            PlContrainte.Visible = True
            LblSigBeton.Text = σc.ToString("#,##0.00")

            If Asup_ELS > 0.0000001 Then
                LblSigAcierSup.Text = σsSup.ToString("#,##0.00")
            Else
                LblSigAcierSup.Text = "S.O."

            End If

            LblSigAcierInf.Text = σsInf.ToString("#,##0.00")
        Else
            PlContrainte.Visible = False

        End If

    End Sub


    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click

        Try
            ' An Editeur value of 1 opens the internal editor on the note. A value of 2 passes
            ' only the note path to Process.Start, so the shell opens it with the program
            ' associated with that file type. Any other value does nothing.
            Select Case Editeur
                Case 1
                    Dim EditFicIN As New Editeur.frmEdit
                    EditFicIN.Affichage_frmEdit(Me.msgResult & "\" & note_de_calcul)

                Case 2
                    Dim pathOO As String
                    Dim pathWORD As String
                    Dim processWORD As ProcessStartInfo

                    pathOO = My.Application.Info.DirectoryPath
                    pathWORD = "word.exe"

                    processWORD = New ProcessStartInfo(pathWORD)
                    processWORD.WindowStyle = ProcessWindowStyle.Normal
                    processWORD.Arguments = Me.msgResult & "\" & note_de_calcul

                    Process.Start(processWORD.Arguments)

            End Select


        Catch ex As Exception

            Dim msgError As String = ""
            msgError = "Impossible d'afficher la note de calcul" & Environment.NewLine &
            "Exception: " & ex.Message & ex.StackTrace
            MsgBox(msgError, MsgBoxStyle.Exclamation, Me.Text)

        End Try

    End Sub

    Private Sub ChkbVerifELS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkbVerifELS.CheckedChanged

        If ChkbVerifELS.Checked Then
            txtAcierInf.Enabled = True
            TxtAcierSup.Enabled = True
            TxtAcierSup.Focus()
        Else
            ' Unchecking the box wipes and disables both area boxes, and Lecture reads them only
            ' while the box is checked.
            txtAcierInf.Text = ""
            txtAcierInf.Enabled = False
            TxtAcierSup.Text = ""
            TxtAcierSup.Enabled = False
        End If
    End Sub

    Private Sub ChkbPoteau_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkbPoteau.CheckedChanged
        If ChkbPoteau.Checked Then
            ChkbPoteau.Text = "Poteau  - l0 (m):"
            Txtl0.Visible = True
            Txtl0.Focus()
        Else
            ChkbPoteau.Text = "Poteau"
            Txtl0.Visible = False
        End If
    End Sub

    Private Sub BtnHlpbeton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpbeton.Click

        Dim Aide As New frmAide
        ' Each help button sets FichierAide to its own number, from 3 to 7, before showing a new
        ' help form.
        FichierAide = 3
        Aide.Show()

    End Sub


    Private Sub BtnHlpAcier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpAcier.Click

        Dim Aide As New frmAide
        FichierAide = 4
        Aide.Show()

    End Sub


    Private Sub BtnHlpCoffrage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpCoffrage.Click
        Dim Aide As New frmAide
        FichierAide = 5
        Aide.Show()
    End Sub

    Private Sub BtnHlpOuvrage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpOuvrage.Click
        Dim Aide As New frmAide
        FichierAide = 6
        Aide.Show()
    End Sub

    Private Sub BtnHLPEfforts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHLPEfforts.Click
        Dim Aide As New frmAide
        FichierAide = 7
        Aide.Show()
    End Sub
End Class
