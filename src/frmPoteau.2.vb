' Runs the reinforced-concrete column check when the calculate button is clicked. Lecture fills
' the local section, material, length and load variables from the form, and Verification_coherence
' then checks the formwork dimensions; either can clear test to stop the handler.
' Calcul_BA_EC2.Verif_Poteau receives everything, with the same length L for both directions, and
' reports NonLineaire and ELU_nappe. The RTF note found at msgResult and note_de_calcul is loaded
' into RtBox. The curvature button appears only when one of the two flags is set, and the edit
' button appears once the sequence ends without an exception.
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

        Dim Coffrage, fyk, classe, fck, fcm, Ecm, typeEffort, Classe_Ciment, t0, tinf, RH As Integer
        Dim b, h, εc1, εcu1, εc3, εcu3, L, Kx, Ky As Double
        Dim I1g, L1g, µ1g, I1d, L1d, µ1d, I1b, L1b, I2g, L2g, µ2g, I2d, L2d, µ2d, I2h, L2h As Double
        Dim Nu, Mu1x, Mu2x, Nsqp, Msqp1x, Msqp2x, C0x, Mg, Ng, Mq, Nq, φinf, ΔN As Double
        Dim ImperAN, Isole, Contrevente, PPpoteau, PhiImpose, General, GeneralFluage, Rigidite, Courbure As Boolean
        Dim dHA() As Double = Nothing, ØHA() As Double = Nothing, nbha() As Integer = Nothing

        ' NonLineaire and ELU_nappe receive Verif_Poteau's Section_Verifie and Section_Superieure,
        ' the two cases in which it writes the curvature file.
        Dim AffichageCourbure As Boolean = True
        Dim NonLineaire As Boolean = False
        Dim ELU_nappe As Boolean = False

        ' Both buttons are hidden first, so a run that stops early or throws never leaves buttons
        ' pointing at an earlier result.
        BtnAffichageCourbure.Visible = False
        BtnEdit.Visible = False

        ' Exceptions from reading, checking or calculating reach the outer Catch, which leaves
        ' both buttons hidden.
        Try

            ' Lire les informations de la section
            Lecture(Coffrage, b, h, ImperAN, Isole, fyk, classe, dHA, nbha, ØHA, fck, fcm, Ecm, εc1, εcu1, εc3, εcu3, L, Kx, Ky,
                    I1g, L1g, µ1g, I1d, L1d, µ1d, I1b, L1b, I2g, L2g, µ2g, I2d, L2d, µ2d, I2h, L2h, Contrevente,
                    Nu, Mu1x, Mu2x, Nsqp, Msqp1x, Msqp2x, C0x, Mg, Ng, Mq, Nq, PPpoteau, typeEffort, PhiImpose, φinf,
                    Classe_Ciment, t0, tinf, RH, General, GeneralFluage, ΔN, Rigidite, Courbure, test)

            ' Test is read after Lecture returns, so clearing it there is how a reading failure
            ' ends the handler, with no message from this method.
            If Not test Then
                Exit Sub
            End If

            ' Vérifier la cohérence de section
            Verification_coherence(Coffrage, b, h, test)

            If Not test Then
                Exit Sub
            End If

            ' Méthode de calcul du béton armé (une seule longueur L dans les deux directions)
            Calcul_BA_EC2.Verif_Poteau(fck, fcm, Ecm, εc1, εcu1, εc3, εcu3, fyk, classe, Coffrage, b, h, ImperAN, Isole, dHA, nbha, ØHA,
                    L, L, Kx, Ky, I1g, L1g, µ1g, I1d, L1d, µ1d, I1b, L1b, I2g, L2g, µ2g, I2d, L2d, µ2d, I2h, L2h, Contrevente,
                    Nu, Mu1x, Mu2x, Nsqp, Msqp1x, Msqp2x, C0x, Mg, Ng, Mq, Nq, PPpoteau, typeEffort, PhiImpose, φinf,
                    Classe_Ciment, t0, tinf, RH, General, GeneralFluage, ΔN, Rigidite, Courbure,
                    note_de_calcul, Editeur, msgResult, NonLineaire, ELU_nappe)

            Beep()


            ' Affichage des résultats
            Try
                ' If loading fails, the inner Catch warns and replaces the text, but execution
                ' continues to the button logic below.
                RtBox.LoadFile(msgResult + "\" + note_de_calcul, RichTextBoxStreamType.RichText)

            Catch ex As Exception
                Dim msg As String = "Impossible d'afficher la note de calcul" & Environment.NewLine &
                                    "Exception: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace
                MessageBox.Show(msg, "Affichage de la note de calcul", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                RtBox.Clear()
                RtBox.Text = "Aucun résultat affichable."
            End Try


            ' AffichageCourbure is always True here, so visibility depends on the two flags: for
            ' example, NonLineaire False and ELU_nappe True still shows the button.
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

            ' Reached even when the note could not be displayed.
            BtnEdit.Visible = True

        Catch ex As Exception
            MessageBox.Show("Erreur: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace,
                            "Calculette béton armé", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
