''' <summary>
''' Lets the user pick a steel class, a bar diameter and a partial safety factor, then shows the
''' maximum force one bar can carry. The Load handler fills the two combo boxes. Lecture turns the
''' selections into fyk, ɣs and the diameter in metres. The Calcul button passes these to
''' Calcul_BA_EC2.Effort_Maxi_Barre and prints the returned Fed. Changing the steel, diameter or
''' factor option hides the result label.
''' </summary>
Public Class frmEffortMaxBarre

    Private Sub frmAncrageDroit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Affichage(1, 25)
    End Sub

    ''' <summary>
    ''' Fills both lists and preselects the second entry of each, B500B and 8 mm.
    ''' </summary>
    Private Sub Affichage(ByVal Choix_Acier As Integer, ByVal Fck As Integer)

        Dim Classe_Acier As String()

        '======================== Choix acier armatures ==================================================================
        CbAcier.Items.Clear()
        Classe_Acier = {"B500A", "B500B", "B540B", "B540C"}

        For i As Integer = 0 To UBound(Classe_Acier)
            CbAcier.Items.Add(Classe_Acier(i))
        Next
        CbAcier.Text = CbAcier.Items.Item(1).ToString

        Dim Acier_Diam As String()
        Acier_Diam = {"6 mm", "8 mm", "10 mm", "12 mm", "14 mm", "16 mm", "20 mm", "25 mm", "32 mm", "40 mm"}
        CbAcierDiam.Items.Clear()
        For i As Integer = 0 To UBound(Acier_Diam)
            CbAcierDiam.Items.Add(Acier_Diam(i))
        Next
        CbAcierDiam.Text = CbAcierDiam.Items.Item(1).ToString

        TxtGamaS.Text = ""

    End Sub

    ''' <summary>
    ''' The Select Case branches must stay in the same order as the items added in Affichage. For
    ''' example, index 1 of the diameter list, "8 mm", gives 0.008. ɣs is 1.15 for durable and 1 for
    ''' accidental. Verif is only ever set to False here, so the caller must start it at True.
    ''' </summary>
    Private Sub Lecture(ByRef fyk As Integer, ByRef ɣs As Double, ByRef φbarre As Double, ByRef Verif As Boolean)
        Dim Choix_acier As Integer

        Select Case CbAcier.SelectedIndex
            Case 0
                fyk = 500
                Choix_acier = 1
            Case 1
                fyk = 500
                Choix_acier = 2
            Case 2
                fyk = 540
                Choix_acier = 2
            Case 3
                fyk = 540
                Choix_acier = 3
        End Select

        Select Case CbAcierDiam.SelectedIndex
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


        If rbtnDurable.Checked = True Then ɣs = 1.15
        If RbtnAccidentel.Checked = True Then ɣs = 1

        If RbtnAutre.Checked = True Then

            ' The text is converted to Double only after it has been checked as non-empty and
            ' numeric.
            If gestionderreur(TxtGamaS) = True Then
                ɣs = TxtGamaS.Text
            Else
                Verif = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only for non-empty numeric text. On failure it attaches a message to the box
    ''' through EP1, and on success it clears that message.
    ''' </summary>
    Private Function gestionderreur(ByVal e As TextBox) As Boolean

        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            Return False
        ElseIf IsNumeric(e.Text) = False Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            Return False
        Else
            EP1.SetError(e, "")
            Return True
        End If
    End Function

    Private Sub TxtGamaS_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtGamaS.KeyPress
        General.Gestion_Keypress(e, TxtGamaS, True, False)
    End Sub

    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click

        Dim fyk As Integer
        Dim Fed As Double
        Dim φbarre As Double
        Dim ɣs As Double
        Dim Verif As Boolean = True

        Lecture(fyk, ɣs, φbarre, Verif)

        ' Stops when the custom ɣs was rejected, leaving the error mark on the box.
        If Verif = False Then Exit Sub

        Calcul_BA_EC2.Effort_Maxi_Barre(fyk, ɣs, φbarre, Fed, Verif)
        LblFed.Visible = True
        ' Fed is multiplied by 1000 and shown with two decimals; 0.17478 would display as 174.78
        ' kN.
        LblFed.Text = "Effort maximal pouvant être repris par la barre  Fed  = " & (Fed * 1000).ToString("#0.00 kN.")
    End Sub

    Private Sub BtnHlpAcier_Click(sender As Object, e As EventArgs) Handles BtnHlpAcier.Click
        Dim F As New frmAide
        FichierAide = 2
        F.Show()
    End Sub

    ''' <summary>
    ''' This handler and the radio-button handlers hide the result so an old Fed never stays visible
    ''' after the steel, diameter or factor option changes.
    ''' </summary>
    Private Sub CbAcier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbAcier.SelectedIndexChanged
        LblFed.Visible = False
    End Sub

    Private Sub CbAcierDiam_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbAcierDiam.SelectedIndexChanged
        LblFed.Visible = False
    End Sub

    Private Sub rbtnDurable_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnDurable.CheckedChanged
        LblFed.Visible = False
    End Sub

    Private Sub RbtnAccidentel_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAccidentel.CheckedChanged
        LblFed.Visible = False
    End Sub

    Private Sub RbtnAutre_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnAutre.CheckedChanged
        LblFed.Visible = False
        ' Choosing Autre shows an emptied, focused box for a new factor. Leaving it hides the box,
        ' and Lecture then ignores its text.
        If RbtnAutre.Checked = True Then
            TxtGamaS.Visible = True
            TxtGamaS.Text = ""
            TxtGamaS.Focus()
        Else
            TxtGamaS.Visible = False
        End If
    End Sub


End Class
