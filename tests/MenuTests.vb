''' <summary>
''' Menu, configuration et à propos.
''' </summary>
Public Class MenuTests

    ''' <summary>
    ''' Checks the configuration form end to end against the real ini file: displayed defaults,
    ''' rejected input, saved values read back, then reset and cancel.
    ''' </summary>
    <Fact>
    Sub Configuration_affiche_sauvegarde_refuse_et_reinitialise()
        Dim d = Dossier_Frais()
        Dim m As New frmMenu
        m.Show()
        Dim cfg = Path.Combine(d, "cfg_CalculetteBA.ini")
        Dim f As New frmConfig
        f.Show()
        ' Values are compared as text with a comma decimal and two decimals, so the form formats
        ' by culture.
        Assert.Equal("1,50", f.TxtGbd.Text)
        Assert.Equal("200", f.TxtEs.Text)
        Assert.Equal("5,00", f.TxtBeps.Text)
        Assert.True(f.RbtnEditeurInterne.Checked)
        ' Une valeur non numérique est marquée et rien n'est écrit.
        Dim avant = File.ReadAllText(cfg)
        f.TxtGbd.Text = "x"
        f.BtnSauvegarde.PerformClick()
        Assert.NotEqual("", f.EP1.GetError(f.TxtGbd))
        Assert.Equal(avant, File.ReadAllText(cfg))
        ' Les valeurs modifiées sont écrites puis relues.
        f.TxtGbd.Text = "1,4" : f.TxtBk.Text = "1,1" : f.TxtBeps.Text = "4,5" : f.TxtEs.Text = "210" : f.RbtnWord.Checked = True
        f.BtnSauvegarde.PerformClick()
        Dim s As String = "", Editeur As Integer, Verif As Boolean, γbu, Es, k_B, εuk_B As Double
        ' Only the out-values asserted below matter; the literal 0 and s arguments just fill the
        ' other parameter slots, and Verif reports whether the read succeeded.
        General.Lecture_Fichier_Cfg_ini(cfg, s, s, 0, 0, s, s, s, Editeur, γbu, 0, 0, 0, Es, 0, 0, 0, k_B, 0, 0, εuk_B, 0, 0, 0, 0, 0, 0, 0, Verif)
        Assert.True(Verif)
        Assert.Equal(1.4, γbu)
        Assert.Equal(1.1, k_B)
        ' The entered 4,5 reads back as 0.045, a division by 100, while Es 210 reads back as
        ' 210000.
        Assert.Equal(0.045, εuk_B, 9)
        Assert.Equal(210000.0, Es)
        ' Choosing the Word option is stored as Editeur = 2.
        Assert.Equal(2, Editeur)
        ' Réinitialiser, après confirmation, remet les valeurs par défaut ; Annuler ferme sans écrire.
        Dim g As New frmConfig
        g.Show()
        ' A fresh form rereads the file, so 1,40 proves the save persisted.
        Assert.Equal("1,40", g.TxtGbd.Text)
        ' The answer is queued before the click that raises the confirmation box.
        Repondre_Message(DialogResult.Yes)
        g.BtnReinit.PerformClick()
        Assert.Equal("1,50", g.TxtGbd.Text)
        Assert.True(g.RbtnEditeurInterne.Checked)
        g.BtnAnnuler.PerformClick()
        Assert.True(g.IsDisposed)
        m.Dispose()
    End Sub

    <Fact>
    Sub A_propos_donne_la_version_et_l_annee()
        Dim f As New frmSplash
        f.Show()
        Assert.Equal("Version " & GetType(frmMenu).Assembly.GetName().Version.ToString(), f.LblVersion.Text)
        Assert.Equal(Date.Now.Year.ToString(), f.Label7.Text)
        Assert.Contains("garantie", f.Label4.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Le_menu_se_cache_revient_a_la_fermeture_du_calcul_et_demande_confirmation_pour_quitter()
        Preparer()
        ' The default My.Forms instance is used; the test expects this one to reappear when the
        ' calculation form closes.
        Dim m = Calculette_beton_arme.My.MyProject.Forms.frmMenu
        m.Show()
        m.BtnEnrobage.PerformClick()
        Assert.False(m.Visible)
        Application.OpenForms.OfType(Of frmEnrobage)().Last().Close()
        Assert.True(m.Visible)
        Repondre_Message(DialogResult.No)
        m.Close()
        ' Answering No cancels the close, so the menu stays open and visible.
        Assert.False(m.IsDisposed)
        Assert.True(m.Visible)
        Repondre_Message(DialogResult.Yes)
        m.Close()
        Assert.True(m.IsDisposed)
    End Sub

End Class
