''' <summary>
''' Chaque calcul par sa fenêtre, comme le menu l'ouvre : saisie, Calcul, résultat lu et note écrite.
''' </summary>
Public Class CalculsTests

    Sub New()
        Preparer()
    End Sub

    Private Shared Function Note_La_Plus_Recente() As String
        Dim n = Notes()
        Array.Sort(n, Function(a, b) File.GetLastWriteTime(a).CompareTo(File.GetLastWriteTime(b)))
        Using r As New RichTextBox
            r.LoadFile(n(n.Length - 1))
            Return r.Text
        End Using
    End Function

    <Fact>
    Sub Section_acier_additionne_les_barres_HA_et_laisse_le_treillis_en_cm2_par_m()
        Dim m As New frmMenu
        m.Show()
        m.BtnSectionAcier.PerformClick()
        Dim f = Application.OpenForms.OfType(Of frmSectionAcier)().Last()
        f.TxtNbHA1.Text = "3" : f.TxtDiamHA1.Text = "12"
        f.TxtNbHA2.Text = "2" : f.TxtDiamHA2.Text = "16"
        f.TxtDiamTS.Text = "6" : f.TxtEspTS.Text = "15"
        f.BtnCalcul.PerformClick()
        Assert.Equal("3,39", f.LblSectionHA1.Text)
        Assert.Equal("4,02", f.LblSectionHA2.Text)
        Assert.Equal("1,88", f.LblSectionTS.Text)
        Assert.Equal("Section totale : 7,41 cm²", f.LblTotal.Text)
        f.TxtDiamTS.Text = "x"
        f.BtnCalcul.PerformClick()
        Assert.Equal("1,88", f.LblSectionTS.Text)
        Assert.NotEqual("", f.EP1.GetError(f.TxtDiamTS))
        f.Dispose()
        m.Dispose()
    End Sub

    Private Shared Function Ancrage_Droit(Fed As String) As frmAncrageDroit
        Dim f As New frmAncrageDroit
        f.Show()
        f.txtNbBarres.Text = "1" : f.Txta.Text = "100" : f.TxtC1.Text = "30" : f.TxtC.Text = "30" : f.TxtFed.Text = Fed
        Return f
    End Function

    <Fact>
    Sub Ancrage_droit_donne_Lbd_et_sa_note_s_ouvre_dans_l_editeur()
        ' HA 8, C25/30 : fbd = 2,25 x 1,8 / 1,5 = 2,70 MPa ; σsd = 20 kN / 0,503 cm² = 397,9 MPa ;
        ' lb,rqd = 8/4 x 397,9 / 2,70 = 294,7 mm ; cd = 30 mm donne α2 = 0,59 relevé à 0,7 ; Lbd = 206 mm.
        Dim f = Ancrage_Droit("20")
        Dim avant = Notes().Length
        f.BtnCalcul.PerformClick()
        Assert.Equal("Longueur d'ancrage de calcul  Lbd  = 206 mm", f.LblLongueurAncrage.Text)
        Assert.Equal(avant, Notes().Length)
        f.BtnEdit.PerformClick()
        Dim edit = Application.OpenForms.OfType(Of Global.Editeur.frmEdit)().Last()
        Assert.Contains("Dimensionnement ancrage droit", edit.Rtb1.Text)
        Assert.Contains("Lbd", edit.Rtb1.Text)
        Assert.Contains("206,0", edit.Rtb1.Text)
        edit.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Sub Ancrage_droit_court_releve_a_lb_min()
        ' Fed = 2 kN : Lbd = 0,7 x 29,5 = 20,6 mm < lb,min = max(0,3.lb ; 10Ø ; 100 mm) = 100 mm.
        Dim f = Ancrage_Droit("2")
        f.BtnCalcul.PerformClick()
        Assert.Equal("Longueur d'ancrage de calcul  Lbd  = 100 mm", f.LblLongueurAncrage.Text)
        f.Dispose()
    End Sub

    Private Shared Function Fluage(classe As Integer, beton As Integer, tinf As Integer, RH As String) As frmFluage
        Dim f As New frmFluage
        f.Show()
        f.CbClasse.SelectedIndex = classe : f.CbBeton.SelectedIndex = beton : f.CbTinf.SelectedIndex = tinf
        f.txtRH.Text = RH : f.txtT0.Text = "28" : f.TxtBw.Text = "30" : f.TxtH.Text = "50"
        f.BtnCalcul.PerformClick()
        Return f
    End Function

    <Fact>
    Sub Fluage_suivant_l_annexe_B_et_sa_note()
        ' h0 = 187,5 mm, fcm = 33 MPa, t0 = 28 j, 50 ans, RH 50 % : φRH = 1,877 ; β(fcm) = 2,924 ;
        ' ciment S : t0 corrigé = 15,3 j, β(t0) = 0,502 ; φ0 = 2,753 ; βH = 531 ; φ∞ = 2,729.
        Dim f As New frmFluage
        f.Show()
        Assert.Equal("50", f.txtRH.Text)
        f.Dispose()
        f = Fluage(0, 3, 2, "50")
        Assert.Equal("φ0  = 2,753", f.lblPhi0.Text)
        Assert.Equal("φ∞ = 2,729", f.lblPhiInf.Text)
        Assert.Contains("Coefficient de fluage", Note_La_Plus_Recente())
        f.Dispose()
        ' ciment N : t0 non corrigé, β(t0) = 0,488
        f = Fluage(1, 3, 2, "50")
        Assert.Equal("φ0  = 2,676", f.lblPhi0.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Fluage_fcm_superieur_a_35_MPa_applique_alpha1_alpha2_alpha3()
        ' C40/50 (fcm 48), ciment R, 100 ans, RH 70 % : α1 = 0,802, α2 = 0,939, α3 = 0,854.
        Dim f = Fluage(2, 6, 3, "70")
        Assert.Equal("φ0  = 1,535", f.lblPhi0.Text)
        Assert.Equal("φ∞ = 1,529", f.lblPhiInf.Text)
        f.Dispose()
    End Sub

    Private Shared Function Moment_Resistant(Asup As String) As frmMrRect
        Dim f As New frmMrRect
        f.Show()
        f.Txtbw.Text = "20" : f.Txth.Text = "50" : f.TxtCinf.Text = "5" : f.txtAcierInf.Text = "5" : f.TxtAcierSup.Text = Asup
        f.BtnCalcul.PerformClick()
        Return f
    End Function

    <Fact>
    Sub Moment_resistant_ELU_et_ELS_sous_leurs_etiquettes()
        ' 20 x 50, d = 45 cm, 5 cm², C25/30, B500B : pivot B, xu = 8,33 cm, εs = 15,4 ‰,
        ' σs = 444,8 MPa ; MrELU = 0,8.xu.b.fcd (d - 0,4.xu) = 92,58 kN.m.
        ' Section fissurée (n = 15) : x = 15 cm, I = 90 000 cm4, σc = 166,7 MPa par MN.m :
        ' 0,6.fck = 15 MPa donne 90 kN.m et fcd = 16,67 MPa donne 100 kN.m.
        Dim f = Moment_Resistant("0")
        Assert.Equal("92,58", f.lblMrELU.Text)
        Assert.Equal("90,00", f.LblMrELS06.Text)
        Assert.Equal("100,00", f.LblMrELS1.Text)
        Assert.Contains("Moment résistant section rectangulaire", Note_La_Plus_Recente())
        f.Dispose()
    End Sub

    <Fact>
    Sub Moment_resistant_avec_aciers_superieurs_masque_l_ELS()
        Dim f = Moment_Resistant("2")
        Assert.False(f.LblMrELS06.Visible)
        Assert.False(f.LblIntituléMrs11.Visible)
        Assert.True(CDbl(f.lblMrELU.Text) > 92.58)
        f.Dispose()
    End Sub

    <Fact>
    Sub Predimensionnement_poteau_par_les_deux_methodes()
        ' Carré, Lf 2,80 m, Nu 0,95 MN, C25/30, B500B.
        ' BAEL : a = 27 cm, λ = 35,9, α = 0,702, Br = 625 cm², A = 4,50 cm² (Amin 4,32 cm²).
        ' Recommandations : a = 28 cm, λ = 34,6, α = 0,655, kh = 0,881, A = 7,81 cm².
        Dim f As New frmPredimPoteau
        f.Show()
        f.ChkbBAEL.Checked = True : f.ChkbThonier.Checked = True
        Dim avant = Notes().Length
        f.BtnCalcul.PerformClick()
        Dim t = f.Rtb1.Text
        Assert.Contains("Section a x b = 27 x 27 cm - section réduite Br = 625 cm²", t)
        Assert.Contains("Aciers retenus A = 4,50 cm²", t)
        Assert.Contains("Section a x b = 28 x 28 cm", t)
        Assert.Contains("Aciers retenus A = 7,81 cm²", t)
        Assert.Equal(avant, Notes().Length)
        f.Dispose()
    End Sub

    <Fact>
    Sub Predimensionnement_poteau_elance()
        ' Rectangulaire bw 15 cm, Lf 3 m : λ = 69,3 ; BAEL α = 0,6 (50/λ)² = 0,313 ;
        ' Recommandations α = (32/λ)^1,3 = 0,366.
        Dim f As New frmPredimPoteau
        f.Show()
        f.RbtnRectangulaire.Checked = True : f.Txtbw.Text = "15" : f.TxtLf.Text = "3"
        f.ChkbBAEL.Checked = True : f.ChkbThonier.Checked = True
        f.BtnCalcul.PerformClick()
        Assert.Contains("Elancement λ = 69,28 - α = 0,313", f.Rtb1.Text)
        Assert.Contains("Elancement λ = 69,28 - α = 0,366", f.Rtb1.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Ancrage_courbe_donne_Lbd_et_une_note_qui_le_nomme()
        ' HA 8, C25/30, Fed 20 kN : lb,rqd = 294,7 mm ; g = min(a/2 ; C1) = 30 mm > 3Ø donne α1 = 0,7,
        ' α2 = 1 - 0,15 (30 - 24) / 8 = 0,8875 ; Lbd = 0,7 x 0,8875 x 294,7 = 183 mm.
        Dim f As New frmAncrageCourbe
        f.Show()
        f.txtNbBarres.Text = "1" : f.Txta.Text = "100" : f.TxtC1.Text = "30" : f.TxtDM.Text = "32" : f.TxtLA.Text = "100" : f.TxtFed.Text = "20"
        f.BtnCalcul.PerformClick()
        Assert.Equal("Longueur d'ancrage de calcul  Lbd  = 183 mm", f.LblLongueurAncrage.Text)
        Dim note = Note_La_Plus_Recente()
        Assert.Contains("Dimensionnement ancrage courbe", note)
        Assert.Contains("Lbd", note)
        Assert.Contains("183,0", note)
        f.Dispose()
    End Sub

    <Fact>
    Sub Fleche_nuisible_et_sa_limite_dans_la_fenetre_et_la_note()
        ' 30 x 50, d = 0,45 m, As = 10 cm², L = 6 m, C25/30, n = 15 : Mcr = 45,3 kN.m ;
        ' Wt = 12,45 mm, Wi = 2,21 mm, Wv = 5,90 mm, pose retardée (Ψ = 1) : Wnuisible = 6,55 mm ;
        ' limite L/500 = 12 mm.
        Dim f As New frmFlecheNuisible
        f.Show()
        f.CbBeton.SelectedIndex = 3
        f.txtb.Text = "0,3" : f.txtH.Text = "0,5" : f.TxtL.Text = "6" : f.Txtd.Text = "0,45" : f.TxtAs.Text = "10"
        f.TxtMp.Text = "50" : f.TxtMc.Text = "10" : f.TxtMr.Text = "10" : f.TxtMq.Text = "40" : f.txtPsi2.Text = "0,3"
        f.BtnCalcul.PerformClick()
        Assert.Equal("W nuisible  = 6,6 mm < 12,0 mm = limite de flèche - Résultat satisfaisant", f.LblResult.Text)
        Dim note = Note_La_Plus_Recente()
        Assert.Contains("Wnuisible", note)
        Assert.Contains("6,55", note)
        Assert.Contains("LimFl", note)
        Assert.Contains("12,00", note)
        ' Sans classe de béton, rien n'est calculé.
        f.CbBeton.SelectedIndex = -1
        f.BtnCalcul.PerformClick()
        Assert.False(f.LblResult.Visible)
        f.Dispose()
    End Sub

End Class
