Imports System.Math

Partial Module Calcul_BA_EC2

    ''' <summary>
    ''' Computes the anchorage length Lbd of a bent bar and the straight length Bl still needed past
    ''' the bend. When Bl exceeds 5 φbarre, it also checks the mandrel diameter. It then hands every
    ''' intermediate value to Ecriture_Ndc_Ancrage_Courbe for the report. Verif is cleared here only
    ''' when no listed mandrel diameter fits; otherwise Verif is passed to the writer.
    ''' </summary>
    Public Sub Ancrage_Courbe(ByVal fck As Integer, ByVal fctk As Double, ByVal Choix_Acier As Integer, ByVal Mode_Ancrage As Integer, ByVal φbarre As Double, ByVal a As Double, ByVal C1 As Double, ByVal nbarre As Integer, ByVal σcm As Double, ByVal Angle As Integer, ByVal DM As Double, ByVal LA As Double, ByVal Choix_Effort As Integer, ByVal ELU As Integer, ByVal Fed As Double, ByVal Choix_adherence As Integer, ByRef Lbd As Double, ByRef note_de_calcul As String, ByRef Editeur As Integer, ByRef msgResult As String, ByRef Verif As Boolean)
        Dim β As Double
        Dim rayon_p As Double
        Dim d As Double
        Dim e As Double
        Dim g As Double
        Dim φM As Double
        Dim fbd As Double
        Dim fcd As Double
        Dim Fus As Double
        Dim P As Double
        Dim Bl As Double
        Dim γc As Double
        Dim lb As Double
        Dim α1 As Double
        Dim α2 As Double
        Dim α3 As Double
        Dim α4 As Double
        Dim α5 As Double
        Dim α235 As Double
        Dim η_1 As Double
        Dim η_2 As Double
        Dim σsd As Double
        Dim Lbd_min As Double
        Dim limite_φM_fonction_de_a_et_C1 As Double
        Dim limite_φM_fonction_de_Fus As Double
        Dim Effet_traction_transversale As Double = 0
        Dim effet_béton_σcm As Double = 0
        ' Candidate mandrel diameters in metres, in ascending order. The search below takes the
        ' first entry strictly above the limit, so reordering would change the diameter chosen.
        Dim φ_M_depend_espace_barre() As Double = {0.016, 0.02, 0.025, 0.03, 0.032, 0.04, 0.05, 0.063, 0.07, 0.08, 0.1, 0.125, 0.15, 0.16, 0.2, 0.25, 0.3, 0.32, 0.4, 0.5, 0.63, 0.8}

        ' Any Choix_adherence other than 1 or 2 leaves η_1 at 0, which makes fbd 0.
        Select Case Choix_adherence
            Case 1 'bonne adherence
                η_1 = 1
            Case 2 'Adh. sup.30cm des arr.
                η_1 = 0.7
        End Select
        ' Bars over 32 mm reduce η_2 linearly, e.g. φbarre 0.04 gives (132 - 40) / 100 = 0.92.
        If φbarre > 0.032 Then η_2 = (132 - (φbarre * 1000)) / 100 Else η_2 = 1
        ' fctk is ByVal, so the capped value is used in fbd and printed in the report, but the
        ' caller keeps its own value.
        If fctk > 3.1 Then fctk = 3.1

        Select Case ELU
            Case 1 'selon fondamentales
                γc = 1.5
                ' fcd is needed only for the mandrel limits further down; Ancrage_Droit does not
                ' compute it.
                fcd = fck / γc
            Case 2 'selon accidentelles
                γc = 1.2
                fcd = fck / γc
        End Select

        ' Caps fcd as if fck were 55 MPa, e.g. fck 60 with γc 1.5 gives 40, which is lowered to
        ' 36.67.
        If fcd > 55 / γc Then fcd = 55 / γc

        ' Example: η_1 = 1, η_2 = 1, fctk = 2.7, γc = 1.5 give fbd = 4.05.
        fbd = 2.25 * η_1 * η_2 * fctk / γc

        σsd = Fed / (nbarre * PI * (φbarre ^ 2) / 4)
        ' Example: φbarre 0.02 and σsd 400 with fbd 4.05 give lb = 0.005 * 98.77 = 0.494.
        lb = (φbarre / 4) * (σsd / fbd)

        ' For any Choix_Acier other than 2, DM is used exactly as given.
        If Choix_Acier = 2 Then
            Select Case Mode_Ancrage
                Case 1 'cintre
                    ' DM is ByVal, so the raised minimum reaches only the checks below and the
                    ' report, not the caller.
                    If DM < 5 * φbarre Then DM = 5 * φbarre
                Case 2 'pt a pt
                    If DM < 5 * φbarre Then DM = 5 * φbarre
                ' Example: φbarre 0.01 raises any DM below 0.2 to 0.2.
                Case 3 'compresseur
                    If DM < 20 * φbarre Then DM = 20 * φbarre
            End Select

        End If

        ' g is the smaller of half the bar spacing and the side cover, e.g. a 0.1 and C1 0.03 give
        ' g 0.03.
        g = a / 2
        If C1 < g Then g = C1

        ' Example: φbarre 0.012 with g 0.04 exceeds 0.036, so α1 is 0.7.
        If g > 3 * φbarre Then
            α1 = 0.7
        Else
            α1 = 1
        End If
        ' Compression cancels the α1 reduction.
        If Choix_Effort = 2 Then α1 = 1

        α2 = 1 - 0.15 * (g - 3 * φbarre) / φbarre
        ' Here the excess cover is measured from 3 φbarre, not from φbarre as in Ancrage_Droit.
        ' Example: g 0.03, φbarre 0.01 gives 1 - 0.15 × 0 = 1.
        If α2 < 0.7 Then α2 = 0.7
        If α2 > 1 Then α2 = 1
        If Choix_Effort = 2 Then α2 = 1

        α3 = 1

        ' Both branches set 1, so α4 never reduces Lbd for a bent bar.
        If Choix_Acier = 2 Then
            α4 = 1
        Else
            α4 = 1
        End If

        α5 = 1 - 0.04 * σcm
        ' Example: σcm 5 gives 0.8, σcm 10 is clamped to 0.7, and a negative σcm is clamped to 1.
        If α5 < 0.7 Then α5 = 0.7
        If α5 > 1 Then α5 = 1
        α235 = α2 * α3 * α5
        ' The product is floored at 0.7 after each factor has been clamped separately.
        If α235 < 0.7 Then α235 = 0.7

        ' α3 and α4 are 1, so only α1, α2 and α5 can shorten lb, and the product is never below
        ' 0.7 × α1 × lb.
        Lbd = α1 * α235 * α4 * lb

        ' A Choix_Effort other than 1 or 2 leaves Lbd_min at 0 until the 0.1 floor below.
        Select Case Choix_Effort
            Case 1
                ' Example: lb 0.494 and φbarre 0.02 give Max(0.148, 0.2) = 0.2.
                Lbd_min = Max(0.3 * lb, 10 * φbarre)
            Case 2
                Lbd_min = Max(0.6 * lb, 10 * φbarre)
        End Select

        ' Every minimum is at least 0.1 m, whatever the bar size.
        If Lbd_min < 0.1 Then Lbd_min = 0.1

        If Lbd < Lbd_min Then Lbd = Lbd_min
        ' Truncates to three decimals, e.g. 0.4938 becomes 0.493.
        Lbd = Truncate(Lbd * 1000) / 1000


        β = Angle * PI / 180
        ' rayon_p is the bend radius to the bar axis, and Fus is the arc length along it. Example:
        ' Angle 90, DM 0.08, φbarre 0.01 give rayon_p 0.045 and Fus 1.5708 × 0.045 = 0.0707.
        rayon_p = (DM + φbarre) / 2
        Fus = β * rayon_p
        ' P is the straight run before the bend. Example: LA 0.3 with the values above gives 0.3 -
        ' 0.04 - 0.01 = 0.25.
        P = LA - DM / 2 - φbarre

        ' When the straight run plus the arc already covers Lbd, no extra length or mandrel check
        ' is needed.
        If Fus + P > Lbd Then
            Bl = 0
        Else
            Bl = Lbd - Fus - P
            ' Rounds up to the next 0.01, e.g. 0.123 becomes 0.13; an exact 0.12 also becomes
            ' 0.13.
            Bl = Truncate(Bl * 100 + 1) / 100
            ' The mandrel diameter is checked only when the remaining straight length exceeds 5
            ' φbarre.
            If Bl > 5 * φbarre Then
                ' Force taken by bond along P for one bar; with lengths in m and fbd in MPa, it is
                ' in MN like Fed.
                Effet_traction_transversale = P * PI * φbarre * fbd
                ' Force per bar left at the bend. If bond along P exceeds Fed/nbarre, this is
                ' negative, both limits are negative and the DM test cannot trigger.
                effet_béton_σcm = (Fed - Effet_traction_transversale * nbarre) / nbarre

                d = a / 2
                e = C1 + φbarre / 2

                ' MN divided by MPa gives m², and multiplying by 1/m gives a diameter in m
                ' comparable with DM.
                limite_φM_fonction_de_a_et_C1 = (1 / d + 1 / (2 * φbarre)) * (effet_béton_σcm / fcd)
                limite_φM_fonction_de_Fus = (1 / e + 1 / (2 * φbarre)) * (effet_béton_σcm / fcd)
                ' When DM already meets both limits, φM stays 0 and no table entry is chosen.
                If DM < Max(limite_φM_fonction_de_a_et_C1, limite_φM_fonction_de_Fus) Then
                    ' φM starts at 10, above every table entry, so if it is still 10 no listed
                    ' diameter exceeds the larger limit.
                    Dim compteur As Integer = 0
                    φM = 10
                    Do
                        ' Example: a larger limit of 0.045 stops at 0.05, the first entry above
                        ' it.
                        If Max(limite_φM_fonction_de_a_et_C1, limite_φM_fonction_de_Fus) < φ_M_depend_espace_barre(compteur) Then
                            φM = φ_M_depend_espace_barre(compteur)
                            Exit Do
                        End If
                        compteur += 1
                    Loop While compteur <= UBound(φ_M_depend_espace_barre)
                    If φM = 10 Then
                        ' The message box blocks until dismissed; Lbd has already been set for the
                        ' caller.
                        MessageBox.Show("Pb sur diamètre mandrin", "Module calcul ancrage courbe", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Verif = False
                        ' Leaves before the report is written.
                        Exit Sub
                    End If

                End If
            End If

        End If

        ' d, e and φM stay 0 when the mandrel check was skipped.
        Ecriture_Ndc_Ancrage_Courbe(fck, γc, fctk, Choix_Acier, Mode_Ancrage, nbarre, σcm, φbarre, C1, Angle, DM, LA, a, Choix_adherence, ELU, Choix_Effort, Fed, η_1, η_2, fbd, σsd, lb, α1, α2, α3, α4, α5, Lbd_min, Lbd, Bl, Fus, P, Effet_traction_transversale, effet_béton_σcm, fcd, d, e, limite_φM_fonction_de_a_et_C1, limite_φM_fonction_de_Fus, φM, note_de_calcul, Editeur, msgResult, Verif)

    End Sub

    ''' <summary>
    ''' Longueur d'ancrage droit Lbd (m) suivant NF EN 1992-1-1 §8.4.4. Longueurs en m, Fed en MN,
    ''' contraintes en MPa ; Choix_Acier 1 HA, 2 TS ; Mode_Ancrage 1 standard, 2 barre transversale soudée ;
    ''' Choix_Effort 1 traction, 2 compression ; ELU 1 durable, 2 accidentelle ; Choix_adherence 1 bonne, 2 mauvaise.
    ''' </summary>
    Public Sub Ancrage_Droit(ByVal fck As Integer, ByVal fctk As Double, ByVal Choix_Acier As Integer, ByVal Mode_Ancrage As Integer, ByVal φbarre As Double, ByVal a As Double, ByVal C As Double, ByVal C1 As Double, ByVal nbarre As Integer, ByVal σcm As Double, ByVal Choix_Effort As Integer, ByVal ELU As Integer, ByVal Fed As Double, ByVal Choix_adherence As Integer, ByRef Lbd As Double, ByRef note_de_calcul As String, ByRef Editeur As Integer, ByRef msgResult As String, ByRef Verif As Boolean)
        ' Unlike Ancrage_Courbe, this method builds and saves its own report.
        Dim γc, η_1, η_2, fbd, σsd, lb, cd, Lbd_min As Double
        Dim α1, α2, α3, α4, α5, α235 As Double

        Select Case Choix_adherence
            Case 1 'bonne adherence
                η_1 = 1
            Case 2 'Adh. sup.30cm des arr.
                η_1 = 0.7
        End Select
        ' Example: φbarre 0.04 gives η_2 = 0.92.
        If φbarre > 0.032 Then η_2 = (132 - (φbarre * 1000)) / 100 Else η_2 = 1
        If fctk > 3.1 Then fctk = 3.1

        Select Case ELU
            Case 1 'selon fondamentales
                γc = 1.5
            Case 2 'selon accidentelles
                γc = 1.2
        End Select

        ' Example: η_1 0.7, η_2 1, fctk 2.7, γc 1.5 give fbd = 2.835.
        fbd = 2.25 * η_1 * η_2 * fctk / γc
        σsd = Fed / (nbarre * PI * (φbarre ^ 2) / 4)
        ' lb is in metres because φbarre is in metres and σsd/fbd has no unit.
        lb = (φbarre / 4) * (σsd / fbd)

        'coefficients du tableau 8.2 pour une barre droite
        cd = Min(a / 2, Min(C1, C))
        α1 = 1
        α2 = 1 - 0.15 * (cd - φbarre) / φbarre
        ' Example: a 0.1, C1 0.03, C 0.025 give cd 0.025. With φbarre 0.012, α2 = 1 - 0.15 × 0.013
        ' / 0.012 = 0.8375.
        If α2 < 0.7 Then α2 = 0.7
        If α2 > 1 Then α2 = 1
        α3 = 1
        ' Only this mode reduces Lbd through α4.
        If Mode_Ancrage = 2 Then α4 = 0.7 Else α4 = 1
        α5 = 1 - 0.04 * σcm
        If α5 < 0.7 Then α5 = 0.7
        If α5 > 1 Then α5 = 1
        ' For compression, only α4 is left to reduce lb.
        If Choix_Effort = 2 Then
            α2 = 1
            α5 = 1
        End If
        α235 = α2 * α3 * α5
        ' Floors the product after each factor has been clamped separately.
        If α235 < 0.7 Then α235 = 0.7

        Lbd = α1 * α235 * α4 * lb

        Select Case Choix_Effort
            Case 1
                Lbd_min = Max(0.3 * lb, 10 * φbarre)
            Case 2
                Lbd_min = Max(0.6 * lb, 10 * φbarre)
        End Select
        ' Every minimum is at least 0.1 m.
        If Lbd_min < 0.1 Then Lbd_min = 0.1

        If Lbd < Lbd_min Then Lbd = Lbd_min
        ' Truncates to three decimals, so Lbd is never rounded up.
        Lbd = Truncate(Lbd * 1000) / 1000

        ' Lbd is already set, so a failed configuration read still returns the length but writes
        ' no report.
        Lecture_Cfg_Ndc(Editeur, msgResult, Verif)
        If Verif = False Then Exit Sub

        Dim w As New System.IO.StringWriter
        ' The RTF writer sends its output into w, which Ndc_Ecriture receives together with the
        ' writer.
        Dim r As New To_Rtf.RtfAnsiTextWriter(w, New System.Drawing.Font(System.Drawing.FontFamily.GenericSerif, 12, System.Drawing.FontStyle.Regular))
        Ndc_Entete(r, "Dimensionnement ancrage droit")
        ' Lengths are multiplied by 1000 to print millimetres, and Fed is multiplied by 1000 to
        ' print kilonewtons from meganewtons.
        Ndc_Chapitre(r, "1 - Rappel des hypothèses", _
                     "Béton : fck = " + fck.ToString + " MPa - γc = " + γc.ToString + " - fctk05 = " + fctk.ToString + " MPa (borné à 3,1 MPa).", _
                     "Acier : " + If(Choix_Acier = 2, "treillis soudé", "barres HA") + " - " + nbarre.ToString + " barres Ø = " + (φbarre * 1000).ToString("#0.0") + " mm - ancrage " + _
                     If(Mode_Ancrage = 2, "avec barre transversale soudée.", "droit standard."), _
                     "Coffrage : enrobage latéral C1 = " + (C1 * 1000).ToString("#0") + " mm - enrobage vertical C = " + (C * 1000).ToString("#0") + " mm - espacement a = " + (a * 1000).ToString("#0") + " mm.", _
                     "Adhérence " + If(Choix_adherence = 2, "mauvaise", "bonne") + " - situation " + If(ELU = 2, "accidentelle", "durable") + " - effort de " + If(Choix_Effort = 2, "compression", "traction") + _
                     " Fed = " + (Fed * 1000).ToString("#0.00") + " kN - σcm = " + σcm.ToString + " MPa.")
        Ndc_Chapitre(r, "2 - Résultats")
        ' The group wraps the shared anchorage table together with the extra cd row, so the two
        ' print as one table.
        r.WriteStartGroup()
        Ndc_Tableau_Ancrage(r, η_1, η_2, fbd, σsd, lb, α1, α2, α3, α4, α5, Lbd_min, Lbd)
        Ndc_Ligne_Tableau(r, "cd", "mm", (cd * 1000).ToString("#0.0"), "enrobage à prendre en compte - figure 8.3")
        r.WriteEndGroup()
        ' "AncrageDroit" identifies this note to Ndc_Ecriture, which fills note_de_calcul and
        ' msgResult.
        Ndc_Ecriture(r, w, "AncrageDroit", note_de_calcul, msgResult)
    End Sub

End Module
