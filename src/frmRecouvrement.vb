' Windows form that computes a reinforcement lap length: it turns the chosen concrete class, bar
' type, diameter, steel grade, dimensions, load case and bond condition into numbers, passes them
' to Recouvrement and shows the returned L0 in millimetres. Both buttons follow the same path:
' Lecture fills the caller's variables by reference and clears Verif on any bad field, two guards
' may stop the run, then Recouvrement runs. The edit button also asks for a report and opens it.
' Lecture depends on the combo item order set by Affichage and the radio handlers, because it maps
' SelectedIndex back to values by position.
Imports Editeur

Public Class frmRecouvrement
    Private Sub frmRecouvrement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Passing 1 and 25 fills the HA diameter list with "8 mm" shown and shows "C25/30" as the
        ' concrete class.
        Affichage(1, 25)
    End Sub
    ''' <summary>
    ''' Fills the three combo boxes and clears the previous result; Choix_Acier picks the diameter
    ''' list and Fck picks the concrete text shown.
    ''' </summary>
    Private Sub Affichage(Choix_Acier As Integer, Fck As Integer)

#Region "choix béton"
        Dim Liste_Beton As String()
        ' Position matters: Lecture turns SelectedIndex back into fck and fctk by index, so index
        ' 3 gives fck 25, matching "C25/30".
        Liste_Beton = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}

        CbBeton.Items.Clear()
        For i = 0 To UBound(Liste_Beton)
            CbBeton.Items.Add(Liste_Beton(i))
        Next
        ' An Fck that is not listed, such as 15, changes nothing, so the combo keeps whatever text
        ' it had.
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
#End Region

#Region "acier btn choix diamètre"
        'Détermination de la liste des diamètres d'acier en fonctionnement du choix effectué
        Dim liste_HA_0 As String()
        ' Keep this order in step with the Case 1 diameter table in Lecture and with
        ' rbtnHA_CheckedChanged.
        liste_HA_0 = {"6 mm", "8 mm", "10 mm", "12 mm", "14 mm", "16 mm", "20 mm", "25 mm", "32 mm", "40 mm"}

        Dim liste_TS_0 As String()
        liste_TS_0 = {"5,5 mm", "6 mm", "7 mm", "8 mm", "9 mm"}

        'Remplissage du combobox avec les valeurs ainsi déterminées
        CbAcier.Items.Clear()
        ' 1 fills the HA list and shows its second entry "8 mm"; 2 fills the TS list with no text
        ' preset; any other value leaves the combo empty.
        Select Case Choix_Acier
            Case 1
                For i = 0 To UBound(liste_HA_0)
                    CbAcier.Items.Add(liste_HA_0(i))
                Next
                CbAcier.Text = CbAcier.Items(1).ToString
            Case 2
                For i = 0 To UBound(liste_TS_0)
                    CbAcier.Items.Add(liste_TS_0(i))
                Next
        End Select

        'Remplissage du combo-box de qualité acier
        Dim List_Qualite_Acier0 As String()
        ' Lecture maps the index to fyk and Classe: 0 gives 500/1, 1 gives 500/2, 2 gives 540/2, 3
        ' gives 540/3. No default grade is shown, so the user must pick one.
        List_Qualite_Acier0 = {"500 A", "500 B", "540 B", "540 C"}
        CbQualiteAcier.Items.Clear()
        For i = 0 To UBound(List_Qualite_Acier0)
            CbQualiteAcier.Items.Add(List_Qualite_Acier0(i))
        Next

        'effacement du résultat
        LblLongueurAncrage.Text = ""

#End Region

    End Sub

    ''' <summary>
    ''' Same input path as BtnCalcul_Click, but it passes True to Recouvrement so that a report file
    ''' is produced and then opened.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        LblLongueurAncrage.Visible = False
        ' Verif starts True and is only ever set to False by Lecture, so one bad field is enough
        ' to stop the run.
        Dim fck As Integer, Choix_Acier As Integer, Mode_Ancrage As Integer, Verif As Boolean = True
        Dim φbarre As Double
        Dim fyk As Integer, Classe As Integer
        Dim a As Double, C As Double, C1 As Double, ρ1 As Integer, nbarre As Integer, σcm As Double, Choix_Effort As Integer, ELU As Integer, Fed As Double, Intensite_Effort As Integer
        Dim Choix_adherence As Integer
        Dim L0 As Double
        Dim fctk As Double
        Lecture(fck, fctk, Choix_Acier, Mode_Ancrage, φbarre, fyk, Classe, a, C, C1, ρ1, nbarre, σcm, Choix_Effort, ELU, Fed, Intensite_Effort, Choix_adherence, Verif)

        If Verif = False Then
            MessageBox.Show("Calcul arrêté - Corrigez l'erreur.", "Calcul Recouvrement", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' This bar type and anchorage mode combination is refused before any calculation.
        If Choix_Acier = 1 And Mode_Ancrage = 2 Then
            MessageBox.Show("L'implémentation de ce mode d'ancrage n'a pas été réalisée pour cette version.", "Calcul Recouvrement", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Dim NomFichierRTF As String, NomFichier_3Ans As Integer, Path_3ans As String

        ' The three file variables are read after this call, so Recouvrement must fill them: the
        ' report name, a 1 or 2 choice of viewer, and its folder.
        Recouvrement(fck, fctk, Choix_Acier, Mode_Ancrage, φbarre, fyk, Classe, a, C, C1, nbarre, σcm, ρ1, Choix_Effort, ELU, Intensite_Effort, Fed, Choix_adherence, True, _
                     L0, Verif, NomFichierRTF, NomFichier_3Ans, Path_3ans)

        LblLongueurAncrage.Visible = True

        ' L0 is in metres; "#0" rounds to whole millimetres, for example 0.4567 is shown as 457
        ' mm.
        LblLongueurAncrage.Text = "Longueur de recouvrement de calcul  L0  = " & (L0 * 1000.0).ToString("#0") & " mm."


        ' lancer le word
        Try

            ' 1 opens the report in the Editeur form; 2 passes only the path string to
            ' Process.Start, so the program the system associates with the file opens it; any
            ' other value opens nothing.
            Select Case NomFichier_3Ans
                Case 1
                    Dim edit As New Editeur.frmEdit
                    edit.Affichage_frmEdit(Path_3ans & "\" & NomFichierRTF)
                Case 2
                    Dim mon_rep As String

                    mon_rep = My.Application.Info.DirectoryPath
                    Dim info As New ProcessStartInfo("word.exe")
                    info.WindowStyle = ProcessWindowStyle.Normal
                    info.Arguments = Path_3ans + "\" + NomFichierRTF
                    Process.Start(info.Arguments)

            End Select
        Catch ex As Exception
            ' Any failure from either viewer is reported with its stack trace, and L0 stays
            ' displayed because it was shown before the Try.
            Dim message As String = "Impossible d'afficher la note de calcul" & Environment.NewLine & "Exception: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace
            MsgBox(message, MsgBoxStyle.Exclamation, Text)
        End Try


    End Sub

    ''' <summary>
    ''' Computes L0 without a report: False turns off the report, and the empty name and folder with
    ''' flag 1 only fill the parameter list.
    ''' </summary>
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        LblLongueurAncrage.Visible = False
        Dim fck As Integer, Choix_Acier As Integer, Mode_Ancrage As Integer, Verif As Boolean = True
        Dim φbarre As Double
        Dim fyk As Integer, Classe As Integer
        Dim a As Double, C As Double, C1 As Double, ρ1 As Integer, nbarre As Integer, σcm As Double, Choix_Effort As Integer, ELU As Integer, Fed As Double, Intensite_Effort As Integer
        Dim Choix_adherence As Integer
        Dim L0 As Double
        Dim fctk As Double
        Lecture(fck, fctk, Choix_Acier, Mode_Ancrage, φbarre, fyk, Classe, a, C, C1, ρ1, nbarre, σcm, Choix_Effort, ELU, Fed, Intensite_Effort, Choix_adherence, Verif)

        If Verif = False Then
            MessageBox.Show("Calcul arrêté - Corrigez l'erreur.", "Calcul Recouvrement", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        If Choix_Acier = 1 And Mode_Ancrage = 2 Then
            MessageBox.Show("L'implémentation de ce mode d'ancrage n'a pas été réalisée pour cette version.", "Calcul Recouvrement", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Recouvrement(fck, fctk, Choix_Acier, Mode_Ancrage, φbarre, fyk, Classe, a, C, C1, nbarre, σcm, ρ1, Choix_Effort, ELU, Intensite_Effort, Fed, Choix_adherence, False, _
                     L0, Verif, "", 1, "")

        LblLongueurAncrage.Visible = True

        LblLongueurAncrage.Text = "Longueur de recouvrement de calcul  L0  = " & (L0 * 1000.0).ToString("#0") & " mm."

    End Sub

    ''' <summary>
    ''' Converts the form's inputs into calculation values through ByRef parameters. A value whose
    ''' control has nothing selected or checked keeps what the caller gave it, which is zero from
    ''' the caller's Dim.
    ''' </summary>
    Private Sub Lecture(ByRef fck As Integer, ByRef fctk As Double, ByRef Choix_Acier As Integer, ByRef Mode_Ancrage As Integer, ByRef φbarre As Double, ByRef fyk As Integer, ByRef Classe As Integer, ByRef a As Double, ByRef C As Double, ByRef C1 As Double, ByRef ρ1 As Integer, _
                        ByRef nbarre As Integer, ByRef σcm As Double, ByRef Choix_Effort As Integer, ByRef ELU As Integer, ByRef Fed As Double, ByRef Intensite_Effort As Integer, ByRef Choix_adherence As Integer, ByRef Verif As Boolean)

        ' Each concrete index sets both fck and fctk; with no selection (index -1) both stay 0.
        Select Case CbBeton.SelectedIndex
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
                fctk = 2.0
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

        ' If neither radio is checked, Choix_Acier stays 0 and the diameter table below sets
        ' nothing.
        If rbtnHA.Checked = True Then Choix_Acier = 1
        If RbtnTS.Checked = True Then Choix_Acier = 2

        Select Case CbQualiteAcier.SelectedIndex
            Case 0
                fyk = 500
                Classe = 1
            Case 1
                fyk = 500
                Classe = 2
            Case 2
                fyk = 540
                Classe = 2
            Case 3
                fyk = 540
                Classe = 3
        End Select

        ' Only mode 1 is ever produced from this form.
        Mode_Ancrage = 1
        If RbtnAdherBonne.Checked = True Then Choix_adherence = 1
        If RbtnAdherMauvais.Checked = True Then Choix_adherence = 2

        ' The diameter is stored in metres: "8 mm" at HA index 1 gives 0.008, and TS "5,5 mm" at
        ' index 0 gives 0.0055.
        Select Case Choix_Acier
            Case 1
                Select Case CbAcier.SelectedIndex
                    Case 0
                        φbarre = 0.006
                    Case 1
                        φbarre = 0.008
                    Case 2
                        φbarre = 0.01
                    Case 3
                        φbarre = 0.012
                    Case 4
                        φbarre = 0.014
                    Case 5
                        φbarre = 0.016
                    Case 6
                        φbarre = 0.02
                    Case 7
                        φbarre = 0.025
                    Case 8
                        φbarre = 0.032
                    Case 9
                        φbarre = 0.04
                End Select
            Case 2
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

        ' Lengths are typed in millimetres and stored in metres, for example 30 becomes 0.03. A
        ' failed field clears Verif, but reading goes on, so every invalid box gets its error mark
        ' in one pass.
        If gestionderreur(Txta) = True Then
            a = CDbl(Txta.Text) / 1000.0
        Else
            Verif = False
        End If

        If gestionderreur(TxtC1) = True Then
            C1 = CDbl(TxtC1.Text) / 1000.0
        Else
            Verif = False
        End If

        If gestionderreur(TxtC) = True Then
            C = CDbl(TxtC.Text) / 1000.0
        Else
            Verif = False
        End If

        ' CInt rounds any decimal entry to a whole number.
        If gestionderreur(txtRo1) = True Then
            ρ1 = CInt(txtRo1.Text)
        Else
            Verif = False
        End If

        'efforts
        If RbtnTraction.Checked = True Then
            ' Under traction the transverse stress is taken as typed, with no unit conversion;
            ' compression forces σcm to 0 instead.
            Choix_Effort = 1
            If gestionderreur(TxtCompTransversal) = True Then
                σcm = CDbl(TxtCompTransversal.Text)
            Else
                Verif = False

            End If
        End If

        If RbtnCompression.Checked = True Then
            Choix_Effort = 2
            σcm = 0
        End If

        If rbtnDurable.Checked = True Then ELU = 1
        If RbtnAccidentel.Checked = True Then ELU = 2

        ' Fed and the bar count are read only when the elastic-limit option is off; otherwise they
        ' stay 0 and their boxes are not checked. Fed is divided by 1000, so 150 becomes 0.15.
        If RbtnLimiteElastique.Checked = True Then
            Intensite_Effort = 1

        Else
            Intensite_Effort = 2
            If gestionderreur(TxtFed) = True Then
                Fed = CDbl(TxtFed.Text) / 1000.0
            Else
                Verif = False
            End If

            If gestionderreur(txtNbBarres) = True Then
                nbarre = CInt(txtNbBarres.Text)
            Else
                Verif = False
            End If
        End If


    End Sub

    ''' <summary>
    ''' Marks the box through EP1 and returns False when it is empty or not numeric; otherwise it
    ''' clears the mark and returns True, so a corrected field loses its old error icon.
    ''' </summary>
    Private Function gestionderreur(e As TextBox) As Boolean
        Dim text = e.Text
        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            Return False
        End If

        If Not (IsNumeric(text)) Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            Return False
        Else
            EP1.SetError(e, "")
            Return True
        End If

    End Function

    ''' <summary>
    ''' Resets the list to the first entry "6 mm", unlike Affichage, which shows "8 mm".
    ''' </summary>
    Private Sub rbtnHA_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnHA.CheckedChanged
        If rbtnHA.Checked = True Then
            Dim liste_HA_0 As String()
            liste_HA_0 = {"6 mm", "8 mm", "10 mm", "12 mm", "14 mm", "16 mm", "20 mm", "25 mm", "32 mm", "40 mm"}
            CbAcier.Items.Clear()
            For i = 0 To UBound(liste_HA_0)
                CbAcier.Items.Add(liste_HA_0(i))
            Next
            CbAcier.Text = CbAcier.Items(0).ToString

        End If
    End Sub

    ''' <summary>
    ''' Changing the list also changes the meaning of SelectedIndex in Lecture, which uses its TS
    ''' table for Choix_Acier 2.
    ''' </summary>
    Private Sub RbtnTS_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnTS.CheckedChanged
        If RbtnTS.Checked = True Then
            'Détermination de la liste des diamètres d'acier en fonctionnement du choix effectué
            Dim liste_TS_0 As String()
            liste_TS_0 = {"5,5 mm", "6 mm", "7 mm", "8 mm", "9 mm"}
            'Remplissage du combobox avec les valeurs ainsi déterminées
            CbAcier.Items.Clear()
            For i = 0 To UBound(liste_TS_0)
                CbAcier.Items.Add(liste_TS_0(i))
            Next
            CbAcier.Text = CbAcier.Items(0).ToString
        End If
    End Sub

    ''' <summary>
    ''' Each box filters keystrokes through Gestion_Keypress; only TxtCompTransversal and TxtFed
    ''' pass False as the last flag.
    ''' </summary>
    Private Sub Txtc1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtC1.KeyPress
        Gestion_Keypress(e, TxtC1, True, True)

    End Sub

    Private Sub TxtC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtC.KeyPress
        Gestion_Keypress(e, TxtC, True, True)

    End Sub

    Private Sub Txta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txta.KeyPress
        Gestion_Keypress(e, Txta, True, True)

    End Sub

    Private Sub txtro1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRo1.KeyPress
        Gestion_Keypress(e, txtRo1, True, True)

    End Sub

    Private Sub TxtCompTransversal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCompTransversal.KeyPress
        Gestion_Keypress(e, TxtCompTransversal, True, False)

    End Sub

    Private Sub TxtFed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFed.KeyPress
        Gestion_Keypress(e, TxtFed, True, False)

    End Sub
    Private Sub txtNbBarres_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNbBarres.KeyPress
        Gestion_Keypress(e, txtNbBarres, True, True)

    End Sub

    ''' <summary>
    ''' FichierAide is set before Show so that the help form can read which help content to display.
    ''' </summary>
    Private Sub BtnHlpbeton_Click(sender As Object, e As EventArgs) Handles BtnHlpbeton.Click
        Dim Aide As New frmAide
        FichierAide = 1
        Aide.Show()
    End Sub

    Private Sub BtnHlpAcier_Click(sender As Object, e As EventArgs) Handles BtnHlpAcier.Click
        Dim Aide As New frmAide
        FichierAide = 2
        Aide.Show()
    End Sub

    ''' <summary>
    ''' Hides the Fed and bar-count inputs while the elastic-limit option is checked, matching
    ''' Lecture, which skips them in that case.
    ''' </summary>
    Private Sub RbtnLimiteElastique_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnLimiteElastique.CheckedChanged
        If RbtnLimiteElastique.Checked = True Then
            txtNbBarres.Visible = False
            TxtFed.Visible = False
            lblFed.Visible = False
            lblFed_Kn.Visible = False
            lblFed_Nb.Visible = False

        Else
            txtNbBarres.Visible = True
            TxtFed.Visible = True
            lblFed.Visible = True
            lblFed_Kn.Visible = True
            lblFed_Nb.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' This handler and RbtnCompression_CheckedChanged put the same three controls into opposite
    ''' states, so either event leaves the stress input shown only for traction; focus moves to the
    ''' box so it can be typed into at once.
    ''' </summary>
    Private Sub RbtnTraction_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnTraction.CheckedChanged

        If RbtnTraction.Checked = True Then
            TxtCompTransversal.Visible = True
            lblCompTrans.Visible = True
            lblCompTrans_Unite.Visible = True
            TxtCompTransversal.Focus()
        Else
            TxtCompTransversal.Visible = False
            lblCompTrans.Visible = False
            lblCompTrans_Unite.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Hiding the box here matches Lecture, which sets σcm to 0 under compression and does not read
    ''' the box.
    ''' </summary>
    Private Sub RbtnCompression_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnCompression.CheckedChanged
        If RbtnCompression.Checked = True Then
            TxtCompTransversal.Visible = False
            lblCompTrans.Visible = False
            lblCompTrans_Unite.Visible = False
        Else
            TxtCompTransversal.Visible = True
            lblCompTrans.Visible = True
            lblCompTrans_Unite.Visible = True
        End If

    End Sub
End Class
