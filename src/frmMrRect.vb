''' <summary>
''' Form that reads a rectangular reinforced-concrete section, its concrete and steel grades and its
''' steel areas, then hands them to Calcul_BA_EC2.Moment_Resistant and shows the resisting moments
''' it yields. The calculation button runs Lecture, then the calculation routine, then
''' Affichage_Resultat; Lecture clears Verif when any field fails, so nothing is computed. The three
''' fields are assigned nowhere in this class except by being passed to the calculation routine, and
''' the edit button reads them to locate the calculation note. On load, Affichage clears the inputs
''' and fills both grade lists with their defaults.
''' </summary>
Public Class frmMrRect
   
    Private note_de_calcul As String 'donne le nom de la note de calcul
    Private Editeur As Integer 'indique l'éditeur de note utilisé (1=to_rtf; 2 = Word)
    Private msgResult As String 'donne le chemin d'accès à la note de calcul

    ''' <summary>
    ''' Verif starts True and only Lecture can clear it before the calculation; any exception,
    ''' including a failed text-to-number conversion, ends in a message box with the stack trace.
    ''' </summary>
    Private Sub BtnCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalcul.Click
        Dim Verif As Boolean = True
        Dim b, ha As Double ' largeur et hauteur section béton
        Dim Csup, Cinf As Double ' enrobage acier
        Dim fck As Integer ' resistance caractéristique béton sur cylindre 
        Dim fcd As Double ' resistance de calcul béton 
        Dim fyk As Integer ' limite d'élasticité caractéristique acier
        Dim fyd As Double ' resistance de calcul acier
        Dim classe As Integer ' classe de ductilité de l'acier 1=>A 2=>B 3=>C
        Dim Asup_ELS, Ainf_ELS As Double 'section d'acier tendu à l'ELS
        Dim MrELU, MrELS1, MrELS06 As Double

        Try
            ' All values come back through ByRef arguments; when a field fails, the click stops
            ' here and the fields that failed keep their zero defaults.
            Lecture(b, ha, Csup, Cinf, fck, fcd, fyk, fyd, classe, Asup_ELS, Ainf_ELS, Verif)
            If Verif = False Then Exit Sub

            ' The three moments shown next are the variables passed here, together with the note
            ' name, editor code and folder path later read by BtnEdit_Click.
            Calcul_BA_EC2.Moment_Resistant(fck, fcd, fyk, fyd, classe, b, ha, Csup, Cinf, Asup_ELS, Ainf_ELS, MrELU, MrELS1, MrELS06, note_de_calcul, Editeur, msgResult, Verif)
            Beep() ' fin du calcul

            ' Asup_ELS is passed so the display can decide whether the serviceability moments
            ' apply.
            Affichage_Resultat(MrELU, Asup_ELS, MrELS06, MrELS1)


        Catch ex As Exception
            MessageBox.Show("Erreur: " _
                            & Environment.NewLine _
                            & ex.Message _
                            & Environment.NewLine _
                            & ex.StackTrace, "Calculette béton armé",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Each field is checked on its own rather than stopping at the first bad one, so every faulty
    ''' box gets its error mark in one pass. Lengths typed in centimetres are divided by 100 (30
    ''' gives 0.30) and areas in cm² are multiplied by 0.0001 (12 gives 0.0012).
    ''' </summary>
    Private Sub Lecture(ByRef b As Double, ByRef h As Double, ByRef Csup _
                                     As Double, ByRef Cinf As Double, ByRef fck As Integer, ByRef fcd As Double, ByRef fyk As Integer, ByRef fyd As Double, ByRef classe As Integer, ByRef Asup_ELS As Double, ByRef Ainf_ELS As Double, ByRef Verif As Boolean)
        ' lecture des données saisies dans la feuille
        ' convertion des données en m² , Mpa, Kn pour le calcul
        If gestionderreur(Txtbw) = True Then b = Txtbw.Text / 100 Else Verif = False
        If gestionderreur(Txth) = True Then h = Txth.Text / 100 Else Verif = False
        If gestionderreur(TxtCsup) = True Then Csup = TxtCsup.Text / 100 Else Verif = False
        If gestionderreur(TxtCinf) = True Then Cinf = TxtCinf.Text / 100 Else Verif = False
        ' The combo index maps to fck in the order of the tpBeton list built in Affichage, so the
        ' default index 3 gives 25. In this branch fcd is fixed at 1000 instead of being read from
        ' TxtFcd.
        If RbtnFck.Checked = True Then
            Select Case CbBeton.SelectedIndex
                Case 0
                    fck = 12
                Case 1
                    fck = 16
                Case 2
                    fck = 20
                Case 3
                    fck = 25
                Case 4
                    fck = 30
                Case 5
                    fck = 35
                Case 6
                    fck = 40
                Case 7
                    fck = 45
                Case 8
                    fck = 50
                Case 9
                    fck = 55
                Case 10
                    fck = 60
                Case 11
                    fck = 70
                Case 12
                    fck = 80
                Case 13
                    fck = 90
            End Select
            fcd = 1000
        Else
            If gestionderreur(TxtFcd) = True Then fcd = TxtFcd.Text Else Verif = False
        End If
        ' The index follows the tpCroix list: the default B500B (index 1) gives fyk 500 and classe
        ' 2.
        If RbtnFyk.Checked = True Then
            Select Case CbAcier.SelectedIndex
                Case 0
                    fyk = 500
                    classe = 1
                Case 1
                    fyk = 500
                    classe = 2
                Case 2
                    fyk = 540
                    classe = 2
                Case 3
                    fyk = 540
                    classe = 3
            End Select
            fyd = 1000
        Else
            If gestionderreur(TxtFyd) = True Then fyd = TxtFyd.Text Else Verif = False
            ' Class is the list index plus one, so index 0 gives 1 (A); with no selection
            ' SelectedIndex is -1 and classe ends at 0.
            classe = LbClasse.SelectedIndex
            classe += 1
        End If
        If gestionderreur(TxtAcierSup) = True Then Asup_ELS = TxtAcierSup.Text * 0.0001 Else Verif = False
        If gestionderreur(txtAcierInf) = True Then Ainf_ELS = txtAcierInf.Text * 0.0001 Else Verif = False

    End Sub
    ''' <summary>
    ''' An empty box is refused before IsNumeric is tried. Success clears the error provider's
    ''' message, so a corrected box loses its mark on the next calculation.
    ''' </summary>
    Private Function gestionderreur(ByVal e As TextBox) As Boolean
        'Vérifie que les zones saisies ne sont pas vides et que ce sont bien des valeurs numériques
        If e.Text = "" Then
            Me.EP1.SetError(e, "le champ n'a pas été renseigné!!")
            Return (False)

        Else
            If IsNumeric(e.Text) = False Then
                Me.EP1.SetError(e, "le champ n'est pas une valeur numérique !!")
                Return (False)
            End If
        End If
        Me.EP1.SetError(e, "")
        Return (True)
    End Function
    ''' <summary>
    ''' Index 0 and any index other than 1 or 2 leave Var1 unchanged; index 1 divides by 100 and
    ''' index 2 by 1000.
    ''' </summary>
    Private Sub gestionlongueur(ByVal e As ComboBox, ByRef Var1 As Double)
        ' conversion de longueur en centimètre

        Select Case e.SelectedIndex

            Case 0
            Case 1
                Var1 = (Var1) / 100
            Case 2
                Var1 = (Var1) / 1000
        End Select
    End Sub
    ''' <summary>
    ''' Moments are multiplied by 1000 for display. The serviceability values and their captions are
    ''' shown only when the top steel area is exactly zero; otherwise they are hidden, and any
    ''' earlier text stays in the hidden labels.
    ''' </summary>
    Private Sub Affichage_Resultat(ByVal MrELU As Double, ByVal Asup As Double, ByVal MrELS06 As Double, ByVal MrELS1 As Double)

        lblMrELU.Text = (MrELU * 1000).ToString("#,##0.00")
        If Asup = 0 Then
            Me.LblIntituléMrs1.Visible = True
            Me.LblIntituléMrs2.Visible = True
            Me.LblIntituléMrs11.Visible = True
            Me.LblIntituléMrs21.Visible = True

            LblMrELS06.Visible = True
            LblMrELS1.Visible = True
            LblMrELS06.Text = (MrELS06 * 1000).ToString("#,##0.00")
            LblMrELS1.Text = (MrELS1 * 1000).ToString("#,##0.00")
        Else
            Me.LblIntituléMrs1.Visible = False
            Me.LblIntituléMrs2.Visible = False
            Me.LblIntituléMrs11.Visible = False
            Me.LblIntituléMrs21.Visible = False
            LblMrELS06.Visible = False
            LblMrELS1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Editeur 1 opens the note in the Editeur.frmEdit form and 2 launches a process; any other
    ''' value does nothing. Both build the path as the folder plus a backslash plus the note name.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        ' Où se trouvent les notes de calcul?
        Dim path As String
        Try
            Select Case Editeur
                Case 1  ' code pour to_rtf

                    path = msgResult + "\" + note_de_calcul

                    Dim m1 As Editeur.frmEdit
                    m1 = New Editeur.frmEdit
                    m1.Affichage_frmEdit(path)
                Case 2 ' code pour Word

                    Dim Wrd2007 As String = My.Application.Info.DirectoryPath

                    Dim startInfo As ProcessStartInfo = New ProcessStartInfo("word.exe")
                    'Fenêtre du programme visible
                    startInfo.WindowStyle = ProcessWindowStyle.Normal
                    'Argument (ici le nom du fichier à ouvrir)
                    path = msgResult + "\" + note_de_calcul
                    ' Process.Start receives only the path, so the shell opens the file with its
                    ' associated program, and startInfo's executable and window style are not
                    ' used.
                    startInfo.Arguments = path

                    'Ouverture de la note de calcul
                    Process.Start(startInfo.Arguments)

            End Select
        Catch ex As Exception
            Dim msg As String
            msg = "Impossible d'afficher la note de calcul" + Environment.NewLine + "Exception: " + ex.Message + ex.StackTrace
            MsgBox(msg, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Shows the menu form's default instance again, however the form is closed.
    ''' </summary>
    Private Sub frmMrRect_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' remet le menu en route si on quitte la feuille

        frmMenu.Visible = True

    End Sub

    Private Sub frmMrRect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Affichage()

    End Sub

    ''' <summary>
    ''' Only controls placed directly on the form are walked, so a text box inside a container is
    ''' not cleared. The top steel and top cover default to 0, which makes the serviceability
    ''' moments visible after the first calculation.
    ''' </summary>
    Private Sub Affichage()

        Dim i As Integer

        ' On efface toutes les textes boxs
        Dim ctl As Windows.Forms.Control

        For Each ctl In Controls
            If TypeOf ctl Is TextBox Then
                ctl.Text = String.Empty
            End If
        Next

        ' Valeurs par défaut
        TxtAcierSup.Text = "0"
        TxtCsup.Text = "0"


        'Ajout des classes de béton

        Dim tpBeton() As String = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
        CbBeton.Items.Clear()

        For i = 0 To UBound(tpBeton)
            CbBeton.Items.Add(tpBeton(i))
        Next i
        ' Setting Text to an existing item selects it, so Lecture later finds SelectedIndex 3
        ' (C25/30).
        CbBeton.Text = CbBeton.Items(3).ToString

        ' Ajout des classe d'acier

        CbAcier.Items.Clear()
        Dim tpCroix() As String = {"B500A", "B500B", "B540B", "B540C"}

        For i = 0 To UBound(tpCroix)
            CbAcier.Items.Add(tpCroix(i))
        Next i
        ' Selects B500B, index 1.
        CbAcier.Text = CbAcier.Items(1).ToString

        LblMrELS06.Text = String.Empty
        lblMrELU.Text = String.Empty
        LblMrELS1.Text = String.Empty

    End Sub

    Private Sub BtnHlpAcier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnHlpAcier.Click
        Dim frm As New frmAide()
        ' FichierAide is set before the help form is shown: 2 for steel here, 1 for concrete
        ' below.
        General.FichierAide = 2
        frm.Show()
    End Sub

    Private Sub BtnHlpBeton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnHlpBeton.Click
        Dim frm As New frmAide()
        General.FichierAide = 1
        frm.Show()
    End Sub
End Class
