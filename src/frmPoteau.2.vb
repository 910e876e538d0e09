Partial Public Class frmPoteau
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calcul des sections en béton armé et exportation d'une note de calcul en RTF
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnCalcul_Click(sender As System.Object, e As System.EventArgs) Handles BtnCalcul.Click

        'Déclaration des variables
        Dim test As Boolean = True

        Dim type_section As Integer
        Dim materiaux As Integer
        Dim type_calcul_ELS As Integer
        Dim cas_prise_en_compte_fluage As Integer
        Dim ComboFleche, nb_iter_ferraillage As Integer

        Dim largeur As Double
        Dim hauteur As Double
        Dim T_hauteur(0 To 2) As Double
        Dim T_nb_lit(0 To 2) As Integer

        Dim T_section(0 To 2) As Double

        Dim Es, fyd, Ea, fyd_inf, fyd_sup As Double
        Dim alpha As Double

        Dim type_courbe_beton, type_courbe_aco As Integer

        Dim nb_lit As Integer
        Dim Qz, Qy As Double
        Dim dist_lits_z As Double

        Dim Nc_X As Double

        Dim nb_classe_ELS, type_preci As Integer
        Dim alphaMaxELS, Nserv, Mxserv, Myserv As Double

        Dim Nrdy, Mrdx, Mrdy As Double
        Dim pos_def_max, ht, ht_tempo, OMEGA As Double

        Dim Epsilon_sup, Epsilon_inf As Double
        Dim Nser, Mxser, Myser As Double

        ' Starts true, so curvature display is allowed unless Lecture or Verif_Poteau turns it
        ' off.
        Dim AffichageCourbure As Boolean = True
        ' NonLineaire and ELU_nappe start false, so the curvature button appears only if the
        ' analysis sets one of them.
        Dim NonLineaire As Boolean = False
        Dim ELU_nappe As Boolean = False

        Dim ferraillage_existant As Boolean = True
        Dim ferraillage_min_ELS As Boolean = True
        Dim fluage_beton As Boolean = False
        Dim verif_ouver_fissures As Boolean = True
        Dim contraintes_ELS As Boolean = True
        Dim ferraillage_ELU As Boolean = True
        Dim effort_tranchant As Boolean = False
        Dim ancrage As Boolean = False

        Dim lambda_max, TBielle, ombilic_sup, ombilic_inf As Double

        Dim NNc_X As Double
        Dim NNc_Y As Double
        Dim NNMtx As Double
        Dim NNMty As Double

        Dim Cond_wk As Double
        Dim Cond_av_wk As Double

        ' Both buttons are hidden before any work, so a run that stops on bad input or an
        ' exception never leaves them offered for an earlier result.
        BtnAffichageCourbure.Visible = False
        BtnEdit.Visible = False

        Try

            ' Lire les informations de la section
            Lecture(type_section, largeur, hauteur, ferraillage_existant, ferraillage_min_ELS, nb_lit, materiaux,
                     T_hauteur, T_nb_lit, T_section, type_calcul_ELS, cas_prise_en_compte_fluage, nb_iter_ferraillage,
                     Es, fyd, fyd_inf, fyd_sup, dist_lits_z, Ea, alpha, alphaMaxELS, Nserv, Mxserv, Myserv,
                     Nser, Mxser, Myser, Nrdy, Mrdx, Mrdy, pos_def_max, ht, ht_tempo, OMEGA, Epsilon_sup, Epsilon_inf,
                     ferraillage_ELU, Qz, Qy, Nc_X, NNc_X, NNc_Y, NNMtx, NNMty, TBielle, lambda_max, ombilic_sup, ombilic_inf,
                     fluage_beton, nb_classe_ELS, verif_ouver_fissures, Cond_wk, ComboFleche, type_courbe_beton, type_courbe_aco,
                     type_preci, AffichageCourbure, contraintes_ELS, Cond_av_wk, effort_tranchant, ancrage, test)

            ' Lecture clears test when the form input cannot be read. The run stops here with both
            ' buttons still hidden.
            If Not test Then
                Exit Sub
            End If

            ' Vérifier la cohérence de section
            Verification_coherence(type_section, largeur, hauteur, test)

            ' Same rule for the geometry check: an inconsistent section never reaches
            ' Verif_Poteau.
            If Not test Then
                Exit Sub
            End If

            ' Méthode de calcul du béton armé
            Calcul_BA_EC2.Verif_Poteau(type_calcul_ELS, cas_prise_en_compte_fluage, nb_iter_ferraillage, Es, fyd, fyd_inf, fyd_sup,
                    nb_lit, materiaux, type_section, largeur, hauteur, ferraillage_existant, ferraillage_min_ELS,
                    T_hauteur, T_nb_lit, T_section, dist_lits_z, dist_lits_z, Ea, alpha, alphaMaxELS, Nserv, Mxserv, Myserv,
                    Nser, Mxser, Myser, Nrdy, Mrdx, Mrdy, pos_def_max, ht, ht_tempo, OMEGA, Epsilon_sup, Epsilon_inf,
                    ferraillage_ELU, Qz, Qy, Nc_X, NNc_X, NNc_Y, NNMtx, NNMty, TBielle, lambda_max, ombilic_sup, ombilic_inf,
                    fluage_beton, nb_classe_ELS, verif_ouver_fissures, Cond_wk, ComboFleche, type_courbe_beton, type_courbe_aco,
                    type_preci, AffichageCourbure, contraintes_ELS, Cond_av_wk, effort_tranchant, ancrage,
                    note_de_calcul, Editeur, msgResult, NonLineaire, ELU_nappe)

            ' An audible signal that the verification has finished, given before the report is
            ' loaded.
            Beep()


            ' Affichage des résultats
            Try
                ' The report path is the msgResult folder and the note_de_calcul file name joined
                ' by a backslash, both as they stand after Verif_Poteau.
                RtBox.LoadFile(msgResult + "\" + note_de_calcul, RichTextBoxStreamType.RichText)

            Catch ex As Exception
                ' A failed load is handled here and not by the outer handler, so the curvature and
                ' edit buttons are still decided for the finished calculation.
                Dim msg As String = "Impossible d'afficher la note de calcul" & Environment.NewLine &
                                    "Exception: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace
                MessageBox.Show(msg, "Affichage de la note de calcul", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' The placeholder replaces any earlier report so no stale result stays on screen.
                RtBox.Clear()
                RtBox.Text = "Aucun résultat affichable."
            End Try


            ' The curvature button is shown only when AffichageCourbure is true and either
            ' NonLineaire or ELU_nappe is true. Every other combination leaves it hidden.
            If Not AffichageCourbure Then

                BtnAffichageCourbure.Visible = False

            Else

                If Not NonLineaire Then

                    If Not ELU_nappe Then

                        BtnAffichageCourbure.Visible = False

                    Else

                        BtnAffichageCourbure.Visible = True

                    End If

                Else

                    BtnAffichageCourbure.Visible = True

                End If

            End If

            ' Reached only when the verification ran without an exception, even if the report
            ' could not be displayed.
            BtnEdit.Visible = True

        Catch ex As Exception
            ' Catches failures from Lecture, the coherence check and Verif_Poteau. Both buttons
            ' then stay hidden from the start of the run.
            MessageBox.Show("Erreur: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace,
                            "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
