Imports System.Reflection

''' <summary>
''' Vérification de poteau par frmPoteau, comme le menu l'ouvre.
''' </summary>
Public Class PoteauTests

    Sub New()
        Preparer()
    End Sub

    Private Shared Function Poteau_30x30() As frmPoteau
        Dim f As New frmPoteau
        f.Show()
        f.Txtbw.Text = "30" : f.TxtNbLit.Text = "2"
        f.DgvHA.Rows.Add("1", "5", "2", "HA 16")
        f.DgvHA.Rows.Add("2", "25", "2", "HA 16")
        f.txtL.Text = "3"
        f.TxtKflx.Text = "1" : f.TxtKfly.Text = "1"
        f.TxtNu.Text = "1000" : f.TxtMu1x.Text = "30" : f.TxtMu2x.Text = "30"
        f.TxtNs.Text = "700" : f.TxtMs1x.Text = "20" : f.TxtMs2x.Text = "20"
        f.TxtPhiInf.Text = "2" : f.TxtDeltaN.Text = "10"
        Return f
    End Function

    ''' <summary>Répond au dialogue de fichier de Mono dès qu'il s'ouvre : nom du fichier, puis OK.</summary>
    Private Shared Sub Repondre(dialogue As FileDialog, chemin As String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim champ = Function(nom As String) GetType(FileDialog).GetField(nom, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogue)
                               Dim fenetre = CType(champ("form"), Form)
                               If fenetre Is Nothing OrElse Not fenetre.Visible Then Exit Sub
                               t.Stop()
                               CType(champ("fileNameComboBox"), ComboBox).Text = chemin
                               CType(champ("openSaveButton"), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Sub Poteau_30x30_calcule_sa_note_donne_le_verdict_et_l_editeur_l_affiche()
        ' As min = max(0,1 x 1 MN / 434,8 MPa ; 0,2 % x 900 cm²) = 2,30 cm² ; λ = 3 / (0,30 / √12) = 34,64 ;
        ' e0 = θi.l0/2 = 7,5 mm, M0Ed = 30 + 7,5 = 37,5 kN.m, φef = 2 x 25,25 / 37,5 = 1,347.
        Dim f = Poteau_30x30()
        Dim debut = Now.AddSeconds(-1)
        f.BtnCalcul.PerformClick()
        Assert.Contains(Notes(), Function(n) Path.GetFileName(n).StartsWith("Ndc_Pot_BA_") And File.GetLastWriteTime(n) >= debut)
        Dim t = f.RtBox.Text
        Assert.Contains("As mincm²2,30", t)
        Assert.Contains("34,641", t)
        Assert.Contains("φef  1,347", t)
        Assert.Contains("La section du poteau satisfait les conditions de résistances.", t)
        Assert.True(f.BtnEdit.Visible)
        Assert.True(f.BtnAffichageCourbure.Visible)
        f.BtnEdit.PerformClick()
        Dim edit = Application.OpenForms.OfType(Of Global.Editeur.frmEdit)().Last()
        Assert.Contains("La section du poteau satisfait", edit.Rtb1.Text)
        edit.Dispose()

        ' Les courbes courbure/excentricité de la méthode générale, lues dans Courbures.txt.
        f.BtnAffichageCourbure.PerformClick()
        Dim c = Application.OpenForms.OfType(Of frmCourbureMethodeGenerale)().Last()
        Using bmp As New Drawing.Bitmap(c.PbCourbure.Width, c.PbCourbure.Height)
            c.PbCourbure.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, bmp.Width, bmp.Height))
            Assert.True(Trace_Rouge(bmp))
        End Using
        c.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Sub Poteau_phi_calcule_par_le_fluage()
        ' φ calculé (annexe B) : h0 = 150 mm, fcm 33, ciment N, t0 = 28 j, 50 ans, RH 50 % : φ∞ = 2,751 ;
        ' φef = 2,751 x 25,25 / 37,5 = 1,853.
        Dim f = Poteau_30x30()
        f.RbtnPhiCalcule.Checked = True
        f.txtRH.Text = "50" : f.txtT0.Text = "28" : f.CbTinf.SelectedIndex = 2 : f.CbClasse.SelectedIndex = 1
        f.BtnCalcul.PerformClick()
        Assert.Contains("φef  1,853", f.RtBox.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Poteau_court_verifie_sous_M0Ed()
        ' L = 1 m : λ = 11,55 < λlim = 20,41, le moment vérifié est M0Ed = 500 + ei.NEd = 500 + 2,5 kN.m,
        ' bien au-delà de la section.
        Dim f = Poteau_30x30()
        f.txtL.Text = "1" : f.TxtMu1x.Text = "500" : f.TxtMu2x.Text = "500"
        f.BtnCalcul.PerformClick()
        Assert.Contains("Moment : 0,503 MN.m  établi suivant la théorie du premier ordre", f.RtBox.Text)
        Assert.Contains("La section du poteau ne satisfait pas les conditions de résistances.", f.RtBox.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Poteau_effort_normal_hors_diagramme()
        ' NEd = 3 MN dépasse l'extrémité comprimée du diagramme (1,73 MN).
        Dim f = Poteau_30x30()
        f.TxtNu.Text = "3000"
        Using Repondre_Message(DialogResult.OK)
            f.BtnCalcul.PerformClick()
        End Using
        Assert.Contains("L'effort normal est trop important pour être repris par la section du poteau.", f.RtBox.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Poteau_non_isole_amplifie_par_la_rigidite_nominale()
        ' 2 HA16 + 2 HA20 : As = 4,02 + 6,28 = 10,30 cm². Non isolé, β = 1 : NB = 3,503 MN,
        ' MEd = 0,0375 x (1 + 1 / (3,503 - 1)) = 0,052 MN.m.
        Dim f = Poteau_30x30()
        f.DgvHA.Rows(1).Cells(3).Value = "HA 20"
        f.RbtnPotNonIsole.Checked = True
        f.ChkbMethodeRigidite.Checked = True
        f.BtnCalcul.PerformClick()
        Assert.Contains("Composition armatures: 2 barres HA16 + 2 barres HA20 soit As = 10,30 cm².", f.RtBox.Text)
        Assert.Contains("MEdMN.m  0,052", f.RtBox.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Poteau_cadres_et_longueur_de_flambement_calculee()
        ' HA32 au premier lit : cadres Ø 32/4 = 8 mm (§9.5.3(1)). Kfl calculé, nœud inférieur sans poutre à gauche :
        ' k1 = (0,000675/3 + 0,000675/3) / (0,005/5) = 0,45 ; k2 = 0,000225 / 0,001 = 0,225 ;
        ' Kfl = 0,5.√((1 + 0,45/0,9)(1 + 0,225/0,675)) = 0,707.
        Dim f = Poteau_30x30()
        f.DgvHA.Rows(0).Cells(3).Value = "HA 32"
        f.TxtKflx.Text = "" : f.TxtKfly.Text = ""
        f.ChkbPotinf.Checked = True : f.TxtI1b.Text = "0,000675" : f.TxtL1b.Text = "3"
        f.ChkbPoutDinf.Checked = True : f.TxtI1d.Text = "0,005" : f.TxtL1d.Text = "5" : f.Txtmu1d.Text = "1"
        f.ChkbPoutDsup.Checked = True : f.TxtI2d.Text = "0,005" : f.TxtL2d.Text = "5" : f.Txtmu2d.Text = "1"
        f.BtnCalcul.PerformClick()
        Assert.Contains("Ø HA cadresHA8", f.RtBox.Text)
        Assert.Contains("k10,450", f.RtBox.Text)
        Assert.Contains("Kfl0,707", f.RtBox.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Poteau_courbure_nominale_sur_trois_lits()
        ' d = 25 cm, le lit le plus bas : 1/r0 = 2,174 ‰ / (0,45 x 0,25) ; Kr = 0,719, Kφ = 1,329, e2 = 1/r.l0²/10 = 16,6 mm,
        ' MEd = 0,0375 + 1 x 0,0166 = 0,054 MN.m.
        Dim f = Poteau_30x30()
        f.TxtNbLit.Text = "3"
        f.DgvHA.Rows(1).Cells(1).Value = "15"
        f.DgvHA.Rows.Add("3", "25", "2", "HA 16")
        f.ChkbMethodeGeneral.Checked = False : f.chkbMethodeCourbure.Checked = True
        f.BtnCalcul.PerformClick()
        Assert.Contains("Moment : 0,054 MN.m  établi suivant la Méthode Courbure Nominale", f.RtBox.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Poteau_sans_moment_du_second_ordre_borne_ne_satisfait_pas()
        ' L = 8 m : NEd = 1 MN dépasse Ncr (≈ 0,5 MN), le poteau flambe.
        Dim f = Poteau_30x30()
        f.txtL.Text = "8"
        f.ChkbMethodeGeneral.Checked = False : f.ChkbMethodeRigidite.Checked = True
        f.BtnCalcul.PerformClick()
        Assert.Contains("MEdMN.m+Infini", f.RtBox.Text)
        Assert.Contains("La section du poteau ne satisfait pas les conditions de résistances.", f.RtBox.Text)
        f.Dispose()
        ' Section circulaire : la méthode générale, seule cochée, n'a pas de cas circulaire.
        f = Poteau_30x30()
        f.RbtnCirculaire.Checked = True
        f.BtnCalcul.PerformClick()
        Assert.Contains("Moment : +Infini MN.m  établi suivant la méthode cochée : moment non borné ou non calculé", f.RtBox.Text)
        Assert.Contains("La section du poteau ne satisfait pas les conditions de résistances.", f.RtBox.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Poteau_sauvegarde_puis_relit_les_memes_valeurs()
        Dim f = Poteau_30x30()
        Dim fichier = Path.Combine(Directory.GetCurrentDirectory(), "data", "poteau.txt")
        Repondre(f.SaveFileDialog1, "poteau.txt")
        f.BtnSauvegarde.PerformClick()
        Assert.True(File.Exists(fichier))
        f.Dispose()

        Dim g As New frmPoteau
        g.Show()
        Repondre(g.OpenFileDialog1, fichier)
        g.BtnFichier.PerformClick()
        ' Les champs relus portent les mêmes valeurs ; la relecture affiche les efforts en MN et MN.m.
        Assert.Equal(30.0, CDbl(g.Txtbw.Text))
        Assert.Equal(2.0, CDbl(g.TxtNbLit.Text))
        Assert.Equal(25.0, CDbl(g.DgvHA.Rows(1).Cells(1).Value))
        Assert.Equal("HA 16", CStr(g.DgvHA.Rows(1).Cells(3).Value))
        Assert.Equal(3.0, CDbl(g.txtL.Text))
        Assert.Equal(1.0, CDbl(g.TxtNu.Text))
        Assert.Equal("MN", g.CbEffNu1.Text)
        Assert.Equal(0.02, CDbl(g.TxtMs2x.Text))
        Assert.Equal("MN.m", g.CbEffMs2x.Text)
        Assert.Equal(2.0, CDbl(g.TxtPhiInf.Text))
        ' Une seconde lecture garde une seule liste d'unités.
        Repondre(g.OpenFileDialog1, fichier)
        g.BtnFichier.PerformClick()
        Assert.Equal(4, g.CbEffNu1.Items.Count)
        ' Zéro vide les champs.
        g.BtnZero.PerformClick()
        Assert.Equal("", g.Txtbw.Text)
        Assert.Equal("", g.TxtNu.Text)
        g.Dispose()
    End Sub

End Class
