Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Diagramme d'interaction par frmInteraction, impression comprise.
''' </summary>
Public Class InteractionTests

    Sub New()
        Preparer()
    End Sub

    Private Shared Function Champ(f As frmInteraction, nom As String) As Object
        Return GetType(frmInteraction).GetField(nom, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Shared Function Calcul(circulaire As Boolean, Optional beton As Integer = 3) As frmInteraction
        Dim f As New frmInteraction
        f.Show()
        f.CbBeton.SelectedIndex = beton
        If circulaire Then f.RbtnCirculaire.Checked = True : f.TxtNbLit.Text = "1"
        f.Txtbw.Text = "30"
        If circulaire Then
            f.DgvHA.Rows.Add("1", "5", "6", "HA 16")
        Else
            f.DgvHA.Rows.Add("1", "5", "2", "HA 16")
            f.DgvHA.Rows.Add("2", "25", "2", "HA 16")
        End If
        f.BtnCalcul.PerformClick()
        Return f
    End Function

    <Fact>
    Sub Section_carree_30x30_4HA16_compression_pure_et_moment_positif()
        ' Extrémité comprimée (loi bilinéaire, pivot C, dernier pas εb = 2 ‰) : axe neutre à
        ' 2 ‰ x 15 cm / 0,25 ‰ = 1,20 m ; béton à fcd = 16,67 MPa sur 15 cm puis linéaire jusqu'à
        ' 1,5/1,75 fcd en pied : 0,30 x 16,67 x (0,15 + 0,15 x 0,9286) = 1,4464 MN ; aciers (2 x 4,02 cm²)
        ' à 1,917 ‰ et 1,583 ‰ : 383,3 et 316,7 MPa, soit 0,2815 MN ; N = 1,728 MN.
        Dim f = Calcul(False)
        Dim ncycle As Integer = Champ(f, "ncycle")
        Dim Ni(,) As Double = Champ(f, "Ni"), Mi(,) As Double = Champ(f, "Mi")
        Assert.True(ncycle > 60)
        Assert.Equal(1.728, Ni(ncycle, 1), 3)
        Assert.Equal(Ni(ncycle, 1), Ni(ncycle, 2), 6)
        Dim Mmax As Double = 0
        For i = 1 To ncycle
            Mmax = Math.Max(Mmax, Mi(i, 1))
        Next
        Assert.True(Mmax > 0.05)
        ' Extrémité tendue : les seuls aciers, -As.fyd = -4 x 2,011 cm² x 434,8 MPa = -0,3497 MN ; le béton
        ' tendu n'y ajoute rien.
        Dim Nmin As Double = 0
        For i = 1 To ncycle
            Nmin = Math.Min(Nmin, Ni(i, 1))
        Next
        Assert.Equal(-0.3497, Nmin, 4)

        ' La page imprimée porte la courbe rouge (page dessinée sur une image : aucune imprimante ici).
        Using bmp As New Bitmap(600, 400), g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            f.Impression_Page(Nothing, New PrintPageEventArgs(g, New Rectangle(0, 0, 600, 400), New Rectangle(0, 0, 600, 400), Nothing))
            Assert.True(Trace_Rouge(bmp))
        End Using
        f.Dispose()
    End Sub

    <Fact>
    Sub Section_circulaire_courbe_fermee()
        Dim f = Calcul(True)
        Dim ncycle As Integer = Champ(f, "ncycle")
        Dim Ni(,) As Double = Champ(f, "Ni"), Mi(,) As Double = Champ(f, "Mi")
        Assert.Equal(Ni(1, 1), Ni(1, 2))
        Assert.Equal(Ni(ncycle, 1), Ni(ncycle, 2), 6)
        Assert.Equal(-Mi(ncycle \ 2, 1), Mi(ncycle \ 2, 2), 6)
        Assert.True(Ni(ncycle, 1) > 1)
        f.Dispose()
    End Sub

    <Fact>
    Sub Saisie_erronee_apres_une_courbe_efface_la_courbe()
        Dim f = Calcul(False)
        f.Txtbw.Text = ""
        Using Repondre_Message(DialogResult.OK)
            f.BtnCalcul.PerformClick()
        End Using
        ' Le dessin suivant n'a plus de courbe à tracer et ne lève rien.
        Assert.False(Courbe_Dessinee(f))
        ' De même quand la lecture passe mais que la largeur (0,5 cm) est refusée à la vérification de cohérence.
        f.Txtbw.Text = "0,5"
        Using Repondre_Message(DialogResult.OK)
            f.BtnCalcul.PerformClick()
        End Using
        Assert.False(Courbe_Dessinee(f))
        f.Dispose()
    End Sub

    Private Shared Function Courbe_Dessinee(f As frmInteraction) As Boolean
        Using bmp As New Bitmap(f.PbInter.Width, f.PbInter.Height)
            f.PbInter.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
            Return Trace_Rouge(bmp)
        End Using
    End Function

    <Fact>
    Sub Beton_C60_75_donne_une_courbe_finie()
        ' C60/75 (εc3 = 1,9 ‰, εcu3 = 2,9 ‰), 30 x 30 et 2 + 2 HA16.
        Dim f = Calcul(False, 10)
        Dim ncycle As Integer = Champ(f, "ncycle")
        Dim Ni(,) As Double = Champ(f, "Ni")
        Assert.Equal(-0.3497, Ni(1, 1), 4)
        Assert.True(Ni(ncycle, 1) > 3 And Ni(ncycle, 1) < 6)
        Assert.True(Courbe_Dessinee(f))
        f.Dispose()
    End Sub

    Private Shared Function Calcul_30x50(_3D As Boolean) As frmInteraction
        Dim f As New frmInteraction
        f.Show()
        If _3D Then f.RbtnCourbeInteraction3D.Checked = True
        f.RbtnRectangulaire.Checked = True
        f.Txtbw.Text = "30" : f.Txth.Text = "50"
        f.DgvHA.Rows.Add("1", "5", "3", "HA 16")
        f.DgvHA.Rows.Add("2", "45", "3", "HA 20")
        f.BtnCalcul.PerformClick()
        Return f
    End Function

    <Fact>
    Sub Section_rectangulaire_en_3D_reprend_le_calcul_plan_a_0_degre()
        ' 30 x 50, 3 HA16 en haut et 3 HA20 en bas : l'inclinaison 0° (colonnes 1 et 22) redonne les deux
        ' faces du calcul plan ; à 90° (colonne 21) la flexion sur la petite dimension résiste moins.
        Dim p = Calcul_30x50(False), e = Calcul_30x50(True)
        Dim ncycle As Integer = Champ(p, "ncycle")
        Dim Np(,) As Double = Champ(p, "Ni"), Mp(,) As Double = Champ(p, "Mi")
        Dim Ne(,) As Double = Champ(e, "Ni"), Me3(,) As Double = Champ(e, "Mi")
        Dim M1, M21 As Double
        For i = 1 To ncycle
            Assert.Equal(Np(i, 1), Ne(i, 1), 9)
            Assert.Equal(Mp(i, 1), Me3(i, 1), 9)
            Assert.Equal(Mp(i, 2), Me3(i, 22), 9)
            M1 = Math.Max(M1, Math.Abs(Me3(i, 1)))
            M21 = Math.Max(M21, Math.Abs(Me3(i, 21)))
        Next
        Assert.True(M21 < M1)
        p.Dispose()
        e.Dispose()
    End Sub

End Class
