''' <summary>
''' Form that reads concrete creep inputs, computes two creep coefficients and lets the user open
''' the resulting calculation note. On load, Affichage fills the concrete class list and preselects
''' the entry that matches Fck. The Calculate button runs Lecture to validate and convert the
''' fields, then passes them to Fluage along with note_de_calcul, Editeur and msgResult. The Edit
''' button later reads those same three fields. Fck is shared by Affichage and Lecture: Lecture
''' overwrites it from the chosen class, so a later Affichage call preselects that class.
''' </summary>
Public Class frmFluage
    ''' <summary>
    ''' The default of 25 makes the first display preselect C25/30.
    ''' </summary>
    Private Fck As Integer = 25
    Private note_de_calcul As String
    Private Editeur As Integer

    Private msgResult As String
    Private Sub frmFluage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form starts with cement class index 0 and relative humidity 50.
        Affichage(0, 50)
    End Sub
    Private Sub Affichage(classe_ciment As Integer, RH As Integer)
        Dim tab() = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
        CbBeton.Items.Clear()

        For i As Integer = 0 To UBound(tab)
            CbBeton.Items.Add(tab(i))
        Next

        ' An Fck value that is not in the list leaves the combo text unchanged.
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

        CbClasse.SelectedIndex = classe_ciment
        txtRH.Text = RH.ToString
        ' The result labels are cleared so that no earlier result stays visible next to the reset
        ' inputs.
        lblPhi0.Text = ""
        lblPhiInf.Text = ""
    End Sub
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        Dim Fcm, T0, Tinf, RH, Classe_Ciment As Integer
        Dim Bw, H As Double
        ' verif starts True and Lecture can only set it to False, so one bad field is enough to
        ' stop the calculation.
        Dim verif As Boolean = True
        Call Lecture(RH, T0, Tinf, Fcm, Classe_Ciment, Bw, H, verif)
        If verif = False Then Exit Sub

        Dim Phi0, PhiInf As Double
        Call Fluage(Classe_Ciment, Fcm, T0, Tinf, RH, Bw, H, Phi0, PhiInf, note_de_calcul, Editeur, msgResult, verif)
        ' The format keeps three decimals, so 2.3456 displays as "φ0  = 2.346".
        lblPhi0.Text = "φ0  = " + Phi0.ToString("#0.000")
        lblPhiInf.Text = "φ∞ = " + PhiInf.ToString("#0.000")

    End Sub

    Private Sub Lecture(ByRef RH As Integer, ByRef t0 As Integer, ByRef tinf As Integer, ByRef fcm As Integer,
                        ByRef Classe_Ciment As Integer, ByRef Bw As Double, ByRef H As Double, ByRef Verif As Boolean)


        ' Each field is checked on its own rather than stopping at the first failure, so every
        ' invalid box gets its error marker in one click.
        If gestionderreur(txtRH) Then RH = CInt(txtRH.Text) Else Verif = False
        If gestionderreur(txtT0) Then t0 = CInt(txtT0.Text) Else Verif = False
        ' tinf is the selected index of CbTinf, not a typed value; it is -1 when nothing is
        ' selected.
        tinf = CbTinf.SelectedIndex
        ' In every case fcm equals Fck + 8. For example, index 4 (C30/37) gives Fck 30 and fcm 38.
        ' With no selection (-1), neither is set, so fcm stays 0 and Fck keeps its previous value.
        Select Case CbBeton.SelectedIndex
            Case 0
                Fck = 12
                fcm = 20
            Case 1
                Fck = 16
                fcm = 24
            Case 2
                Fck = 20
                fcm = 28
            Case 3
                Fck = 25
                fcm = 33
            Case 4
                Fck = 30
                fcm = 38
            Case 5
                Fck = 35
                fcm = 43
            Case 6
                Fck = 40
                fcm = 48
            Case 7
                Fck = 45
                fcm = 53
            Case 8
                Fck = 50
                fcm = 58
            Case 9
                Fck = 55
                fcm = 63
            Case 10
                Fck = 60
                fcm = 68
            Case 11
                Fck = 70
                fcm = 78
            Case 12
                Fck = 80
                fcm = 88
            Case 13
                Fck = 90
                fcm = 98
        End Select
        Classe_Ciment = CbClasse.SelectedIndex

        ' In a single-line If, both colon-separated statements belong to the Then branch. The
        ' entry is divided by 100, so 30 becomes 0.3.
        If gestionderreur(TxtBw) Then Bw = CDbl(TxtBw.Text) : Bw = Bw / 100 Else Verif = False
        If gestionderreur(TxtH) Then H = CDbl(TxtH.Text) : H = H / 100 Else Verif = False

    End Sub

    Private Function gestionderreur(e As TextBox) As Boolean
        ' Empty text is tested first so the message tells a missing value apart from a non-numeric
        ' one. IsNumeric accepts decimals, which CInt later rounds, so "12.6" becomes 13.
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


    Private Sub BtnHlpbeton_Click(sender As Object, e As EventArgs) Handles BtnHlpbeton.Click
        Dim fr As New frmAide
        ' The shared FichierAide is set to 1 before the help form is shown.
        FichierAide = 1
        fr.Show()
    End Sub


    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click

        Try
            ' Both branches open the file msgResult & "\" & note_de_calcul. Value 1 uses the
            ' built-in editor, 2 starts the file, and any other value does nothing.
            Select Case Editeur
                Case 1
                    Dim edit_rtb As New Editeur.frmEdit
                    edit_rtb.Affichage_frmEdit(msgResult & "\" & note_de_calcul)
                Case 2
                    ' pour ecrire le répertoire depuis la quelle est lancée l'executable.
                    Dim path As String = My.Application.Info.DirectoryPath
                    ' affichage à partir de Word
                    Dim wordProcess As New ProcessStartInfo("word.exe")
                    wordProcess.WindowStyle = ProcessWindowStyle.Normal
                    wordProcess.Arguments = (msgResult & "\" & note_de_calcul)
                    ' Process.Start receives only the note path, so the shell opens it with the
                    ' program associated with its file type.
                    Process.Start(wordProcess.Arguments)
            End Select
        Catch exc As Exception
            ' An exception from either branch is reported with its message and stack trace, and
            ' the form stays open.
            Dim msg As String = "Impossible d'afficher la note de calcul" & System.Environment.NewLine &
                "Exception: " & exc.Message & exc.StackTrace
            MsgBox(msg, vbExclamation, Me.Text)
        End Try
    End Sub

End Class
