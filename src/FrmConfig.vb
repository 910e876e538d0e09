' A configuration form for the reinforced-concrete calculator: it loads settings from
' cfg_CalculetteBA.ini in the current directory, shows them in text boxes and radio buttons, and
' on save validates the fields and rewrites the whole file. Affichage converts stored values to
' display units, and Lecture converts them back, so the two must stay inverse to each other.
' Reinitialisation only refills the controls from Variables_generales. Nothing reaches the file
' until the save button runs Lecture and then Ecriture_fichier_Cfg_ini.
Imports System.IO
Public Class frmConfig
    Private Sub frmConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Verif As Boolean = True
        Dim Txt_erreur As String = ""
        Dim fichierCfg As String = "", Chantier As String = "", Redacteur As String = "", msgData As String = "", msgResult As String = "", Lecteur_Pdf As String = ""
        Dim γbu, γba, γbs, Ρs, Es, γsu, γsa, k_A, k_B, k_C, εuk_A, εuk_B, εuk_C, k_ATS, k_BTS, k_CTS, εuk_ATS, εuk_BTS, εuk_CTS As Double
        Dim Editeur, i_data, i_result As Integer

        Try
            ' The path is built from the process's current directory, not the executable's folder,
            ' so the file found depends on where the program was started from.
            fichierCfg = Directory.GetCurrentDirectory.ToString & "\cfg_CalculetteBA.ini"
            Lecture_Fichier_Cfg_ini(fichierCfg, Chantier, Redacteur, i_data, i_result, msgData, msgResult, Lecteur_Pdf, Editeur, γbu, γba, γbs, Ρs, Es, γsu, γsa, k_A, k_B, k_C, εuk_A, εuk_B, εuk_C, k_ATS, k_BTS, k_CTS, εuk_ATS, εuk_BTS, εuk_CTS, Verif)

            ' If the reader reports a problem, the form keeps its designer defaults and nothing is
            ' displayed.
            If Verif <> True Then
                Exit Sub
            End If

            Affichage(Chantier, Redacteur, i_data, i_result, msgData, msgResult, Lecteur_Pdf, Editeur, γbu, γba, γbs, Ρs, Es, γsu, γsa, k_A, k_B, k_C, εuk_A, εuk_B, εuk_C, k_ATS, k_BTS, k_CTS, εuk_ATS, εuk_BTS, εuk_CTS)

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du fichier de configuration: " & Environment.NewLine _
                            & ex.Message & Environment.NewLine & ex.StackTrace, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub BtnSauvegarde_Click(sender As Object, e As EventArgs) Handles BtnSauvegarde.Click
        Dim Verif As Boolean = True
        Dim fichierCfg As String = "", Chantier As String = "", Redacteur As String = "", msgData As String = "", msgResult As String = "", Lecteur_Pdf As String = ""
        Dim γbu, γba, γbs, Ρs, Es, γsu, γsa, k_A, k_B, k_C, εuk_A, εuk_B, εuk_C, k_ATS, k_BTS, k_CTS, εuk_ATS, εuk_BTS, εuk_CTS As Double
        Dim Editeur, i_data, i_result As Integer

        Try
            fichierCfg = Directory.GetCurrentDirectory.ToString & "\cfg_CalculetteBA.ini"
            ' Lecture fills every local ByRef from the controls and clears Verif if any numeric
            ' field fails validation.
            Lecture(Chantier, Redacteur, i_data, i_result, msgData, msgResult, Lecteur_Pdf, Editeur, γbu, γba, γbs, Ρs, Es, γsu, γsa, k_A, k_B, k_C, εuk_A, εuk_B, εuk_C, k_ATS, k_BTS, k_CTS, εuk_ATS, εuk_BTS, εuk_CTS, Verif)

            ' One bad field is enough to abort the save, and the form stays open with its error
            ' markers visible.
            If Verif <> True Then
                Exit Sub
            End If
            ' The file is fully overwritten. Me.Close runs even if the write failed, because
            ' Ecriture_fichier_Cfg_ini shows its own error instead of throwing.
            Ecriture_fichier_Cfg_ini(fichierCfg, Chantier, Redacteur, i_result, i_data, msgData, msgResult, Lecteur_Pdf, Editeur, γbu, γba, γbs, Ρs, Es, γsu, γsa, k_A, k_B, k_C, εuk_A, εuk_B, εuk_C, k_ATS, k_BTS, k_CTS, εuk_ATS, εuk_BTS, εuk_CTS)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du fichier: " & Environment.NewLine _
                            & ex.Message & Environment.NewLine & ex.StackTrace, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub BtnReinit_Click(sender As Object, e As EventArgs) Handles BtnReinit.Click
        Dim Chantier As String = "", Redacteur As String = "", msgData As String = "", msgResult As String = "", Lecteur_Pdf As String = ""
        Dim γbu, γba, γbs, Ρs, Es, γsu, γsa, k_A, k_B, k_C, εuk_A, εuk_B, εuk_C, k_ATS, k_BTS, k_CTS, εuk_ATS, εuk_BTS, εuk_CTS As Double
        Dim Editeur, i_data, i_result As Integer
        Dim Verif As Boolean = True

        ' Answering No leaves every control untouched. Yes only changes the form, and the file is
        ' rewritten only if the user then saves.
        If MessageBox.Show("Attention, vous allez modifier vos préférences !!!!" & Environment.NewLine _
            & "Voulez-vous continuer?", "Calculette béton armé", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Variables_generales(Chantier, Redacteur, i_result, i_data, msgData, msgResult, Lecteur_Pdf, Editeur, γbu, γba, γbs, Ρs, Es, γsu, γsa, k_A, k_B, k_C, εuk_A, εuk_B, εuk_C, k_ATS, k_BTS, k_CTS, εuk_ATS, εuk_BTS, εuk_CTS)

        ' Both folder choices are forced back to their default option, whatever
        ' Variables_generales supplied.
        i_result = 1 : i_data = 1
        Affichage(Chantier, Redacteur, i_result, i_data, msgData, msgResult, Lecteur_Pdf, Editeur, γbu, γba, γbs, Ρs, Es, γsu, γsa, k_A, k_B, k_C, εuk_A, εuk_B, εuk_C, k_ATS, k_BTS, k_CTS, εuk_ATS, εuk_BTS, εuk_CTS)

    End Sub
    ''' <summary>
    ''' Gathers the form state into the ByRef outputs and converts display units to stored units.
    ''' Verif is only ever set to False here, never back to True, so the caller must start it at
    ''' True.
    ''' </summary>
    Private Sub Lecture(ByRef Chantier As String, ByRef Redacteur As String, ByRef i_data As Integer, ByRef i_result As Integer, ByRef msgData As String,
                        ByRef msgResult As String, ByRef Lecteur_Pdf As String, ByRef Editeur As Integer, ByRef γbu As Double, ByRef γba As Double, ByRef γbs As Double, ByRef ρs As Double,
                        ByRef Es As Double, ByRef γsu As Double, ByRef γsa As Double, ByRef k_A As Double, ByRef k_B As Double, ByRef k_C As Double, ByRef εuk_A As Double, ByRef εuk_B As Double, ByRef εuk_C As Double,
                        ByRef k_ATS As Double, ByRef k_BTS As Double, ByRef k_CTS As Double, ByRef εuk_ATS As Double, ByRef εuk_BTS As Double, ByRef εuk_CTS As Double, ByRef Verif As Boolean)

        If RbtnDatadefaut.Checked Then
            ' With the default option, the stored path is the current directory plus "\data",
            ' while the label itself shows only the current directory.
            msgData = Directory.GetCurrentDirectory.ToString & "\data"
            i_data = 1
        Else
            msgData = LblData.Text
            i_data = 2
        End If

        If RbtnResultDefaut.Checked Then
            msgResult = Directory.GetCurrentDirectory.ToString & "\resultat"
            i_result = 1
        Else
            msgResult = LblResult.Text
            i_result = 2
        End If

        Chantier = TxtChantier.Text
        Redacteur = TxtRedacteur.Text
        Lecteur_Pdf = TxtPdf.Text
        ' If neither editor option is checked, Editeur keeps whatever value the caller passed in.
        If RbtnEditeurInterne.Checked Then Editeur = 1
        If RbtnWord.Checked Then Editeur = 2

        ' Each field is validated on its own and a failure does not stop the sequence, so every
        ' invalid box gets its error marker in one pass. String-to-Double conversion uses the
        ' current culture, the same one IsNumeric checks against.
        If gestionderreur(TxtGbd) Then γbu = TxtGbd.Text Else Verif = False
        If gestionderreur(TxtGba) Then γba = TxtGba.Text Else Verif = False
        If gestionderreur(TxtGbELS) Then γbs = TxtGbELS.Text Else Verif = False
        If gestionderreur(TxtMvFe) Then ρs = TxtMvFe.Text Else Verif = False
        ' The modulus is entered in thousands: typing 200 stores Es = 200000.
        If gestionderreur(TxtEs) Then Es = TxtEs.Text * 1000 Else Verif = False
        If gestionderreur(TxtGsd) Then γsu = TxtGsd.Text Else Verif = False
        If gestionderreur(TxtGsa) Then γsa = TxtGsa.Text Else Verif = False
        If gestionderreur(TxtAk) Then k_A = TxtAk.Text Else Verif = False
        If gestionderreur(TxtBk) Then k_B = TxtBk.Text Else Verif = False
        If gestionderreur(TxtCk) Then k_C = TxtCk.Text Else Verif = False
        ' Strains are entered as percentages and stored as fractions: typing 2.5 stores 0.025.
        If gestionderreur(TxtAeps) Then εuk_A = TxtAeps.Text / 100.0 Else Verif = False
        If gestionderreur(TxtBeps) Then εuk_B = TxtBeps.Text / 100.0 Else Verif = False
        If gestionderreur(TxtCeps) Then εuk_C = TxtCeps.Text / 100.0 Else Verif = False
        If gestionderreur(TxtAkTS) Then k_ATS = TxtAkTS.Text Else Verif = False
        If gestionderreur(TxtBkTS) Then k_BTS = TxtBkTS.Text Else Verif = False
        If gestionderreur(TxtCkTS) Then k_CTS = TxtCkTS.Text Else Verif = False
        If gestionderreur(TxtAepsTS) Then εuk_ATS = TxtAepsTS.Text / 100.0 Else Verif = False
        If gestionderreur(TxtBepsTS) Then εuk_BTS = TxtBepsTS.Text / 100.0 Else Verif = False
        If gestionderreur(TxtCepsTS) Then εuk_CTS = TxtCepsTS.Text / 100.0 Else Verif = False

    End Sub
    ''' <summary>
    ''' Pushes stored values into the controls, turning them back into display units. Es is divided
    ''' by 1000 and the strains are multiplied by 100, the reverse of Lecture.
    ''' </summary>
    Private Sub Affichage(Chantier As String, Redacteur As String, i_result As Integer, i_data As Integer, msgData As String, msgResult As String, Lecteur_Pdf As String,
                        Editeur As Integer, γbu As Double, γba As Double, γbs As Double, ρs As Double, Es As Double, γsu As Double, γsa As Double,
                        k_A As Double, k_B As Double, k_C As Double, εuk_A As Double, εuk_B As Double, εuk_C As Double,
                        k_ATS As Double, k_BTS As Double, k_CTS As Double, εuk_ATS As Double, εuk_BTS As Double, εuk_CTS As Double)

        TxtChantier.Text = Chantier
        TxtRedacteur.Text = Redacteur
        ' Any value other than 1 selects the custom option.
        If i_result = 1 Then
            RbtnResultDefaut.Checked = True
        Else
            RbtnResultPerso.Checked = True
        End If
        If i_data = 1 Then
            RbtnDatadefaut.Checked = True
        Else
            RbtndataPerso.Checked = True
        End If
        ' The labels are assigned after the radio buttons on purpose. Checking a default option
        ' fires its CheckedChanged handler, which writes the current directory into the label, and
        ' these lines then overwrite that with the stored path.
        LblData.Text = msgData
        LblResult.Text = msgResult
        TxtPdf.Text = Lecteur_Pdf
        ' An Editeur value other than 1 or 2 leaves both editor options as they were.
        Select Case Editeur
            Case 1
                RbtnEditeurInterne.Checked = True
            Case 2
                RbtnWord.Checked = True
        End Select
        ' The two-decimal format rounds the shown value, for example 1.154 shows as 1.15. Saving
        ' without editing therefore stores the rounded value.
        TxtGbd.Text = γbu.ToString("#0.00")
        TxtGba.Text = γba.ToString("#0.00")
        TxtGbELS.Text = γbs.ToString("#0.00")
        TxtMvFe.Text = ρs.ToString("#,##0")
        ' Example: Es = 200000 displays as 200, which Lecture turns back into 200000.
        TxtEs.Text = (Es / 1000).ToString("#,##0")
        TxtGsd.Text = γsu.ToString("#0.00")
        TxtGsa.Text = γsa.ToString("#0.00")
        TxtAk.Text = k_A.ToString("#0.00")
        TxtBk.Text = k_B.ToString("#0.00")
        TxtCk.Text = k_C.ToString("#0.00")
        TxtAeps.Text = (εuk_A * 100).ToString("#0.00")
        TxtBeps.Text = (εuk_B * 100).ToString("#0.00")
        TxtCeps.Text = (εuk_C * 100).ToString("#0.00")
        TxtAkTS.Text = k_ATS.ToString("#0.00")
        TxtBkTS.Text = k_BTS.ToString("#0.00")
        TxtCkTS.Text = k_CTS.ToString("#0.00")
        TxtAepsTS.Text = (εuk_ATS * 100).ToString("#0.00")
        TxtBepsTS.Text = (εuk_BTS * 100).ToString("#0.00")
        TxtCepsTS.Text = (εuk_CTS * 100).ToString("#0.00")
    End Sub

    ''' <summary>
    ''' Validates one text box and returns True only when it is non-empty and numeric. It also sets
    ''' or clears that box's marker on the EP1 error provider, so a corrected field loses its marker
    ''' on the next check.
    ''' </summary>
    Private Function gestionderreur(e As TextBox) As Boolean
        If e.Text = "" Then
            EP1.SetError(e, "le champ n'a pas été renseigné!!")
            gestionderreur = False
        ElseIf Not IsNumeric(e.Text) Then
            EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
            gestionderreur = False
        Else
            ' An empty message removes any earlier error icon from this box.
            EP1.SetError(e, "")
            gestionderreur = True
        End If
    End Function
    ''' <summary>
    ''' Writes the configuration as plain text. The layout is two heading lines, then the editor's
    ''' name, project name, result path, data path, a line "i_result i_data Editeur" and the PDF
    ''' reader. A materials heading follows, then four lines of space-separated numbers: the
    ''' concrete factors, the steel density, modulus and factors, and the k and εuk values for
    ''' classes A to C and for their TS variants.
    ''' </summary>
    Public Sub Ecriture_fichier_Cfg_ini(filename As String, Chantier As String, Redacteur As String, i_result As Integer, i_data As Integer,
                                    msgData As String, msgResult As String, Lecteur_Pdf As String,
                                    Editeur As Integer, γbu As Double, γba As Double, γbs As Double,
                                    ρs As Double, Es As Double, γsu As Double, γsa As Double,
                                    k_A As Double, k_B As Double, k_C As Double, εuk_A As Double, εuk_B As Double, εuk_C As Double,
                                    k_ATS As Double, k_BTS As Double, k_CTS As Double, εuk_ATS As Double, εuk_BTS As Double, εuk_CTS As Double)
        Dim sw As StreamWriter = Nothing
        Try
            ' CreateText truncates any existing file, so an exception partway through leaves only
            ' the lines written so far.
            sw = IO.File.CreateText(filename)
            sw.WriteLine("Fichier des valeurs par défaut logiciel Calculette BA")
            sw.WriteLine("formulaire configuration Onglet Général")
            sw.WriteLine(Redacteur)
            sw.WriteLine(Chantier)
            sw.WriteLine(msgResult)
            sw.WriteLine(msgData)
            ' The numbers are joined with single spaces, and a Double is turned into text using
            ' the current culture. A decimal separator therefore follows the machine's regional
            ' settings.
            sw.WriteLine(i_result & Chr(32) & i_data & Chr(32) & Editeur)
            sw.WriteLine(Lecteur_Pdf)
            sw.WriteLine("formulaire configuration Onglets matériaux")
            sw.WriteLine(γbu & Chr(32) & γba & Chr(32) & γbs)
            sw.WriteLine(ρs & Chr(32) & Es & Chr(32) & γsu & Chr(32) & γsa)
            sw.WriteLine(k_A & Chr(32) & k_B & Chr(32) & k_C & Chr(32) & εuk_A & Chr(32) & εuk_B & Chr(32) & εuk_C)
            sw.WriteLine(k_ATS & Chr(32) & k_BTS & Chr(32) & k_CTS & Chr(32) & εuk_ATS & Chr(32) & εuk_BTS & Chr(32) & εuk_CTS)
            sw.Flush()
        Catch ex As Exception
            MessageBox.Show("Le fichier n'a pas pu être ouvert ou écrit" & Environment.NewLine _
            & "Vérifiez que le nom du fichier et son chemin d'accès soient exact" & Environment.NewLine _
            & "Exception: " & ex.Message + Environment.NewLine & ex.StackTrace, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error,
            MessageBoxDefaultButton.Button1)
        Finally
            ' The writer is closed whether or not writing succeeded, which releases the file
            ' handle.
            If sw IsNot Nothing Then
                sw.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick a custom results folder. Cancelling leaves the label unchanged.
    ''' </summary>
    Private Sub BtnResultModif_Click(sender As Object, e As EventArgs) Handles BtnResultModif.Click
        Try
            With FolderBrowserDialog1
                ' Setting RootFolder limits browsing to the Documents folder and the folders
                ' beneath it.
                .RootFolder = Environment.SpecialFolder.MyDocuments    ' racine
                .Description = "Selectionnez le répertoire ..."         ' Titre
                .ShowNewFolderButton = True  'affiche le bouton pour créer un répertoire

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LblResult.Text = .SelectedPath
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Choosing the default results folder locks the browse button and shows the current directory
    ''' in the label.
    ''' </summary>
    Private Sub RbtnResultDefaut_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnResultDefaut.CheckedChanged
        If RbtnResultDefaut.Checked Then
            BtnResultModif.Enabled = False
            LblResult.Text = Directory.GetCurrentDirectory.ToString
        End If
    End Sub

    ''' <summary>
    ''' Choosing a custom folder unlocks the browse button and moves focus to it. The label keeps
    ''' its previous text until a folder is picked.
    ''' </summary>
    Private Sub RbtnResultPerso_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnResultPerso.CheckedChanged
        If RbtnResultPerso.Checked Then
            BtnResultModif.Enabled = True
            BtnResultModif.Focus()
        End If
    End Sub

    Private Sub RbtnDatadefaut_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnDatadefaut.CheckedChanged
        If RbtnDatadefaut.Checked Then
            BtnDataModif.Enabled = False
            LblData.Text = Directory.GetCurrentDirectory.ToString
        End If
    End Sub

    Private Sub RbtndataPerso_CheckedChanged(sender As Object, e As EventArgs) Handles RbtndataPerso.CheckedChanged
        If RbtndataPerso.Checked Then
            BtnDataModif.Enabled = True
            BtnDataModif.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the results-folder button, but for the data folder label.
    ''' </summary>
    Private Sub BtnDataModif_Click(sender As Object, e As EventArgs) Handles BtnDataModif.Click
        Try
            With FolderBrowserDialog1
                .RootFolder = Environment.SpecialFolder.MyDocuments    ' racine
                .Description = "Selectionnez le répertoire ..."         ' Titre
                .ShowNewFolderButton = True  'affiche le bouton pour créer un répertoire

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LblData.Text = .SelectedPath
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without saving, so any edits made in the controls are discarded.
    ''' </summary>
    Private Sub BtnAnnuler_Click(sender As Object, e As EventArgs) Handles BtnAnnuler.Click
        Me.Dispose() : Me.Finalize()
    End Sub

End Class
