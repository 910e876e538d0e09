''' <summary>
''' Shows frmMenu in a fresh temporary current directory, then checks that the data and resultat
''' folders, Aide\beton.mht and cfg_CalculetteBA.ini exist, and that the ini has a line ending in
''' resultat. The ini is read back through General.Lecture_Fichier_Cfg_ini, with throwaway variables
''' for the values not checked, and must give Verif true, Editeur 1, γbu 1.5, Es 200000 and εuk_B
''' 0.05. A second menu is then shown over the files already there.
''' </summary>
Public Class DemarrageTests

    <Fact>
    Sub Le_menu_cree_les_dossiers_et_la_configuration_puis_la_relit()
        Dim d = Dossier_Frais()
        Dim m As New frmMenu
        m.Show()
        Assert.True(Directory.Exists(Path.Combine(d, "data")))
        Assert.True(Directory.Exists(Path.Combine(d, "resultat")))
        Assert.True(File.Exists(Path.Combine(d, "Aide", "beton.mht")))
        Dim cfg = File.ReadAllLines(Path.Combine(d, "cfg_CalculetteBA.ini"))
        Assert.Contains(cfg, Function(l) l.EndsWith("resultat"))
        Dim Editeur As Integer, msgResult As String = "", Verif As Boolean, γbu As Double, Es As Double, εuk_B As Double
        Dim s As String = ""
        General.Lecture_Fichier_Cfg_ini(Path.Combine(d, "cfg_CalculetteBA.ini"), s, s, 0, 0, s, msgResult, s, Editeur, γbu, 0, 0, 0, Es, 0, 0, 0, 0, 0, 0, εuk_B, 0, 0, 0, 0, 0, 0, 0, Verif)
        Assert.True(Verif)
        Assert.Equal(1, Editeur)
        Assert.Equal(1.5, γbu)
        Assert.Equal(200000.0, Es)
        Assert.Equal(0.05, εuk_B)
        m.Dispose()
        Dim second As New frmMenu
        second.Show()
        second.Dispose()
    End Sub

End Class
