' Computes a nominal concrete cover from the selected exposure classes, the strength fck, a
' duration category, a compactness option and the HA value. Calcul_Enrobage handles each selected
' exposure class on its own. Initialisation_Struct gives a starting structural class from the
' duration and compactness options. The caller then lowers that class according to fck and, for
' XC1 to XC4, the classe option, and Tableau_Enrobage44 turns the result into a durability cover
' for that one exposure. The largest of these covers is compared with the bond minimum from HA,
' and a fixed allowance is added before scaling.
Option Strict Off
Option Explicit On

Imports System
Imports System.Reflection

Partial Module Calcul_BA_EC2

#Region "Calcul enrobage (article porté à connaissance n° 74 du 12 mars 2014 relatif aux tableaux 4.4N et 4.5N de la norme NF EN 1992-1-1)"
    ''' <summary>
    ''' Fills one slot of Cmin_dur per selected exposure, X0 to XA3 in order, then reduces the slots
    ''' to a single cover. If a selected exposure has fck below its minimum, a dialog is shown,
    ''' Verif is set to False and the sub returns. In that case enrobage and num_Expo are not
    ''' assigned, and any exposures after the failing one are never checked. Verif is only ever
    ''' written as False here, so the caller must set it beforehand.
    ''' </summary>
    Public Sub Calcul_Enrobage(ByVal X0 As Boolean, ByVal XC1 As Boolean, ByVal XC2 As Boolean, ByVal XC3 As Boolean,
                               ByVal XC4 As Boolean, ByVal XD1 As Boolean, ByVal XD2 As Boolean, ByVal XD3 As Boolean,
                               ByVal XS1 As Boolean, ByVal XS2 As Boolean, ByVal XS3 As Boolean, ByVal XF1 As Boolean,
                               ByVal XF2 As Boolean, ByVal XF3 As Boolean, ByVal XF4 As Boolean, ByVal XA1 As Boolean,
                               ByVal XA2 As Boolean, ByVal XA3 As Boolean, ByVal Duree As Integer, ByVal fck As Integer,
                               ByVal classe As Integer, ByVal Compact_Enrobage As Boolean, ByVal HA As Double,
                               ByVal Granulat As Boolean, ByRef enrobage As Double, ByRef num_Expo As Integer, ByRef Verif As Boolean)
        Dim i As Integer
        Dim texte As String
        Dim Cmin_dur() As Double

        ' Slots 1 to 18 map one-to-one to X0, XC1, XC2, XC3, XC4, XD1, XD2, XD3, XS1, XS2, XS3,
        ' XF1, XF2, XF3, XF4, XA1, XA2, XA3, and slot 0 is unused. Each slot is seeded with 2,
        ' which is far above every table value, so the final loop can tell unselected exposures
        ' apart by the test below 0.1.
        ReDim Cmin_dur(18)
        For i = 1 To 18
            Cmin_dur(i) = 2
        Next
        ' Starting at 0 means any looked-up cover beats it, and num_Expo is only written when at
        ' least one exposure was selected.
        Dim max_Cmin_dur As Double = 0
        ' The bond criterion starts from HA itself; lengths here are in metres, matching the table
        ' values such as 0.01.
        Dim Cmin_b As Double = HA
        ' With Granulat set, the 0.005 is added on top, so HA 0.012 gives a bond minimum of 0.017.
        If Granulat = True Then Cmin_b = Cmin_b + 0.005 'Cmindur = dg mais ici la valeur par défaut est de 16mm
        ' This allowance is added to the governing minimum just before the conversion to the
        ' output unit, whichever criterion governs.
        Dim delta_Cdur_add As Double = 0.01
        ' One variable is reused for every exposure, so each block must call Initialisation_Struct
        ' first to reset it to the duration-based value.
        Dim struct As Integer
        If X0 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 20 'C20/25
                    texte = "La résistance minimale à la compression pour une classe d'exposition XC1 est C20/25."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 50 'C50/60
                    struct -= 2
                Case Is >= 30 'C30/37
                    struct -= 1
            End Select
            ' Clamps to the lowest table column, since Tableau_Enrobage44 has no entry below 1 and
            ' would leave the slot at its sentinel 2.
            If struct < 1 Then struct = 1
            ' Only the X0 flag is passed as True, so exactly one assignment in the table fires,
            ' and its result lands in slot 1.
            Tableau_Enrobage44(True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, struct, Cmin_dur(1))
        End If

        ' Unlike X0, the XC1 to XC4 blocks also apply the classe option after the strength
        ' reduction.
        If XC1 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 20 'C20/25
                    texte = "La résistance minimale à la compression pour une classe d'exposition XC1 est C20/25."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 50 'C50/60
                    struct -= 2
                Case Is >= 30 'C30/37
                    struct -= 1
            End Select
            ' With classe 1 and fck at least 35, struct drops one more step. Example: Duree 3, no
            ' compactness, fck 35 gives 4, then 3 from the strength test, then 2 here, so the
            ' table returns 0.01.
            If classe = 1 And fck >= 35 Then struct -= 1
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, struct, Cmin_dur(2))
        End If

        ' XC2 requires fck 25, takes the double reduction only from 55, and the single one from
        ' 30.
        If XC2 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 25 'C25/30
                    texte = "La résistance minimale à la compression pour une classe d'exposition XC2 est C25/30."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 55 'C50/60
                    struct -= 2
                Case Is >= 30 'C30/37
                    struct -= 1
            End Select
            If classe = 1 And fck >= 35 Then struct -= 1
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, struct, Cmin_dur(3))
        End If

        If XC3 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                ' Because fck under 30 has already exited, every accepted fck for XC3 meets the 30
                ' threshold. Each accepted XC3 case therefore loses at least one step.
                Case Is < 30 'C25/30
                    texte = "La résistance minimale à la compression pour une classe d'exposition XC3 est C30/37."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 55 'C50/60
                    struct -= 2
                Case Is >= 30 'C30/37
                    struct -= 1
            End Select
            If classe = 1 And fck >= 35 Then struct -= 1
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, struct, Cmin_dur(4))
        End If

        ' XC4 uses the higher thresholds 60 and 35, so fck 30 to 34 keeps the duration-based
        ' class.
        If XC4 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 30 'C30/37
                    texte = "La résistance minimale à la compression pour une classe d'exposition XC4/XF1/XF3 est C30/37."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 60 'C55/67
                    struct -= 2
                Case Is >= 35 'C35/45
                    struct -= 1
            End Select
            ' The classe reduction uses the same fck 35 limit as the single-step strength
            ' reduction, so XC4 with classe 1 and fck 35 drops two steps in total.
            If classe = 1 And fck >= 35 Then struct -= 1
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, True, False, False, False, False, False, False, False, False, False, False, False, False, False, struct, Cmin_dur(5))
        End If

        ' XD1, XD2, XS1, XA1 and XA2 share the limits 30, 40 and 60. From here on, the classe
        ' option no longer affects struct.
        If XD1 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 30 'C30/37
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD1/XD2/XS1/XA1/XA2 est C30/37."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 60 'C55/67
                    struct -= 2
                Case Is >= 40 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            ' The cover found for XD1 is written to slot 6.
            Tableau_Enrobage44(False, False, False, False, False, True, False, False, False, False, False, False, False, False, False, False, False, False, struct, Cmin_dur(6))
        End If

        If XD2 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 30 'C30/37
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD1/XD2/XS1/XA1/XA2 est C30/37."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 60 'C55/67
                    struct -= 2
                Case Is >= 40 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, True, False, False, False, False, False, False, False, False, False, False, False, struct, Cmin_dur(7))
        End If

        ' XD3 and the other most severe exposures require fck 35 and reduce only from 45 and 70.
        If XD3 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 35 'C35/45
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD3/XS3/XF2/XF4/XA3 est C35/45."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 70 'C60/75
                    struct -= 2
                Case Is >= 45 'C45/55
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, True, False, False, False, False, False, False, False, False, False, False, struct, Cmin_dur(8))
        End If

        If XS1 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 30 'C30/37
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD1/XD2/XS1/XA1/XA2 est C30/37."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 60 'C55/67
                    struct -= 2
                Case Is >= 40 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, True, False, False, False, False, False, False, False, False, False, struct, Cmin_dur(9))
        End If

        ' XS2 requires fck 35, the same as XD3, but reduces at the lower thresholds 40 and 60 used
        ' by XD1.
        If XS2 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 35 'C35/45
                    texte = "La résistance minimale à la compression pour une classe d'exposition XS2 est C35/45."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 60 'C55/67
                    struct -= 2
                Case Is >= 40 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            ' The cover found for XS2 is written to slot 10.
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, False, True, False, False, False, False, False, False, False, False, struct, Cmin_dur(10))
        End If

        If XS3 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 35 'C35/45
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD3/XS3/XF2/XF4/XA3 est C35/45."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 70 'C60/75
                    struct -= 2
                Case Is >= 45 'C45/55
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, False, False, True, False, False, False, False, False, False, False, struct, Cmin_dur(11))
        End If

        ' XF1 and XF3 follow the XC4 thresholds of 30, 35 and 60.
        If XF1 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 30 'C30/37
                    texte = "La résistance minimale à la compression pour une classe d'exposition XC4/XF1/XF3 est C30/37."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 60 'C55/67
                    struct -= 2
                Case Is >= 35 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, False, False, False, True, False, False, False, False, False, False, struct, Cmin_dur(12))
        End If

        ' XF2 follows the XD3 group thresholds; its result goes to slot 13.
        If XF2 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 35 'C35/45
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD3/XS3/XF2/XF4/XA3 est C35/45."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 70 'C60/75
                    struct -= 2
                Case Is >= 45 'C45/55
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, False, False, False, False, True, False, False, False, False, False, struct, Cmin_dur(13))
        End If

        ' XF3 repeats the XF1 rules and stores its cover in slot 14.
        If XF3 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 30 'C30/37
                    texte = "La résistance minimale à la compression pour une classe d'exposition XC4/XF1/XF3 est C30/37."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 60 'C55/67
                    struct -= 2
                Case Is >= 35 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, False, False, False, False, False, True, False, False, False, False, struct, Cmin_dur(14))
        End If

        ' XF4 reduces from 45 and 70, like XD3, and fills slot 15.
        If XF4 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 35 'C35/45
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD3/XS3/XF2/XF4/XA3 est C35/45."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 70 'C55/67
                    struct -= 2
                Case Is >= 45 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, False, False, False, False, False, False, True, False, False, False, struct, Cmin_dur(15))
        End If

        ' XA1 uses the XD1 group thresholds and stores its cover in slot 16.
        If XA1 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 30 'C30/37
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD1/XD2/XS1/XA1/XA2 est C30/37."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 60 'C55/67
                    struct -= 2
                Case Is >= 40 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, True, False, False, struct, Cmin_dur(16))
        End If

        ' XA2 uses the same thresholds as XA1 but a column that is 5 mm deeper in the table,
        ' stored in slot 17.
        If XA2 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 30 'C30/37
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD1/XD2/XS1/XA1/XA2 est C30/37."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 60 'C55/67
                    struct -= 2
                Case Is >= 40 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, True, False, struct, Cmin_dur(17))
        End If

        ' XA3, the last exposure, uses the XD3 group thresholds and fills slot 18.
        If XA3 = True Then
            Initialisation_Struct(Duree, Compact_Enrobage, struct)
            'Classe de résistance
            Select Case fck
                Case Is < 35 'C35/45
                    texte = "La résistance minimale à la compression pour une classe d'exposition XD3/XS3/XF2/XF4/XA3 est C35/45."
                    MessageBox.Show(texte, "Calcul enrobage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Verif = False
                    Exit Sub
                Case Is >= 70 'C55/67
                    struct -= 2
                Case Is >= 45 'C40/50
                    struct -= 1
            End Select
            If struct < 1 Then struct = 1
            Tableau_Enrobage44(False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, True, struct, Cmin_dur(18))
        End If
        ' Reduces the slots to the largest durability cover and remembers which exposure produced
        ' it.
        For i = 1 To 18
            ' Skips the slots still holding the sentinel 2, which are the exposures that were not
            ' selected.
            If Cmin_dur(i) < 0.1 Then
                ' Because the comparison is strict, the lowest slot index wins when several
                ' exposures give the same cover.
                If max_Cmin_dur < Cmin_dur(i) Then
                    max_Cmin_dur = Cmin_dur(i)
                    ' num_Expo receives the slot number, for example 6 when XD1 governs.
                    num_Expo = i
                End If
            End If
        Next
        ' The bond minimum can override the durability cover, but num_Expo still names the
        ' governing exposure.
        max_Cmin_dur = Math.Max(max_Cmin_dur, Cmin_b)

        ' Example: XC1 alone with Duree 3, no compactness and fck 25 gives struct 4 and 0.015. HA
        ' 0.012 loses to that value, and (0.015 + 0.01) × 100 gives 2.5. The metre values are thus
        ' returned in centimetres.
        enrobage = (max_Cmin_dur + delta_Cdur_add) * 100
        Cmin_dur = Nothing
    End Sub

    ''' <summary>
    ''' Gives the duration-based starting class. Duree 1 or 2 gives 3, Duree 3 gives 4, Duree 4
    ''' gives 6, and any other value keeps 4. A compactness option then lowers the class by one, so
    ''' the result ranges from 2 to 6.
    ''' </summary>
    Private Sub Initialisation_Struct(ByVal Duree As Integer, ByVal Compact_Enrobage As Boolean, ByRef struct As Integer)
        struct = 4
        'Classe Structurale
        'Durée
        Select Case Duree
            Case 1, 2
                struct -= 1
            Case 3
                struct = 4
            Case 4
                ' Adding 2 to the starting 4 gives 6, the highest column, which the table covers
                ' with its Case Is >= 6 branch.
                struct += 2
        End Select
        'Classe structurale et classe de résistance
        If Compact_Enrobage Then
            struct -= 1
        End If
    End Sub

    ''' <summary>
    ''' Maps a structural class and exactly one True exposure flag to a durability cover in metres.
    ''' When several flags are True, the last matching If in the case wins. When struct is below 1
    ''' or no flag is set, Cmindur keeps whatever the caller passed in.
    ''' </summary>
    Private Sub Tableau_Enrobage44(ByVal X0 As Boolean, ByVal XC1 As Boolean, ByVal XC2 As Boolean, ByVal XC3 As Boolean, ByVal XC4 As Boolean, ByVal XD1 As Boolean, ByVal XD2 As Boolean, ByVal XD3 As Boolean, ByVal XS1 As Boolean,
                                   ByVal XS2 As Boolean, ByVal XS3 As Boolean, ByVal XF1 As Boolean, ByVal XF2 As Boolean, ByVal XF3 As Boolean, ByVal XF4 As Boolean, ByVal XA1 As Boolean,
                                   ByVal XA2 As Boolean, ByVal XA3 As Boolean, ByVal struct As Integer, ByRef Cmindur As Double)

        Select Case struct
            Case 1
                ' For classes 1 to 3, X0 and XC1 share a single row, and for class 1 XC2 and XC3
                ' share it too, all at 0.01.
                If X0 Or XC1 Then Cmindur = 0.01
                If XC2 Or XC3 Then Cmindur = 0.01
                If XC4 Or XF1 Or XF3 Then Cmindur = 0.015
                If XD1 Or XS1 Or XA1 Then Cmindur = 0.02
                If XD2 Or XS2 Or XA2 Then Cmindur = 0.025
                If XD3 Or XS3 Or XF2 Or XF4 Or XA3 Then Cmindur = 0.03

            ' Each step up in class adds 0.005 to every exposure group except X0/XC1, which stays
            ' at 0.01 through class 3.
            Case 2
                If X0 Or XC1 Then Cmindur = 0.01
                If XC2 Or XC3 Then Cmindur = 0.015
                If XC4 Or XF1 Or XF3 Then Cmindur = 0.02
                If XD1 Or XS1 Or XA1 Then Cmindur = 0.025
                If XD2 Or XS2 Or XA2 Then Cmindur = 0.03
                If XD3 Or XS3 Or XF2 Or XF4 Or XA3 Then Cmindur = 0.035

            Case 3
                If X0 Or XC1 Then Cmindur = 0.01
                If XC2 Or XC3 Then Cmindur = 0.02
                If XC4 Or XF1 Or XF3 Then Cmindur = 0.025
                If XD1 Or XS1 Or XA1 Then Cmindur = 0.03
                If XD2 Or XS2 Or XA2 Then Cmindur = 0.035
                If XD3 Or XS3 Or XF2 Or XF4 Or XA3 Then Cmindur = 0.04

            Case 4
                ' From class 4 upward, X0 and XC1 are separated, with XC1 0.005 deeper.
                If X0 Then Cmindur = 0.01
                If XC1 Then Cmindur = 0.015
                If XC2 Or XC3 Then Cmindur = 0.025
                If XC4 Or XF1 Or XF3 Then Cmindur = 0.03
                If XD1 Or XS1 Or XA1 Then Cmindur = 0.035
                If XD2 Or XS2 Or XA2 Then Cmindur = 0.04
                If XD3 Or XS3 Or XF2 Or XF4 Or XA3 Then Cmindur = 0.045

            Case 5
                If X0 Then Cmindur = 0.015
                If XC1 Then Cmindur = 0.02
                If XC2 Or XC3 Then Cmindur = 0.03
                If XC4 Or XF1 Or XF3 Then Cmindur = 0.035
                If XD1 Or XS1 Or XA1 Then Cmindur = 0.04
                If XD2 Or XS2 Or XA2 Then Cmindur = 0.045
                If XD3 Or XS3 Or XF2 Or XF4 Or XA3 Then Cmindur = 0.05

            ' Class 6 is the highest value the caller can produce, and this open-ended case also
            ' catches any larger value.
            Case Is >= 6
                If X0 Then Cmindur = 0.02
                If XC1 Then Cmindur = 0.025
                If XC2 Or XC3 Then Cmindur = 0.035
                If XC4 Or XF1 Or XF3 Then Cmindur = 0.04
                If XD1 Or XS1 Or XA1 Then Cmindur = 0.045
                If XD2 Or XS2 Or XA2 Then Cmindur = 0.05
                If XD3 Or XS3 Or XF2 Or XF4 Or XA3 Then Cmindur = 0.055
        End Select
    End Sub
#End Region

End Module
