''' <summary>
''' Enrobage, effort maximal par barre et recouvrement, par leurs fenêtres.
''' </summary>
Public Class AutresCalculsTests

    Sub New()
        Preparer()
    End Sub

    <Fact>
    Sub Enrobage_nominal_retient_la_classe_la_plus_severe()
        ' C30/37, 50 ans (S4), XC3 : S4 - 1 (C30/37) = S3, cmin,dur = 20 mm ; XD1 : S4, cmin,dur = 35 mm ;
        ' cmin,b = Ø10 ; cnom = max(35 ; 10) + Δcdev 10 = 45 mm, classe retenue XD1.
        Dim f As New frmEnrobage
        f.Show()
        f.ChkbX0.Checked = False
        f.CbBeton.SelectedIndex = 4
        f.RbtnXc3.Checked = True : f.RbtnXd1.Checked = True
        f.BtnCalcul.PerformClick()
        Assert.Equal("4,5", f.lblEnrobage.Text)
        Assert.Contains("classe d'exposition retenue: XD1", f.lblResult2.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Enrobage_XC1_accepte_C20_25_sa_resistance_minimale()
        ' C20/25, 50 ans (S4), XC1 : cmin,dur = 15 mm ; cmin,b = Ø10 ; cnom = 15 + Δcdev 10 = 25 mm.
        Dim f As New frmEnrobage
        f.Show()
        f.ChkbX0.Checked = False
        f.CbBeton.SelectedIndex = 2
        f.RbtnXc1.Checked = True
        Using Repondre_Message(DialogResult.OK)
            f.BtnCalcul.PerformClick()
        End Using
        Assert.Equal("2,5", f.lblEnrobage.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub Effort_maximal_par_barre_et_gamma_s_refuse()
        ' HA 8, B500B, situation durable : Fed = 500 / 1,15 x π x 8² / 4 = 21,85 kN.
        Dim f As New frmEffortMaxBarre
        f.Show()
        f.BtnCalcul.PerformClick()
        Assert.Equal("Effort maximal pouvant être repris par la barre  Fed  = 21,85 kN", f.LblFed.Text)
        ' Un γs saisi non numérique est marqué et rien n'est calculé.
        f.RbtnAutre.Checked = True
        f.TxtGamaS.Text = "x"
        f.BtnCalcul.PerformClick()
        Assert.False(f.LblFed.Visible)
        Assert.NotEqual("", f.EP1.GetError(f.TxtGamaS))
        f.Dispose()
    End Sub

    <Fact>
    Sub Recouvrement_donne_l0_et_sa_note()
        ' HA 8, C25/30, B500B à la limite élastique : σsd = 434,8 MPa, fbd = 2,70 MPa, lb,rqd = 322,1 mm ;
        ' cd = 30 mm : α2 = 0,59 relevé à 0,7 ; ρ1 = 50 % : α6 = 1,4 ; l0 = 0,7 x 1,4 x 322,1 = 315 mm
        ' (> l0,min = 200 mm).
        Dim f As New frmRecouvrement
        f.Show()
        f.CbQualiteAcier.SelectedIndex = 1
        f.Txta.Text = "100" : f.TxtC1.Text = "30" : f.TxtC.Text = "30" : f.txtRo1.Text = "50"
        f.BtnCalcul.PerformClick()
        Assert.Equal("Longueur de recouvrement de calcul  L0  = 315 mm.", f.LblLongueurAncrage.Text)
        f.BtnEdit.PerformClick()
        Dim edit = Application.OpenForms.OfType(Of Global.Editeur.frmEdit)().Last()
        Assert.Contains("Dimensionnement recouvrement", edit.Rtb1.Text)
        Assert.Contains("315,0", edit.Rtb1.Text)
        ' La ligne de l0 finit sur le nom de l'équation.
        Assert.Contains("Eq(8.10)" & vbLf, edit.Rtb1.Text)
        edit.Dispose()
        f.Dispose()
    End Sub

End Class
