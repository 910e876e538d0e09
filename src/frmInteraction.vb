''' <summary>
''' A Windows form that reads a reinforced-concrete section from its controls: shape, concrete
''' class, steel class and yield strength, reinforcement layers from a grid, and step sizes. It
''' counts the strain steps of the calculation and passes everything to
''' Calcul_BA_EC2.Interaction_BA, which fills the interaction arrays Ni and Mi. BtnCalcul_Click sets
''' the order: Lecture reads and checks the inputs, ncycle is counted from the strain limits,
''' Verification_coherence compares the dimensions with the slice height Δh, and only then does the
''' calculation run and PbInter get invalidated. ncycle gates drawing: painting and printing act
''' only when it is above 1, and each failure path leaves it at 0. PbInter_Paint draws a 2D curve, a
''' 3D cut, a cut at a given normal force, or a 3D view that mouse drags turn 2 degrees at a time
''' through Affichage and cached sines and cosines.
''' </summary>
Public Class frmInteraction
    ''' <summary>
    ''' Number of strain steps counted by BtnCalcul_Click and passed to Interaction_BA; 0 or 1 means
    ''' there is nothing to draw or print.
    ''' </summary>
    Private ncycle As Integer
    ''' <summary>
    ''' Ni and Mi are filled by Calcul_BA_EC2.Interaction_BA; the 3D drawing reads rows 1 to ncycle
    ''' and columns 1 to 42 of each.
    ''' </summary>
    Private Ni(,) As Double
    Private Mi(,) As Double
    ''' <summary>
    ''' Set by Lecture from the 2D/3D radio buttons; PbInter_Paint and Impression_Page pass it to
    ''' the drawing routines.
    ''' </summary>
    Private _3D As Boolean = False
    ''' <summary>
    ''' Pending view action for Affichage_rotation: 10 and 11 turn the plan angle, 12 and 13 turn
    ''' the elevation angle, 14 only marks a zoom change, and 1 leaves the angles as they are.
    ''' </summary>
    Private Affichage As Integer
    ''' <summary>
    ''' Pointer position recorded at MouseDown; MouseMove uses only the sign of the difference from
    ''' it.
    ''' </summary>
    Private Xrot1 As Double
    Private Yrot1 As Double
    ''' <summary>
    ''' View angles in whole degrees; they start at 0 and 90 in frmInteraction_Load and change by 2
    ''' per step, with no wrap.
    ''' </summary>
    Private Ixy_angle As Integer
    Private Iz_angle As Integer
    ''' <summary>
    ''' Cached trigonometry of the two angles and their products, recomputed together by Load, Haut,
    ''' Bas, Droite and Gauche so that the projection always matches the current angles.
    ''' </summary>
    Private cosa As Double
    Private cosb As Double
    Private sina As Double
    Private sinb As Double
    Private coscosba As Double
    Private cossinba As Double
    Private sincosba As Double
    Private sinsinba As Double
    ''' <summary>
    ''' Scale factor applied in positionxy; the middle-button drag changes it by 0.01 per move and
    ''' never lets it go below 1.
    ''' </summary>
    Private zoom As Double
    Private pi180 As Double = Math.PI / 180

    Private Sub BtnCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalcul.Click
        ' Lecture and Verification_coherence only ever set this flag to False, so it has to start
        ' True.
        Dim Verif_ok As Boolean = True
        Dim h, b As Double
        Dim dha(1) As Double
        Dim classe As Integer
        Dim HA(1) As Integer
        Dim ØHA(1) As Double
        Dim D As Double
        Dim fck, fyk As Integer
        Dim εc2, εcu2, εc3, εcu3 As Double
        Dim pas As Double
        Dim delt As Double
        Dim delt1 As Double
        Dim Coffrage, Rehologie_Beton, Rehologie_Acier As Integer
        Dim Δh, Δεb, Δεs As Double
        ' Drops the previous curve's data and its count before the new read.
        ReDim Ni(1, 1) : ReDim Mi(1, 1) : ncycle = 0
        Dim end_py, start_py As Double
        Try
            'Etape n°1: lecture des paramètres de calcul
            Lecture(Coffrage, b, h, fyk, classe, dha, HA, ØHA, D, Rehologie_Acier, fck, εc2, εcu2, εc3, εcu3, Rehologie_Beton, Δεb, Δεs, Δh, _3D, Verif_ok)
            ' Lecture has already shown the error message, and ncycle is still 0, so nothing will
            ' be drawn.
            If Verif_ok = False Then Exit Sub

            ' Picks the strain range for the chosen concrete law: start_py is the ultimate strain
            ' and end_py the strain at peak stress. With C25/30 and the parabola law, start_py =
            ' 0.0035 and end_py = 0.002. If neither law button is checked, both stay 0.
            Select Case Rehologie_Beton
                Case 1
                    start_py = εcu3 : end_py = εc3
                Case 2
                    start_py = εcu2 : end_py = εc2
            End Select

            ' First counting phase: one step for each Δεb increment from 0 up to start_py. With
            ' start_py = 0.0035 and Δεb = 0.0001 this gives about 35 passes, and floating-point
            ' sums can add or remove one. Do…Loop Until runs at least once, so each phase adds one
            ' or more steps.
            pas = 0 : ncycle = 1
            Do
                ncycle = ncycle + 1
                pas = pas + Δεb
            Loop Until pas >= start_py

            ' Strain limit by ductility class 1, 2 or 3. If no class is selected, delt stays 0 and
            ' the next loop still runs once.
            Select Case classe
                Case 1
                    delt = 0.025
                Case 2
                    delt = 0.05
                Case 3
                    delt = 0.075
            End Select
            ' Second phase works over 90 % of the limit. For class 2, delt1 = 0.045, and with Δεs
            ' = 0.001 the loop runs about 46 times before going negative.
            delt1 = 0.9 * delt

            pas = start_py
            Do
                ncycle = ncycle + 1
                delt1 = delt1 - Δεs
            Loop Until delt1 < 0

            ' Third phase steps the concrete strain back down from start_py until it passes below
            ' end_py. From 0.0035 to below 0.00175 with Δεb = 0.0001, that is 18 passes. Together
            ' with the two counts above, the example reaches ncycle ≈ 1 + 35 + 46 + 18 = 100.
            pas = start_py
            Do
                ncycle = ncycle + 1
                pas = pas - Δεb
            Loop Until pas < end_py

            'Vérification de cohérence
            Verification_coherence(Coffrage, b, h, Δh, Verif_ok)
            ' Resetting ncycle keeps the paint and print handlers from drawing the arrays of a
            ' rejected run.
            If Verif_ok = False Then ncycle = 0 : Exit Sub

            'Calcul des courbes d'interaction
            Calcul_BA_EC2.Interaction_BA(Coffrage, b, h, fyk, classe, dha, HA, ØHA, D, Rehologie_Acier, fck, εc2, εcu2, εc3, εcu3, Rehologie_Beton, Δεb, Δεs, Δh, _3D, ncycle, Ni, Mi)

            ' Invalidate only queues a repaint; PbInter_Paint then draws from the arrays just
            ' filled.
            PbInter.Invalidate()

        Catch ex As Exception
            ' Any exception from reading or from the calculation leaves ncycle at 0, so no partial
            ' curve is drawn.
            ncycle = 0
            MessageBox.Show("Erreur: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace, _
                                  "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reads every input into the ByRef parameters and converts units: section sizes and cover from
    ''' cm to m, side cover and Δh from mm to m, strain steps from ‰ to absolute values. Verif is
    ''' only ever set to False here. One error message is shown at the end, except for a bad layer
    ''' number, which shows its own message and leaves at once.
    ''' </summary>
    Private Sub Lecture(ByRef Coffrage As Integer, ByRef b As Double, ByRef h As Double, ByRef fyk As Integer, ByRef classe As Integer, _
                        ByRef dHA() As Double, ByRef nbha() As Integer, ByRef ØHA() As Double, ByRef Clat As Double, ByRef Rehologie_Acier As Integer, _
                        ByRef fck As Integer, ByRef εc2 As Double, ByRef εcu2 As Double, ByRef εc3 As Double, ByRef εcu3 As Double, ByRef Rehologie_Beton As Integer, _
                        ByRef Δεb As Double, ByRef Δεs As Double, ByRef Δh As Double, ByRef _3D As Boolean, ByRef Verif As Boolean)
        Dim Nbh As Integer
        Dim Lit As Integer
        Dim ir As Integer
        Dim ic As Integer
        Dim msg As String = String.Empty
        '********************************************************************************************************************************************************
        'Récupération des données géométriques
        '********************************************************************************************************************************************************
        If RbtnCarre.Checked = True Then Coffrage = 1
        ' If several shape buttons are checked the last test wins. If none is checked, Coffrage
        ' stays 0, no size is read and b and h keep their incoming values.
        If RbtnRectangulaire.Checked = True Then Coffrage = 2
        If RbtnCirculaire.Checked = True Then Coffrage = 3
        Select Case Coffrage
            Case 1, 3
                ' Square and circular sections use one entered size, in cm, for both b and h. For
                ' example, 30 becomes 0.30 m. For a circle that size is the diameter.
                If gestionderreur(Txtbw) = True Then b = Txtbw.Text Else Verif = False
                b = b / 100 : h = b
            Case 2
                If gestionderreur(Txtbw) = True Then b = Txtbw.Text Else Verif = False
                b = b / 100
                If gestionderreur(Txth) = True Then h = Txth.Text Else Verif = False
                h = h / 100
        End Select
        'Classe de béton
        Select Case CbBeton.SelectedIndex
            ' Every class of the list is mapped. The strain limits are those of NF EN 1992-1-1
            ' Table 3.1, the same up to C50/60, and are absolute values (0.0035 = 3.5 ‰).
            Case 0
                fck = 12 : εc2 = 0.002 : εcu2 = 0.0035 : εc3 = 0.00175 : εcu3 = 0.0035
            Case 1
                fck = 16 : εc2 = 0.002 : εcu2 = 0.0035 : εc3 = 0.00175 : εcu3 = 0.0035
            Case 2
                fck = 20 : εc2 = 0.002 : εcu2 = 0.0035 : εc3 = 0.00175 : εcu3 = 0.0035
            Case 3
                fck = 25 : εc2 = 0.002 : εcu2 = 0.0035 : εc3 = 0.00175 : εcu3 = 0.0035
            Case 4
                fck = 30 : εc2 = 0.002 : εcu2 = 0.0035 : εc3 = 0.00175 : εcu3 = 0.0035
            Case 5
                fck = 35 : εc2 = 0.002 : εcu2 = 0.0035 : εc3 = 0.00175 : εcu3 = 0.0035
            Case 6
                fck = 40 : εc2 = 0.002 : εcu2 = 0.0035 : εc3 = 0.00175 : εcu3 = 0.0035
            Case 7
                fck = 45 : εc2 = 0.002 : εcu2 = 0.0035 : εc3 = 0.00175 : εcu3 = 0.0035
            Case 8
                fck = 50 : εc2 = 0.002 : εcu2 = 0.0035 : εc3 = 0.00175 : εcu3 = 0.0035
            Case 9
                fck = 55 : εc2 = 0.0022 : εcu2 = 0.0031 : εc3 = 0.0018 : εcu3 = 0.0031
            Case 10
                fck = 60 : εc2 = 0.0023 : εcu2 = 0.0029 : εc3 = 0.0019 : εcu3 = 0.0029
            Case 11
                fck = 70 : εc2 = 0.0024 : εcu2 = 0.0027 : εc3 = 0.002 : εcu3 = 0.0027
            Case 12
                fck = 80 : εc2 = 0.0025 : εcu2 = 0.0026 : εc3 = 0.0022 : εcu3 = 0.0026
            Case 13
                fck = 90 : εc2 = 0.0026 : εcu2 = 0.0026 : εc3 = 0.0023 : εcu3 = 0.0026
        End Select
        'Rhéologie béton
        If RbtnBetonBilineaire.Checked = True Then Rehologie_Beton = 1
        ' Rehologie_Beton is 1 for the bilinear law and 2 for the parabola–rectangle law;
        ' BtnCalcul_Click picks the strain limits from this value.
        If RbtnBetonParabole.Checked = True Then Rehologie_Beton = 2
        '********************************************************************************************************************************************************
        'Récupération des données pour l'acier
        '********************************************************************************************************************************************************
        'Classe ductilité
        Select Case CbAcier.SelectedIndex
            ' The list position 0, 1 or 2 becomes ductility class 1, 2 or 3; any other index
            ' leaves classe unchanged.
            Case 0
                classe = 1
            Case 1
                classe = 2
            Case 2
                classe = 3
        End Select
        'Limite d'élasticité de l'acier
        Try
            ' CInt throws on empty or non-numeric text, and the Catch sets the error provider text
            ' instead. Values from 400 to 600 MPa inclusive are accepted.
            fyk = CInt(CbFe.Text)
            If fyk < 400 Then
                Verif = False : msg = "La limite d'élasticité doit être supérieure à 400 MPa."
            ElseIf fyk > 600 Then
                Verif = False : msg = "La limite d'élasticité doit être inférieure à 600 MPa."
            End If
        Catch ex As Exception
            ' The Catch writes to the error provider instead of msg, so the final message box
            ' shows the generic text unless msg was already set.
            If CbFe.Text = "" Then
                EP1.SetError(Me.CbFe, "le champ n'a pas été renseigné!!") : Verif = False
            ElseIf Not IsNumeric(CbFe.Text) Then
                EP1.SetError(Me.CbFe, "le champ n'est pas une valeur numérique !!") : Verif = False
            Else
                EP1.SetError(Me.CbFe, "") : Verif = False
            End If
        End Try
        'Rhéologie acier
        If RbtnAcierHorizontal.Checked = True Then Rehologie_Acier = 1
        ' Rehologie_Acier is 1 for the horizontal-plateau steel law and 2 for the inclined one.
        If RbtnAcierIncline.Checked = True Then Rehologie_Acier = 2
        'Récupération nombre de lit
        If gestionderreur(TxtNbLit) = True Then Nbh = TxtNbLit.Text Else Verif = False
        ' The arrays get Nbh + 1 slots so layers can be stored by their own number 1 to Nbh; slot
        ' 0 is never written by the grid loop.
        ReDim dHA(Nbh)
        ReDim nbha(Nbh)
        ReDim ØHA(Nbh)
        'Récupération des autres données dans le datagrid
        For ir = 0 To DgvHA.Rows.Count - 2
            For ic = 0 To 3
                With DgvHA
                    Select Case ic
                        Case 0                                          'Numéro de lit
                            ' The Exit Sub calls below skip the rest of Lecture, including the
                            ' final message block, and leave Verif False.
                            Lit = .Item(ic, ir).Value
                            If Lit > Nbh Then
                                msg = "N° de lit incorrect - le n° de lit est supérieur au nombre de lit"
                                MessageBox.Show("Erreur sur n° de lit: " & Environment.NewLine & msg, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Verif = False : Exit Sub
                            ElseIf Lit <= 0 Then
                                msg = "N° de lit incorrect - le n° de lit est inférieur ou égal à 0."
                                MessageBox.Show("Erreur sur n° de lit: " & Environment.NewLine & msg, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Verif = False : Exit Sub
                            End If
                        Case 1                                                  'Enrobage mécanique
                            ' Cover is entered in cm, so 4.5 becomes 0.045 m.
                            dHA(Lit) = CDbl(.Item(ic, ir).Value) / 100
                        Case 2
                            nbha(Lit) = .Item(ic, ir).Value             'Nombre de barre par lit
                        Case 3                                              'Type de barre HA
                            ' Bar names map to diameters in metres, so "HA 12" gives 0.012. Any
                            ' other text leaves the diameter at 0.
                            Select Case CStr(.Item(ic, ir).Value)
                                Case "HA 8"
                                    ØHA(Lit) = 0.008
                                Case "HA 10"
                                    ØHA(Lit) = 0.01
                                Case "HA 12"
                                    ØHA(Lit) = 0.012
                                Case "HA 14"
                                    ØHA(Lit) = 0.014
                                Case "HA 16"
                                    ØHA(Lit) = 0.016
                                Case "HA 20"
                                    ØHA(Lit) = 0.02
                                Case "HA 25"
                                    ØHA(Lit) = 0.025
                                Case "HA 32"
                                    ØHA(Lit) = 0.032
                                Case "HA 40"
                                    ØHA(Lit) = 0.04
                            End Select
                    End Select
                End With
            Next
        Next
        'Enrobage latéral
        If gestionderreur(TxtClat) = True Then Clat = CInt((TxtClat.Text)) / 1000 Else Verif = False     'enrobage latéral
        '********************************************************************************************************************************************************
        'Récupération des données de calcul
        '********************************************************************************************************************************************************
        'Pas de calcul
        If gestionderreur(TxtDeltaEb) = True Then Δεb = TxtDeltaEb.Text / 1000 Else Verif = False
        ' Steps are entered in per mille, so 0.1 becomes 0.0001. BtnCalcul_Click adds these steps
        ' in its counting loops.
        If gestionderreur(TxtDeltaEs) = True Then Δεs = TxtDeltaEs.Text / 1000 Else Verif = False
        ' CInt rounds the mm value before the division, so 10.6 gives 0.011 m.
        If gestionderreur(TxtdeltaH) = True Then Δh = CInt(TxtdeltaH.Text) / 1000 Else Verif = False
        'Courbe d'interaction
        If RbtnCourbeInteraction2D.Checked = True Then
            _3D = False
        Else
            _3D = True
            ' Only the 2D/3D choice is stored here; the choice between the 3D cuts is read again
            ' at paint time from the radio buttons.
            If Rbtn3DMx0.Checked = True Then

            End If
        End If
        ' A specific message, such as a yield-strength range error, takes priority. Otherwise the
        ' generic text tells the user to check the fields flagged by the error provider.
        If Verif = False And msg = String.Empty Then
            msg = "Champs incorrectement renseignés."
            MessageBox.Show("Erreur: " & Environment.NewLine & msg, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Verif = False Then
            MessageBox.Show("Erreur: " & Environment.NewLine & msg, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Rejects a width, height or diameter under 1 cm, or under the slice height Δh, which cannot
    ''' be cut into slices. Every failing check adds a line to one message, shown once at the end.
    ''' Shape codes other than 1, 2 or 3 pass without a check.
    ''' </summary>
    Private Sub Verification_coherence(ByVal Coffrage As Integer, ByVal b As Double, ByVal h As Double, ByVal Δh As Double, ByRef Verif As Boolean)
        Dim msg As String = String.Empty
        'Controle de cohérence de saisie des données
        Select Case Coffrage
            Case 1
                ' b and h are already in metres here, and so is Δh, so 0.01 is 1 cm.
                If b < 0.01 Then
                    msg = msg & Environment.NewLine & "largeur < 1  cm, vérifier la dimension renseignée." : Verif = False
                End If
                If b < Δh Then
                    msg = msg & Environment.NewLine & "largeur < Δh  cm, vérifier la dimension renseignée." : Verif = False
                End If
            Case 2
                If b < 0.01 Then
                    msg = msg & Environment.NewLine & "largeur < 1  cm, vérifier la dimension renseignée." : Verif = False
                End If
                If b < Δh Then
                    msg = msg & Environment.NewLine & "largeur < Δh  cm, vérifier la dimension renseignée." : Verif = False
                End If
                If h < 0.01 Then
                    msg = msg & Environment.NewLine & "hauteur < 1  cm, vérifier la dimension renseignée." : Verif = False
                End If
                If h < Δh Then
                    msg = msg & Environment.NewLine & "hauteur < Δh  cm, vérifier la dimension renseignée." : Verif = False
                End If
            Case 3
                If b < 0.01 Then
                    msg = msg & Environment.NewLine & "Ø < 1 cm, vérifier la dimension renseignée." : Verif = False
                End If
                If b < Δh Then
                    msg = msg & Environment.NewLine & "Ø < Δh  cm, vérifier la dimension renseignée." : Verif = False
                End If
        End Select
        ' Verif arrives True from BtnCalcul_Click, so only a check made here can trigger this
        ' message.
        If Verif = False Then
            MessageBox.Show(msg, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only for non-empty text that IsNumeric accepts. It clears the field's
    ''' error-provider mark on success and sets a message on failure. Callers read the field only
    ''' after a True result.
    ''' </summary>
    Private Function gestionderreur(ByVal e As TextBox) As Boolean
        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!") : Return False
        ElseIf Not IsNumeric(e.Text) Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!") : Return False
        Else
            EP1.SetError(e, "") : Return True
        End If
    End Function

    ''' <summary>
    ''' Clears the text boxes, fills the concrete-class list, selects default entries and sets the
    ''' starting view angles.
    ''' </summary>
    Private Sub frmInteraction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Initalise la position et les données du formulaire
        Dim t, i As Integer
        Dim classeBeton() As String
        'Vide les boites de textes
        Dim ctrl As Control
        ' Me.Controls lists only the direct children of the form, so text boxes placed inside
        ' group boxes are not cleared here.
        For Each ctrl In Me.Controls
            If TypeOf ctrl Is TextBox Then ctrl.Text = ""
        Next
        'Définition de la liste déroulante des classes de béton
        classeBeton = New String() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
        ' The list order must match the Case numbers of the concrete-class Select in Lecture:
        ' index 3 is C25/30, which Lecture maps to fck = 25.
        CbBeton.Items.Clear()
        t = UBound(classeBeton)
        For i = 0 To t
            CbBeton.Items.Add(classeBeton(i))
        Next
        ' Setting Text to an existing item makes it the displayed entry. The steel defaults assume
        ' the designer lists hold at least two items.
        CbBeton.Text = CbBeton.Items.Item(3).ToString
        CbAcier.Text = CbAcier.Items.Item(1).ToString
        CbFe.Text = CbFe.Items.Item(1).ToString
        'Initialisation des angles pour Affichage 3D
        Affichage = 1 : Ixy_angle = 0 : Iz_angle = 90 : zoom = 1
        ' With Ixy_angle = 0 and Iz_angle = 90, cosa = 1, sina = 0, sinb = 1 and cosb is almost 0.
        ' The first view shows My running horizontally and N vertically.
        cosa = Math.Cos(Ixy_angle * pi180)
        sina = Math.Sin(Ixy_angle * pi180)
        cosb = Math.Cos(Iz_angle * pi180)
        sinb = Math.Sin(Iz_angle * pi180)
        sinsinba = sinb * sina
        sincosba = sinb * cosa
        cossinba = sina * cosb
        coscosba = cosb * cosa
    End Sub

    ''' <summary>
    ''' Square and circular sections take one size, so the height box is emptied and locked; only
    ''' the rectangular choice unlocks it.
    ''' </summary>
    Private Sub RbtnCarre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnCarre.CheckedChanged
        If RbtnCarre.Checked = True Then
            Txth.Text = "" : Txth.Enabled = False
        End If
    End Sub

    Private Sub RbtnRectangulaire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnRectangulaire.CheckedChanged
        If RbtnRectangulaire.Checked = True Then Txth.Enabled = True
    End Sub

    Private Sub RbtnCirculaire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnCirculaire.CheckedChanged
        If RbtnCirculaire.Checked = True Then
            Txth.Text = "" : Txth.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the steel-area form without blocking; a new instance is made for each click.
    ''' </summary>
    Private Sub BtnSectionAcier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSectionAcier.Click
        Try
            'Calculateur de section acier
            Dim FrmSacier As New frmSectionAcier
            FrmSacier.Show()
        Catch ex As Exception
            Dim msg As String : msg = "Impossible de lancer le programme demandé!" & Environment.NewLine & _
                    "Exception: " & ex.Message & ex.StackTrace
            MessageBox.Show(msg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' The 3D options group is visible only while the 3D curve choice is checked.
    ''' </summary>
    Private Sub RbtnCourbeInteraction3D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnCourbeInteraction3D.CheckedChanged
        If RbtnCourbeInteraction3D.Checked = True Then GbInteraction3D.Visible = True Else GbInteraction3D.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the normal-force field only for the cut at a given N, and gives it focus so the value
    ''' can be typed at once.
    ''' </summary>
    Private Sub Rbtn3D_N_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbtn3D_N.CheckedChanged
        If Rbtn3D_N.Checked = True Then
            TxtInter3D_N.Visible = True : Lblinter3D_N.Visible = True : TxtInter3D_N.Focus()
        Else
            TxtInter3D_N.Visible = False : Lblinter3D_N.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Key filtering is delegated to General.Gestion_Keypress. The two strain-step boxes pass False
    ''' as the last flag, the normal-force box passes False as the first flag, and the other boxes
    ''' pass True for both.
    ''' </summary>
    Private Sub Txtbw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtbw.KeyPress
        General.Gestion_Keypress(e, Txtbw, True, True)
    End Sub

    Private Sub Txth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txth.KeyPress
        General.Gestion_Keypress(e, Txth, True, True)
    End Sub

    Private Sub TxtClat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtClat.KeyPress
        General.Gestion_Keypress(e, TxtClat, True, True)
    End Sub

    Private Sub TxtDeltaEb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDeltaEb.KeyPress
        General.Gestion_Keypress(e, TxtDeltaEb, True, False)
    End Sub

    Private Sub TxtDeltaEs_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDeltaEs.KeyPress
        General.Gestion_Keypress(e, TxtDeltaEs, True, False)
    End Sub

    Private Sub TxtDeltah_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtdeltaH.KeyPress
        General.Gestion_Keypress(e, TxtdeltaH, True, True)
    End Sub

    Private Sub TxtInter3D_N_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInter3D_N.KeyPress
        General.Gestion_Keypress(e, TxtInter3D_N, False, True)
    End Sub

    Private Sub BtnAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAide.Click
        'Fait appel à la notice du logiciel
        Try
            ' Process.Start receives only the PDF path, so the shell opens it with the program
            ' associated with .pdf files; the FileName and WindowStyle set on psi are not used by
            ' that call.
            Dim path As String
            path = My.Application.Info.DirectoryPath
            Dim psi As New System.Diagnostics.ProcessStartInfo("AcroRd32.exe")
            psi.WindowStyle = ProcessWindowStyle.Normal
            psi.Arguments = path & "\Aide_calculette_beton_arme.pdf"
            System.Diagnostics.Process.Start(psi.Arguments)
        Catch ex As Exception
            Dim msg As String : msg = "Impossible d'afficher la notice du logiciel!" & Environment.NewLine & _
                    "Exception: " & ex.Message & ex.StackTrace
            MessageBox.Show(msg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' The four help buttons differ only in the value stored in the shared General.FichierAide (8
    ''' to 11) before a new frmAide is shown.
    ''' </summary>
    Private Sub BtnHlpCoffrage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpCoffrage.Click
        Dim freader As New frmAide
        General.FichierAide = 8 : freader.Show()
    End Sub

    Private Sub BtnHlpbeton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpbeton.Click
        Dim freader As New frmAide
        General.FichierAide = 9 : freader.Show()
    End Sub

    Private Sub BtnHlpAcier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpAcier.Click
        Dim freader As New frmAide
        General.FichierAide = 10 : freader.Show()
    End Sub

    Private Sub BtnHlpEleCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpEleCalcul.Click
        Dim freader As New frmAide
        General.FichierAide = 11 : freader.Show()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Rien à imprimer avant un calcul.
        If ncycle <= 1 Then Exit Sub
        ' Print raises PrintPage, which is handled by Impression_Page. Impression_Page never sets
        ' HasMorePages, so one page is printed.
        Dim Document As New System.Drawing.Printing.PrintDocument
        AddHandler Document.PrintPage, AddressOf Impression_Page
        Dim Dialogue As New PrintDialog
        Dialogue.Document = Document
        Try
            ' Printing starts only when the user confirms the dialog; printer errors are reported
            ' without closing the form.
            If Dialogue.ShowDialog() = DialogResult.OK Then Document.Print()
        Catch ex As Exception
            Dim msg As String : msg = "Impossible d'imprimer le diagramme!" & Environment.NewLine & _
                    "Exception: " & ex.Message & ex.StackTrace
            MessageBox.Show(msg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Trace sur la page imprimée la courbe affichée, sur la feuille fixe de 530 x 330 (support 2).
    ''' </summary>
    Friend Sub Impression_Page(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Uses output mode 2 instead of the screen's 1, and the Mx0 button state picks between the
        ' two 3D cuts. The 3D option with a given N and the rotatable view have no printed form
        ' here.
        Calcul_BA_EC2.Affichage_Interaction(e.Graphics, 2, ncycle, Ni, Mi, _3D, Rbtn3DMx0.Checked, 42)
    End Sub

    ''' <summary>
    ''' Draws nothing until a successful calculation has set ncycle above 1. The 2D/3D choice comes
    ''' from the last calculation, while the 3D sub-option is read from the radio buttons at each
    ''' paint.
    ''' </summary>
    Private Sub PbInter_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PbInter.Paint
        If ncycle > 1 Then
            e.Graphics.Clear(Color.White)

            Select Case _3D
                Case False
                    ' 42 is the same column bound that the 3D code below reads from Ni and Mi.
                    Calcul_BA_EC2.Affichage_Interaction(e.Graphics, 1, ncycle, Ni, Mi, False, False, 42)
                Case True
                    If Rbtn3DMx0.Checked = True Then
                        Calcul_BA_EC2.Affichage_Interaction(e.Graphics, 1, ncycle, Ni, Mi, _3D, True, 42)
                    ElseIf Rbtn3DMy0.Checked = True Then
                        Calcul_BA_EC2.Affichage_Interaction(e.Graphics, 1, ncycle, Ni, Mi, _3D, False, 42)
                    ElseIf Rbtn3D_N.Checked = True Then                 'Affichage des courbes d'interaction 2D
                        Dim N As Double
                        If gestionderreur(TxtInter3D_N) = True Then
                            ' CInt rounds the entered force before the division by 1000, so 1500.6
                            ' gives 1.501.
                            N = CInt(TxtInter3D_N.Text) / 1000
                        Else
                            ' A bad force value sets ncycle to 0, which blocks all later painting
                            ' and printing until the next calculation.
                            ncycle = 0
                            MessageBox.Show("Erreur: " & Environment.NewLine & "Défaut d'entrée de données sur le champ de texte Effort normal pour courbe d'interaction 3D", "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Select
                        End If
                        'Calcul des courbes pour un Effort normal
                        Dim Mxy() As Double
                        ' Mxy is filled by the interpolation at force N and then drawn by
                        ' Affichage_Interaction3D_Ndet.
                        Calcul_BA_EC2.Interpolation3D_N_SectionRectangulaire(N, ncycle, Ni, Mi, Mxy)
                        Calcul_BA_EC2.Affichage_Interaction3D_Ndet(e.Graphics, 1, ncycle, Mxy)
                    Else                                                'Affichage des courbes de la section 3D
                        ' The rotatable view is the only branch that reads the angles and zoom
                        ' changed by the mouse handlers.
                        Affichage_rotation(e)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only the pressed position is stored; it is not updated during the drag, so the direction
    ''' stays relative to this first point.
    ''' </summary>
    Private Sub pbinter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PbInter.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then Xrot1 = e.X
        If e.Button = Windows.Forms.MouseButtons.Right Then Yrot1 = e.Y
        If e.Button = Windows.Forms.MouseButtons.Middle Then Yrot1 = e.Y
    End Sub

    Private Sub pbinter_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PbInter.MouseMove
        Dim X, Y As Double
        ' Each move with the button down forces a synchronous repaint, and each repaint turns the
        ' view by 2 degrees in the recorded direction. Speed therefore follows the number of
        ' events, not the distance dragged. Affichage_rotation resets Affichage after turning, so
        ' later repaints of PbInter keep the current angles.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            X = e.X - Xrot1
            ' Dragging to the right of the press point gives 10 (Gauche, angle +2°), and dragging
            ' to the left, or not moving, gives 11 (Droite, −2°).
            If X > 0 Then Affichage = 10 Else Affichage = 11
            PbInter.Refresh()
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Y = e.Y - Yrot1
            ' Dragging below the press point gives 12 (Haut, elevation +2°), and dragging above
            ' gives 13 (Bas, −2°).
            If Y > 0 Then Affichage = 12 Else Affichage = 13
            PbInter.Refresh()
        End If
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            Y = e.Y - Yrot1
            If Y > 0 Then
                ' Each move below the press point adds 0.01 to zoom. Moving above removes 0.01,
                ' stopping at 1.
                zoom = zoom + 0.01
            Else
                zoom = zoom - 0.01
                If zoom < 1 Then zoom = 1
            End If
            ' Affichage_rotation has no Case for 14, so this repaint only applies the new zoom.
            Affichage = 14
            PbInter.Refresh()
        End If
    End Sub

#Region "Affichage3D"
    ''' <summary>
    ''' Applies the pending 2° step, then draws three reference axes and the surface built from Ni
    ''' and Mi. Each Mi column is turned around the N axis to its own plan angle, in four colour
    ''' groups. Needs ncycle ≥ 2, with rows 1 to ncycle and columns 1 to 42 filled.
    ''' </summary>
    Private Sub Affichage_rotation(ByVal pe As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = pe.Graphics
        Dim myPen As New Pen(Color.Black, 1)
        Dim myPenTHICK As New Pen(Color.Black, 2)
        Dim red1 As New Pen(Color.Red, 1)
        Dim blue1 As New Pen(Color.Blue, 1)
        Dim green1 As New Pen(Color.Green, 1)
        Dim gold1 As New Pen(Color.Brown, 1)
        Dim noir1 As New Drawing.Font("Times New Roman", 9, FontStyle.Regular)
        Dim monBrosse As New SolidBrush(Color.Black)
        Dim sy, rotationXY, pasRotation As Double
        Dim i, l As Integer
        Dim x1, y1, z1, xp, yp, sx, sy1, sz, sz1, px, py, d As Single
        Dim red As Double
        ' Running the step here, instead of in the mouse handler, ties each rotation to one
        ' repaint.
        Select Case Affichage
            Case 10                 'Rotation à gauche
                Gauche()
            Case 11                 'Rotation à droite
                Droite()
            Case 12                 'Rotation vers le haut
                Haut()
            Case 13                 'Rotation vers le bas
                Bas()
        End Select
        ' Resetting to 1 stops any other repaint, such as after a window resize, from turning the
        ' view again.
        Affichage = 1
        xp = PbInter.Width / 2
        yp = PbInter.Height / 2
        'X
        x1 = 0 : z1 = 0 : y1 = 10
        ' The axes use a fixed scale: 10 × 100 / 4 gives a length of 250 pixels. At the starting
        ' angles, My goes 250 px to the right, N spans 250 px above and below the centre, and the
        ' Mx end falls on the centre.
        red = 100
        d = 4
        'normalisation - projection cavalière
        px = red * (y1 * cosa + x1 * sina)
        ' Screen offsets of an axis end: horizontal = y·cos a + x·sin a, vertical = y·sin a·cos b
        ' − x·cos a·cos b − z·sin b. The minus sign on z puts positive N upward on screen.
        py = red * (y1 * cossinba - x1 * coscosba - z1 * sinb)
        'Y
        y1 = 0 : z1 = 0 : x1 = 10
        sx = red * (y1 * cosa + x1 * sina)
        sy1 = red * (y1 * cossinba - x1 * coscosba - z1 * sinb)
        'Z
        x1 = 0 : y1 = 0 : z1 = 10
        sz = red * (y1 * cosa + x1 * sina)
        sz1 = red * (y1 * cossinba - x1 * coscosba - z1 * sinb)
        'zoom
        px = px / d : py = py / d : sx = sx / d : sy1 = sy1 / d : sz = sz / d : sz1 = sz1 / d
        ' The N axis is drawn through the centre both ways, and the two moment axes only from the
        ' centre outward.
        g.DrawLine(myPenTHICK, xp - sz, yp - sz1, xp + sz, yp + sz1) 'Z
        g.DrawLine(myPenTHICK, xp, yp, xp + sx, yp + sy1) 'Y
        g.DrawLine(myPenTHICK, xp, yp, xp + px, yp + py) 'X
        g.DrawString("My", noir1, monBrosse, xp + px, yp + py)      'My
        g.DrawString("Mx", noir1, monBrosse, xp + sx, yp + sy1)     'Mx
        g.DrawString("N", noir1, monBrosse, xp + sz, yp + sz1)     'N

        'Préparation des données pour dessin
        Preparation_affichage(red, sy)
        '
        'Trace des courbes d'interaction de base
        '
        For i = 1 To ncycle - 1 'Tracage vertical
            ' 20 steps of π/40 (4.5°) span 0° to 90° over the 21 columns of a group. Column 11 of
            ' the red group sits at −45°. Each segment joins the same column in cycles i and i +
            ' 1.
            pasRotation = Math.PI / 2 / 20
            rotationXY = 0
            For l = 1 To 21
                positionxy(Mi(i, l) * Math.Cos(rotationXY), Mi(i, l) * Math.Sin(rotationXY), Ni(i, l), red, sy, xp, yp)
                ' positionxy writes its result into xp/yp and x1/y1, which are reused here as
                ' segment ends; the axes above are already drawn.
                positionxy(Mi(i + 1, l) * Math.Cos(rotationXY), Mi(i + 1, l) * Math.Sin(rotationXY), Ni(i + 1, l), red, sy, x1, y1)
                g.DrawLine(red1, xp, yp, x1, y1)
                rotationXY = rotationXY - pasRotation
            Next
        Next
        ' Same columns 1 to 21 as the red pass, turned the opposite way, from 0° to +90°.
        For i = 1 To ncycle - 1 'Tracage vertical
            pasRotation = Math.PI / 2 / 20
            rotationXY = 0
            For l = 1 To 21
                positionxy(Mi(i, l) * Math.Cos(rotationXY), Mi(i, l) * Math.Sin(rotationXY), Ni(i, l), red, sy, xp, yp)
                positionxy(Mi(i + 1, l) * Math.Cos(rotationXY), Mi(i + 1, l) * Math.Sin(rotationXY), Ni(i + 1, l), red, sy, x1, y1)
                g.DrawLine(green1, xp, yp, x1, y1)
                rotationXY = rotationXY + pasRotation
            Next
        Next
        ' Columns 22 to 42 are drawn like columns 1 to 21: blue turns from 0° to −90°, gold from
        ' 0° to +90°.
        For i = 1 To ncycle - 1 'Tracage horizontal
            pasRotation = Math.PI / 2 / 20
            rotationXY = 0
            For l = 22 To 42
                positionxy(Mi(i, l) * Math.Cos(rotationXY), Mi(i, l) * Math.Sin(rotationXY), Ni(i, l), red, sy, xp, yp)
                positionxy(Mi(i + 1, l) * Math.Cos(rotationXY), Mi(i + 1, l) * Math.Sin(rotationXY), Ni(i + 1, l), red, sy, x1, y1)
                g.DrawLine(blue1, xp, yp, x1, y1)
                rotationXY = rotationXY - pasRotation
            Next
        Next
        For i = 1 To ncycle - 1 'Tracage horizontal
            pasRotation = Math.PI / 2 / 20
            rotationXY = 0
            For l = 22 To 42
                positionxy(Mi(i, l) * Math.Cos(rotationXY), Mi(i, l) * Math.Sin(rotationXY), Ni(i, l), red, sy, xp, yp)
                positionxy(Mi(i + 1, l) * Math.Cos(rotationXY), Mi(i + 1, l) * Math.Sin(rotationXY), Ni(i + 1, l), red, sy, x1, y1)
                g.DrawLine(gold1, xp, yp, x1, y1)
                rotationXY = rotationXY + pasRotation
            Next
        Next
        ' The pens, the font and the brush are GDI objects created for each repaint and released
        ' here.
        myPen.Dispose() : myPenTHICK.Dispose() : red1.Dispose() : blue1.Dispose() : green1.Dispose() : gold1.Dispose() : noir1.Dispose() : monBrosse.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the pixel-per-unit scales: red for moments across the width, red1 for forces over
    ''' the height. The largest absolute value lands 25 px from each edge. With a 650 px width and a
    ''' maximum |M| of 0.3, red = 600 / 0.6 = 1000. If every value is 0, the Double division gives
    ''' infinity.
    ''' </summary>
    Private Sub Preparation_affichage(ByRef red As Double, ByRef red1 As Double)
        ' The first cell seeds all four extremes, so row 1, column 1 must already be filled.
        Dim min As Double = Mi(1, 1) : Dim max As Double = Mi(1, 1) : Dim mi1 As Double = Ni(1, 1) : Dim max1 As Double = Ni(1, 1)
        Dim nc, l As Integer
        ' The scan covers all 42 columns of every cycle, which matches the columns drawn by
        ' Affichage_rotation.
        For nc = 1 To ncycle 'Déterminer la valeur maxi
            For l = 1 To 42
                If min > Mi(nc, l) Then min = Mi(nc, l)
                If max < Mi(nc, l) Then max = Mi(nc, l)
                If mi1 > Ni(nc, l) Then mi1 = Ni(nc, l)
                If max1 < Ni(nc, l) Then max1 = Ni(nc, l)
            Next
        Next
        red = (PbInter.Width - 50) / (2 * Math.Max(Math.Abs(max), Math.Abs(min)))       'Calcul du coefficient de rénormalisation
        red1 = (PbInter.Height - 50) / (2 * Math.Max(Math.Abs(max1), Math.Abs(mi1)))
    End Sub

    ''' <summary>
    ''' Converts a moment pair (x1, y1) and a force z1 to pixel coordinates about the centre of
    ''' PbInter, with both offsets scaled by zoom.
    ''' </summary>
    Private Sub positionxy(ByVal x1 As Double, ByVal y1 As Double, ByVal z1 As Double, ByVal red As Double, ByVal red1 As Double, ByRef csx As Single, ByRef csy As Single)
        Dim dist As Double : dist = zoom
        'normalisation - projection cavalière
        Dim p As Double
        ' The horizontal offset matches the axis formula in Affichage_rotation.
        p = red * ((y1 * cosa + x1 * sina) * dist)
        csx = p + PbInter.Width / 2
        ' The vertical offset uses only the force, times sin b, so Haut and Bas change the curves
        ' only by stretching or squeezing them along N.
        p = red1 * (-z1 * sinb * dist)
        csy = p + PbInter.Height / 2
    End Sub

    ''' <summary>
    ''' Raises the elevation angle by 2° and recomputes sin b, cos b and the cached products. From
    ''' the starting 90°, one step gives 92°, where sin b ≈ 0.9994.
    ''' </summary>
    Public Sub Haut()
        Iz_angle = Iz_angle + 2
        cosb = Math.Cos(Iz_angle * pi180)
        sinb = Math.Sin(Iz_angle * pi180)
        sinsinba = sinb * sina
        sincosba = sinb * cosa
        cossinba = sina * cosb
        coscosba = cosb * cosa
    End Sub

    ''' <summary>
    ''' Lowers the elevation angle by 2°. The angle is not clamped: below 0° sin b turns negative
    ''' and flips the drawing of N.
    ''' </summary>
    Public Sub Bas()
        Iz_angle = Iz_angle - 2
        cosb = Math.Cos(Iz_angle * pi180)
        sinb = Math.Sin(Iz_angle * pi180)
        sinsinba = sinb * sina
        sincosba = sinb * cosa
        cossinba = sina * cosb
        coscosba = cosb * cosa
    End Sub

    ''' <summary>
    ''' Lowers the plan angle by 2° and recomputes its sine, its cosine and the cached products, so
    ''' the axes and curves turn together.
    ''' </summary>
    Public Sub Droite()
        Ixy_angle = Ixy_angle - 2
        cosa = Math.Cos(Ixy_angle * pi180)
        sina = Math.Sin(Ixy_angle * pi180)
        sinsinba = sinb * sina
        sincosba = sinb * cosa
        cossinba = sina * cosb
        coscosba = cosb * cosa
    End Sub

    ''' <summary>
    ''' Raises the plan angle by 2°. From 0°, one step gives sin a ≈ 0.0349 and cos a ≈ 0.9994, so a
    ''' point's horizontal offset becomes 0.9994·y + 0.0349·x.
    ''' </summary>
    Public Sub Gauche()
        Ixy_angle = Ixy_angle + 2
        cosa = Math.Cos(Ixy_angle * pi180)
        sina = Math.Sin(Ixy_angle * pi180)
        sinsinba = sinb * sina
        sincosba = sinb * cosa
        cossinba = sina * cosb
        coscosba = cosb * cosa
    End Sub
#End Region

End Class
