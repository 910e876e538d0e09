' Adds an empty private procedure to the partial Calcul_BA_EC2 module.
Option Strict Off
Option Explicit On

Partial Module Calcul_BA_EC2
    Private Sub Poubelle()

    End Sub

End Module
