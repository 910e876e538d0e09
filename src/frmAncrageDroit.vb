''' <summary>
''' Collects the inputs for a straight anchorage calculation of reinforcement (concrete class, bar
''' or welded-mesh diameter, spacing, covers, transverse compression, force type, limit state and
''' bond conditions), passes them to Calcul_BA_EC2.Ancrage_Droit, and then either shows the design
''' anchorage length or opens the calculation note. Both buttons follow the same sequence: Lecture
''' reads and validates every control into ByRef locals, the welded-bar mode for ribbed bars is
''' refused, and then Ancrage_Droit is called. After that call, the three class fields give the
''' note's folder, file name and viewer choice. The calculate button deletes that file right after
''' displaying Lbd, while the edit button opens it. Affichage and the radio-button handlers refill
''' the combo lists and swap pictures as the steel type and anchorage mode change.
''' </summary>
Public Class frmAncrageDroit
    ''' <summary>
    ''' Passed to Ancrage_Droit and read right after it as the note's file name; it is joined as
    ''' msgResult &amp; "\" &amp; note_de_calcul to form the full path.
    ''' </summary>
    Dim note_de_calcul As String
    ''' <summary>
    ''' Read after Ancrage_Droit to pick how BtnEdit shows the note: 1 opens the built-in editor
    ''' form and 2 starts an external process; any other value shows nothing.
    ''' </summary>
    Dim Editeur As Integer
    ''' <summary>
    ''' Folder part of the note path, read after Ancrage_Droit together with note_de_calcul.
    ''' </summary>
    Dim msgResult As String

    ''' <summary>
    ''' Default state on opening is ribbed bars (steel choice 1) with concrete C25/30.
    ''' </summary>
    Private Sub frmAncrageDroit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Affichage(1, 25)
    End Sub
    ''' <summary>
    ''' Rebuilds both combo boxes from fixed lists; Fck selects the concrete item whose class starts
    ''' with that strength, and any value without a matching case picks no class.
    ''' </summary>
    Private Sub Affichage(Choix_Acier As Integer, Fck As Integer)
        ' The order of these lists must match the index tables in Lecture, which turn
        ' SelectedIndex back into fck, fctk and the diameter in metres.
        Dim Beton As String() = New String() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50",
                                                                                             "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
        Dim barre_Acier As String() = New String() {"6 mm", "8 mm", "10 mm", "12 mm", "14 mm", "16 mm", "20 mm", "25 mm", "32 mm", "40 mm"}
        Dim treillis_Soude As String() = New String() {"5,5 mm", "6 mm", "7 mm", "8 mm", "9 mm"}

        CbBeton.Items.Clear()
        For i = 0 To UBound(Beton)
            CbBeton.Items.Add(Beton(i))
        Next
        ' Example: the load call passes 25, which lands on index 3, "C25/30"; Lecture later maps
        ' index 3 back to fck 25.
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

        CbAcier.Items.Clear()
        Select Case Choix_Acier
            Case 1
                For i = 0 To UBound(barre_Acier)
                    CbAcier.Items.Add(barre_Acier(i))
                Next
                ' Ribbed bars start on index 1 (8 mm); the welded-mesh branch fills the list
                ' without choosing an item.
                CbAcier.Text = CbAcier.Items(1).ToString
            Case 2
                For i = 0 To UBound(treillis_Soude)
                    CbAcier.Items.Add(treillis_Soude(i))
                Next
        End Select
        ' Clears any previous result so that an old Lbd is not left beside new inputs.
        LblLongueurAncrage.Text = ""
    End Sub
    ''' <summary>
    ''' Opens the calculation note: it runs the same reading and checks as BtnCalcul, then opens the
    ''' file at msgResult\note_de_calcul according to Editeur.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Dim Fck, Choix_Acier, nbarre, Mode_Ancrage, Choix_effort, ELU, Choix_adherence As Integer
        Dim Fctk, φbarre, a, C, C1, σcm, Lbd, Fed As Double
        Dim Verif As Boolean

        ' Verif starts True and Lecture only ever sets it to False, so a single invalid field
        ' stops the handler here; the error icons set by gestionderreur show which fields failed.
        Verif = True
        Lecture(Fck, Fctk, Choix_Acier, Mode_Ancrage, φbarre, a, C, C1, nbarre, σcm, Choix_effort, ELU, Fed, Choix_adherence, Verif)
        If Verif = False Then
            Exit Sub
        End If
        ' Ribbed bars with the welded transverse bar mode are not implemented, so the user is told
        ' and Ancrage_Droit is not called with that pair.
        If Choix_Acier = 1 And Mode_Ancrage = 2 Then
            MessageBox.Show("L'implémentation de ce mode d'ancrage n'a pas été réalisée pour cette version.",
                              "Calcul ancrage droit", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Calcul_BA_EC2.Ancrage_Droit(Fck, Fctk, Choix_Acier, Mode_Ancrage, φbarre, a, C, C1, nbarre, σcm, Choix_effort, ELU, Fed, Choix_adherence, Lbd, note_de_calcul, Editeur, msgResult, Verif)
        Try
            Select Case Editeur
                Case 1
                    ' The Global prefix resolves to the Editeur namespace's form rather than to
                    ' this class's Editeur field.
                    Dim Ouvrir As New Global.Editeur.frmEdit
                    Ouvrir.Affichage_frmEdit((msgResult & "\" & note_de_calcul))
                Case 2
                    Dim dezip As String 'chemin du dossier de fichier
                    dezip = My.Application.Info.DirectoryPath
                    Dim Filename As String
                    Filename = "word.exe"
                    Dim startinfo As New System.Diagnostics.ProcessStartInfo(Filename)
                    startinfo.WindowStyle = ProcessWindowStyle.Normal

                    ' Process.Start receives just the note's full path, held in
                    ' startinfo.Arguments.
                    startinfo.Arguments = msgResult & "\" & note_de_calcul
                    Process.Start(startinfo.Arguments)

            End Select
        Catch ex As Exception
            ' A failure while opening either viewer is reported with its message and stack trace
            ' instead of escaping the click handler.
            Dim message As String = "Impossible d'afficher la note de calcul" + Environment.NewLine + "Exception: " + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace
            MsgBox(message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Computes Lbd for display only: the note produced by Ancrage_Droit is deleted right after the
    ''' result is shown, and BtnEdit calls Ancrage_Droit again to get a note it can open.
    ''' </summary>
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        Dim Fck, Choix_Acier, nbarre, Mode_Ancrage, Choix_effort, ELU, Choix_adherence As Integer
        Dim Fctk, φbarre, a, C, C1, σcm, Lbd, Fed As Double
        Dim Verif As Boolean

        Verif = True

        Lecture(Fck, Fctk, Choix_Acier, Mode_Ancrage, φbarre, a, C, C1, nbarre, σcm, Choix_effort, ELU, Fed, Choix_adherence, Verif)
        If Verif = False Then
            Exit Sub
        End If
        If Choix_Acier = 1 And Mode_Ancrage = 2 Then
            MessageBox.Show("L'implémentation de ce mode d'ancrage n'a pas été réalisée pour cette version.",
                              "Calcul ancrage droit", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Calcul_BA_EC2.Ancrage_Droit(Fck, Fctk, Choix_Acier, Mode_Ancrage, φbarre, a, C, C1, nbarre, σcm, Choix_effort, ELU, Fed, Choix_adherence, Lbd, note_de_calcul, Editeur, msgResult, Verif)

        ' Lbd is in metres; multiplying by 1000 and formatting with "#0" gives whole millimetres,
        ' e.g. 0.4321 is shown as 432.
        LblLongueurAncrage.Text = "Longueur d'ancrage de calcul  Lbd  = " & (Lbd * 1000).ToString("#0 mm.")

        My.Computer.FileSystem.DeleteFile(msgResult & "\" & note_de_calcul)

    End Sub
    ''' <summary>
    ''' Reads every input into the caller's ByRef variables and converts lengths from mm to m. It
    ''' clears Verif when a required text field is empty or non-numeric, but it keeps checking the
    ''' remaining fields so that all errors are flagged at once. Radio groups and combo boxes are
    ''' mapped to codes without validation: if nothing is selected, the target keeps the caller's
    ''' value, which is zero in both button handlers.
    ''' </summary>
    Private Sub Lecture(ByRef fck As Integer, ByRef fctk As Double, ByRef Choix_Acier As Integer, ByRef Mode_Ancrage As Integer,
                        ByRef φbarre As Double, ByRef a As Double, ByRef C As Double, ByRef C1 As Double,
                            ByRef nbarre As Integer, ByRef σcm As Double, ByRef Choix_Effort As Integer,
                            ByRef ELU As Integer, ByRef Fed As Double, ByRef Choix_adherence As Integer, ByRef Verif As Boolean)
        'Fonction lecture des données du formulaire 
        '*********************************************************************
        'Béton:
        'récupération de la classe de béton
        Select Case CbBeton.SelectedIndex
            ' Index-to-strength table aligned with the Beton array in Affichage, with fctk paired
            ' to each fck; e.g. index 4 (C30/37) gives fck 30 and fctk 2.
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

        '**********************************************************************

        'Type d'acier
        If rbtnHA.Checked = True Then
            Choix_Acier = 1
        End If
        If RbtnTS.Checked = True Then
            Choix_Acier = 2
        End If

        'Type d'ancrage
        If RbtnAncrageDroitStandard.Checked = True Then
            Mode_Ancrage = 1
        End If
        If RbtnAncrageDroitBarreSoude.Checked = True Then
            Mode_Ancrage = 2
        End If

        'récupération du nombre de barres
        If gestionderreur(Me.txtNbBarres) = True Then
            ' The text passed IsNumeric but is assigned to an Integer by implicit conversion, so a
            ' fractional entry is rounded rather than rejected.
            nbarre = txtNbBarres.Text
        Else
            Verif = False
        End If

        'Conditions d'adhérence
        If RbtnAdherBonne.Checked = True Then
            Choix_adherence = 1
        End If
        If RbtnAdherMauvais.Checked = True Then
            Choix_adherence = 2
        End If
        'diamétre des barres d'armatures
        Select Case Choix_Acier
            ' The diameter depends on Choix_Acier, so the steel radio buttons must be read before
            ' this step. The indices follow the lists loaded by Affichage, rbtnHA_CheckedChanged
            ' and RbtnTS_CheckedChanged; e.g. mesh index 0 gives 0.0055 m.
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
        'espacement
        If gestionderreur(Txta) <> 0 Then
            ' gestionderreur returns a Boolean, and True converts to a nonzero value, so this test
            ' is equivalent to the "= True" check used for the bar count.
            a = Txta.Text
            a = a / 1000 'passage mm en m
        Else
            Verif = False
        End If

        'enrobage latéral c1
        If gestionderreur(TxtC1) <> 0 Then
            C1 = TxtC1.Text
            C1 = C1 / 1000 'passage mm en m
        Else
            Verif = False
        End If

        'Enrobage vertical 
        If gestionderreur(TxtC) <> 0 Then
            C = TxtC.Text
            C = C / 1000 'passage mm en m
        Else
            Verif = False
        End If

        'Contraintes de compression transversales µ
        If gestionderreur(TxtCompTransversal) <> 0 Then
            σcm = TxtCompTransversal.Text
        Else
            ' When valid, σcm is kept as typed, without the /1000 conversion applied to the
            ' lengths.
            Verif = False
        End If

        'Type d'effort
        If RbtnTraction.Checked = True Then
            Choix_Effort = 1
        End If
        If RbtnCompression.Checked = True Then
            Choix_Effort = 2
        End If

        'état limite de calcul
        If rbtnDurable.Checked = True Then
            ELU = 1
        End If
        If RbtnAccidentel.Checked = True Then
            ELU = 2
        End If

        'Effort de traction à reprendre
        If gestionderreur(TxtFed) <> 0 Then
            Fed = TxtFed.Text
            ' Fed is also divided by 1000; e.g. an entry of 150 is passed on as 0.15.
            Fed = Fed / 1000
        Else
            Verif = False
        End If

    End Sub
    ''' <summary>
    ''' Validates one text box and drives the EP1 error provider: empty text and non-numeric text
    ''' each set their own message and return False; otherwise the error is cleared and True is
    ''' returned. IsNumeric follows the current culture, so the accepted decimal separator depends
    ''' on it.
    ''' </summary>
    Private Function gestionderreur(e As TextBox) As Boolean
        Dim a As String
        a = e.Text

        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            gestionderreur = False
        ElseIf Not IsNumeric(a) Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            gestionderreur = False
        Else
            ' Setting an empty message removes any icon left by an earlier failed check.
            EP1.SetError(e, "")
            gestionderreur = True
        End If

    End Function

    Private Sub BtnHlpbeton_Click(sender As Object, e As EventArgs) Handles BtnHlpbeton.Click
        Dim Ouvrirhelp As New frmAide
        ' FichierAide is assigned before Show so the value is already in place when the help form
        ' opens.
        FichierAide = 1
        Ouvrirhelp.Show()
    End Sub
    ''' <summary>
    ''' A standard straight anchorage uses the same pictures for ribbed bars and mesh and keeps the
    ''' transverse bar count hidden in both cases.
    ''' </summary>
    Private Sub RbtnAncrageDroit_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAncrageDroitStandard.CheckedChanged
        If RbtnAncrageDroitStandard.Checked = True Then
            If rbtnHA.Checked = True Then
                Pb2.Image = My.Resources.ancragefig8_1
                Pb1.Image = My.Resources.Barre_Droite
                LblNbTransversal.Visible = False
                TxtNbTransversal.Visible = False
            Else
                Pb2.Image = My.Resources.ancragefig8_1
                Pb1.Image = My.Resources.Barre_Droite
                LblNbTransversal.Visible = False
                TxtNbTransversal.Visible = False
            End If
        End If
    End Sub
    Private Sub RbtnAncrageDroitBarreSoude_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAncrageDroitBarreSoude.CheckedChanged
        ' Only the welded-mesh case shows the transverse bar count field and its own pictures;
        ' ribbed bars get the welded-bar figure with the count hidden.
        If RbtnAncrageDroitBarreSoude.Checked = True Then
            If rbtnHA.Checked = True Then
                Pb2.Image = My.Resources.ancrage_droit_barre_soude
                Pb1.Image = My.Resources.Barre_Droite
                LblNbTransversal.Visible = False
                TxtNbTransversal.Visible = False
            Else
                Pb2.Image = My.Resources.ancragefig8_6
                Pb1.Image = My.Resources.ancrage_TS2
                LblNbTransversal.Visible = True
                TxtNbTransversal.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads the ribbed-bar diameters and selects the first one, 6 mm, whereas Affichage starts
    ''' on 8 mm at load.
    ''' </summary>
    Private Sub rbtnHA_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnHA.CheckedChanged
        If rbtnHA.Checked = True Then
            Dim barre_Acier As String() = New String() {"6 mm", "8 mm", "10 mm", "12 mm", "14 mm", "16 mm", "20 mm", "25 mm", "32 mm", "40 mm"}
            CbAcier.Items.Clear()
            For i = 0 To UBound(barre_Acier)
                CbAcier.Items.Add(barre_Acier(i))
            Next
            CbAcier.Text = CbAcier.Items(0).ToString
        End If

    End Sub
    ''' <summary>
    ''' Reloads the welded-mesh diameters and selects the first one, 5,5 mm.
    ''' </summary>
    Private Sub RbtnTS_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnTS.CheckedChanged
        If RbtnTS.Checked = True Then
            Dim treillis_soude As String() = New String() {"5,5 mm", "6 mm", "7 mm", "8 mm", "9 mm"}
            CbAcier.Items.Clear()
            For i = 0 To UBound(treillis_soude)
                CbAcier.Items.Add(treillis_soude(i))
            Next
            CbAcier.Text = CbAcier.Items(0).ToString
        End If
    End Sub
    ''' <summary>
    ''' Each input box filters keystrokes through Gestion_Keypress, passing the box itself and two
    ''' flags; the cover, spacing and count boxes pass True, True.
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
    Private Sub txtNbBarres_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNbBarres.KeyPress
        Gestion_Keypress(e, txtNbBarres, True, True)
    End Sub
    Private Sub TxtNbTransversal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNbTransversal.KeyPress
        Gestion_Keypress(e, TxtNbTransversal, True, True)
    End Sub
    ''' <summary>
    ''' The transverse compression and force boxes pass False as the last flag, unlike the length
    ''' and count boxes above.
    ''' </summary>
    Private Sub TxtCompTransversal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCompTransversal.KeyPress
        Gestion_Keypress(e, TxtCompTransversal, True, False)
    End Sub
    Private Sub TxtFed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFed.KeyPress
        Gestion_Keypress(e, TxtFed, True, False)
    End Sub
End Class
