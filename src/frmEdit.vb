Namespace Global.Editeur
    Public Class frmEdit

        'Charge la note de calcul rtf dans l'éditeur interne puis l'affiche
        Public Sub Affichage_frmEdit(ByVal chemin As String)
            Rtb1.LoadFile(chemin, RichTextBoxStreamType.RichText)
            Me.Text = chemin
            Me.Show()
        End Sub

    End Class
End Namespace
