''' <summary>
''' Windows form that reads concrete-cover inputs from its controls, passes them to
''' Calcul_BA_EC2.Calcul_Enrobage and shows the cover and the retained exposure class. Loading fills
''' and presets the controls through Affichage. The calculate button runs Lecture, then the
''' calculation, then Affichage_Resultat, stopping as soon as the shared Verif flag turns False. The
''' X0 check box keeps X0 and every other exposure class mutually exclusive, so Lecture normally
''' sees either X0 or radio-button classes, not both.
''' </summary>
Public Class frmEnrobage


    ''' <summary>
    ''' Runs at load so the combo boxes hold valid selections before the first calculation.
    ''' </summary>
    Private Sub frmEnrobage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Affichage()

    End Sub


    ''' <summary>
    ''' Uses the default instance of frmMenu, so the menu reappears whichever way this form is
    ''' closed.
    ''' </summary>
    Private Sub frmEnrobage_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Rend le form du menu visible à la fermeture de ce Form
        frmMenu.Visible = True
    End Sub

    ''' <summary>
    ''' Rebuilds the concrete-class list and presets every input; the other combo boxes index their
    ''' existing items, so each must hold enough items (at least three for CbDuree and CbHA) or Item
    ''' throws.
    ''' </summary>
    Private Sub Affichage()

        ' The list order is what Lecture's index mapping relies on: index 3 is "C25/30", which
        ' Lecture turns into 25.
        Dim FckChoix As String() = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
        CbBeton.Items.Clear()
        For i As Integer = 0 To UBound(FckChoix)
            CbBeton.Items.Add(FckChoix(i))
        Next

        'Initialisation des combobox
        CbBeton.Text = CbBeton.Items.Item(3).ToString
        ' Setting ChkbX0 to True below also fires ChkbX0_CheckedChanged when the box was
        ' unchecked, disabling the other exposure groups from the start.
        CbDuree.Text = CbDuree.Items.Item(2).ToString
        CbCompact_Enrobage.Text = CbCompact_Enrobage.Items.Item(1).ToString
        CbNatureCiment.Text = CbNatureCiment.Items.Item(1).ToString
        CbHA.Text = CbHA.Items.Item(2).ToString
        Rbtn32inf.Checked = True
        ChkbX0.Checked = True

        'Effacement des Labels résultats
        lblEnrobage.Visible = False
        ' Results stay hidden until a calculation succeeds.
        lblResult1.Visible = False
        lblResult2.Visible = False

    End Sub

    ''' <summary>
    ''' Chains reading, calculation and display; any exception from these steps, including a failed
    ''' control lookup, is shown with its stack trace instead of ending the program.
    ''' </summary>
    Private Sub BtnCalcul_Click(sender As Object, e As EventArgs) Handles BtnCalcul.Click

        Dim Verif As Boolean = True
        ' These flags start False; Lecture only ever sets them to True, so an unchecked class
        ' keeps False.
        Dim X0, XC1, XC2, XC3, XC4, XD1, XD2, XD3, XS1, XS2, XS3, XF1, XF2, XF3, XF4, XA1, XA2, XA3 As Boolean
        Dim DureeProjet, fyk, classeCIMENT, resul_expo As Integer
        Dim compact As Boolean = False
        Dim Granulat As Boolean = False
        Dim enrobage, HA As Double
        Try

            'Lecture des variables
            Call Lecture(X0, XC1, XC2, XC3, XC4, XD1, XD2, XD3, XS1, XS2, XS3, XF1, XF2, XF3, XF4, XA1, XA2, XA3, DureeProjet, fyk, classeCIMENT, compact, HA, Granulat, Verif)

            'Calcul de l'Enrobage
            If Verif = True Then

                ' enrobage and resul_expo are read back after this call as the cover value and the
                ' exposure number for display, and Verif is checked again afterwards so the
                ' calculation can also cancel the display.
                Call Calcul_BA_EC2.Calcul_Enrobage(X0, XC1, XC2, XC3, XC4, XD1, XD2, XD3, XS1, XS2, XS3, XF1, XF2, XF3, XF4, XA1, XA2, XA3, DureeProjet, fyk, classeCIMENT, compact, HA, Granulat, enrobage, resul_expo, Verif)
            Else
                ' Lecture has already shown its own message, so nothing more is reported here.
                Exit Sub
            End If
            If Verif = False Then Exit Sub
            '=======================================================================================================================================================
            'calcul réussi => procédure terminée avec succés ..............................
            '=======================================================================================================================================================
            'son
            Beep()

            ' Reached only when both the reading and the calculation kept Verif True.
            Call Affichage_Resultat(enrobage, resul_expo)
            '=======================================================================================================================================================

        Catch ex As Exception
            MessageBox.Show("Erreur: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the caller's variables by reference from the form controls; where a Select Case finds
    ''' no matching index the variable keeps whatever the caller passed in.
    ''' </summary>
    Private Sub Lecture(ByRef X0 As Boolean, ByRef XC1 As Boolean, ByRef XC2 As Boolean, ByRef XC3 As Boolean, ByRef XC4 As Boolean, ByRef XD1 As Boolean, ByRef XD2 As Boolean, ByRef XD3 As Boolean, ByRef XS1 As Boolean, ByRef XS2 As Boolean, ByRef XS3 As Boolean, ByRef XF1 As Boolean, ByRef XF2 As Boolean, ByRef XF3 As Boolean, ByRef XF4 As Boolean, ByRef XA1 As Boolean, ByRef XA2 As Boolean, ByRef XA3 As Boolean, ByRef Duree As Integer, ByRef fyk As Integer, ByRef classe As Integer, ByRef Compact_Enrobage As Boolean, ByRef HA As Double, ByRef Granulat As Boolean, ByRef Verif As Boolean)
        ' CH records whether at least one exposure class was selected.
        Dim CH As Boolean = False

        'Classe d'expo

        If ChkbX0.Checked = True Then
            X0 = True
            CH = True
        Else
            ' The other classes are read only when X0 is unchecked; several may be True together
            ' when radio buttons in different groups are checked.
            X0 = False


            If RbtnXc1.Checked = True Then
                XC1 = True
                CH = True
            End If

            If RbtnXc2.Checked = True Then
                XC2 = True
                CH = True
            End If

            If RbtnXc3.Checked = True Then
                XC3 = True
                CH = True
            End If


            If RbtnXc4.Checked = True Then
                XC4 = True
                CH = True
            End If

            If RbtnXd1.Checked = True Then
                XD1 = True
                CH = True
            End If

            If RbtnXd2.Checked = True Then
                XD2 = True
                CH = True
            End If

            If RbtnXd3.Checked = True Then
                XD3 = True
                CH = True
            End If

            If RbtnXs1.Checked = True Then
                XS1 = True
                CH = True
            End If

            If RbtnXs2.Checked = True Then
                XS2 = True
                CH = True
            End If
            If RbtnXs3.Checked = True Then
                XS3 = True
                CH = True
            End If

            If RbtnXf1.Checked = True Then
                XF1 = True
                CH = True
            End If

            If RbtnXf2.Checked = True Then
                XF2 = True
                CH = True
            End If

            If RbtnXf3.Checked = True Then
                XF3 = True
                CH = True
            End If

            If RbtnXf4.Checked = True Then
                XF4 = True
                CH = True
            End If

            If RbtnXa1.Checked = True Then
                XA1 = True
                CH = True
            End If

            If RbtnXa2.Checked = True Then
                XA2 = True
                CH = True
            End If

            If RbtnXa3.Checked = True Then
                XA3 = True
                CH = True
            End If

        End If

        If CH = False Then
            ' Verif is set False but reading continues, so every other variable is still filled
            ' before the caller stops.
            MessageBox.Show("Aucune classe d'exposition n'a été cochée !", "Module lecture de données", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Verif = False
        End If


        'Récupération de la variable Dureé d'utilisation du projet
        Duree = CbDuree.SelectedIndex + 1

        'Récupération de la variable Enrobage compact
        Select Case CbCompact_Enrobage.SelectedIndex

            ' Index 0 means compact cover; index 1 means not compact; no selection leaves the
            ' value passed in.
            Case 0
                Compact_Enrobage = True

            Case 1
                Compact_Enrobage = False

        End Select

        'RECUPERATION DU CHOIX DE LA CLASSE DE RESISTANCE DU BETON
        Select Case CbBeton.SelectedIndex

            ' The value is the first number of the chosen class, for example "C30/37" at index 4
            ' gives 30.
            Case 0
                fyk = 12
            Case 1
                fyk = 16
            Case 2
                fyk = 20
            Case 3
                fyk = 25
            Case 4
                fyk = 30
            Case 5
                fyk = 35
            Case 6
                fyk = 40
            Case 7
                fyk = 45
            Case 8
                fyk = 50
            Case 9
                fyk = 55
            Case 10
                fyk = 60
            Case 11
                fyk = 70
            Case 12
                fyk = 80
            Case 13
                fyk = 90
        End Select

        'RECUPERATION DU CHOIX DU TYPE DE CIMENT
        Select Case CbNatureCiment.SelectedIndex
            ' Index 0 gives 1 and index 1 gives 2; any other index leaves classe unchanged.
            Case 0
                classe = 1
            Case 1
                classe = 2
        End Select

        'RECUPERATION DE VARIABLE HA

        Select Case CbHA.SelectedIndex

            ' Maps the bar choice to a decimal value, for example index 2 gives 0.01.
            Case 0
                HA = 0.006
            Case 1
                HA = 0.008
            Case 2
                HA = 0.01
            Case 3
                HA = 0.012
            Case 4
                HA = 0.014
            Case 5
                HA = 0.016
            Case 6
                HA = 0.02
            Case 7
                HA = 0.025
            Case 8
                HA = 0.032
            Case 9
                HA = 0.04
        End Select

        'RECUPERATION DE VARIABLE Granulat


        If Rbtn32inf.Checked = True Then
            ' Granulat is True only when the other aggregate button is chosen.
            Granulat = False
        Else
            Granulat = True
        End If


    End Sub

    ''' <summary>
    ''' num_Expo follows the same order as Lecture's flags, from 1 for X0 to 18 for XA3.
    ''' </summary>
    Private Sub Affichage_Resultat(ByVal enrobage As Double, ByVal num_Expo As Integer)

        ' A number outside 1 to 18 leaves this single space in the message.
        Dim Classe_expo As String = " "
        'Gestion de lal'affichage de resultat
        lblEnrobage.Visible = True
        lblResult1.Visible = True
        lblResult2.Visible = True
        ' Always shows one decimal, for example 3 displays as "3.0"; the following label text
        ' gives the unit as cm.
        lblEnrobage.Text = enrobage.ToString("#0.0")

        Select Case num_Expo

            Case 1
                Classe_expo = "X0"
            Case 2
                Classe_expo = "XC1"
            Case 3
                Classe_expo = "XC2"
            Case 4
                Classe_expo = "XC3"
            Case 5
                Classe_expo = "XC4"
            Case 6
                Classe_expo = "XD1"
            Case 7
                Classe_expo = "XD2"
            Case 8
                Classe_expo = "XD3"
            Case 9
                Classe_expo = "XS1"
            Case 10
                Classe_expo = "XS2"
            Case 11
                Classe_expo = "XS3"
            Case 12
                Classe_expo = "XF1"
            Case 13
                Classe_expo = "XF2"
            Case 14
                Classe_expo = "XF3"
            Case 15
                Classe_expo = "XF4"
            Case 16
                Classe_expo = "XA1"
            Case 17
                Classe_expo = "XA2"
            Case 18
                Classe_expo = "XA3"
        End Select

        lblResult2.Text = "(cm) - classe d'exposition retenue: " & Classe_expo & " - La tolérance d'exécution Cdev, comprise dans l'enrobage nominal, est prise égale à 10 mm conformément à l'Annexe Nationale."

    End Sub

    ''' <summary>
    ''' Checking X0 clears every other class and disables their group boxes so they cannot be
    ''' selected together; unchecking only re-enables the groups, leaving the user to choose a class
    ''' before calculating.
    ''' </summary>
    Private Sub ChkbX0_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbX0.CheckedChanged

        If ChkbX0.Checked = True Then
            RbtnXc1.Checked = False
            RbtnXc2.Checked = False
            RbtnXc3.Checked = False
            RbtnXc4.Checked = False
            RbtnXd1.Checked = False
            RbtnXd2.Checked = False
            RbtnXd3.Checked = False
            RbtnXs1.Checked = False
            RbtnXs2.Checked = False
            RbtnXs3.Checked = False
            RbtnXf1.Checked = False
            RbtnXf2.Checked = False
            RbtnXf3.Checked = False
            RbtnXf4.Checked = False
            RbtnXa1.Checked = False
            RbtnXa2.Checked = False
            RbtnXa3.Checked = False
            GbCarbo.Enabled = False
            GBChimique.Enabled = False
            GbChlorure.Enabled = False
            GbGel.Enabled = False
            GbMer.Enabled = False

        Else
            GbCarbo.Enabled = True
            GBChimique.Enabled = True
            GbChlorure.Enabled = True
            GbGel.Enabled = True
            GbMer.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' General.FichierAide is set before Show, so the help window can read which help file to open;
    ''' each click opens a new window.
    ''' </summary>
    Private Sub BtnHlpbeton_Click_1(sender As Object, e As EventArgs) Handles BtnHlpbeton.Click
        'Affiche le formulaire d'aide
        Dim FenetreAide As New frmAide
        General.FichierAide = 1
        FenetreAide.Show()
    End Sub
End Class
