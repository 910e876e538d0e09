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

    Private Shared Function Calcul(circulaire As Boolean) As frmInteraction
        Dim f As New frmInteraction
        f.Show()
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
        ' Compression pure (loi bilinéaire, ε = εc3 = 1,75 ‰) : béton 0,09 m² x fcd 16,67 MPa = 1,500 MN,
        ' aciers 8,04 cm² x 200 000 x 1,75 ‰ = 350 MPa, soit 0,281 MN : N = 1,781 MN. Le dernier état
        ' du balayage (pivot C, εb = 2 ‰ au pas de 0,25 ‰) approche cette valeur par dessous.
        Dim f = Calcul(False)
        Dim ncycle As Integer = Champ(f, "ncycle")
        Dim Ni(,) As Double = Champ(f, "Ni"), Mi(,) As Double = Champ(f, "Mi")
        Assert.True(ncycle > 60)
        Assert.InRange(Ni(ncycle, 1), 0.95 * 1.7815, 1.7815)
        Dim Mmax As Double = 0
        For i = 1 To ncycle
            Mmax = Math.Max(Mmax, Mi(i, 1))
        Next
        Assert.True(Mmax > 0.05)

        ' La page imprimée porte la courbe rouge (page dessinée sur une image : aucune imprimante ici).
        Using bmp As New Bitmap(600, 400), g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            f.Impression_Page(Nothing, New PrintPageEventArgs(g, New Rectangle(0, 0, 600, 400), New Rectangle(0, 0, 600, 400), Nothing))
            Dim rouge = False
            For x = 0 To bmp.Width - 1 Step 2
                For y = 0 To bmp.Height - 1 Step 2
                    Dim c = bmp.GetPixel(x, y)
                    If c.R > 200 And c.G < 80 And c.B < 80 Then rouge = True
                Next
            Next
            Assert.True(rouge)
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

End Class
