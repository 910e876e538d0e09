Public Class AideTests

    <Fact>
    Sub Aide_contextuelle_ouvre_la_page_decompressee()
        ' Le WebBrowser de Mono n'a pas de moteur ici et ne rend pas d'Url : le test vérifie que la page
        ' que frmAide cherche (dossier courant\Aide\acier.mht) existe après le démarrage, et que la
        ' fenêtre reste ouverte (elle se ferme sur « fichier introuvable »).
        Dim d = Dossier_Frais()
        Dim m As New frmMenu
        m.Show()
        Assert.True(File.Exists(Path.Combine(Directory.GetCurrentDirectory(), "Aide", "acier.mht")))
        General.FichierAide = 2
        Dim a As New frmAide
        a.Show()
        Assert.False(a.IsDisposed)
        Assert.True(a.Visible)
        a.Dispose()
        m.Dispose()
    End Sub

End Class
