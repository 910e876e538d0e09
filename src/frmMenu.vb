Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Main menu form. At load it prepares the data, resultat and Aide folders and reads or creates the
''' settings file; its buttons open each calculation form modelessly.
''' </summary>
Public Class frmMenu

    ''' <summary>
    ''' Set to 1 by most buttons before they show a form. BtnMomentResistant_Click leaves it
    ''' unchanged.
    ''' </summary>
    Public Affichage As Integer

    ''' <summary>
    ''' Traitement à effectuer avant la fermeture du logiciel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMenu_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim Reponse As Integer
        Dim P() As System.Diagnostics.Process

        ' Asked on every close, whatever the close reason, including a Windows shutdown. Answering
        ' No cancels the close and keeps the whole application open.
        Reponse = MsgBox("Voulez-vous quitter l'application ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Calculette Béton armé")
        If Reponse = vbYes Then
            P = System.Diagnostics.Process.GetProcesses()
            For Each pp As System.Diagnostics.Process In P
            Next
            e.Cancel = False
        Else
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Traitement à l'ouverture du logiciel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Message As String = ""
        Dim Pathfile As String = ""

        Dim Symboles_longueur As String = ""
        Dim Symboles_Aire As String = ""
        Dim Symboles_contrainte As String = ""
        Dim Symboles_force As String = ""
        Dim Separateur_decimal As String = ""
        Dim lecture_fichier_ok As Boolean = True
        'paramètres généraux
        Dim coeff_securite_yG As Double
        Dim coeff_securite_yQ As Double
        Dim coeff_securite_ycc As Double
        Dim coeff_securite_yEd As Double
        Dim coeff_securite_psi0 As Double
        Dim coeff_securite_psi1 As Double
        Dim coeff_securite_psi2 As Double
        Dim coeff_securite_Ksi As Double
        Dim coeff_securite_X As Double
        Dim coeff_securite_Y As Double
        Dim coeff_securite_Z As Double
        Dim coeff_securite_U As Double
        Dim coeff_securite_V As Double
        Dim coeff_securite_Wdu As Double
        Dim coeff_securite_Wdo As Double
        Dim coeff_securite_phi As Double
        Dim coeff_securite_M24 As Double
        Dim coeff_complementaire_1 As Double
        Dim coeff_complementaire_2 As Double
        Dim Precision_Longueur As Integer
        Dim Precision_Aire As Integer
        Dim nb_Table As Integer

        ' Any exception not caught by the inner blocks lands in the outer Catch, which only warns,
        ' so the menu still opens.
        Try
            'Création des dossier data et resultat s'ils n'existent pas
            If Not My.Computer.FileSystem.DirectoryExists(System.IO.Directory.GetCurrentDirectory().ToString & "\data") Then
                My.Computer.FileSystem.CreateDirectory(System.IO.Directory.GetCurrentDirectory().ToString & "\data")
            End If
            If Not My.Computer.FileSystem.DirectoryExists(System.IO.Directory.GetCurrentDirectory().ToString & "\resultat") Then
                My.Computer.FileSystem.CreateDirectory(System.IO.Directory.GetCurrentDirectory().ToString & "\resultat")
            End If

            'Décompression du répertoire Aide
            If Not My.Computer.FileSystem.DirectoryExists(System.IO.Directory.GetCurrentDirectory().ToString & "\Aide") Then
                ' Extraction runs only when the Aide folder is missing. The folder is created
                ' before the extraction; a failed extraction removes it again so that a later
                ' start retries this step.
                Try
                    Dim startPath As String = System.IO.Directory.GetCurrentDirectory().ToString & "\Aide.zip"
                    My.Computer.FileSystem.CreateDirectory(System.IO.Directory.GetCurrentDirectory().ToString & "\Aide")
                    Dim extractPath As String = System.IO.Directory.GetCurrentDirectory().ToString & "\Aide"
                    ' ExtractToDirectory throws if Aide.zip is missing or if an extracted file
                    ' already exists. The inner Catch turns this into a warning and startup goes
                    ' on.
                    ZipFile.ExtractToDirectory(startPath, extractPath)
                Catch ex As Exception
                    Dim CaptionTxt As String = Me.Text
                    MessageBox.Show("Problème de décompression du fichier " & "Aide.zip" & System.Environment.NewLine & "Exception: " & ex.Message, CaptionTxt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Try
                        If My.Computer.FileSystem.DirectoryExists(System.IO.Directory.GetCurrentDirectory().ToString & "\Aide") Then
                            My.Computer.FileSystem.DeleteDirectory(System.IO.Directory.GetCurrentDirectory().ToString & "\Aide", FileIO.DeleteDirectoryOption.DeleteAllContents)
                        End If
                    Catch
                    End Try
                End Try
            End If

            'lecture du fichier de configuration Cfg.ini
            Pathfile = System.IO.Directory.GetCurrentDirectory().ToString & "\cfg_CalculetteBA.ini"

            'si fichier ini non trouvé => création d'un nouveau fichier avec valeurs par défaut
            'sinon, lecture du fichier ini
            If Not File.Exists(Pathfile) Then
                'création d'un nouveau fichier avec valeurs par défaut
                General.Variables_generales(Symboles_longueur, Symboles_Aire, Precision_Aire, Precision_Longueur, Symboles_contrainte, Symboles_force, Separateur_decimal, nb_Table, coeff_securite_yG, coeff_securite_yQ, coeff_securite_ycc,
                                            coeff_securite_yEd, coeff_securite_psi0, coeff_securite_psi1, coeff_securite_psi2, coeff_securite_Ksi, coeff_securite_X, coeff_securite_Y, coeff_securite_Z,
                                            coeff_securite_U, coeff_securite_V, coeff_securite_Wdu, coeff_securite_Wdo, coeff_securite_phi, coeff_securite_M24, coeff_complementaire_1, coeff_complementaire_2)
                ' Writes to Pathfile the values just filled by General.Variables_generales. The
                ' two calls take Precision_Longueur and Precision_Aire in different orders, so
                ' each call must follow its own signature.
                frmConfig.Ecriture_fichier_Cfg_ini(Pathfile, Symboles_longueur, Symboles_Aire, Precision_Longueur, Precision_Aire, Symboles_contrainte, Symboles_force, Separateur_decimal, nb_Table,
                                                   coeff_securite_yG, coeff_securite_yQ, coeff_securite_ycc, coeff_securite_yEd, coeff_securite_psi0, coeff_securite_psi1, coeff_securite_psi2,
                                                   coeff_securite_Ksi, coeff_securite_X, coeff_securite_Y, coeff_securite_Z, coeff_securite_U, coeff_securite_V, coeff_securite_Wdu, coeff_securite_Wdo, coeff_securite_phi, coeff_securite_M24, coeff_complementaire_1, coeff_complementaire_2)
            Else
                'Appel module pour lire fichier config ini
                Try
                    ' lecture_fichier_ok starts True. Only this call can set it to False.
                    General.Lecture_Fichier_Cfg_ini(Pathfile, Symboles_longueur, Symboles_Aire, Precision_Longueur, Precision_Aire, Symboles_contrainte, Symboles_force, Separateur_decimal, nb_Table,
                                               coeff_securite_yG, coeff_securite_yQ, coeff_securite_ycc, coeff_securite_yEd, coeff_securite_psi0, coeff_securite_psi1, coeff_securite_psi2,
                                               coeff_securite_Ksi, coeff_securite_X, coeff_securite_Y, coeff_securite_Z, coeff_securite_U, coeff_securite_V, coeff_securite_Wdu, coeff_securite_Wdo, coeff_securite_phi, coeff_securite_M24, coeff_complementaire_1, coeff_complementaire_2, lecture_fichier_ok)
                    ' End stops the process at once. No FormClosing event is raised, so the quit
                    ' confirmation is not shown on this path.
                    If lecture_fichier_ok = False Then
                        Message = "Erreur: " & System.Environment.NewLine _
                                  & "Impossible de lire le fichier de configuration"
                        MessageBox.Show(Message, "Calculette Béton Armé", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End
                    End If
                Catch ex As Exception
                    ' After these two messages startup continues with the values held in the local
                    ' variables. Message is still empty, so the check below does not stop the
                    ' program.
                    MessageBox.Show("Erreur lors du chargement du logiciel:" & System.Environment.NewLine & "Exception: " & ex.Message, "Module général", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MessageBox.Show("Appel à la configuration par défaut", "Module démarrage", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If

            ' Only Message can stop startup here. The one place that fills it before this line
            ' already ends the program.
            If Message <> String.Empty Then
                MessageBox.Show(Message, "Configuration", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                MessageBox.Show("Logiciel arreté", "Calculette Béton Armé", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End
            End If
        Catch ex As Exception
            ' This assignment runs after the check above, so it never triggers the stop.
            Message = "Erreur: " & ex.Message
            MessageBox.Show(Message, "Calculette Beton Arme", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Appel de la feuille calcul armature longitudinale
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnArmatLongitud_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArmatLongitud.Click
        ' The menu is hidden before this form opens. Fluage, Interaction, PredimPoteau, the
        ' anchorage forms, FlecheNuisible, SectionAcier, EffortMaxBarre, Recouvrement and Config
        ' leave the menu visible next to the new form.
        Me.Hide()
        Dim F As New frmArmatLongitud
        Affichage = 1
        ' The form is shown modelessly. Clearing F does not close it; the open form stays alive on
        ' its own.
        F.Show()
        F = Nothing
    End Sub
    ''' <summary>
    ''' Appel de la feuille calcul armature longitudinale
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnArmatLongitudTe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArmatLongitudTe.Click
        Me.Hide()
        Dim F As New frmArmatLongitudT
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub
    ''' <summary>
    ''' Appel de la feuille calcul armature longitudinale
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnFlexionCompRectan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFlexionCompRectan.Click
        Me.Hide()
        Dim F As New frmArmatFlexionComp
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub
    ''' <summary>
    ''' Appel de la feuille calcul moment résistant d'une section
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnMomentResistant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMomentResistant.Click
        ' Unlike the other calculation buttons, this handler does not set Affichage.
        Me.Hide()
        Dim F As New frmMrRect
        F.Show()
        F = Nothing
    End Sub
    ''' <summary>
    ''' Appel de la feuille calcul enrobage
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnEnrobage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnrobage.Click
        Me.Hide()
        Dim F As New frmEnrobage
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub
    ''' <summary>
    ''' Appel de la feuille A propos
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnApropos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApropos.Click
        ' Any exception from building or showing frmSplash is reported in full with ex.ToString,
        ' and the menu stays usable.
        Try
            Dim F As New frmSplash
            Affichage = 1
            F.Show()
            F = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Affichage version logiciel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' Appel de la feuille calcul config
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConfig.Click
        ' A new frmConfig is created on each click. The menu is not hidden, so several settings
        ' windows can be open at once.
        Dim F As New frmConfig
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub
    ''' <summary>
    ''' Appel de la feuille calcul poteau rectangulaire BA
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnPoteau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPoteau.Click
        Me.Hide()
        Dim F As New frmPoteau
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub

    ''' <summary>
    ''' Appel de la feuille calcul fluage
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnFluage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFluage.Click
        Dim F As New frmFluage
        Affichage = 1
        F.Show()
        F = Nothing

    End Sub

    ''' <summary>
    ''' Appel de la feuille Diagramme interaction
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnInteraction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInteraction.Click
        Dim F As New frmInteraction
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub


    ''' <summary>
    ''' Appel de la feuille pre dimensionnement poteau béton
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnPredimPoteau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredimPoteau.Click
        Dim F As New frmPredimPoteau
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub

    ''' <summary>
    ''' Appel de la feuille d'ancrage droit sur appui
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnAncrageDroit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAncrageDroit.Click
        Dim F As New frmAncrageDroit
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub

    ''' <summary>
    ''' Appel de la feuille d'ancrage courbe sur appui
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnAncrageCourbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAncrageCourbe.Click
        Dim F As New frmAncrageCourbe
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub

    ''' <summary>
    ''' Appel de la feuille calcul des flèches nuisibles
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnFlecheNusible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFlecheNusible.Click
        Dim F As New frmFlecheNuisible
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub

    ''' <summary>
    ''' Appel de la feuille calcul des sections d'acier d'un récapitulatif de ferraillage
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnSectionAcier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSectionAcier.Click
        Dim F As New frmSectionAcier
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub

    ''' <summary>
    ''' Appel de la feuille calcul d'effort max de traction d'une armature
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnEffortMaxBarre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEffortMaxBarre.Click
        Dim F As New frmEffortMaxBarre
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub

    ''' <summary>
    ''' Appel de la feuille calcul des longueurs de recouvrement
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnRecouvrement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecouvrement.Click
        Dim F As New frmRecouvrement
        Affichage = 1
        F.Show()
        F = Nothing
    End Sub

    ''' <summary>
    ''' Affichage du document pdf de l'aide de la calculette
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAide.Click
        Dim CaptionTxt As String = Me.Text

        Try
            Dim Register As Microsoft.Win32.RegistryKey
            ' The presence of the acroPDF.PDF class key under HKEY_CLASSES_ROOT is the only check
            ' made. Without it, the manual is not opened at all.
            Register = My.Computer.Registry.ClassesRoot.OpenSubKey("acroPDF.PDF")
            If Register Is Nothing Then
                MessageBox.Show("Impossible d'accèder à Acrobat Reader!" & System.Environment.NewLine & "Lecture manuel d'utilisation abandonnée.", CaptionTxt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            Register.Close()
            'Récupération du path de l'application
            Dim Pathfile As String = My.Application.Info.DirectoryPath
            Dim ProcessInfo As New System.Diagnostics.ProcessStartInfo("AcroRd32.exe")
            ProcessInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Normal
            ProcessInfo.Arguments = Pathfile & "\Aide_calculette_beton_arme.pdf"
            ' Only the Arguments string, the PDF path, is passed to Process.Start. The shell
            ' therefore opens the file with whatever program is associated with .pdf, and the
            ' ProcessStartInfo settings above are not applied.
            System.Diagnostics.Process.Start(ProcessInfo.Arguments)

        Catch ex As Exception
            ' Covers registry access errors and a missing PDF or file association. The user gets a
            ' warning instead of an unhandled exception.
            Dim params As String = String.Empty
            params = "Impossible d'afficher le manuel d'utilisation" & System.Environment.NewLine & "Exception: " & ex.Message
            MessageBox.Show(params, CaptionTxt, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
