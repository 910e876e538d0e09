<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Dossier courant neuf, avec Aide.zip, où le menu crée data, resultat et cfg_CalculetteBA.ini.
''' </summary>
Module Environnement
    Private Dossier As String

    Function Dossier_Frais() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "calculette_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Aide.zip"), Path.Combine(d, "Aide.zip"))
        Directory.SetCurrentDirectory(d)
        Return d
    End Function

    ''' <summary>Un seul dossier pour les calculs, préparé par le démarrage du menu.</summary>
    Sub Preparer()
        If Dossier Is Nothing Then
            Dossier = Dossier_Frais()
            Dim m As New frmMenu
            m.Show()
            m.Dispose()
        End If
        Directory.SetCurrentDirectory(Dossier)
    End Sub

    ''' <summary>Répond à la prochaine boîte de message (Mono la montre comme une fenêtre modale) ; disposer
    ''' la minuterie rendue retire la réponse quand aucune boîte n'est venue.</summary>
    Function Repondre_Message(reponse As DialogResult) As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim boite = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(fo) fo.GetType().Name.Contains("MessageBox"))
                               If boite Is Nothing Then Exit Sub
                               t.Stop()
                               boite.DialogResult = reponse
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Vrai si l'image porte un tracé rouge (les courbes du programme sont tracées en rouge).</summary>
    Function Trace_Rouge(bmp As Drawing.Bitmap) As Boolean
        For x = 0 To bmp.Width - 1
            For y = 0 To bmp.Height - 1
                Dim c = bmp.GetPixel(x, y)
                If c.R > 200 And c.G < 80 And c.B < 80 Then Return True
            Next
        Next
        Return False
    End Function

    Function Notes() As String()
        Return Directory.GetFiles(Path.Combine(Dossier, "resultat"))
    End Function
End Module
