' When the form loads, it picks a help file name from the numeric code in General.FichierAide. It
' builds that file's path under an Aide folder in the current working directory and shows it in
' the embedded browser. If the file does not exist, it shows a message and closes the form.
Imports System.IO

Public Class frmAide
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setupBrowser2()
    End Sub

    Private Sub setupBrowser2()
        WebBrowser1.AllowWebBrowserDrop = False
        ' Any code without a matching case with a file name keeps this default name.
        Dim nomFichier As String = "NoAide.mht"
        Select Case General.FichierAide
            Case 1
                nomFichier = "beton.mht"
            Case 2
                nomFichier = "acier.mht"
            Case 3
                nomFichier = "FlexComp_Beton.mht"
            Case 4
                nomFichier = "FlexComp_Acier.mht"
            Case 5
                nomFichier = "FlexComp_Coffrage.mht"
            Case 6
                nomFichier = "FlexComp_Poteau.mht"
            Case 7
                nomFichier = "FlexComp_Efforts.mht"
            Case 8
                nomFichier = "InterBA_Coffrage.mht"
            Case 9
                nomFichier = "InterBA_beton.mht"
            Case 10
                nomFichier = "InterBA_Armatures.mht"
            Case 11
                nomFichier = "InterBA_EleCalcul.mht"
            Case 12
        End Select

        ' The path depends on the working directory, not the program's location; for example, code
        ' 2 gives <working directory>\Aide\acier.mht.
        Dim Fio As New FileInfo(Directory.GetCurrentDirectory.ToString & "\Aide\" & nomFichier)
        DisplayHTMLDoc(Fio.FullName)
    End Sub

    Private Sub DisplayHTMLDoc(ByVal path As String)
        If path <> String.Empty Then
            Try
                ' An existing file is loaded by setting Url. A missing file shows its full path
                ' and closes the form. An empty path does nothing.
                If File.Exists(path) Then
                    WebBrowser1.Url = New Uri(path)
                Else
                    MessageBox.Show("Désolé, fichier introuvable à l'adresse suivante: " & vbNewLine & path & ".", Me.Text)
                    Me.Close()
                End If
            Catch ex As ApplicationException
                MessageBox.Show("L'erreur suivante s'est produite:" & ex.Message & ex.StackTrace)
            End Try
        End If
    End Sub

End Class
