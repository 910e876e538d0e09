' Handles part of the reinforced-concrete column form: saving the input values to a text file,
' opening the calculation note or the help PDF, clearing the inputs and showing the general-method
' curvature window. Ecriture_Fichier receives every input as a parameter and writes the values in
' a fixed line order, grouped under section marker lines, so the order of its writes is the file
' format. The KeyPress handlers all pass typed characters through General.Gestion_Keypress with
' two flags per box. BtnZero_Click hands off to Effacement_Variables, which empties text boxes on
' the tab pages of TcGeneral, TcK and TC1 and a few boxes named outside those loops.
Partial Public Class frmPoteau
    Inherits System.Windows.Forms.Form

    'Cette procédure écrit  les variables dans un fichier
    Private Sub Ecriture_Fichier(ByVal filename As String, ByVal Coffrage As Integer, ByVal b As Double, ByVal h As Double, ByVal ImperAN As Boolean, ByVal Isole As Boolean,
                                 ByVal fyk As Integer, ByVal classe As Integer, ByVal dHA() As Double, ByVal nbha() As Integer, ByVal ØHA() As Double, ByVal fck As Integer,
                                 ByVal L As Double, ByVal Kx As Double, ByVal Ky As Double,
                                 ByVal I1g As Double, ByVal L1g As Double, ByVal µ1g As Double, ByVal I1d As Double, ByVal L1d As Double, ByVal µ1d As Double,
                                 ByVal I1b As Double, ByVal L1b As Double, ByVal I2g As Double, ByVal L2g As Double, ByVal µ2g As Double, ByVal I2d As Double,
                                 ByVal L2d As Double, ByVal µ2d As Double, ByVal I2h As Double, ByVal L2h As Double, ByVal Contrevente As Boolean,
                                 ByVal Nu As Double, ByVal Mu1x As Double, ByVal Mu2x As Double,
                                 ByVal Nsqp As Double, ByVal Msqp1x As Double, ByVal Msqp2x As Double, ByVal C0x As Double,
                                 ByVal Mg As Double, ByVal Ng As Double, ByVal Mq As Double, ByVal Nq As Double, ByVal PPpoteau As Boolean, ByVal typeEffort As Integer,
                                 ByVal PhiImpose As Boolean, ByVal φinf As Double, ByVal Classe_Ciment As Integer, ByVal t0 As Integer, ByVal tinf As Integer, ByVal RH As Integer,
                                 ByVal General As Boolean, ByVal GeneralFluage As Boolean,
                                 ByVal ΔN As Double, ByVal Rigidite As Boolean, ByVal Courbure As Boolean)


        ' Writes a header, two title lines, then four sections, each opened by a marker line, with
        ' the values on each line separated by single spaces. Numbers and Booleans become text
        ' through string concatenation, so doubles follow the current culture's number formatting
        ' and Booleans appear as True or False. Inside this method the Boolean parameter General
        ' hides the General module.
        Dim NumeroTitre As String = "A_faire"
        ' Both title lines receive the fixed text A_faire, so every saved file has that same text
        ' on its second and third lines.
        Dim Titre As String = "A_faire"

        ' Declared before Try so that Finally can see it; if CreateText itself fails it stays
        ' Nothing and the Close is skipped.
        Dim objWriter As System.IO.StreamWriter = Nothing
        ' Any exception during creation or writing is caught and shown in a message box, and the
        ' method returns normally either way. A failure after CreateText leaves on disk the
        ' truncated file, holding whatever lines were already written.
        Try
            'Création du fichier, un fichier existant est écrasé
            objWriter = System.IO.File.CreateText(filename)

            'En tête du document
            objWriter.WriteLine("Fichier de sauvegarde de données pour le calcul d'un poteau BA")

            objWriter.WriteLine(NumeroTitre)
            objWriter.WriteLine(Titre)

            objWriter.WriteLine("Onglet coffrage")        'en têtes de repérage lors de la lecture
            ' Each line groups values that are read back by position, so changing the order or
            ' number of values on any line changes the file format.
            objWriter.WriteLine(Coffrage & " " & b & " " & h)
            objWriter.WriteLine(ImperAN & " " & Isole)
            objWriter.WriteLine(fyk & " " & classe)

            'Ecriture des tailles de barres d'acier dHA(), du nombre de barres par taille nbha() et de leur ∅ hors sol ØHA()
            Dim iMin As Integer
            Dim i As Integer

            ' UBound gives the highest index, not the element count, and the loop starts at 1, so
            ' index 0 of the arrays is never written. For example, a dHA with upper bound 3
            ' produces a line holding 3, then three lines for indices 1, 2 and 3. nbha and ØHA are
            ' read with the same index and need an upper bound at least that of dHA. Otherwise the
            ' IndexOutOfRangeException is caught below and the file ends part way through the bar
            ' block.
            i = UBound(dHA)
            objWriter.WriteLine(i)
            For iMin = 1 To i
                objWriter.WriteLine(dHA(iMin) & " " & nbha(iMin) & " " & ØHA(iMin))
            Next

            ' fck comes right after the bar lines, so its line position depends on the count
            ' written at the start of that block.
            objWriter.WriteLine(fck)

            objWriter.WriteLine("Onglet élancement poteau")                'en têtes de repérage lors de la lecture

            objWriter.WriteLine(L & " " & Kx & " " & Ky)
            objWriter.WriteLine(I1g & " " & L1g & " " & µ1g & " " & I1d & " " & L1d & " " & µ1d & " " & I1b & " " & L1b)
            objWriter.WriteLine(I2g & " " & L2g & " " & µ2g & " " & I2d & " " & L2d & " " & µ2d & " " & I2h & " " & L2h & " " & Contrevente)

            objWriter.WriteLine("Onglet Efforts")        'en têtes de repérage lors de la lecture

            objWriter.WriteLine(Nu & " " & Mu1x & " " & Mu2x & " " & Nsqp & " " & Msqp1x & " " & Msqp2x & " " & C0x)
            objWriter.WriteLine(Mg & " " & Ng & " " & Mq & " " & Nq & " " & PPpoteau & " " & typeEffort)

            objWriter.WriteLine("Onglet Fluage")        'en têtes de repérage lors de la lecture

            objWriter.WriteLine(PhiImpose & " " & φinf & " " & Classe_Ciment & " " & t0 & " " & tinf & " " & RH)
            objWriter.WriteLine(General & " " & GeneralFluage & " " & ΔN & " " & Rigidite & " " & Courbure)

            ' Pushes buffered text to the file before Finally closes the writer.
            objWriter.Flush()
        Catch Ex As Exception 'Si le fichier n'est pas créer, se produit un exception
            MsgBox("Le fichier n'a pas pu être ouvert ou écrit" & Environment.NewLine &
                   "Vérifiez que le nom du fichier et son chemin d'accès soient exact" & Environment.NewLine & Environment.NewLine &
                   "Exception: " & Ex.Message, MsgBoxStyle.Exclamation, "Module écriture fichier")
        Finally
            'Fermeture du fichier
            If objWriter IsNot Nothing Then
                objWriter.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens the calculation note, whose path is msgResult and note_de_calcul joined by a
    ''' backslash. Editeur chooses the viewer: 1 uses the editor form, 2 starts an external process,
    ''' and any other value does nothing.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try
            Select Case Editeur
                Case 1
                    'Affichage avec l'"éditeur"
                    'Lancement de l'éditeur
                    Dim frmEditeur_NdeC = New Editeur.frmEdit()
                    ' A new frmEdit instance is created on each click and given the full note
                    ' path.
                    frmEditeur_NdeC.Affichage_frmEdit(msgResult & "\" & note_de_calcul)

                Case 2
                    'Ouverture de la note de calcul
                    Dim Chemin = My.Application.Info.DirectoryPath
                    Dim psi As New ProcessStartInfo("word.exe")
                    psi.WindowStyle = ProcessWindowStyle.Normal
                    psi.Arguments = msgResult & "\" & note_de_calcul
                    ' Process.Start receives the note's path. A failure to start, for example a
                    ' missing file, raises an exception that the Catch below reports together with
                    ' its stack trace.
                    System.Diagnostics.Process.Start(psi.Arguments)

            End Select
        Catch ex As Exception
            Dim Msg = "Impossible d'afficher la note de calcul" & Environment.NewLine &
                    "Exception: " & ex.Message & ex.StackTrace
            MsgBox(Msg, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Opens Aide_calculette_beton_arme.pdf from the application's own folder. The path given to
    ''' Process.Start is that folder joined with the file name, so the help file must sit next to
    ''' the executable.
    ''' </summary>
    Private Sub BtnAide_Click(sender As Object, e As EventArgs) Handles BtnAide.Click
        Try
            Dim Chemin = My.Application.Info.DirectoryPath
            Dim psi As New ProcessStartInfo("AcroRd32.exe") 'Exécution avec l'adresse du chemin d'accès par défaut
            psi.WindowStyle = ProcessWindowStyle.Normal
            psi.Arguments = Chemin & "\" & "Aide_calculette_beton_arme.pdf"
            System.Diagnostics.Process.Start(psi.Arguments)
        Catch ex As Exception
            Dim Msg = "Impossible d'afficher la notice du logiciel!" & Environment.NewLine &
                    "Exception: " & ex.Message & ex.StackTrace
            MessageBox.Show(Msg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub BtnZero_Click(sender As Object, e As EventArgs) Handles BtnZero.Click
        Effacement_Variables()
    End Sub


    ''' <summary>
    ''' Every KeyPress handler below filters typing through General.Gestion_Keypress. Most boxes
    ''' pass True, False. TxtNbLit and txtT0, marked Pas décimal, pass True as the second flag. The
    ''' four moment boxes TxtMu1x, TxtMu2x, TxtMs1x and TxtMs2x pass False as the first flag.
    ''' </summary>
    Private Sub Txtbw_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtbw.KeyPress
        General.Gestion_Keypress(e, Txtbw, True, False)
    End Sub
    Private Sub Txth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txth.KeyPress
        General.Gestion_Keypress(e, Txth, True, False)
    End Sub

    Private Sub TxtNbLit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNbLit.KeyPress
        General.Gestion_Keypress(e, TxtNbLit, True, True) 'Pas décimal
    End Sub

    Private Sub TxtKflx_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKflx.KeyPress
        General.Gestion_Keypress(e, TxtKflx, True, False)
    End Sub
    Private Sub TxtKfly_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKfly.KeyPress
        General.Gestion_Keypress(e, TxtKfly, True, False)
    End Sub

    Private Sub txtL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtL.KeyPress
        General.Gestion_Keypress(e, txtL, True, False)
    End Sub
    Private Sub TxtI2h_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtI2h.KeyPress
        General.Gestion_Keypress(e, TxtI2h, True, False)
    End Sub
    Private Sub TxtL2h_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtL2h.KeyPress
        General.Gestion_Keypress(e, TxtL2h, True, False)
    End Sub

    Private Sub TxtI2g_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtI2g.KeyPress
        General.Gestion_Keypress(e, TxtI2g, True, False)
    End Sub
    Private Sub TxtL2g_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtL2g.KeyPress
        General.Gestion_Keypress(e, TxtL2g, True, False)
    End Sub
    Private Sub Txtmu2g_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtmu2g.KeyPress
        General.Gestion_Keypress(e, Txtmu2g, True, False)
    End Sub

    Private Sub TxtI2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtI2d.KeyPress
        General.Gestion_Keypress(e, TxtI2d, True, False)
    End Sub
    Private Sub TxtL2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtL2d.KeyPress
        General.Gestion_Keypress(e, TxtL2d, True, False)
    End Sub
    Private Sub Txtmu2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtmu2d.KeyPress
        General.Gestion_Keypress(e, Txtmu2d, True, False)
    End Sub

    Private Sub TxtI1b_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtI1b.KeyPress
        General.Gestion_Keypress(e, TxtI1b, True, False)
    End Sub
    Private Sub TxtL1b_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtL1b.KeyPress
        General.Gestion_Keypress(e, TxtL1b, True, False)
    End Sub

    Private Sub TxtI1g_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtI1g.KeyPress
        General.Gestion_Keypress(e, TxtI1g, True, False)
    End Sub
    Private Sub TxtL1g_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtL1g.KeyPress
        General.Gestion_Keypress(e, TxtL1g, True, False)
    End Sub
    Private Sub Txtmu1g_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtmu1g.KeyPress
        General.Gestion_Keypress(e, Txtmu1g, True, False)
    End Sub

    Private Sub TxtI1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtI1d.KeyPress
        General.Gestion_Keypress(e, TxtI1d, True, False)
    End Sub
    Private Sub TxtL1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtL1d.KeyPress
        General.Gestion_Keypress(e, TxtL1d, True, False)
    End Sub
    Private Sub Txtmu1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtmu1d.KeyPress
        General.Gestion_Keypress(e, Txtmu1d, True, False)
    End Sub

    Private Sub TxtNu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNu.KeyPress
        General.Gestion_Keypress(e, TxtNu, True, False)
    End Sub

    Private Sub TxtNs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNs.KeyPress
        General.Gestion_Keypress(e, TxtNs, True, False)
    End Sub

    ''' <summary>
    ''' The first flag is False here, unlike the force and geometry boxes. TxtMu2x, TxtMs1x and
    ''' TxtMs2x use the same setting.
    ''' </summary>
    Private Sub TxtMu1x_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMu1x.KeyPress
        General.Gestion_Keypress(e, TxtMu1x, False, False)
    End Sub

    Private Sub TxtMu2x_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMu2x.KeyPress
        General.Gestion_Keypress(e, TxtMu2x, False, False)
    End Sub

    Private Sub TxtMs1x_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMs1x.KeyPress
        General.Gestion_Keypress(e, TxtMs1x, False, False)
    End Sub

    Private Sub TxtMs2x_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMs2x.KeyPress
        General.Gestion_Keypress(e, TxtMs2x, False, False)
    End Sub

    Private Sub txtNg_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNg.KeyPress
        General.Gestion_Keypress(e, txtNg, True, False)
    End Sub
    Private Sub txtNq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNq.KeyPress
        General.Gestion_Keypress(e, txtNq, True, False)
    End Sub
    Private Sub txtMg_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMg.KeyPress
        General.Gestion_Keypress(e, txtMg, True, False)
    End Sub
    Private Sub txtMq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMq.KeyPress
        General.Gestion_Keypress(e, txtMq, True, False)
    End Sub

    Private Sub TxtDeltaN_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDeltaN.KeyPress
        General.Gestion_Keypress(e, TxtDeltaN, True, False)
    End Sub

    Private Sub TxtPhiInf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPhiInf.KeyPress
        General.Gestion_Keypress(e, TxtPhiInf, True, False)
    End Sub
    Private Sub txtRH_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRH.KeyPress
        General.Gestion_Keypress(e, txtRH, True, False)
    End Sub
    Private Sub txtT0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtT0.KeyPress
        General.Gestion_Keypress(e, txtT0, True, True) 'Pas décimal
    End Sub

    ''' <summary>
    ''' Empties text boxes by walking the Controls of fixed tab page indices: pages 0 to 3 of
    ''' TcGeneral, 0 to 2 of TcK and 0 to 1 of TC1. Each tab control needs at least that many pages,
    ''' or TabPages(i) throws. Controls lists only direct children, so a text box inside a panel or
    ''' group box on a page is not reached. Controls other than text boxes keep their state.
    ''' </summary>
    Private Sub Effacement_Variables()
        Dim Ctrl As Control
        Dim i As Integer

        For i = 0 To 3
            For Each Ctrl In TcGeneral.TabPages(i).Controls
                If TypeOf Ctrl Is System.Windows.Forms.TextBox Then
                    Ctrl.Text = ""
                End If
            Next
        Next
        ' Txtbw and Txth are cleared by name, so they are emptied wherever they sit in the control
        ' tree.
        Txtbw.Text = ""
        Txth.Text = ""
        For i = 0 To 2
            For Each Ctrl In TcK.TabPages(i).Controls
                If TypeOf Ctrl Is System.Windows.Forms.TextBox Then
                    Ctrl.Text = ""
                End If
            Next
        Next
        For i = 0 To 1
            For Each Ctrl In TC1.TabPages(i).Controls
                If TypeOf Ctrl Is System.Windows.Forms.TextBox Then
                    Ctrl.Text = ""
                End If
            Next
        Next
        'Effacement des variables cachés
        TxtPhiInf.Text = ""
        ' Like TxtPhiInf, these boxes are cleared by name rather than through the tab page loops
        ' above.
        txtRH.Text = ""
        txtT0.Text = ""
        TxtDeltaN.Text = ""
    End Sub

    ''' <summary>
    ''' Each click creates and shows a new non-modal frmCourbureMethodeGenerale, so several copies
    ''' can be open at once. Errors raised while constructing or showing it are reported in a
    ''' message box.
    ''' </summary>
    Private Sub BtnAffichageCourbure_Click(sender As Object, e As EventArgs) Handles BtnAffichageCourbure.Click
        Try
            Dim newForm = New frmCourbureMethodeGenerale
            newForm.Show()
        Catch ex As Exception
            MessageBox.Show("Erreur lors de l'affichage des courbes Courbures/Excentricités de la Méthode Générale." & Environment.NewLine & ex.Message & ex.StackTrace, "Appel au module Affichage", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
