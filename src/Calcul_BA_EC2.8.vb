Partial Module Calcul_BA_EC2

    ''' <summary>
    ''' Calcul des poteaux rectangulaires, carrés ou circulaires
    ''' </summary>
    Public Sub Verif_Poteau(ByVal fck As Integer, ByVal fcm As Integer, ByVal Ecm As Integer, ByVal εc1 As Double,
                            ByVal εcu1 As Double, ByVal εc3 As Double, ByVal εcu3 As Double, ByVal fyk As Integer,
                            ByVal Classe As Integer, ByVal Coffrage As Integer, ByVal bw As Double, ByVal h As Double,
                            ByVal ImperAN As Boolean, ByVal Isole As Boolean, ByVal dHA() As Double, ByVal nbHA() As Integer,
                            ByVal ØHA() As Double, ByVal Lx As Double, ByVal Ly As Double, ByVal Kflx As Double, ByVal Kfly As Double,
                            ByVal I1g As Double, ByVal L1g As Double, ByVal µ1g As Double, ByVal I1d As Double, ByVal L1d As Double,
                            ByVal µ1d As Double, ByVal I1b As Double, ByVal L1b As Double, ByVal I2g As Double, ByVal L2g As Double,
                            ByVal µ2g As Double, ByVal I2d As Double, ByVal L2d As Double, ByVal µ2d As Double, ByVal I2h As Double,
                            ByVal L2h As Double, ByVal Contrevente As Boolean, ByVal Nu As Double, ByVal Mu1x As Double,
                            ByVal Mu2x As Double, ByVal Nsqp As Double, ByVal Msqp1x As Double, ByVal Msqp2x As Double,
                            ByVal C0x As Double, ByVal Mg As Double, ByVal Ng As Double, ByVal Mq As Double, ByVal Nq As Double,
                            ByVal PPpoteau As Boolean, ByVal TypeEffort As Integer, ByVal PhiImpose As Boolean, ByVal φinf As Double,
                            ByVal Classe_Ciment As Integer, ByVal t0 As Integer, ByVal tinf As Integer, ByVal RH As Integer,
                            ByVal General As Boolean, ByVal GeneralFluage As Boolean, ByVal ΔN As Double, ByVal Rigidite As Boolean,
                            ByVal Courbure As Boolean, ByRef note_de_calcul As String, ByRef Editeur As Integer,
                            ByRef msgResult As String, ByRef Section_Verifie As Boolean, ByRef Section_Superieure As Boolean)

        Dim Drapeau_Aucun As Boolean = True
        Dim Titre As String = String.Empty
        Dim Resultat As String = String.Empty
        Dim γc As Double
        Dim γs As Double
        Dim alpha As Double
        Dim d2 As Double
        Dim Aminglob As Double
        Dim Amaxglob As Double
        Dim Astot As Double
        ' This is sized to nbHA so that indices 1 to UBound match the bar groups.
        Dim rbHA() As Double = New Double(UBound(nbHA)) {}
        Dim ØT_EC As Double
        Dim St_maxEC As Double
        Dim fcd As Double
        Dim fyd As Double
        Dim εud As Double
        Dim h_0inf As Double
        Dim k1 As Double
        Dim k2 As Double
        Dim i2h_sec As Double
        Dim i2bw As Double
        Dim e0 As Double
        Dim ei As Double
        Dim M0Ed As Double
        Dim Med_Retenu As Double
        Dim Med_General As Double
        Dim M0Eqp As Double
        Dim Med_Rigidite As Double
        Dim Med_Courbure As Double
        Dim A As Double
        Dim B As Double
        Dim C As Double
        Dim rm As Double
        Dim n As Double
        Dim RMu_Nu_interaction(,) As Double
        Dim Mu_Nu_interaction(,) As Double
        Dim λinf As Double
        Dim λsup As Double
        Dim λlim As Double
        Dim αm As Double
        Dim αh As Double
        Dim θi As Double
        Dim θ0 As Double
        Dim φef As Double
        Dim ω As Double
        Dim J As Integer
        Dim IJ As Integer
        Dim sw As New System.IO.StringWriter()
        ' The report accumulates in sw and is only written to disk at the end of the routine.
        Dim rtf As New To_Rtf.RtfAnsiTextWriter(sw, New Font(FontFamily.GenericSerif, 12.0F, FontStyle.Regular))

        ' γc, γs, εud and d2 are not assigned before use in this routine, so they are expected
        ' from this call.
        Poteau_Ecriture_Entree_Donnees(fck, fyk, Classe, dHA, nbHA, ØHA, Coffrage, h, bw, Lx, Ly, TypeEffort, Nu, Mu1x, Mu2x,
                                       Nsqp, Msqp1x, Msqp2x, C0x, γc, γs, εud, d2, Editeur, msgResult, rtf, Drapeau_Aucun)
        If Not Drapeau_Aucun Then Exit Sub
        If fck > 50 Then
            ' For example, fck = 70 gives alpha = 0.9.
            alpha = 1.0# - (fck - 50) / 200.0#
        Else
            alpha = 1.0#
        End If
        fcd = alpha * fck / γc
        fyd = fyk / γs

        Dim result As String
        Dim εSup As Double
        Dim εinf As Double
        Dim υu As Double
        Dim uu As Double
        Dim v As Double
        Dim Mtmp As Double

        'Dans un premier temps, calcul des armatures réglementaires 
        Select Case Coffrage
            Case 1 'section rectangulaire
                ' The rectangular case uses h² as the concrete area, so the section is taken as h
                ' × h. For example, h = 0.3 gives 0.002 × 0.09 = 1.8e-4 m², and Nu = 1 MN with fyd
                ' = 434.8 MPa gives 2.3e-4 m², which governs.
                Aminglob = Math.Max(0.1 * Nu / fyd, 0.002 * h ^ 2)
                Amaxglob = 0.04 * h ^ 2
            Case 2 'Section en "T" ou en "I"
                'Les calculs sont réalisés en supposant une section rectangulaire bw x h
                Aminglob = Math.Max(0.1 * Nu / fyd, 0.002 * bw * h)
                Amaxglob = 0.04 * bw * h
            Case 3 'Section circulaire
                Dim Assup As Double = Math.PI * h ^ 2 / 4
                Aminglob = Math.Max(0.1 * Nu / fyd, 0.002 * Assup)
                Amaxglob = 0.04 * Assup
        End Select

        Astot = 0.0#
        ' Bar groups are indexed from 1, so index 0 of rbHA is never filled.
        For i As Integer = 1 To UBound(nbHA)
            rbHA(i) = nbHA(i) * Math.PI * ØHA(i) ^ 2 / 4
            Astot += rbHA(i)
        Next i

        ' The steel area is clamped to the regulatory range, and Titre records which bound was
        ' applied for the report.
        If Astot > Amaxglob Then
            Astot = Amaxglob
            Titre = "Astot modifié et calé sur As Max"
        ElseIf Astot < Aminglob Then
            Astot = Aminglob
            Titre = "Astot modifié et calé sur As min"
        End If

        'Diamètre des armatures transversales
        ØT_EC = Math.Max(ØHA(1) / 4, 0.006)
        If ØT_EC > 0.0064 Then
            Dim Esp() As Double = {0.006, 0.008, 0.01, 0.012, 0.014, 0.016, 0.02, 0.025}
            For jj As Integer = 6 To 0 Step -1
                If ØT_EC > Esp(jj) Then
                    ØT_EC = Esp(jj + 1)
                    Exit For
                End If
            Next jj
        Else
            ØT_EC = 0.006
        End If

        'Espacement maxi des armatures transversales selon §9.5.3 de l'EC2
        St_maxEC = Math.Min(bw, h)
        St_maxEC = Math.Min(St_maxEC, 0.4)
        St_maxEC = Math.Min(St_maxEC, ØHA(1) * 20.0)

        'Calcul de l'élancement λ = L0 / i
        'Longueur efficace ( 5.14  §  5.8.3.2 )
        If Kflx < 0.01 Then 'On calcule Kfl
            Calcul_Kfl(I1g, L1g, µ1g, I1d, L1d, µ1d, I1b, L1b, I2g, L2g, µ2g, I2d, L2d, µ2d, I2h, L2h, Contrevente,
                       bw, h, Lx, k1, k2, Kflx)
            h_0inf = Lx * Kflx
        Else
            h_0inf = Kflx * Lx
        End If
        'clcl de l'élancement ( / à bw)
        i2h_sec = Math.Sqrt(bw * h ^ 3 / 12 / (bw * h))
        'Clclt de l'élancement ( / à h)
        i2bw = Math.Sqrt(h * bw ^ 3 / 12 / (bw * h))
        'élancement aves i = rayon de giration
        λinf = h_0inf / i2h_sec
        λsup = h_0inf / i2bw

        'Imperfections géométriques
        αm = 1.0
        αh = 2.0 / Math.Sqrt(Lx)
        If αh < 0.67 Then αh = 0.6667
        If αh > 1.0 Then αh = 1.0
        θ0 = 0.005
        θi = θ0 * αh * αm
        ' For example, l0 = 4 m and θi = 0.005 give ei = 0.01 m. With ImperAN set, 0.02 m is the
        ' floor.
        ei = θi * h_0inf / 2.0
        If ImperAN Then
            If ei < 0.02 Then
                e0 = 0.02
            Else
                e0 = ei
            End If
        Else
            e0 = ei
        End If
        M0Ed = Mu1x + e0 * Nu
        M0Eqp = Msqp1x + e0 * Nsqp

        'Coefficient de fluage
        If Not PhiImpose Then
            Dim H0 As Double = 0.0
            Dim Code_Fluage As Integer = 0
            ' When PhiImpose is set, φinf is used as passed in. Resultat is cleared afterwards so
            ' the creep text is not carried forward.
            Fluage(Classe_Ciment, fcm, t0, tinf, RH, bw, h, H0, φinf, Resultat, Code_Fluage, Resultat, Drapeau_Aucun)
        End If
        Resultat = String.Empty

        φef = φinf * M0Eqp / M0Ed
        A = 1.0 / (1.0 + 0.2 * φef)
        ω = Astot * fyd / (bw * h * fcd)
        B = Math.Sqrt(1.0 + 2.0 * ω)
        ' rm is fixed at 1, so C is always 0.7 here.
        rm = 1.0
        C = 1.7 - rm
        n = Nu / (bw * h * fcd)
        'Elancement limite λlim = 20.A.B.C / √n
        λlim = 20.0 * A * B * C / Math.Sqrt(n)

        Tableau_verif_meca_poteau(Aminglob, Amaxglob, Astot, Titre, ØT_EC, St_maxEC, k1, k2, Contrevente, Kflx, h_0inf,
                                  i2h_sec, λinf, αm, αh, θ0, θi, ei, e0, ImperAN, M0Ed, PhiImpose, φinf, φef, A, B, C, n,
                                  λlim, rtf)

        ' Second-order effects are skipped only when both slendernesses are below the limit.
        If λsup < λlim And λinf < λlim Then
            rtf.WriteStartGroup()
            rtf.NewParagraph()
            rtf.FontSize = 12
            rtf.FontSize = 10
            rtf.WriteString("L'élancement est inférieur à l'élancement limite, les effets du second ordre ne sont pas prendre en considération.")
            rtf.NewLine()
            rtf.NewLine()
            rtf.WriteString("La section sera vérifiée en flexion composée suivant les conditions du §6.1 de l'EN1992-1-1. L'écart géométrique doit être modifiée suivant ")
            rtf.WriteString("les considérations du §6.1(4).")
            rtf.NewLine()
            rtf.NewLine()
            rtf.WriteEndGroup()
            Med_Retenu = M0Ed : Titre = "théorie du premier ordre (M0Ed, §6.1(4))"
        Else
            ' Kept when no method below gives a single smallest, bounded moment.
            Med_Retenu = Double.PositiveInfinity : Titre = "méthode cochée : moment non borné ou non calculé"

            If General = True Then
                rtf.WriteStartGroup()
                rtf.NewParagraph()
                rtf.FontSize = 12
                rtf.FontSize = 10
                rtf.Underline = True
                rtf.Bold = True
                rtf.WriteString("2 - 2  Suivant méthode générale - Article 5.8.6 de l'EN1992-1-1")
                rtf.Underline = False
                rtf.Bold = False
                rtf.NewLine()
                rtf.WriteEndGroup()

                Dim φinf1 As Double
                Dim R_1() As Double
                Dim eig() As Double
                Dim NPoint As Integer

                If GeneralFluage = True Then
                    φinf1 = φef
                Else
                    φinf1 = 0.0
                End If
                Dim etot(2) As Double

                Select Case Coffrage
                    Case 1 'section rectangulaire
                        Poteau_Methode_Generale_Rectangulaire(bw, bw, fyd, εud, d2, dHA, rbHA, εc1,
                                                   εcu1, fcd, Ecm, φinf1, Nu, M0Ed, Isole, ΔN, h_0inf, Med_General,
                                                   rtf, NPoint, R_1, etot, eig, Section_Verifie,
                                                   Section_Superieure)

                    Case 2 'Section en "T" ou en "I"
                        'Les calculs sont réalisés en supposant une section rectangulaire bw x h
                        Poteau_Methode_Generale_Rectangulaire(bw, h, fyd, εud, d2, dHA, rbHA, εc1,
                                                   εcu1, fcd, Ecm, φinf1, Nu, M0Ed, Isole, ΔN, h_0inf, Med_General,
                                                   rtf, NPoint, R_1, etot, eig, Section_Verifie,
                                                   Section_Superieure)

                    Case 3 'Section circulaire
                        ' No general method for a circular section: it is not run.
                        Med_General = 100
                End Select

                ' The curvature file and plot are produced when the section passes or when a
                ' larger section is flagged.
                If Section_Verifie = True OrElse (Section_Verifie = False And Section_Superieure = True) Then
                    ' The file goes to the current working directory, not to the report folder.
                    Dim path As String = System.IO.Directory.GetCurrentDirectory.ToString & "\Courbures.txt"
                    Ecriture_fichier_Courbure(path, h_0inf, NPoint, R_1, etot, eig)
                    ' A drawing failure is only reported, and the note is still written without
                    ' the image.
                    Try
                        Dim matPlotCourbures As Image = My.Resources.Test530_330
                        Dim plotter As Graphics = Graphics.FromImage(matPlotCourbures)
                        affichage_Courbure(plotter, NPoint, R_1, etot, eig, h_0inf, 2, 0, 0)

                        plotter.Dispose()
                        rtf.WriteStartGroup()
                        rtf.InsertImage(matPlotCourbures)
                        rtf.WriteEndGroup()
                    Catch ex As Exception
                        Titre = "Le logiciel n'a pas pu charger l'affichage de la courbe excentricité/courbure" &
                            Environment.NewLine & "Erreur: " & ex.Message & Environment.NewLine &
                            ex.StackTrace & Environment.NewLine &
                            "Note de calcul sans image"
                        MessageBox.Show(Titre, "Affichage de la note de calcul", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try

                End If

            Else
                ' 100 MN·m is used as a large value so that a method not run is never the smallest
                ' in the selection below.
                Med_General = 100

            End If

            '''''Méthode rigidité nominale §5.8.7.2 (1) 
            If Rigidite = True Then

                ' The smaller of the two slendernesses is passed.
                Methode_Rigidite_Nominale(bw, h, dHA, nbHA, ØHA, Math.Min(λinf, λsup), fck, fcd, Ecm,
                                          φef, Nu, M0Ed, C0x, Isole, h_0inf, Med_Rigidite, rtf)

            Else
                Med_Rigidite = 100

            End If

            '''''Méthode Courbure nominale §5.8.8.1 (1)
            If Courbure = True Then

                Methode_Courbure_Nominale(bw, h, Math.Min(λinf, λsup), φef, fck, fcd, dHA, nbHA, ØHA, fyd, h_0inf,
                                          Nu, M0Ed, Med_Courbure, rtf)

            Else
                Med_Courbure = 100

            End If

        End If

        'Vérification de la section à partir de son diagramme d'interaction
        rtf.WriteStartGroup()
        rtf.NewParagraph()
        rtf.FontSize = 12
        rtf.Underline = True
        rtf.Bold = True
        'Titre du paragraphe
        rtf.WriteString("3 - Vérification de la section du poteau en flexion composée par le diagramme d'Interaction")
        rtf.Underline = False
        rtf.Bold = False
        rtf.NewLine()
        rtf.NewLine()
        rtf.FontSize = 10
        rtf.WriteString("La vérification est réalisée suivant son diagramme d'interaction (voir ci-dessous).")
        rtf.NewLine()
        rtf.WriteString("Pour rappel, les valeurs des variables sollicitantes sont:")
        rtf.NewLine()
        rtf.WriteString(" ● Effort normal : " & Nu.ToString("#0.000") & " MN.")
        rtf.NewLine()
        ' The retained moment is the smallest of the methods run. Comparisons are strict, so with
        ' two equal minima (no method run, or none giving a bounded moment) no branch applies and
        ' the unbounded moment set above is kept. A short column runs none of them and keeps M0Ed.
        If Med_General < Med_Rigidite And Med_General < Med_Courbure Then
            Med_Retenu = Med_General
            Titre = "Méthode générale"
        ElseIf Med_Rigidite < Med_General And Med_Rigidite < Med_Courbure Then
            Med_Retenu = Med_Rigidite
            Titre = "Méthode Rigidité Nominale"
        ElseIf Med_Courbure < Med_Rigidite And Med_Courbure < Med_General Then
            Med_Retenu = Med_Courbure
            Titre = "Méthode Courbure Nominale"
        End If
        rtf.WriteString(" ● Moment : " & Med_Retenu.ToString("#0.000") & " MN.m" & "  établi suivant la " & Titre)
        rtf.NewLine()

        rtf.NewLine()

        'Le calcul des moments se fait de bas en haut, c'est pour cela que l'on s'occupe de εcu3 en premier (c'est le plus
        'petit des deux valeurs).
        εSup = 0.0002
        εinf = 0.0002
        υu = εcu3
        Mtmp = εc3

        'Application du 5.7.1 (2) : La résistance de la section à l'état limite ultime est déterminée à
        'partir de son diagramme d'interaction.
        'Combien faut-il faire de point de calcul ?
        uu = 0.0
        ' IJ counts the interaction points before the arrays are sized. There is one step of
        ' 0.0002 up to εcu3, one per 0.0002 over 0.9·d2, and one back down to εc3. With εcu3 =
        ' 0.0035, the first loop runs about 18 times.
        IJ = 1
        Do
            IJ = IJ + 1
            uu = uu + εSup
        Loop While uu < υu
        ' This overwrites the d2 from the input routine, but only for Classe 1 to 3. It comes
        ' after the general method, which used the earlier value, so here it only affects the
        ' point count.
        Select Case Classe
            Case 1
                d2 = 0.025
            Case 2
                d2 = 0.05
            Case 3
                d2 = 0.075
        End Select
        v = 0.9 * d2
        uu = υu
        Do
            IJ = IJ + 1
            v = v - εinf
        Loop While v >= 0.0
        uu = υu
        Do
            IJ = IJ + 1
            uu = uu - εSup
        Loop While uu >= Mtmp

        ' These sizes must match the points Interaction_BA generates: its 0.0002 step arguments
        ' equal εSup and εinf, and the counting loops above assume that step. Changing one without
        ' the others mis-sizes the arrays.
        ReDim RMu_Nu_interaction(IJ, 2)
        ReDim Mu_Nu_interaction(IJ, 2)
        Interaction_BA(Coffrage, bw, h, fyk, Classe, dHA, nbHA, ØHA, 0.03, 1, fck, 0.0, 0.0, εc3, εcu3, 1, 0.0002, 0.0002, 0.01,
                       False, IJ, RMu_Nu_interaction, Mu_Nu_interaction)
        Try
            'Paramétrage de la fenêtre de la note de calcul qui va contenir l'affichage
            Dim matPlot As Image = My.Resources.Test530_330

            Dim plotter As Graphics = Graphics.FromImage(matPlot)
            Affichage_Interaction(plotter, 2, IJ, RMu_Nu_interaction, Mu_Nu_interaction, False, False, 42)
            plotter.Dispose()
            rtf.InsertImage(matPlot)

        Catch ex As Exception
            Titre = "Le logiciel n'a pas pu chargé l'affichage de la courbe d'interaction." &
                Environment.NewLine & "Erreur: " & ex.Message & Environment.NewLine &
                ex.StackTrace & Environment.NewLine &
                "Note de calcul sans image"
            MessageBox.Show(Titre, "Affichage de la note de calcul", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        rtf.NewLine()
        ' This finds the first point whose resisting normal force exceeds Nu. Row J and row J-1
        ' bracket Nu. The search stops at the last row, so J = IJ is read as Nu being at or beyond
        ' the end of the diagram.
        J = 0
        Do
            J += 1
            If Nu < RMu_Nu_interaction(J, 1) Then Exit Do
        Loop Until J = IJ

        If J = IJ Then
            rtf.WriteString("L'effort normal est trop important pour être repris par la section du poteau. " &
                            "Prévoyez d'augmenter la section de béton. ")
            rtf.NewLine()

        ElseIf Med_Retenu < Mu_Nu_interaction(J, 1) Then
            rtf.WriteString(" ● Moment interne variant de " & Mu_Nu_interaction(J - 1, 1).ToString("#0.000") &
                            " MN.m à " & Mu_Nu_interaction(J, 1).ToString("#0.000") & " MN.m pour un effort normal" &
                            " résistant variant de " & RMu_Nu_interaction(J - 1, 1).ToString("#0.000") &
                            " MN à " & RMu_Nu_interaction(J, 1).ToString("#0.000") & " MN.")
            rtf.NewLine()
            rtf.WriteString("La section du poteau satisfait les conditions de résistances.")
            rtf.NewLine()
        Else
            rtf.WriteString(" ● Moment interne : " & Mu_Nu_interaction(J, 1).ToString("#0.000") &
                            " MN.m " & " pour un effort normal résistant de " & RMu_Nu_interaction(J, 1).ToString("#0.000") & " MN.")
            rtf.NewLine()
            rtf.WriteString("La section du poteau ne satisfait pas les conditions de résistances.")
            rtf.NewLine()
        End If
        rtf.WriteEndGroup()

        ' The report name is built from the current date and time, and it is written into the
        ' folder held in msgResult. WriteAllText replaces any file with the same name.
        note_de_calcul = "Ndc_Pot_BA_" & Mise_en_Forme(CStr(DateTime.Now)) & ".rtf"
        rtf.Generate()
        result = sw.ToString()
        System.IO.File.WriteAllText(msgResult & "\" & note_de_calcul, result)

    End Sub

    ''' <summary>
    ''' Ecriture pour vérification de la courbure du module VBA dans Scilabb 
    ''' </summary>
    ''' <param name="filename">Nom du fichier ou il est sauvegardé</param>
    ''' <param name="l0">longueur de flambement</param>
    ''' <param name="nPoint">nombre de valeur à écrire</param>
    ''' <param name="r_1">1/r valeur de la courbure</param>
    ''' <param name="etot">La valeur de la déformation totale  min et max</param>
    ''' <param name="eig">La valeur de ei</param>
    Private Sub Ecriture_fichier_Courbure(ByVal filename As String,
                                         ByVal l0 As Double,
                                         ByVal nPoint As Integer,
                                         ByVal r_1() As Double,
                                         ByVal etot() As Double,
                                         ByVal eig() As Double)
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            sw = System.IO.File.CreateText(filename)
            sw.WriteLine("Fichier des valeurs excentricités par courbure calculées par la méthode générale")
            sw.WriteLine("longueur flambement")
            sw.WriteLine(l0)
            sw.WriteLine("nPoint")
            sw.WriteLine(nPoint)
            sw.WriteLine("1/r")
            ' r_1 and eig must hold indices 1 to nPoint, and etot indices 1 and 2.
            For i As Integer = 1 To nPoint
                sw.WriteLine(r_1(i))
            Next
            sw.WriteLine("etot")
            For i As Integer = 1 To 2
                sw.WriteLine(etot(i))
            Next i
            sw.WriteLine("ei")
            For i As Integer = 1 To nPoint
                sw.WriteLine(eig(i))
            Next i
            sw.Flush()
        Catch ex As Exception
            MessageBox.Show("Le fichier n'a pas pu être ouvert ou écrit" & Environment.NewLine &
                            "Vérifiez que le nom du fichier et son chemin d'accès soient exact" & Environment.NewLine &
                            "Exception: " & ex.Message & Environment.NewLine & ex.StackTrace, "Module d'écriture Ecriture_fichier_Courbure", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        Finally
            If sw IsNot Nothing Then sw.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Calcul des longueurs de flambage relatifs des encastrements au droit d'un nœud
    ''' </summary>
    ''' <param name="I1g">Inertie du tronçon 1 situé à gauche du nœud</param>
    ''' <param name="L1g">Longueur du tronçon 1 situé à gauche du nœud</param>
    ''' <param name="µ1g">Coef µ du tronçon 1 situé à gauche du nœud</param>
    ''' <param name="I1d">Inertie du tronçon 1 situé à droite du nœud</param>
    ''' <param name="L1d">Longueur du tronçon 1 situé à droite du nœud</param>
    ''' <param name="µ1d">Coef µ du tronçon 1 situé à droite du nœud</param>
    ''' <param name="I1b">Inertie du tronçon 1 situé en dessous du nœud</param>
    ''' <param name="L1b">Longueur du tronçon 1 situé en dessous du nœud</param>
    ''' <param name="I2g">Inertie du tronçon 2 situé à gauche du nœud</param>
    ''' <param name="L2g">Longueur du tronçon 2 situé à gauche du nœud</param>
    ''' <param name="µ2g">Coef µ du tronçon 2 situé à gauche du nœud</param>
    ''' <param name="I2d">Inertie du tronçon 2 situé à droite du nœud</param>
    ''' <param name="L2d">Longueur du tronçon 2 situé à droite du nœud</param>
    ''' <param name="µ2d">Coef µ du tronçon 2 situé à droite du nœud</param>
    ''' <param name="I2h">Inertie du tronçon 2 situé au dessus du nœud</param>
    ''' <param name="L2h">Longueur du tronçon 2 situé au dessus du nœud</param>
    ''' <param name="Contrevente">Structure contreventée ou non</param>
    ''' <param name="L">Longueur du tronçon à étudier</param>
    ''' <param name="k1">Fixation par flexion du nœud 1</param>
    ''' <param name="k2">Fixation par flexion du nœud 2</param>
    ''' <param name="Kfl">Coefficient de longueur de flambage, sans unités</param>
    Private Sub Calcul_Kfl(ByVal I1g As Double, ByVal L1g As Double, ByVal µ1g As Double,
                          ByVal I1d As Double, ByVal L1d As Double, ByVal µ1d As Double,
                          ByVal I1b As Double, ByVal L1b As Double, ByVal I2g As Double,
                          ByVal L2g As Double, ByVal µ2g As Double, ByVal I2d As Double,
                          ByVal L2d As Double, ByVal µ2d As Double, ByVal I2h As Double, ByVal L2h As Double,
                          ByVal Contrevente As Boolean, ByVal bw As Double, ByVal h As Double,
                          ByVal L As Double, ByRef k1 As Double,
                          ByRef k2 As Double, ByRef Kfl As Double)

        Dim Compression As Boolean = True
        Dim Inerp As Double

        Inerp = bw * h ^ 3 / 12.0
        k1 = 0.0
        k2 = 0.0

        ' Lengths under 1 mm are reset to 1 to avoid dividing by zero; each one is reset on its
        ' own.
        If L1b < 0.001 Then
            L1b = 1.0
        End If
        If L1g < 0.001 Then
            L1g = 1.0
        End If
        If L1d < 0.001 Then
            L1d = 1.0
        End If

        ' k is the column stiffness over the restraining beam stiffness at the node. A zero
        ' denominator gives an infinite k, which in the braced formula tends to Kfl = 1.
        k1 = (Inerp / L + I1b / L1b) / (µ1g * I1g / L1g + µ1d * I1d / L1d)

        If L2h < 0.001 Then
            L2h = 1.0
        End If
        If L2g < 0.001 Then
            L2g = 1.0
        End If
        If L2d < 0.001 Then
            L2d = 1.0
        End If

        k2 = (Inerp / L + I2h / L2h) / (µ2g * I2g / L2g + µ2d * I2d / L2d)

        Select Case Contrevente

            Case True
                ' For a braced member, k1 = k2 = 0 gives 0.5, and k1 = k2 = 1 gives about 0.845.
                Kfl = 0.5 * ((1.0 + k1 / (0.45 + k1)) *
                             (1.0 + k2 / (0.45 + k2))) ^ 0.5

            Case False
                ' For an unbraced member, k1 = k2 = 1 gives max(√6, 2.25) ≈ 2.45. k1 = k2 = 0
                ' gives 0/0, which is NaN.
                Kfl = Math.Max(
                                Math.Sqrt(1 + 10.0 * k1 * k2 / (k1 + k2)),
                                (1.0 + k1 / (1.0 + k1)) * (1.0 + k2 / (1.0 + k2)))

        End Select

    End Sub

    ''' <summary>
    ''' Vérification de la section d'un élément en BA par la méthode de la courbure nominale
    ''' </summary>
    Private Sub Methode_Courbure_Nominale(ByVal bw As Double, ByVal h As Double, ByVal λmin As Double,
                                          ByVal φef As Double, ByVal fck As Integer, ByVal fcd As Double,
                                          ByVal dsHA() As Double, ByVal nbHA() As Integer, ByVal ØHA() As Double,
                                          ByVal fyd As Double, ByVal L0 As Double, ByVal Ned As Double, ByVal M0ed As Double,
                                          ByRef Med As Double, ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        Dim Es As Integer = 200000
        Dim r As Double
        Dim K2 As Double
        Dim nbal As Double
        Dim nr As Double
        Dim Astot As Double
        Dim ωtot_bw_h_fcd As Double
        Dim nu As Double
        Dim ω As Double
        Dim εyd As Double
        Dim d As Double
        Dim Inv_r0 As Double
        Dim c As Double
        Dim Curv_tot As Double
        Dim e2 As Double
        Dim ΔMedcrit As Double

        'Coefficient β (5.37 EC2)
        r = 0.35 + fck / 200.0 - λmin / 150.0

        'Coefficient Kφ (5.37 EC2)
        K2 = 1.0 + r * φef
        If K2 < 1.0 Then K2 = 1.0
        'Valeur de nbal = 0.4
        nbal = 0.4
        'Calcul de n = Ned / Ac.fcd
        nr = Ned / (bw * h * fcd)

        Astot = 0.0
        For i As Integer = 1 To UBound(nbHA)
            Astot += nbHA(i) * (Math.PI * ØHA(i) ^ 2 / 4)
        Next i
        'calcul de ω avec Astot
        ωtot_bw_h_fcd = Astot * fyd / (bw * h * fcd)
        nu = 1.0 + ωtot_bw_h_fcd
        'Coefficient Kr (5.36 EC2)
        ω = (nu - nr) / (nu - nbal)
        If ω > 1.0 Then ω = 1.0
        εyd = fyd / Es
        ' d is taken from the last bar group, the deepest one.
        d = dsHA(UBound(nbHA))
        '1/r0 = εyd / (0.45 d)
        Inv_r0 = εyd / (0.45 * d)
        'calcul de la courbure totale 1/r = Kr.Kφ.1/r0 (5.34 EC2)
        Curv_tot = ω * K2 * Inv_r0
        ' c = 10 approximates π² for a sinusoidal curvature distribution. For example, 1/r =
        ' 0.0108 and l0 = 4 m give e2 ≈ 0.017 m.
        c = 10.0
        e2 = Curv_tot * L0 ^ 2 / c
        ΔMedcrit = Ned * e2
        Med = M0ed + ΔMedcrit

        Tableau_Methode_Courbure_Nominale(r, K2, φef, ωtot_bw_h_fcd, nr, ω, εyd, d, Inv_r0, Curv_tot, Ned, e2, L0, ΔMedcrit, M0ed, Med, rtf)

    End Sub

    ''' <summary>
    ''' Prédimensionnement d'un poteau en compression centrée. Coffrage 1 carré, 2 rectangulaire,
    ''' 3 circulaire ; bw plus petite dimension (m) ; Lf longueur de flambement (m) ; Nu effort normal
    ''' ELU (MN). Chaque méthode cochée (BAEL, Recommandations Professionnelles) donne la section et les
    ''' aciers dans la note rendue par Chemin_Note (dossier) et Nom_Note ; type_fichier est l'éditeur.
    ''' </summary>
    Public Sub Predim_Poteau(ByVal Coffrage As Integer, ByVal bw As Double, ByVal Lf As Double, ByVal fyk As Integer, ByVal Classe As Integer, ByVal fck As Integer, _
                             ByVal Nu As Double, ByVal BAEL As Boolean, ByVal Thonier As Boolean, ByRef Chemin_Note As String, ByRef type_fichier As Integer, ByRef Nom_Note As String)
        Dim Verif As Boolean = True
        Lecture_Cfg_Ndc(type_fichier, Chemin_Note, Verif)
        If Verif = False Then Exit Sub

        Dim w As New IO.StringWriter
        Dim r As New To_Rtf.RtfAnsiTextWriter(w, New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))
        Ndc_Entete(r, "Prédimensionnement poteau")
        Ndc_Chapitre(r, "1 - Rappel des hypothèses", _
                     "Coffrage " + {"carré", "rectangulaire", "circulaire"}(Coffrage - 1) + " - dimension minimale bw = " + (bw * 100).ToString("#0") + " cm - longueur de flambement Lf = " + Lf.ToString("#0.00") + " m.", _
                     "Béton : fck = " + fck.ToString + " MPa - Acier : fyk = " + fyk.ToString + " MPa classe " + {"A", "B", "C"}(Classe - 1) + ".", _
                     "Effort normal ELU : Nu = " + Nu.ToString("#0.000") + " MN.")
        If BAEL Then Predim_Poteau_Methode(r, "2 - Règle ""compression centrée"" du BAEL 91", True, Coffrage, bw, Lf, fyk, fck, Nu)
        If Thonier Then Predim_Poteau_Methode(r, If(BAEL, "3", "2") + " - Méthode simplifiée des Recommandations Professionnelles", False, Coffrage, bw, Lf, fyk, fck, Nu)
        Ndc_Ecriture(r, w, "PredimPoteau", Nom_Note, Chemin_Note)
    End Sub

    ''' <summary>
    ''' Une méthode de prédimensionnement : la section croît par pas de 1 cm (côté, largeur ou diamètre)
    ''' jusqu'à reprendre Nu avec 1 % d'aciers, puis les aciers nécessaires sont calculés.
    ''' </summary>
    Private Sub Predim_Poteau_Methode(ByRef r As To_Rtf.RtfAnsiTextWriter, ByVal Titre As String, ByVal BAEL As Boolean, ByVal Coffrage As Integer, ByVal bw As Double, _
                                      ByVal Lf As Double, ByVal fyk As Integer, ByVal fck As Integer, ByVal Nu As Double)
        Dim fcd As Double = If(BAEL, fck / (0.9 * 1.5), fck / 1.5)
        Dim fyd As Double = fyk / 1.15
        Dim a, b, λ, α, kh, ks, Ac, Bbeton, Ncap, ρ, As_calc, Amin As Double
        Dim pas As Integer = 0
        Dim Coefficient = Function() As Double
                              'élancement et coefficient α
                              If Coffrage = 3 Then λ = 4 * Lf / a Else λ = Lf * Math.Sqrt(12) / a
                              If BAEL Then
                                  If λ <= 50 Then α = 0.85 / (1 + 0.2 * (λ / 35) ^ 2) Else If λ <= 70 Then α = 0.6 * (50 / λ) ^ 2 Else α = 0
                                  Return α
                              End If
                              If Coffrage = 3 Then
                                  If λ <= 60 Then α = 0.84 / (1 + (λ / 52) ^ 2) Else If λ <= 120 Then α = (27 / λ) ^ 1.24 Else α = 0
                                  kh = If(a < 0.6, (0.7 + 0.5 * a) * (1 - 8 * ρ * 0.05 / a), 1)
                              Else
                                  If λ <= 60 Then α = 0.86 / (1 + (λ / 62) ^ 2) Else If λ <= 120 Then α = (32 / λ) ^ 1.3 Else α = 0
                                  kh = If(a < 0.5, (0.75 + 0.5 * a) * (1 - 6 * ρ * 0.05 / a), 1)
                              End If
                              ks = If(fyk > 500 And λ > 40, 1.6 - 0.6 * fyk / 500, 1)
                              Return kh * ks * α
                          End Function
        Dim Sections = Sub()
                           If Coffrage = 3 Then
                               Ac = Math.PI * a ^ 2 / 4
                               Bbeton = If(BAEL, Math.PI * (a - 0.02) ^ 2 / 4, Ac)
                           Else
                               Ac = a * b
                               Bbeton = If(BAEL, (a - 0.02) * (b - 0.02), Ac)
                           End If
                       End Sub

        'section reprenant Nu avec 1 % d'aciers
        ρ = 0.01
        Do
            a = If(Coffrage = 2, bw, bw + pas / 100)
            b = If(Coffrage = 2, bw + pas / 100, a)
            Sections()
            Ncap = Coefficient() * (Bbeton * fcd + ρ * Ac * fyd)
            pas += 1
        Loop Until Ncap >= Nu Or pas > 300 Or (Coffrage = 2 And α = 0)
        If Ncap < Nu Then
            Ndc_Chapitre(r, Titre, "λ = " + λ.ToString("#0.0") + " : élancement trop important ou effort trop élevé, pas de section possible.")
            Exit Sub
        End If

        'aciers nécessaires dans la section retenue
        For i As Integer = 1 To 5
            As_calc = (Nu / Coefficient() - Bbeton * fcd) / fyd
            ρ = Math.Max(As_calc, 0) / Ac
        Next
        If BAEL Then Amin = Math.Max(0.0004 * If(Coffrage = 3, Math.PI * a, 2 * (a + b)), 0.002 * Ac) Else Amin = Math.Max(0.1 * Nu / fyd, 0.002 * Ac)

        Ndc_Chapitre(r, Titre, _
                     "Elancement λ = " + λ.ToString("#0.00") + " - α = " + α.ToString("#0.000") + If(BAEL, "", " - kh = " + kh.ToString("#0.000") + " - ks = " + ks.ToString("#0.000")), _
                     If(Coffrage = 3, "Diamètre D = " + (a * 100).ToString("#0") + " cm", "Section a x b = " + (a * 100).ToString("#0") + " x " + (b * 100).ToString("#0") + " cm") + _
                     If(BAEL, " - section réduite Br = ", " - section Ac = ") + (Bbeton * 10000).ToString("#0") + " cm².", _
                     "Aciers calculés A = " + (Math.Max(As_calc, 0) * 10000).ToString("#0.00") + " cm² - minimum Amin = " + (Amin * 10000).ToString("#0.00") + " cm².", _
                     "Aciers retenus A = " + (Math.Max(As_calc, Amin) * 10000).ToString("#0.00") + " cm².")
    End Sub

End Module
