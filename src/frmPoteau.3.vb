' Reads and checks the column design form. Lecture collects section, materials, reinforcement
' layers, buckling data, loads, creep and method choices from the controls into ByRef arguments,
' converting lengths to metres and forces to MN. Each text field passes through gestionderreur,
' which flags bad input on EP1. A failure only clears the shared Verif flag, so the caller has to
' set Verif True before calling and test it afterwards. Grid cells go through Lecture_Cellule and
' Gestion_CelluleDbl, and Verification_coherence checks the section dimensions separately.
' frmPoteau_Load fills the unit combo boxes whose item order the conversion helpers depend on, and
' the other handlers show, hide or clear the inputs that Lecture reads only under conditions.
Imports To_Rtf
Partial Public Class frmPoteau
    Inherits System.Windows.Forms.Form


#Region "GESTION DES DONNEES"

    ''' <summary>
    ''' Every output is ByRef and is written only when its control is actually read. Anything
    ''' skipped (unchecked options, the unused buckling model, the other load type) keeps the value
    ''' the caller passed in. Verif is only ever set to False here.
    ''' </summary>
    Private Sub Lecture(ByRef Coffrage As Integer, ByRef b As Double, ByRef h As Double, ByRef ImperAN As Boolean, ByRef Isole As Boolean, ByRef fyk As Integer, ByRef classe As Integer, ByRef dHA() As Double, ByRef nbha() As Integer, ByRef ØHA() As Double, ByRef fck As Integer, ByRef fcm As Integer, ByRef Ecm As Integer, ByRef εc1 As Double, ByRef εcu1 As Double, ByRef εc3 As Double, ByRef εcu3 As Double, ByRef L As Double, ByRef Kx As Double, ByRef Ky As Double, ByRef I1g As Double, ByRef L1g As Double, ByRef µ1g As Double, ByRef I1d As Double, ByRef L1d As Double, ByRef µ1d As Double, ByRef I1b As Double, ByRef L1b As Double, ByRef I2g As Double, ByRef L2g As Double, ByRef µ2g As Double, ByRef I2d As Double, ByRef L2d As Double, ByRef µ2d As Double, ByRef I2h As Double, ByRef L2h As Double, ByRef Contrevente As Boolean, ByRef Nu As Double, ByRef Mu1x As Double, ByRef Mu2x As Double, ByRef Nsqp As Double, ByRef Msqp1x As Double, ByRef Msqp2x As Double, ByRef C0x As Double, ByRef Mg As Double, ByRef Ng As Double, ByRef Mq As Double, ByRef Nq As Double, ByRef PPpoteau As Boolean, ByRef typeEffort As Integer, ByRef PhiImpose As Boolean, ByRef φinf As Double, ByRef Classe_Ciment As Integer, ByRef t0 As Integer, ByRef tinf As Integer, ByRef RH As Integer, ByRef General As Boolean, ByRef GeneralFluage As Boolean, ByRef ΔN As Double, ByRef Rigidite As Boolean, ByRef Courbure As Boolean, ByRef Verif As Boolean)
        Dim k As Integer, Nlit As Integer, dHAreg As Double = Nothing, dHAm As Double = Nothing, NHAm As Double = Nothing
        Dim Msg As String = String.Empty

        ' If none of the three shape buttons is checked, Coffrage keeps the caller's value and the
        ' Select below may read no dimension at all.
        If RbtnCarre.Checked = True Then Coffrage = 1
        If RbtnRectangulaire.Checked = True Then Coffrage = 2
        If RbtnCirculaire.Checked = True Then Coffrage = 3
        Select Case Coffrage
            Case 1, 3
                If gestionderreur(Txtbw) = True Then
                    b = Txtbw.Text
                    ' gestionlongueur rescales b to metres using the unit chosen in CbLin1, so 30
                    ' typed in cm becomes 0.30.
                    gestionlongueur(CbLin1, b)
                Else
                    Verif = False
                End If
                ' Square and circular sections have a single dimension (side or diameter), so h
                ' mirrors b; this copy runs even when b failed validation.
                h = b
            Case 2
                If gestionderreur(Txtbw) = True Then
                    b = Txtbw.Text
                    gestionlongueur(CbLin1, b)
                Else
                    Verif = False
                End If

                If gestionderreur(Txth) = True Then
                    h = Txth.Text
                    gestionlongueur(Cblin2, h)
                Else
                    Verif = False
                End If

        End Select

        If ChkbImperAN.Checked = True Then ImperAN = True Else ImperAN = False
        If RbtnPotIsole.Checked = True Then Isole = True Else Isole = False

        ' The index order matches tabbeton in frmPoteau_Load (index 3 is C25/30). With no
        ' selection (-1), no case matches and fck, fcm, Ecm and the four strains keep their
        ' incoming values.
        Select Case CbBeton.SelectedIndex
            Case 0
                'C12/15
                fck = 12
                fcm = 20
                Ecm = 27000
                εc1 = 0.0018
                εcu1 = 0.0035
                εc3 = 0.00175
                εcu3 = 0.0035
            Case 1
                'C16/20
                fck = 16
                fcm = 24
                Ecm = 29000
                εc1 = 0.0019
                εcu1 = 0.0035
                εc3 = 0.00175
                εcu3 = 0.0035
            Case 2
                'C20/25
                fck = 20
                fcm = 28
                Ecm = 30000
                εc1 = 0.002
                εcu1 = 0.0035
                εc3 = 0.00175
                εcu3 = 0.0035
            Case 3
                'C25/30
                fck = 25
                fcm = 33
                Ecm = 31000
                εc1 = 0.0021
                εcu1 = 0.0035
                εc3 = 0.00175
                εcu3 = 0.0035
            Case 4
                'C30/37
                fck = 30
                fcm = 38
                Ecm = 33000
                εc1 = 0.0022
                εcu1 = 0.0035
                εc3 = 0.00175
                εcu3 = 0.0035
            Case 5
                'C35/45
                fck = 35
                fcm = 43
                Ecm = 34000
                εc1 = 0.00225
                εcu1 = 0.0035
                εc3 = 0.00175
                εcu3 = 0.0035
            Case 6
                'C40/50
                fck = 40
                fcm = 48
                Ecm = 35000
                εc1 = 0.0023
                εcu1 = 0.0035
                εc3 = 0.00175
                εcu3 = 0.0035
            Case 7
                'C45/55
                fck = 45
                fcm = 53
                Ecm = 36000
                εc1 = 0.0024
                εcu1 = 0.0035
                εc3 = 0.00175
                εcu3 = 0.0035
            Case 8
                'C50/60
                fck = 50
                fcm = 58
                Ecm = 37000
                εc1 = 0.00245
                εcu1 = 0.0035
                εc3 = 0.00175
                εcu3 = 0.0035
            Case 9
                'C55/67
                fck = 55
                fcm = 63
                Ecm = 38000
                εc1 = 0.0025
                εcu1 = 0.0032
                εc3 = 0.0018
                εcu3 = 0.0031
            Case 10
                'C60/75
                fck = 60
                fcm = 68
                Ecm = 39000
                εc1 = 0.0026
                εcu1 = 0.003
                εc3 = 0.0019
                εcu3 = 0.0029
            Case 11
                'C70/85
                fck = 70
                fcm = 78
                Ecm = 41000
                εc1 = 0.0027
                εcu1 = 0.0028
                εc3 = 0.002
                εcu3 = 0.0027
            Case 12
                'C80/95
                fck = 80
                fcm = 88
                Ecm = 42000
                εc1 = 0.0028
                εcu1 = 0.0028
                εc3 = 0.0022
                εcu3 = 0.0026
            Case 13
                'C90/105
                fck = 90
                fcm = 98
                Ecm = 44000
                εc1 = 0.0028
                εcu1 = 0.0028
                εc3 = 0.0023
                εcu3 = 0.0026
        End Select

        ' The index order matches tabacier in frmPoteau_Load. classe takes 1, 2 or 3 for the
        ' trailing letter A, B or C of the grade name.
        Select Case CbAcier.SelectedIndex
            Case 0
                'B500A
                fyk = 500
                classe = 1
            Case 1
                'B500B
                fyk = 500
                classe = 2
            Case 2
                'B540B
                fyk = 540
                classe = 2
            Case 3
                'B540C
                fyk = 540
                classe = 3
        End Select

        If gestionderreur(TxtNbLit) = True Then
            ' Nlit sizes the layer arrays below. If the box fails validation, Nlit stays 0 and
            ' only index 0 exists.
            Nlit = TxtNbLit.Text
        Else
            Verif = False
        End If


        '------------------------------------------------------------
        'GESTION DES LITS D'ARMATURES
        ReDim dHA(Nlit), nbha(Nlit), ØHA(Nlit)
        ' ReDim(Nlit) gives Nlit+1 slots, indices 0 to Nlit, so the layer position typed in column
        ' 0 must lie in that range. The loop stops at Rows.Count - 2, so the grid's last row is
        ' not read.
        For i = 0 To DgvHA.Rows.Count - 2
            'Récupération de la position X du lit
            For j = 0 To 3
                With Me.DgvHA

                    ' Columns are read in the order 0 to 3 because column 0 supplies the layer
                    ' index k that columns 1 to 3 write into.
                    Select Case j
                        Case 0    'POSITION DU LIT
                            Lecture_Cellule(j, i, dHAm, Verif)
                            ' Assigning the Double to an Integer rounds it, so 2.4 selects layer
                            ' 2.
                            k = dHAm
                        Case 1
                            Lecture_Cellule(j, i, dHAreg, Verif)
                            ' Column 1 is taken as centimetres and stored in metres: 35 becomes
                            ' 0.35.
                            dHA(k) = dHAreg / 100
                        Case 2
                            Lecture_Cellule(j, i, NHAm, Verif)
                            nbha(k) = NHAm
                        Case 3
                            ' Bar labels map to diameters in metres, e.g. "HA 12" to 0.012. Any
                            ' other text leaves ØHA(k) at the 0 it got from the ReDim.
                            Select Case CStr(.Item(j, i).Value)
                                Case "HA 8"
                                    ØHA(k) = 0.008
                                Case "HA 10"
                                    ØHA(k) = 0.01
                                Case "HA 12"
                                    ØHA(k) = 0.012
                                Case "HA 14"
                                    ØHA(k) = 0.014
                                Case "HA 16"
                                    ØHA(k) = 0.016
                                Case "HA 20"
                                    ØHA(k) = 0.02
                                Case "HA 25"
                                    ØHA(k) = 0.025
                                Case "HA 32"
                                    ØHA(k) = 0.032
                                Case "HA 40"
                                    ØHA(k) = 0.04
                            End Select
                    End Select
                End With
            Next
        Next


        ' L uses CbLin5, which frmPoteau_Load sets to metres by default, so it is usually stored
        ' as typed.
        If gestionderreur(txtL) = True Then
            L = txtL.Text
            gestionlongueur(CbLin5, L)
        Else
            Verif = False
        End If

        ' Both coefficient boxes empty selects the model built from the adjoining members, where
        ' each member's inputs are read only when its check box is ticked. Filling either box
        ' switches to the Else branch, and there both boxes must then validate.
        If TxtKflx.Text = "" And TxtKfly.Text = "" Then
            If ChkbPotsup.Checked Then
                If gestionderreur(TxtI2h) = True Then
                    I2h = TxtI2h.Text
                Else
                    Verif = False
                End If

                If gestionderreur(TxtL2h) = True Then
                    L2h = TxtL2h.Text
                Else
                    Verif = False
                End If
            End If

            If ChkbPoutGsup.Checked Then
                If gestionderreur(TxtI2g) = True Then
                    I2g = TxtI2g.Text
                Else
                    Verif = False
                End If

                If gestionderreur(TxtL2g) = True Then
                    L2g = TxtL2g.Text
                Else
                    Verif = False
                End If

                If gestionderreur(Txtmu2g) = True Then
                    µ2g = Txtmu2g.Text
                Else
                    Verif = False
                End If
            End If

            If ChkbPoutDsup.Checked Then
                If gestionderreur(TxtI2d) = True Then
                    I2d = TxtI2d.Text
                Else
                    Verif = False
                End If

                If gestionderreur(TxtL2d) = True Then
                    L2d = TxtL2d.Text
                Else
                    Verif = False
                End If

                If gestionderreur(Txtmu2d) = True Then
                    µ2d = Txtmu2d.Text
                Else
                    Verif = False
                End If
            End If

            If ChkbPotinf.Checked Then
                If gestionderreur(TxtI1b) = True Then
                    I1b = TxtI1b.Text
                Else
                    Verif = False
                End If

                If gestionderreur(TxtL1b) = True Then
                    L1b = TxtL1b.Text
                Else
                    Verif = False
                End If
            End If


            If ChkbPoutGinf.Checked Then
                If gestionderreur(TxtI1g) = True Then
                    I1g = TxtI1g.Text
                Else
                    Verif = False
                End If

                If gestionderreur(TxtL1g) = True Then
                    L1g = TxtL1g.Text
                Else
                    Verif = False
                End If

                If gestionderreur(Txtmu1g) = True Then
                    µ1g = Txtmu1g.Text
                Else
                    Verif = False
                End If
            End If

            If ChkbPoutDinf.Checked Then
                If gestionderreur(TxtI1d) = True Then
                    I1d = TxtI1d.Text
                Else
                    Verif = False
                End If

                If gestionderreur(TxtL1d) = True Then
                    L1d = TxtL1d.Text
                Else
                    Verif = False
                End If

                If gestionderreur(Txtmu1d) = True Then
                    µ1d = Txtmu1d.Text
                Else
                    Verif = False
                End If
            End If

            ' Contrevente is written only in this branch; when coefficients are given it keeps the
            ' caller's value.
            If RbtnContrevente.Checked Then Contrevente = True Else Contrevente = False


        Else ' MODELE FERME 
            ' Kx and Ky are taken exactly as typed, with no unit conversion.
            If gestionderreur(TxtKflx) = True Then
                Kx = TxtKflx.Text
            Else
                Verif = False
            End If

            If gestionderreur(TxtKfly) = True Then
                Ky = TxtKfly.Text
            Else
                Verif = False
            End If
        End If

        ' TxtNu takes priority: a non-empty TxtNu selects typeEffort 1 even if the G/Q boxes are
        ' filled. Only an empty TxtNu together with a filled txtNg gives typeEffort 2.
        ' frmPoteau_Load puts "0" in TxtNu, so the first path is the default.
        If (TxtNu.Text = "" OrElse TxtNu.Text = String.Empty) And (txtNg.Text = "" OrElse txtNg.Text = String.Empty) Then
            Msg = "Aucun effort n'a été renseigné !!!"
            MessageBox.Show(Msg, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Verif = False
        ElseIf TxtNu.Text <> String.Empty Then
            typeEffort = 1
            If gestionderreur(TxtNu) = True Then
                Nu = TxtNu.Text
                ' gestionEffort turns the value into MN, or MN.m for the moment boxes, according
                ' to its unit box. For example, 250 kN becomes 0.25.
                gestionEffort(CbEffNu1, Nu)
            Else
                Verif = False
            End If


            If gestionderreur(TxtMu1x) = True Then
                Mu1x = TxtMu1x.Text
                gestionEffort(CbEffMu1x, Mu1x)
            Else
                Verif = False
            End If


            If gestionderreur(TxtMu2x) = True Then
                Mu2x = TxtMu2x.Text
                gestionEffort(CbEffMu2x, Mu2x)
            Else
                Verif = False
            End If


            If gestionderreur(TxtNs) = True Then
                Nsqp = TxtNs.Text
                gestionEffort(CbEffNs1, Nsqp)
            Else
                Verif = False
            End If


            If gestionderreur(TxtMs1x) = True Then
                Msqp1x = TxtMs1x.Text
                gestionEffort(CbEffMs1x, Msqp1x)
            Else
                Verif = False
            End If


            If gestionderreur(TxtMs2x) = True Then
                Msqp2x = TxtMs2x.Text
                gestionEffort(CbEffMs2x, Msqp2x)
            Else
                Verif = False
            End If


            ' C0x depends on the moment-shape button. If none is checked, it keeps the caller's
            ' value.
            If RbtnMxConstant.Checked Then C0x = 8
            If RbtnMxParabolique.Checked Then C0x = 9.6
            If RbtnMxTriangSym.Checked Then C0x = 12
        Else
            ' In the second path the permanent and variable parts are read separately, each
            ' converted by its own unit box. PPpoteau is written only on this path.
            typeEffort = 2
            If gestionderreur(txtMg) = True Then
                Mg = txtMg.Text
                gestionEffort(CbEffMg, Mg)
            Else
                Verif = False
            End If

            If gestionderreur(txtNg) = True Then
                Ng = txtNg.Text
                gestionEffort(CbEffNg, Ng)
            Else
                Verif = False
            End If

            If gestionderreur(txtMq) = True Then
                Mq = txtMq.Text
                gestionEffort(CbEffMq, Mq)
            Else
                Verif = False
            End If

            If gestionderreur(txtNq) = True Then
                Nq = txtNq.Text
                gestionEffort(CbEffNq, Nq)
            Else
                Verif = False
            End If

            If ChkbPPpoteau.Checked Then PPpoteau = True Else PPpoteau = False


        End If


        ' A given creep coefficient replaces the inputs it would be derived from. Otherwise RH and
        ' t0 are read, while tinf and Classe_Ciment are stored as combo indices rather than as
        ' values.
        If RbtnPhiImpose.Checked Then
            PhiImpose = True
            If gestionderreur(TxtPhiInf) = True Then
                φinf = TxtPhiInf.Text
            Else
                Verif = False
            End If

        Else
            PhiImpose = False
            If gestionderreur(txtRH) = True Then
                RH = txtRH.Text
            Else
                Verif = False
            End If

            If gestionderreur(txtT0) = True Then
                t0 = txtT0.Text
            Else
                Verif = False
            End If

            tinf = CbTinf.SelectedIndex
            Classe_Ciment = CbClasse.SelectedIndex
        End If

        ' General, GeneralFluage and ΔN are written only when the general method is ticked;
        ' otherwise they keep their incoming values.
        If ChkbMethodeGeneral.Checked Then
            General = True
            If ChkbFluageMethodeGenerale.Checked Then
                GeneralFluage = True
            Else
                GeneralFluage = False
            End If

            ' ΔN is typed as a percentage, so 5 is stored as 0.05.
            If gestionderreur(TxtDeltaN) = True Then
                ΔN = TxtDeltaN.Text / 100
            Else
                Verif = False
            End If

        End If


        ' Rigidite and Courbure are only ever set True here, so an unticked box does not clear a
        ' True passed in by the caller.
        If ChkbMethodeRigidite.Checked Then Rigidite = True
        If chkbMethodeCourbure.Checked Then Courbure = True
    End Sub

    ''' <summary>
    ''' k is the column and j the row, in the order DataGridView.Item expects. A cell that parses
    ''' under the current culture goes straight into X. Otherwise the text is normalised and
    ''' retried, with a row error shown if it still fails. If the cell value is Nothing,
    ''' Value.ToString throws and the Catch only sets the row error: X stays at 0 from the failed
    ''' TryParse, and Verif is unchanged.
    ''' </summary>
    Private Sub Lecture_Cellule(ByVal k As Integer, ByVal j As Integer, ByRef X As Double, ByRef Verif As Boolean)
        Dim texte_cellule As String

        'ON VÉRIIFE BIEN QUE LA SAISIE EST SOUS FORME NUMÉRIQUE
        With Me.DgvHA
            If Double.TryParse(Convert.ToString(.Item(k, j).Value), X) = False Then 'pas un nombre
                Try
                    texte_cellule = .Item(k, j).Value.ToString
                    Gestion_CelluleDbl(texte_cellule, Verif)
                    If Verif = False Then
                        DgvHA.Rows.Item(j).ErrorText = "La valeur n'est pas numérique"
                    Else
                        ' texte_cellule now holds the normalised text, so the minus sign has been removed
                        ' and "." replaced by ",".
                        X = texte_cellule
                    End If

                Catch ex As Exception
                    DgvHA.Rows.Item(j).ErrorText = "La valeur doit être numérique et positive !"
                End Try
            Else
                X = .Item(k, j).Value
            End If
        End With
    End Sub

    ''' <summary>
    ''' texte is ByRef, so the caller receives the normalised text. Verif is only set to False, never
    ''' back to True.
    ''' </summary>
    Private Sub Gestion_CelluleDbl(ByRef texte As String, ByRef Verif As Boolean)
        Dim test As Double, compteur As Integer = 0

        ' For example, " 1.5 " becomes "1,5" and "-2" becomes "2". The result is then parsed with
        ' the current culture, so the comma form parses only where the comma is the decimal
        ' separator.
        texte = LCase(texte)          'on met tout en minuscule
        texte = Trim(texte)           'on retire les espaces en début et fin de chaine de caractère
        texte = Replace(texte, ".", ",")
        texte = Replace(texte, "-", "")

        If Double.TryParse(texte, test) = False Then 'pas un nombre
            Verif = False
        End If
    End Sub

    ''' <summary>
    ''' The size limits are in metres, so b and h must already have been converted by Lecture.
    ''' Square and circular sections need b of at least 0.15; rectangles need both sides of at least
    ''' 0.15, with neither side more than four times the other. For example, b = 0.20 and h = 0.90
    ''' fails because 0.20 &lt; 0.90/4 = 0.225. Messages accumulate and are shown together in one
    ''' box.
    ''' </summary>
    Private Sub Verification_coherence(ByVal Coffrage As Integer, ByVal b As Double, ByVal h As Double, ByRef Verif As Boolean)
        Dim message As String = String.Empty
        Select Case Coffrage
            Case 1
                If b < 0.15 Then
                    message = message & Environment.NewLine & "b < 15 cm, les règles concernant le calcul des poteaux ne s'appliquent pas. "
                    Verif = False
                End If
            Case 2
                If b < 0.15 Or h < 0.15 Then
                    message = message & Environment.NewLine & "une côte < 15 cm, les règles concernant le calcul des poteaux ne s'appliquent pas. "
                    Verif = False
                End If
                If b < h / 4 Or h < b / 4 Then
                    message = message & Environment.NewLine & "bw>4.h et bw<h/4, les règles concernant le calcul des poteaux ne s'appliquent pas. "
                    Verif = False
                End If
                If b > 4 * h Then
                    message = message & Environment.NewLine & "bw>4.h et bw<h/4, les règles concernant le calcul des poteaux ne s'appliquent pas. "
                    Verif = False
                End If

            Case 3
                If b < 0.15 Then
                    message = message & Environment.NewLine & "Ø < 15 cm, les règles concernant le calcul des poteaux ne s'appliquent pas. "
                    Verif = False
                End If
        End Select

        If Verif = False Then MessageBox.Show(message, "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    ''' <summary>
    ''' Returns True only when the box text converts with CDbl, and then clears that box's EP1
    ''' error; an empty box gets a "not filled" error instead. Text that CDbl cannot convert raises
    ''' an exception, and the Catch shows its message on EP1 and returns False.
    ''' </summary>
    Private Function gestionderreur(ByVal e As System.Windows.Forms.TextBox) As Boolean
        Try
            'il faut vérifier que le champ n'est pas vide
            If e.Text = "" Then
                'la case est vide
                EP1.SetError(e, "le champ n'a pas été renseigné!!")
                gestionderreur = False
            Else
                'il faut vérifier que c'est un nombre
                If IsNumeric(CDbl(e.Text)) = False Then
                    'la case ne contient pas de valeur numérique ... message d'erreur en conséquence
                    EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
                    gestionderreur = False
                Else
                    'la case ne créer pas d'erreur
                    EP1.SetError(e, "")
                    gestionderreur = True
                End If

            End If


        Catch ex As Exception
            EP1.SetError(e, ex.Message)
            gestionderreur = False
        End Try

    End Function

    ''' <summary>
    ''' The case numbers follow tablongueur in frmPoteau_Load (m, cm, mm) and bring the value to
    ''' metres, so 250 mm becomes 0.25. With no selection, the value is left as typed.
    ''' </summary>
    Private Sub gestionlongueur(ByVal e As System.Windows.Forms.ComboBox, ByRef Var1 As Double)
        Select Case e.SelectedIndex
            Case 0 'on ne change rien (m)
            Case 1 'on impose  cm alors la valeur DOIT être convertie
                Var1 = Var1 / 100
            Case 2 'on impose mm  alors la valeur DOIT être convertie en m
                Var1 = Var1 / 1000
        End Select

    End Sub

    ''' <summary>
    ''' The case numbers follow tabefforts and tabmoment in frmPoteau_Load, and the result is in MN,
    ''' or MN.m for moments. A tonne counts as 9.81 kN, so 10 t gives 10 × 9.81 × 1000 / 1000000 =
    ''' 0.0981. For kilograms, 1000 kg gives 0.00981.
    ''' </summary>
    Private Sub gestionEffort(ByVal e As System.Windows.Forms.ComboBox, ByRef Var1 As Double)
        Select Case e.SelectedIndex
            Case 0 'on impose KN
                Var1 = Var1 / 1000
            Case 1 ' on impose MN -> INTOUCHABLE = UNITE DE TRAVAIL
            Case 2 'on impose TONNE
                Var1 = Var1 * 9.81 * 1000 / 1000000.0#
            Case 3 'on impose KG
                Var1 = Var1 * 9.81 / 1000000.0#
        End Select

    End Sub


#End Region

#Region "FORMULAIRE"

    ''' <summary>
    ''' Items are added in the order that the Case numbers of Lecture, gestionlongueur and
    ''' gestionEffort expect. Setting Text to one of the items selects it, which sets the
    ''' SelectedIndex those methods read.
    ''' </summary>
    Private Sub frmPoteau_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Effacement_Variables()
        BtnEdit.Visible = False

        'PARTIE SAISIE DES CARACTERISTIQUES DES MATERIAUX
        'GESTION DES NIVEAUX DE BETON
        Dim tabbeton() As String = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67",
                                   "C60/75", "C70/85", "C80/95", "C90/105"}, i As Integer
        CbBeton.Items.Clear()
        For i = 0 To UBound(tabbeton)
            CbBeton.Items.Add(tabbeton(i))
        Next i
        CbBeton.Text = CbBeton.Items.Item(3).ToString 'on impose par défault le C25/30

        'GESTION DES NIVEAUX D'ACIER
        CbAcier.Items.Clear()
        Dim tabacier() As String = {"B500A", "B500B", "B540B", "B540C"}
        For i = 0 To UBound(tabacier)
            CbAcier.Items.Add(tabacier(i))
        Next i
        CbAcier.Text = CbAcier.Items.Item(1).ToString 'on impose par défault le B500B


        RbtnContrevente.Checked = True

        'GESTION DES LONGUEUR
        Dim tablongueur() As String = {"m", "cm", "mm"}

        CbLin1.Items.Clear()
        Cblin2.Items.Clear()
        CbLin5.Items.Clear()
        For i = 0 To UBound(tablongueur)
            CbLin1.Items.Add(tablongueur(i))
            Cblin2.Items.Add(tablongueur(i))
            CbLin5.Items.Add(tablongueur(i))
        Next i
        ' Section dimensions default to cm and the column length to m; Lecture converts both to
        ' metres.
        CbLin1.Text = CbLin1.Items.Item(1).ToString 'on impose par défault le CM
        Cblin2.Text = Cblin2.Items.Item(1).ToString 'on impose par défault le CM
        CbLin5.Text = CbLin5.Items.Item(0).ToString 'on impose par défault le mètre

        'GESTION DES EFFORTS 
        Dim tabefforts() As String = {"KN", "MN", "Tonne", "Kg"}
        Dim tabmoment() As String = {"KN.m", "MN.m", "Tonne.m", "Kg.m"}

        For i = 0 To UBound(tabefforts)
            CbEffNu1.Items.Add(tabefforts(i))
            CbEffNs1.Items.Add(tabefforts(i))
            CbEffNg.Items.Add(tabefforts(i))
            CbEffNq.Items.Add(tabefforts(i))
        Next i
        CbEffNu1.Text = CbEffNu1.Items.Item(0).ToString
        CbEffNs1.Text = CbEffNs1.Items.Item(0).ToString
        CbEffNg.Text = CbEffNg.Items.Item(0).ToString
        CbEffNq.Text = CbEffNq.Items.Item(0).ToString

        For i = 0 To UBound(tabmoment)
            CbEffMu1x.Items.Add(tabmoment(i))
            CbEffMu2x.Items.Add(tabmoment(i))
            CbEffMs1x.Items.Add(tabmoment(i))
            CbEffMs2x.Items.Add(tabmoment(i))
            CbEffMg.Items.Add(tabmoment(i))
            CbEffMq.Items.Add(tabmoment(i))
        Next i
        CbEffMu1x.Text = CbEffMu1x.Items.Item(0).ToString
        CbEffMu2x.Text = CbEffMu2x.Items.Item(0).ToString
        CbEffMs1x.Text = CbEffMs1x.Items.Item(0).ToString
        CbEffMs2x.Text = CbEffMs2x.Items.Item(0).ToString
        CbEffMg.Text = CbEffMg.Items.Item(0).ToString
        CbEffMq.Text = CbEffMq.Items.Item(0).ToString

        ' These zeros make Lecture take the typeEffort 1 path until TxtNu is emptied.
        TxtNu.Text = "0"
        TxtMu1x.Text = "0"
        TxtMu2x.Text = "0"

        TxtNs.Text = "0"
        TxtMs1x.Text = "0"
        TxtMs2x.Text = "0"

        RbtnMxConstant.Checked = True
        ChkbMethodeGeneral.Checked = True
        chkbMethodeCourbure.Checked = False
        ChkbMethodeRigidite.Checked = False
    End Sub

    ''' <summary>
    ''' FichierAide is assigned before the help window is shown: 1 for the concrete button here, 2
    ''' for the steel button.
    ''' </summary>
    Private Sub BtnHlpbeton_Click(sender As Object, e As EventArgs) Handles BtnHlpbeton.Click
        Dim fenetre As New frmAide
        'enregistre le fichier à afficher
        FichierAide = 1
        fenetre.Show()
    End Sub

    Private Sub BtnHlpAcier_Click(sender As Object, e As EventArgs) Handles BtnHlpAcier.Click
        Dim fenetre As New frmAide
        'enregistre le fichier à afficher
        FichierAide = 2
        fenetre.Show()
    End Sub

    Private Sub frmPoteau_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form shows frmMenu again through its default instance.
        frmMenu.Visible = True
    End Sub

    ''' <summary>
    ''' Square and circular sections read only b, which Lecture copies into h, so the height input
    ''' is hidden for them.
    ''' </summary>
    Private Sub RbtnCarre_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnCarre.CheckedChanged
        If RbtnCarre.Checked Then
            LblH.Visible = False
            Txth.Visible = False
            Cblin2.Visible = False
        End If
    End Sub

    Private Sub RbtnRectangulaire_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnRectangulaire.CheckedChanged
        If RbtnRectangulaire.Checked Then
            LblH.Visible = True
            Txth.Visible = True
            Cblin2.Visible = True
        End If
    End Sub

    Private Sub RbtnCirculaire_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnCirculaire.CheckedChanged
        If RbtnCirculaire.Checked Then
            LblH.Visible = False
            Txth.Visible = False
            Cblin2.Visible = False
        End If
    End Sub

    Private Sub BtnSectionAcier_Click(sender As Object, e As EventArgs) Handles BtnSectionAcier.Click

        Dim fenetre As New frmSectionAcier
        fenetre.Show()
    End Sub

    ''' <summary>
    ''' Unticking the box clears and disables the member's fields. Lecture reads them only while the
    ''' box is ticked, so the cleared text is never validated.
    ''' </summary>
    Private Sub ChkbPotsup_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbPotsup.CheckedChanged
        ' SI L'EVALUATION EST FAITE PAR MODELE SEMI FERME
        If ChkbPotsup.Checked = True Then
            TxtI2h.Enabled = True
            TxtL2h.Enabled = True
        Else
            TxtI2h.Text = ""
            TxtL2h.Text = ""
            TxtI2h.Enabled = False
            TxtL2h.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same pattern as ChkbPotsup_CheckedChanged, extended to Txtmu2g, which Lecture reads into
    ''' µ2g.
    ''' </summary>
    Private Sub ChkbPoutGsup_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbPoutGsup.CheckedChanged
        ' SI L'EVALUATION EST FAITE PAR MODELE SEMI FERME
        If ChkbPoutGsup.Checked = True Then
            TxtI2g.Enabled = True
            TxtL2g.Enabled = True
            Txtmu2g.Enabled = True
        Else
            TxtI2g.Text = ""
            TxtL2g.Text = ""
            Txtmu2g.Text = ""
            TxtI2g.Enabled = False
            TxtL2g.Enabled = False
            Txtmu2g.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as ChkbPotsup_CheckedChanged, extended to Txtmu2d, which Lecture reads into
    ''' µ2d.
    ''' </summary>
    Private Sub ChkbPoutDsup_CheckedChanged(sender As Object, e As EventArgs) Handles ChkbPoutDsup.CheckedChanged
        ' SI L'EVALUATION EST FAITE PAR MODELE SEMI FERME

        If ChkbPoutDsup.Checked = True Then
            TxtI2d.Enabled = True
            TxtL2d.Enabled = True
            Txtmu2d.Enabled = True

        Else
            TxtI2d.Text = ""
            TxtL2d.Text = ""
            Txtmu2d.Text = ""
            TxtI2d.Enabled = False
            TxtL2d.Enabled = False
            Txtmu2d.Enabled = False

        End If
    End Sub

#End Region

End Class
