''' <summary>
''' Armatures de flexion (section rectangulaire, en Té) et flexion composée, par leurs fenêtres.
''' </summary>
Public Class FlexionTests

    Sub New()
        Preparer()
    End Sub

    Private Shared Function Flexion_Rectangulaire(Mu As String) As frmArmatLongitud
        Dim f As New frmArmatLongitud
        f.Show()
        f.Txtbw.Text = "30" : f.Txth.Text = "50" : f.TxtMu.Text = Mu
        f.BtnCalcul.PerformClick()
        Return f
    End Function

    <Fact>
    Sub Flexion_simple_rectangulaire_donne_Ainf_et_sa_note()
        ' 30 x 50, d = 47,5 cm, Mu = 150 kN.m, C25/30, B500B : µ = 0,15 / (0,30 x 0,475² x 16,67) = 0,133 ;
        ' α = (1 - √(1 - 2µ)) / 0,8 = 0,179 ; z = d (1 - 0,4α) = 44,1 cm ; εs = 3,5 (1 - α)/α = 16,05 ‰
        ' sur le palier incliné : σs = 434,8 + 434,8 x 0,08 x (16,05 - 2,17) / (50 - 2,17) = 444,9 MPa ;
        ' Ainf = 0,15 / (0,441 x 444,9) = 7,65 cm².
        Dim f = Flexion_Rectangulaire("150")
        Assert.Equal("7,65", f.LblAinf.Text)
        Assert.Equal("0,00", f.LblAsup.Text)
        f.BtnEdit.PerformClick()
        Dim edit = Application.OpenForms.OfType(Of Global.Editeur.frmEdit)().Last()
        Assert.Contains("Dimensionnement armatures de flexion section rectangulaire", edit.Rtb1.Text)
        edit.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Sub Flexion_simple_au_dela_de_mu_lim_ajoute_des_aciers_comprimes()
        ' Mu = 450 kN.m : µ = 0,399, α = 0,688 dépasse αlim = 3,5 / (3,5 + 2,17) = 0,617 :
        ' acier comprimé à ε = 3,20 ‰, σ = 435,5 MPa ; Asup = (0,45 - 0,4193) / (0,45 x 435,5) = 1,56 cm² ;
        ' Ainf = (0,30 x 0,475 x 0,8 x 0,617 x 16,67 + Asup x 435,5) / 434,8 = 28,52 cm².
        Dim f = Flexion_Rectangulaire("450")
        Assert.Equal("1,56", f.LblAsup.Text)
        Assert.Equal("28,52", f.LblAinf.Text)
        f.Dispose()
        ' Mu = 600 kN.m : µ = 0,532 > 0,5, même équilibre à α = 0,617 : Asup = 0,1807 / (0,45 x 435,5) = 9,22 cm² ;
        ' Ainf = (1,1720 + 0,4014) / 434,8 = 36,19 cm².
        f = Flexion_Rectangulaire("600")
        Assert.Equal("9,22", f.LblAsup.Text)
        Assert.Equal("36,19", f.LblAinf.Text)
        f.Dispose()
    End Sub

    Private Shared Function Flexion_Te(Mu As String) As frmArmatLongitudT
        Dim f As New frmArmatLongitudT
        f.Show()
        f.Txtbw.Text = "30" : f.Txth.Text = "60" : f.Txtb1.Text = "100" : f.Txth1.Text = "15" : f.TxtMu.Text = Mu
        f.BtnCalcul.PerformClick()
        Return f
    End Function

    <Fact>
    Sub Flexion_Te_axe_neutre_dans_la_table()
        ' Table 100 x 15, âme 30, h = 60, d = 57,5 cm, C25/30, B500B : Mtu = 1,0 x 0,15 x 16,67 x (0,575 - 0,075)
        ' = 1,25 MN.m > Mu = 300 kN.m : section rectangulaire de largeur 100 ; µ = 0,0544 < µAB = 0,0561,
        ' pivot A, σs = 465,9 MPa ; α = 0,070, z = 55,9 cm, Ainf = 0,3 / (0,559 x 465,9) = 11,52 cm².
        Dim debut = Now.AddSeconds(-1)
        Dim f = Flexion_Te("300")
        Assert.Equal("11,52", f.LblAinf.Text)
        Assert.Contains(Notes(), Function(n) File.GetLastWriteTime(n) >= debut)
        f.Dispose()
    End Sub

    <Fact>
    Sub Flexion_Te_axe_neutre_dans_l_ame()
        ' Mu = 1 400 kN.m > Mtu : débords 0,875 MN.m, âme 0,525 MN.m, µ = 0,318, α = 0,495, εs = 3,57 ‰,
        ' σs = 435,8 MPa ; Ainf = 0,525 / (0,461 x 435,8) + 0,7 x 0,15 x 16,67 / 435,8 = 66,28 cm².
        Dim f = Flexion_Te("1400")
        Assert.Equal("66,28", f.LblAinf.Text)
        f.Dispose()
        ' Mu = 3 000 kN.m : µ de l'âme au-delà de 0,5, il faudrait des aciers comprimés ; le calcul s'arrête.
        Using Repondre_Message(DialogResult.OK)
            f = Flexion_Te("3000")
        End Using
        Assert.Equal("0,00", f.LblAinf.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Flexion_simple_contraintes_ELS_sur_la_section_fissuree()
        ' Ms = 100 kN.m, Ainf = 10 cm², n = 15 : x = 17,36 cm, I = 188 581 cm4 ;
        ' σc = 0,1 x 0,1736 / 1,886e-3 = 9,21 MPa ; σs = 15 x 0,1 x 0,3014 / 1,886e-3 = 239,73 MPa.
        Dim f As New frmArmatLongitud
        f.Show()
        f.Txtbw.Text = "30" : f.Txth.Text = "50" : f.TxtMu.Text = "150" : f.TxtMs.Text = "100"
        f.ChkbVerifELS.Checked = True
        f.TxtAcierSup.Text = "0" : f.txtAcierInf.Text = "10"
        f.BtnCalcul.PerformClick()
        Assert.Equal("9,21", f.LblSigBeton.Text)
        Assert.Equal("239,73", f.LblSigAcierInf.Text)
        Assert.Equal("S.O.", f.LblSigAcierSup.Text)
        ' Ms = 300 kN.m : σs = 3 x 239,73 = 719,2 MPa dépasse 0,8 fyk, la note le dit.
        f.TxtMs.Text = "300"
        f.BtnCalcul.PerformClick()
        f.BtnEdit.PerformClick()
        Dim edit = Application.OpenForms.OfType(Of Global.Editeur.frmEdit)().Last()
        Assert.Contains("719,2> 0.8.fyk = 400,0MPa  -> Non satisfaisant", edit.Rtb1.Text)
        edit.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Sub Flexion_composee_armatures_symetriques()
        ' 30 x 50, c = 2,5 cm, Nu = 500 kN (compression), Mu = 200 kN.m, C25/30, B500B palier horizontal :
        ' moment rapporté aux aciers inférieurs avec l'excentricité minimale e0 = max(2 cm ; h/30) :
        ' MedA = 0,2 + 0,5 x 0,225 + 0,5 x 0,02 = 0,3225 MN.m ; béton 0,8 x 0,125 x 0,30 x 16,67 = 0,5 MN
        ' (aciers plastifiés des deux côtés) ; As = (0,3225 - 0,5 x (0,475 - 0,05)) / (0,45 x 434,8) = 5,62 cm²
        ' par face, que l'itération (tolérance 0,5 % sur N) arrête à 5,61.
        Dim f As New frmArmatFlexionComp
        f.Show()
        f.Txtbw.Text = "30" : f.Txth.Text = "50" : f.TxtNu.Text = "500" : f.TxtMu.Text = "200" : f.TxtNs.Text = "0"
        Dim debut = Now.AddSeconds(-1)
        f.BtnCalcul.PerformClick()
        Assert.InRange(CDbl(f.LblAsup.Text), 5.6, 5.63)
        Assert.Equal(f.LblAsup.Text, f.LblAinf.Text)
        Assert.Contains(Notes(), Function(n) File.GetLastWriteTime(n) >= debut)
        ' Nu = 0 : flexion simple, l'erreur sur N se rapporte à la résistance du béton seul.
        f.TxtNu.Text = "0"
        Using Repondre_Message(DialogResult.OK)
            f.BtnCalcul.PerformClick()
        End Using
        Assert.Equal("10,27", f.LblAinf.Text)
        f.Dispose()
    End Sub

End Class
