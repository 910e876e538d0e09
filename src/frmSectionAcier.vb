''' <summary>
''' Computes reinforcement areas from four rows of bar count and diameter in millimetres and one
''' mesh row of diameter and spacing. Each filled pair is checked through gestionderreur, which sets
''' or clears its EP1 error. Results are written only when every filled pair passes, so a rejected
''' entry leaves the earlier figures on screen.
''' </summary>
Public Class frmSectionAcier

    ''' <summary>
    ''' Section de chaque ligne HA (n·π·Ø²/4) et du treillis soudé (π·Ø²/4 × 100/espacement) en cm²,
    ''' puis le total des lignes HA (le treillis, en cm²/m, garde le sien). Une ligne laissée entièrement vide est ignorée.
    ''' </summary>
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click
        Dim Nb As TextBox() = {TxtNbHA1, TxtNbHA2, TxtNbHA3, TxtNbHA4, TxtDiamTS}
        Dim Diam As TextBox() = {TxtDiamHA1, TxtDiamHA2, TxtDiamHA3, TxtDiamHA4, TxtEspTS}
        Dim Resultat As Label() = {LblSectionHA1, LblSectionHA2, LblSectionHA3, LblSectionHA4, LblSectionTS}
        Dim Verif As Boolean = True
        Dim Section(4) As Double
        Dim Total As Double = 0

        For i As Integer = 0 To 4
            If Nb(i).Text <> "" Or Diam(i).Text <> "" Then
                ' And, not AndAlso, so both boxes of the pair are always checked and flagged.
                If gestionderreur(Nb(i)) And gestionderreur(Diam(i)) Then
                    If i < 4 Then
                        Section(i) = CDbl(Nb(i).Text) * Math.PI * (CDbl(Diam(i).Text) / 10) ^ 2 / 4
                    Else
                        ' Dividing by 10 turns millimetres into centimetres: Ø6 at 15 gives
                        ' π·0.6²/4·100/15 = 1.88.
                        Section(i) = Math.PI * (CDbl(TxtDiamTS.Text) / 10) ^ 2 / 4 * 100 / CDbl(TxtEspTS.Text)
                    End If
                Else
                    Verif = False
                End If
            Else
                EP1.SetError(Nb(i), "")
                EP1.SetError(Diam(i), "")
            End If
        Next
        ' Leaving here keeps the labels of the last good calculation.
        If Verif = False Then Exit Sub

        For i As Integer = 0 To 4
            Resultat(i).Text = If(Section(i) > 0, Section(i).ToString("#0.00"), "")
            ' Adding the rounded rows keeps the total equal to the figures shown: 3.39 + 4.02 =
            ' 7.41.
            If i < 4 Then Total += Math.Round(Section(i), 2)
        Next
        LblTotal.Text = "Section totale : " & Total.ToString("#0.00") & " cm²"
    End Sub

    Private Function gestionderreur(ByVal e As TextBox) As Boolean

        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            Return False
        ElseIf IsNumeric(e.Text) = False Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            Return False
        Else
            EP1.SetError(e, "")
            Return True
        End If
    End Function

End Class
