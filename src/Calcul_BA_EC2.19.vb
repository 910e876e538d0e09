' Estimates the deflection of a rectangular reinforced concrete beam against a span-based limit,
' and separately computes a creep coefficient. Fleche_Nuisible derives uncracked and cracked
' inertias and a cracking moment. It blends cracked and uncracked deflections for three load cases
' and subtracts the share that occurs before the partition moment acts. It then passes every
' intermediate value, with the ByRef note and status arguments, to Ecriture_Ndc_Fleche_Nuisible.
' Fluage validates its inputs and computes φ0 and φ(t,t0). It then calls Lecture_Cfg_Ndc and
' builds an RTF table through the Ndc_* helpers into note_de_calcul.
Option Explicit On

Partial Module Calcul_BA_EC2

    ''' <summary>
    ''' Calculation of harmful deflection EC2
    ''' </summary>
    ''' <param name="Wnuisible">Harmful deflection in [m]</param>
    ''' <param name="LimFl">Limitation of deflection in [m]</param>
    Sub Fleche_Nuisible(ByVal fck As Integer, ByVal fctm As Double, ByVal Ecm As Double, ByVal b As Double, ByVal h As Double, ByVal L As Double, ByVal Choix_typo As Integer, ByVal Mp As Double, ByVal Mc As Double, ByVal Mr As Double, ByVal Mq As Double, ByVal Ψ2 As Double, ByVal n As Double, ByVal As1 As Double, ByVal d As Double, ByVal Ψ As Double, ByVal Ψjour As Integer, ByRef Wnuisible As Double, ByRef LimFl As Double, ByRef note_de_calcul As String, ByRef Editeur As Integer, ByRef msgResult As String, ByRef Verif As Boolean)
        'A-Flèche de la retombée
        Dim Coef_fluage As Integer = 2
        ' RH is only assigned, fixed at 50 %, inside the branch taken when Ψjour is at least 1.
        Dim RH As Integer
        Dim Ev As Double
        Dim Ei As Double = Ecm
        ' The creep coefficient is fixed at 2, so the long-term modulus is a third of Ecm, e.g.
        ' 30000 gives 10000.
        Ev = Ei / (1 + Coef_fluage)
        Dim fcm, fctm_fl, h0, I_homog, I_brut, Icr, M_rare As Double
        Dim M_cloisons As Double = Mp + Mc
        Dim M_qp As Double = Mp + Mc + Mr + Ψ2 * Mq
        M_rare = Mp + Mc + Mr + Mq
        Dim Mcr As Double
        ' Steel counts with (n - 1) because the concrete it displaces is already inside b·h.
        Dim A_homog As Double = b * h + (n - 1) * As1
        Dim yG_n As Double
        Dim yG As Double = (b * h ^ 2 / 2 + (n - 1) * As1 * d) / A_homog
        ' Inertie non fissurée en [m^4]
        I_brut = b * h ^ 3 / 12 + b * h * (h / 2 - yG) ^ 2 + (n - 1) * As1 * (d - yG) ^ 2
        ' Y is the positive root of b/2·Y² + n·As1·Y − n·As1·d = 0; e.g. b=0.2, n=15, As1=0.001,
        ' d=0.45 gives Y ≈ 0.195 m.
        Dim Y As Double
        Dim Coef_a As Double = b / 2
        Dim Coef_b As Double = n * As1
        Dim Coef_c As Double = -n * As1 * d
        Dim Delta As Double = Coef_b ^ 2 - 4 * Coef_a * Coef_c
        Delta = Math.Sqrt(Delta)
        Y = (-Coef_b + Delta) / (2 * Coef_a)
        'inertie fissurée
        Icr = b * Y ^ 3 / 3 + n * As1 * (d - Y) ^ 2
        ' For h below 1 m the factor (1.6 − h) exceeds 1, e.g. h=0.5 gives 1.1·fctm; otherwise
        ' fctm is kept.
        fctm_fl = Math.Max((1.6 - h) * fctm, fctm)
        ' This centroid uses n rather than n − 1, so I_homog and I_brut differ. Mcr divides by the
        ' distance from that centroid to the bottom fibre.
        yG_n = (b * h ^ 2 / 2 + n * As1 * d) / (b * h + n * As1)
        I_homog = b * h ^ 3 / 12 + b * h * (h / 2 - yG_n) ^ 2 + n * As1 * (d - yG_n) ^ 2
        Mcr = fctm_fl * I_homog / (h - yG_n)
        Dim Zeta_t, Zeta_i, Zeta_v, Beta_H As Double
        ' Each deflection is L²/10·M/(E·I). The quasi-permanent moment uses the long-term modulus,
        ' and the remaining (1 − Ψ2)·Mq uses the instantaneous one.
        Dim W_fiss_t As Double = L ^ 2 / 10 * (M_qp / (Ev * Icr) + (1 - Ψ2) * Mq / (Ei * Icr))
        Dim W_nonfiss_t As Double = L ^ 2 / 10 * (M_qp / (Ev * I_brut) + (1 - Ψ2) * Mq / (Ei * I_brut))
        ' Distribution coefficient: zero while uncracked, else 1 − √(Mcr/M); e.g. Mcr=40, M=90
        ' gives 0.333.
        If M_rare > Mcr Then
            Zeta_t = 1 - (Mcr / M_rare) ^ 0.5
        Else
            Zeta_t = 0
        End If
        ' The final deflection interpolates between fully cracked and uncracked values by Zeta_t.
        Dim W_t As Double = W_fiss_t * Zeta_t + W_nonfiss_t * (1 - Zeta_t)
        ' Instantaneous deflection under Mp + Mc only, all with Ei.
        Dim W_fiss_i As Double = L ^ 2 / 10 * (M_cloisons / (Ei * Icr))
        Dim W_nonfiss_i As Double = L ^ 2 / 10 * (M_cloisons / (Ei * I_brut))
        If M_cloisons > Mcr Then
            Zeta_i = 1 - (Mcr / M_cloisons) ^ 0.5
        Else
            Zeta_i = 0
        End If
        Dim W_i As Double = W_fiss_i * Zeta_i + W_nonfiss_i * (1 - Zeta_i)
        ' Mp acts with the long-term modulus and Mc with the instantaneous one.
        Dim W_fiss_v As Double = L ^ 2 / 10 * (Mp / (Ev * Icr) + Mc / (Ei * Icr))
        Dim W_nonfiss_v As Double = L ^ 2 / 10 * (Mp / (Ev * I_brut) + Mc / (Ei * I_brut))
        ' Zeta_v is tested on M_cloisons, the same moment as Zeta_i, so both coefficients are
        ' always equal.
        If M_cloisons > Mcr Then
            Zeta_v = 1 - (Mcr / M_cloisons) ^ 0.5
        Else
            Zeta_v = 0
        End If
        Dim W_v As Double = W_fiss_v * Zeta_v + W_nonfiss_v * (1 - Zeta_v)
        Dim W_avant As Double
        ' When Ψjour is 1 or more, the Ψ argument is replaced by (Ψjour/(βH + Ψjour))^0.3. This
        ' uses h0 = 2Ac/u in mm, RH 50 % and fcm = fck + 8. Below 1, the caller's Ψ is used
        ' unchanged.
        If Not (Ψjour < 1) Then
            h0 = b * h / (b + h)
            h0 *= 1000
            RH = 50
            fcm = fck + 8
            Dim fcm_d As Double = fcm
            ' βH is capped at 1500, scaled by √(35/fcm) above 35 MPa.
            If fcm_d > 35 Then
                Beta_H = 1.5 * (1 + (0.012 * RH) ^ 18) * h0 + 250 * (35 / fcm) ^ 0.5
                If Beta_H > 1500 * (35 / fcm) ^ 0.5 Then Beta_H = 1500 * (35 / fcm) ^ 0.5
            Else
                Beta_H = 1.5 * (1 + (0.012 * RH) ^ 18) * h0 + 250
                If Beta_H > 1500 Then Beta_H = 1500
            End If
            Ψ = (Ψjour / (Beta_H + Ψjour)) ^ 0.3
        End If
        ' Ψ = 0 gives W_i, and Ψ = 1 gives W_v.
        W_avant = W_i + Ψ * (W_v - W_i)
        Wnuisible = W_t - W_avant
        ' Choix_typo 1 increases the result by 4.2 %.
        If Choix_typo = 1 Then Wnuisible = Wnuisible * 1.042
        ' The two limits meet at 7 m, where 7/500 = 0.014; e.g. L=9 gives 0.016 m.
        If L <= 7 Then
            LimFl = L / 500
        Else
            LimFl = 0.014 + (L - 7) / 1000
        End If
        Ecriture_Ndc_Fleche_Nuisible(fck, fctm, Ecm, b, h, L, Choix_typo, Mp, Mc, Mr, Mq, Ψ2, n, As1, d, Ψ, Ψjour, Ev, fctm_fl, yG_n, yG, Y, I_homog, I_brut, Icr, Mcr, Zeta_t, Zeta_i, Zeta_v, W_fiss_t, W_nonfiss_t, W_t, W_fiss_i, W_nonfiss_i, W_i, W_fiss_v, W_nonfiss_v, W_v, W_avant, Wnuisible, LimFl, note_de_calcul, Editeur, msgResult, Verif)
    End Sub

    ''' <summary>
    ''' Coefficient de fluage suivant l'annexe B de NF EN 1992-1-1. Classe_Ciment 0 S, 1 N, 2 R ;
    ''' fcm en MPa ; t0 en jours ; tinf indice de durée (0 à 3 pour 10, 25, 50 et 100 ans) ; RH en % ;
    ''' bw et h en m. Rend φ0 (Phi0) et φ(t∞,t0) (PhiInf).
    ''' </summary>
    Public Sub Fluage(ByVal Classe_Ciment As Integer, ByVal fcm As Double, ByVal t0 As Integer, ByVal tinf As Integer, ByVal RH As Integer, ByVal bw As Double, ByVal h As Double, ByRef Phi0 As Double, ByRef PhiInf As Double, ByRef note_de_calcul As String, ByRef Editeur As Integer, ByRef msgResult As String, ByRef Verif As Boolean)
        Dim Durees() As Integer = {10, 25, 50, 100}
        ' On invalid input nothing is computed: Phi0 and PhiInf keep their incoming values and
        ' Verif is False.
        If Classe_Ciment < 0 Or Classe_Ciment > 2 Or tinf < 0 Or tinf > 3 Or RH <= 0 Or RH > 100 Or t0 <= 0 Or bw <= 0 Or h <= 0 Or fcm <= 0 Then
            MessageBox.Show("Calcul arrêté." & Environment.NewLine & "Données du fluage incorrectement renseignées", "Module calcul coefficient de fluage", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Verif = False
            Exit Sub
        End If
        ' t is in days, e.g. tinf=2 gives 50·365 = 18250.
        Dim t As Double = Durees(tinf) * 365
        ' rayon moyen h0 = 2.Ac/u en mm
        Dim h0 As Double = 2 * bw * h / (2 * (bw + h)) * 1000
        Dim α1 As Double = (35 / fcm) ^ 0.7
        Dim α2 As Double = (35 / fcm) ^ 0.2
        Dim α3 As Double = (35 / fcm) ^ 0.5
        Dim φRH, βH As Double
        If fcm <= 35 Then
            φRH = 1 + (1 - RH / 100) / (0.1 * h0 ^ (1 / 3))
            βH = Math.Min(1.5 * (1 + (0.012 * RH) ^ 18) * h0 + 250, 1500)
        Else
            φRH = (1 + (1 - RH / 100) / (0.1 * h0 ^ (1 / 3)) * α1) * α2
            βH = Math.Min(1.5 * (1 + (0.012 * RH) ^ 18) * h0 + 250 * α3, 1500 * α3)
        End If
        Dim βfcm As Double = 16.8 / Math.Sqrt(fcm)
        ' âge du béton corrigé suivant le type de ciment - Eq(B.9) : α = -1 (S), 0 (N), 1 (R)
        Dim t0_corrige As Double = Math.Max(t0 * (9 / (2 + t0 ^ 1.2) + 1) ^ (Classe_Ciment - 1), 0.5)
        Dim βt0 As Double = 1 / (0.1 + t0_corrige ^ 0.2)
        Phi0 = φRH * βfcm * βt0
        Dim βc As Double = ((t - t0) / (βH + t - t0)) ^ 0.3
        PhiInf = Phi0 * βc

        ' The coefficients are already set when this call runs. If it clears Verif, the caller
        ' still receives Phi0 and PhiInf but no note.
        Lecture_Cfg_Ndc(Editeur, msgResult, Verif)
        If Verif = False Then Exit Sub

        Dim w As New System.IO.StringWriter
        Dim r As New To_Rtf.RtfAnsiTextWriter(w, New System.Drawing.Font(System.Drawing.FontFamily.GenericSerif, 12, System.Drawing.FontStyle.Regular))
        Ndc_Entete(r, "Coefficient de fluage - Annexe B")
        Ndc_Chapitre(r, "1 - Rappel des hypothèses", _
                     "Béton : fcm = " + fcm.ToString + " MPa - ciment de classe " + {"S", "N", "R"}(Classe_Ciment) + ".", _
                     "Section : bw = " + (bw * 100).ToString("#0.0") + " cm - h = " + (h * 100).ToString("#0.0") + " cm.", _
                     "Humidité relative RH = " + RH.ToString + " % - âge au chargement t0 = " + t0.ToString + " jours - durée t = " + Durees(tinf).ToString + " ans.")
        Ndc_Chapitre(r, "2 - Résultats")
        r.WriteStartGroup()
        Ndc_Ligne_Tableau(r, "Variables", "Unité", "Valeur", "Observations")
        Ndc_Ligne_Tableau(r, "h0", "mm", h0.ToString("#0.0"), "rayon moyen 2.Ac/u")
        ' The α row appears only when fcm exceeds 35, the branch that actually uses α1 to α3.
        If fcm > 35 Then Ndc_Ligne_Tableau(r, "α1 / α2 / α3", "", α1.ToString("#0.000") + " / " + α2.ToString("#0.000") + " / " + α3.ToString("#0.000"), "influence de la résistance du béton - Eq(B.8c)")
        Ndc_Ligne_Tableau(r, "φRH", "", φRH.ToString("#0.000"), "influence de l'humidité relative - Eq(B.3)")
        Ndc_Ligne_Tableau(r, "β(fcm)", "", βfcm.ToString("#0.000"), "influence de la résistance du béton - Eq(B.4)")
        ' The t0 row shows the cement-corrected age, not the input t0.
        Ndc_Ligne_Tableau(r, "t0", "jours", t0_corrige.ToString("#0.00"), "âge corrigé suivant le type de ciment - Eq(B.9)")
        Ndc_Ligne_Tableau(r, "β(t0)", "", βt0.ToString("#0.000"), "influence de l'âge au chargement - Eq(B.5)")
        Ndc_Ligne_Tableau(r, "φ0", "", Phi0.ToString("#0.000"), "coefficient de fluage conventionnel - Eq(B.2)")
        Ndc_Ligne_Tableau(r, "βH", "", βH.ToString("#0.0"), "Eq(B.8)")
        Ndc_Ligne_Tableau(r, "βc(t,t0)", "", βc.ToString("#0.000"), "développement du fluage - Eq(B.7)")
        Ndc_Ligne_Tableau(r, "φ(t,t0)", "", PhiInf.ToString("#0.000"), "coefficient de fluage à " + Durees(tinf).ToString + " ans - Eq(B.1)")
        r.WriteEndGroup()
        ' The RTF text collected in w goes to Ndc_Ecriture under the title "Fluage", together with
        ' note_de_calcul.
        Ndc_Ecriture(r, w, "Fluage", note_de_calcul, msgResult)
    End Sub

End Module
