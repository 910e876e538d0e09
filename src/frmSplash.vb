Imports System.Reflection

Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set up the dialog text at runtime according to the application's assembly information.  

        LblVersion.Text = "Version " & My.Application.Info.Version.ToString

        Label7.Text = Date.Now.Year.ToString

        'Application title
        Dim ApplicationTitle As String
        ' Falls back to the assembly name when no title is set.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            'If the application title is missing, use the application name, without the extension
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' Replaces the caption set in the designer.
        Me.Text = String.Format("À propos de {0}", ApplicationTitle)
    End Sub

End Class
