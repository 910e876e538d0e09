' Loads and saves a reinforced concrete project as a plain text file, and keeps the form's
' optional inputs in step with their check boxes and radio buttons. To open a file,
' BtnFichier_Click picks it and Lecture_chaine reads it at fixed line positions, splitting each
' line with LectureGen into local variables. Affichage_Onglet then pushes those values into the
' controls, and a False Verif from the reader stops before any control is touched. To save,
' BtnSauvegarde_Click gathers values through Lecture into the same kind of locals and hands them
' to Ecriture_Fichier in the order that Lecture_chaine reads them back.
Imports System.IO
Partial Public Class frmPoteau
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables the I1b and L1b boxes while checked. Unchecking first empties them and then disables
    ''' them, so a value typed earlier does not stay hidden in a greyed-out box.
    ''' </summary>
    Private Sub ChkbPotinf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkbPotinf.CheckedChanged
        If ChkbPotinf.Checked = True Then
            TxtI1b.Enabled = True
            TxtL1b.Enabled = True
        Else
            TxtI1b.Text = ""
            TxtL1b.Text = ""
            TxtI1b.Enabled = False
            TxtL1b.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the g set, which has a third box, Txtmu1g. All three boxes are enabled
    ''' together, and cleared and then disabled together when unchecked.
    ''' </summary>
    Private Sub ChkbPoutGinf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkbPoutGinf.CheckedChanged
        If ChkbPoutGinf.Checked = True Then
            TxtI1g.Enabled = True
            TxtL1g.Enabled = True
            Txtmu1g.Enabled = True
        Else
            TxtI1g.Text = ""
            TxtL1g.Text = ""
            Txtmu1g.Text = ""
            TxtI1g.Enabled = False
            TxtL1g.Enabled = False
            Txtmu1g.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of ChkbPoutGinf_CheckedChanged for the three d boxes.
    ''' </summary>
    Private Sub ChkbPoutDinf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkbPoutDinf.CheckedChanged
        If ChkbPoutDinf.Checked = True Then
            TxtI1d.Enabled = True
            TxtL1d.Enabled = True
            Txtmu1d.Enabled = True
        Else
            TxtI1d.Text = ""
            TxtL1d.Text = ""
            Txtmu1d.Text = ""
            TxtI1d.Enabled = False
            TxtL1d.Enabled = False
            Txtmu1d.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever the value changes, including when Affichage_Onglet sets RbtnPhiImpose.Checked,
    ''' so loading a file also switches the creep inputs. TxtPhiInf and GbEleFluage are always in
    ''' opposite states: one is enabled exactly when the other is disabled.
    ''' </summary>
    Private Sub RbtnPhiImpose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnPhiImpose.CheckedChanged
        If RbtnPhiImpose.Checked = True Then
            TxtPhiInf.Enabled = True
            TxtPhiInf.Focus()
            GbEleFluage.Enabled = False
        Else
            ' Unlike the beam boxes above, TxtPhiInf keeps its text when it is disabled.
            TxtPhiInf.Enabled = False
            GbEleFluage.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The locals start at their default values and are filled by Lecture_chaine through ByRef
    ''' parameters. That method replaces the arrays with ReDim, so their initial size of three does
    ''' not limit the number of bar layers.
    ''' </summary>
    Private Sub BtnFichier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFichier.Click
        Dim filename As String
        Dim Coffrage As Integer
        Dim b, h As Double
        Dim Mg, Ng, Mq, Nq, Mu, Ms, Mb, Nu As Double
        Dim ImperAN, Isole As Boolean
        Dim nbha() As Integer = New Integer(2) {}
        Dim fck As Integer
        Dim classe As Integer
        Dim fyk As Integer
        Dim dHA() As Double = New Double(2) {}
        Dim ØHA() As Double = New Double(2) {}
        Dim L, Kx, Ky As Double
        Dim Msqp1x, Msqp2x As Double
        Dim C0 As Double
        Dim I1b, I1d, I1g, I2g, I2d, I2h, L1b, L1d, L1g, L2g, L2d, L2h, u1g, u2g, u1d, u2d As Double
        Dim Contrevente As Boolean

        Dim PPpoteau As Boolean
        Dim typeEffort As Integer
        Dim PhiImpose As Boolean
        Dim phiinf As Double
        Dim t0 As Integer
        Dim Tinf As Integer
        Dim Classe_Ciment As Integer
        Dim RH As Integer

        Dim Rigidite, Courbure, General, GeneralFluage As Boolean

        Dim DeltaN As Double
        Dim Verif As Boolean = True

        Try
            With OpenFileDialog1
                ' Clearing FileName keeps the dialog from proposing the previously chosen file.
                .FileName = ""
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .DereferenceLinks = True
                .Title = "Ouvrir le projet"
                .FilterIndex = 1
                .Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = True
                .ShowReadOnly = False
                .ReadOnlyChecked = False
            End With
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                If OpenFileDialog1.FileName <> "" Then
                    filename = OpenFileDialog1.FileName()
                    ' The argument order must match the parameter order of Lecture_chaine exactly,
                    ' because many neighbouring slots share a type and a swap would compile and
                    ' silently misplace values. For example, u1g, u1d, u2g and u2d land in the µ
                    ' parameters.
                    Lecture_chaine(filename, Coffrage, b, h, ImperAN, Isole, fyk, classe, dHA, nbha, _
                                                    ØHA, fck, _
                                                   L, Kx, Ky, _
                                                   I1g, L1g, u1g, _
                                                   I1d, L1d, u1d, I1b, L1b, _
                                                   I2g, L2g, u2g, I2d, L2d, u2d, I2h, L2h, Contrevente, _
                                                   Nu, Mu, Mb, Ms, Msqp1x, Msqp2x, C0, _
                                                    Mg, Ng, Mq, Nq, PPpoteau, typeEffort, _
                                                   PhiImpose, phiinf, _
                                                    Classe_Ciment, t0, Tinf, RH, _
                                                   General, GeneralFluage, DeltaN, Rigidite, Courbure, Verif)
                    ' Lecture_chaine has already shown its own error message when it returns
                    ' False, so this method just stops without touching the form.
                    If Verif = False Then Exit Sub
                    Affichage_Onglet(Coffrage, b, h, ImperAN, Isole, fyk, classe, dHA, nbha, _
                                                    ØHA, fck, _
                                                   L, Kx, Ky, _
                                                   I1g, L1g, u1g, _
                                                   I1d, L1d, u1d, I1b, L1b, _
                                                   I2g, L2g, u2g, I2d, L2d, u2d, I2h, L2h, Contrevente, _
                                                   Nu, Mu, Mb, Ms, Msqp1x, Msqp2x, C0, _
                                                    Mg, Ng, Mq, Nq, PPpoteau, typeEffort, _
                                                   PhiImpose, phiinf, _
                                                    Classe_Ciment, t0, Tinf, RH, _
                                                   General, GeneralFluage, DeltaN, Rigidite, Courbure)
                End If
            End If
            OpenFileDialog1.Dispose()
        Catch ex As Exception
            ' Catches failures raised while filling the form, such as an out-of-range combo index
            ' in Affichage_Onglet. Errors met while reading the file are handled inside
            ' Lecture_chaine.
            MsgBox("Erreur lors de la lecture du fichier: " + Environment.NewLine + ex.Message + ex.StackTrace, MsgBoxStyle.Critical, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the project file at fixed line positions. Each data line is split by LectureGen, its
    ''' fields are taken from mots(1) onward, and each field is converted by implicit VB conversion
    ''' to the type of its parameter, so Boolean fields must read True/False or a number. Lines
    ''' whose content is not needed are still read and discarded to keep the positions in step, so
    ''' inserting or removing a line shifts every later value.
    ''' </summary>
    Private Sub Lecture_chaine(ByRef filename As String, ByRef _
                      Coffrage As Integer, ByRef _
                      b As Double, ByRef _
                      h As Double, ByRef _
                      ImperAN As Boolean, ByRef _
                      Isole As Boolean, ByRef _
                      fyk As Integer, ByRef _
                      classe As Integer, ByRef _
                      dHA() As Double, ByRef _
                      nbha() As Integer, ByRef _
                      ØHA() As Double, ByRef _
                      fck As Integer, ByRef _
                      L As Double, ByRef _
                      Kx As Double, ByRef _
                      Ky As Double, ByRef _
                      I1g As Double, ByRef _
                      L1g As Double, ByRef _
                      µ1g As Double, ByRef _
                      I1d As Double, ByRef _
                      L1d As Double, ByRef _
                      µ1d As Double, ByRef _
                      I1b As Double, ByRef _
                      L1b As Double, ByRef _
                      I2g As Double, ByRef _
                      L2g As Double, ByRef _
                      µ2g As Double, ByRef _
                      I2d As Double, ByRef _
                      L2d As Double, ByRef _
                      µ2d As Double, ByRef _
                      I2h As Double, ByRef _
                      L2h As Double, ByRef _
                      Contrevente As Boolean, ByRef _
                      Nu As Double, ByRef _
                      Mu1x As Double, ByRef _
                      Mu2x As Double, ByRef _
                      Nsqp As Double, ByRef _
                      Msqp1x As Double, ByRef _
                      Msqp2x As Double, ByRef _
                      C0x As Double, ByRef _
                      Mg As Double, ByRef _
                      Ng As Double, ByRef _
                      Mq As Double, ByRef _
                      Nq As Double, ByRef _
                      PPpoteau As Boolean, ByRef _
                      typeEffort As Integer, ByRef _
                      PhiImpose As Boolean, ByRef _
                      φinf As Double, ByRef _
                      Classe_Ciment As Integer, ByRef _
                      t0 As Integer, ByRef _
                      tinf As Integer, ByRef _
                      RH As Integer, ByRef _
                      General As Boolean, ByRef _
                      GeneralFluage As Boolean, ByRef _
                      ΔN As Double, ByRef _
                      Rigidite As Boolean, ByRef _
                      Courbure As Boolean, ByRef _
                      Verif As Boolean)
        Dim stream1 As StreamReader = Nothing
        ' mots is shared by every LectureGen call, and its bound limits a line to 30 fields.
        Dim chaine1, mots(0 To 30) As String
        ' Verif starts True and only the Catch sets it to False, so the caller can tell a complete
        ' read from a failed one.
        Verif = True
        Dim i, nbvhA As Integer
        Dim PossessseurV As String = "A_faire"
        Dim PossessseurD As String = "A_faire"
        Try
            stream1 = File.OpenText(filename)
            ' The first line is read and discarded. Lines two and three each give a single text
            ' field.
            chaine1 = stream1.ReadLine()
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            PossessseurV = mots(1)
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            PossessseurD = mots(1)

            ' Line four is skipped. Line five gives the formwork code and the section sizes b and
            ' h.
            chaine1 = stream1.ReadLine()
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            Coffrage = mots(1)
            b = mots(2)
            h = mots(3)
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            ' Implicit String-to-Boolean conversion accepts "True"/"False" or a numeric text,
            ' where zero means False.
            ImperAN = mots(1)
            Isole = mots(2)

            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            fyk = mots(1)
            classe = mots(2)

            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            ' nbvhA is the number of bar layers. Each array is reallocated with index 0 left
            ' unused, so layer i sits at index i and UBound equals the layer count, which
            ' Affichage_Onglet relies on. With nbvhA = 2 the arrays get indexes 0 to 2, and the
            ' next two lines are read as layers.
            nbvhA = mots(1)
            ReDim dHA(nbvhA)
            ReDim nbha(nbvhA)
            ReDim ØHA(nbvhA)
            ' Each layer line gives distance, bar count and diameter, in that order. With nbvhA =
            ' 0 the loop is skipped, and the next line is read as the concrete strength.
            For i = 1 To nbvhA
                chaine1 = stream1.ReadLine()
                LectureGen(chaine1, mots)
                dHA(i) = mots(1)
                nbha(i) = mots(2)
                ØHA(i) = mots(3)
            Next
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            fck = mots(1)

            ' One separator line is skipped before the line giving L, Kx and Ky.
            chaine1 = stream1.ReadLine()
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            L = mots(1)
            Kx = mots(2)
            Ky = mots(3)

            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            I1g = mots(1)
            L1g = mots(2)
            µ1g = mots(3)
            I1d = mots(4)
            L1d = mots(5)
            µ1d = mots(6)
            I1b = mots(7)
            L1b = mots(8)

            ' Same layout for the 2 side, with h in the last pair and a ninth field giving the
            ' Contrevente Boolean.
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            I2g = mots(1)
            L2g = mots(2)
            µ2g = mots(3)
            I2d = mots(4)
            L2d = mots(5)
            µ2d = mots(6)
            I2h = mots(7)
            L2h = mots(8)
            Contrevente = mots(9)

            ' One line is skipped, then seven force fields follow, the last being the coefficient
            ' C0x that Affichage_Onglet matches against fixed values.
            chaine1 = stream1.ReadLine()
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            Nu = mots(1)
            Mu1x = mots(2)
            Mu2x = mots(3)
            Nsqp = mots(4)
            Msqp1x = mots(5)
            Msqp2x = mots(6)
            C0x = mots(7)

            ' typeEffort, the sixth field, decides which force group Affichage_Onglet displays.
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            Mg = mots(1)
            Ng = mots(2)
            Mq = mots(3)
            Nq = mots(4)
            PPpoteau = mots(5)
            typeEffort = mots(6)

            ' One line is skipped, then the creep line follows: the imposed flag, its phi value,
            ' then cement class, t0, tinf and RH.
            chaine1 = stream1.ReadLine()
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            PhiImpose = mots(1)
            φinf = mots(2)
            Classe_Ciment = mots(3)
            t0 = mots(4)
            tinf = mots(5)
            RH = mots(6)

            ' This is the last line read, so any lines after it in the file are ignored.
            chaine1 = stream1.ReadLine()
            LectureGen(chaine1, mots)
            General = mots(1)
            GeneralFluage = mots(2)
            ΔN = mots(3)
            Rigidite = mots(4)
            Courbure = mots(5)

        Catch ex As Exception
            ' Every exception from opening, reading, splitting or converting ends up here. The
            ' ByRef parameters keep whatever was assigned before the failure.
            MsgBox("Erreur lors de la lecture du fichier: " + Environment.NewLine + ex.Message + ex.StackTrace, MsgBoxStyle.Critical, Text)
            Verif = False
        Finally
            ' Finally closes the reader on both the success and failure paths. stream1 is Nothing
            ' only when OpenText itself failed.
            If stream1 IsNot Nothing Then
                stream1.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Splits one line into space-separated fields in mots(1), mots(2) and so on. It then turns the
    ''' first "." of each field into the current culture's decimal separator, so the later implicit
    ''' conversions read the value. Example, under a culture that uses a decimal comma: " 1&lt;tab&gt;0.25  0.30" gives mots(1)="1",
    ''' mots(2)="0,25", mots(3)="0,30". Slots past the last field are not cleared and keep text from
    ''' an earlier line. The caller's array bound sets the maximum number of fields.
    ''' </summary>
    Private Sub LectureGen(ByVal chaine_lue As String, ByRef mots() As String)
        Dim p As Integer
        Dim n As Integer, chaine As String
        ' debut records, for each field, the position of the space found in it. Its 46 slots
        ' exceed what mots can hold, so the caller's mots array sets the real limit.
        Dim debut(0 To 45) As Integer
        chaine_lue = Trim(chaine_lue)
        ' Tabs are turned into spaces before the second Trim, so a line that starts or ends with a
        ' tab is trimmed too.
        chaine_lue = chaine_lue.Replace(vbTab, " ")
        chaine_lue = Trim(chaine_lue)
        ' n always holds the length of the text still to split, so Right(chaine, n - debut(p))
        ' keeps exactly what follows the space.
        n = Len(chaine_lue)
        p = 0
        debut(1) = 1
        ' The whole line starts in mots(1). Each pass cuts the first word off the current slot and
        ' moves the rest to the next slot.
        mots(1) = chaine_lue
        ' An empty line ends with p = 1 and mots(1) = "", which fails when the caller converts it
        ' to a number.
        Do
            ' Trace for "12.5 0.30": n = 9 and the space is at 5, so mots(1) = "12.5", mots(2) =
            ' Right(text, 4) = "0.30" and n becomes 4. The next pass finds no space, and the loop
            ' ends with p = 2.
            p = p + 1
            debut(p) = InStr(1, mots(p), " ", vbBinaryCompare)
            chaine = mots(p)
            If debut(p) <> 0 Then
                mots(p) = Strings.Left(chaine, debut(p) - 1)
                ' When p reaches 30, writing mots(31) throws IndexOutOfRangeException, which
                ' propagates to the Catch in Lecture_chaine.
                mots(p + 1) = Strings.Right(chaine, n - debut(p))
                ' Trimming the rest collapses runs of spaces, so several spaces between two values
                ' still give no empty field.
                mots(p + 1) = Trim(mots(p + 1))
                n = Len(mots(p + 1))
            End If
        Loop While debut(p) <> 0
        ' p now equals the number of fields. The loop also visits mots(0), which this method never
        ' writes, so InStr finds nothing there. debut(p) is reused as scratch for the position of
        ' the dot.
        For n = 0 To p
            debut(p) = InStr(1, mots(n), ".", vbBinaryCompare)
            ' The Mid$ statement overwrites characters in place, as many as the separator has,
            ' starting at the dot, so a one-character separator replaces the dot without changing
            ' the length. Under a culture whose separator is a dot, nothing changes. Only the
            ' first dot of each field is replaced.
            If debut(p) <> 0 Then Mid$(mots(n), debut(p)) = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Next
    End Sub
    ''' <summary>
    ''' Takes every value ByVal and only writes to controls. Setting Checked on a radio button or
    ''' check box raises its CheckedChanged handler when the value changes, so
    ''' RbtnPhiImpose_CheckedChanged also runs from here.
    ''' </summary>
    Private Sub Affichage_Onglet(ByVal Coffrage As Integer, ByVal b As Double, ByVal h As Double, _
                                                      ByVal ImperAN As Boolean, ByVal Isole As Boolean, _
                                                      ByVal fyk As Integer, ByVal classe As Integer, _
                                                      ByVal dHA() As Double, ByVal nbha() As Integer, _
                                                      ByVal ØHA() As Double, _
                                                      ByVal fck As Integer, ByVal L As Double, ByVal Kx As Double, ByVal Ky As Double, ByVal _
                                                       I1g As Double, ByVal L1g As Double, ByVal µ1g As Double, ByVal _
                                                       I1d As Double, ByVal L1d As Double, ByVal µ1d As Double, ByVal I1b As Double, ByVal L1b As Double, _
                                                       ByVal I2g As Double, ByVal L2g As Double, ByVal µ2g As Double, ByVal I2d As Double, ByVal L2d As Double, ByVal µ2d As Double, ByVal I2h As Double, ByVal L2h As Double, ByVal Contrevente As Boolean, ByVal _
                                                                      Nu As Double, ByVal Mu1x As Double, ByVal Mu2x As Double, ByVal Nsqp As Double, ByVal Msqp1x As Double, ByVal Msqp2x As Double, ByVal C0x As Double, _
                                                      ByVal Mg As Double, ByVal Ng As Double, ByVal Mq As Double, ByVal Nq As Double, ByVal PPpoteau As Boolean, ByVal typeEffort As Integer, _
                                                      ByVal PhiImpose As Boolean, ByVal φinf As Double, ByVal _
                                                       Classe_Ciment As Integer, ByVal t0 As Integer, ByVal Tinf As Integer, ByVal RH As Integer, _
                                                      ByVal General As Boolean, ByVal GeneralFluage As Boolean, ByVal ΔN As Double, _
                                                      ByVal Rigidite As Boolean, ByVal Courbure As Boolean)
        ' Codes 1, 2 and 3 select the section shape, and h is shown only for the rectangular case.
        ' Any other code leaves the shape buttons as they were.
        Select Case Coffrage
            Case 1
                RbtnCarre.Checked = True
            Case 2
                RbtnRectangulaire.Checked = True
                ' h is scaled by 100 and shown with one decimal, so 0.45 shows "45.0". The
                ' matching unit combo is set to its second entry.
                Txth.Text = (h * 100).ToString("#0.0")
                Cblin2.Text = Cblin2.Items(1).ToString()
            Case 3
                RbtnCirculaire.Checked = True
        End Select
        ' b is scaled the same way for every shape, and its unit combo is also set to its second
        ' entry.
        Txtbw.Text = (b * 100).ToString("#0.0")
        CbLin1.Text = CbLin1.Items(1).ToString()
        If ImperAN = True Then
            ChkbImperAN.Checked = True
        Else
            ChkbImperAN.Checked = False
        End If
        If Isole = True Then
            RbtnPotIsole.Checked = True
        Else
            RbtnPotNonIsole.Checked = True
        End If
        Dim j, i As Integer
        ' Liste_beton and Liste_fck are parallel: index i of one names the class whose strength is
        ' index i of the other.
        Dim Liste_beton() As String = {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37", "C35/45", _
                                                 "C40/50", "C45/55", "C50/60", "C55/67", "C60/75", "C70/85", "C80/95", "C90/105"}
        CbBeton.Items.Clear()
        For i = 0 To UBound(Liste_beton)
            CbBeton.Items.Add(Liste_beton(i))
        Next
        Dim Liste_fck() As Integer = {12, 16, 20, 25, 30, 35, 40, 45, 50, 55, 60, 70, 80, 90}
        ' fck = 30 is found at index 4 and selects "C30/37". A strength not in the list selects
        ' nothing, because the items were just rebuilt.
        For i = 0 To UBound(Liste_beton)
            If fck = Liste_fck(i) Then
                CbBeton.Text = CbBeton.Items(i).ToString()
                Exit For
            End If
        Next
        Dim Liste_acier() As String = {"B500A", "B500B", "B540B", "B540C"}
        CbAcier.Items.Clear()
        For j = 0 To UBound(Liste_acier)
            CbAcier.Items.Add(Liste_acier(j))
        Next
        ' Class 1 selects B500A and class 3 selects B540C. Class 2 selects B500B when fyk is 500
        ' and B540B otherwise. Any other class leaves CbAcier without a selection from this code.
        Select Case classe
            Case 1
                CbAcier.Text = CbAcier.Items(0).ToString()
            Case 2
                If fyk = 500 Then
                    CbAcier.Text = CbAcier.Items(1).ToString()
                Else
                    CbAcier.Text = CbAcier.Items(2).ToString()
                End If
            Case 3
                CbAcier.Text = CbAcier.Items(3).ToString()
        End Select
        ' UBound(nbha) is the layer count because Lecture_chaine left index 0 unused. The grid
        ' gets one more row than that, and layer i is written to row i - 1.
        DgvHA.RowCount = UBound(nbha) + 1
        TxtNbLit.Text = UBound(nbha).ToString()
        Dim ligne As Integer = -1
        Dim Liste_diamHA As Double()
        For i = 1 To UBound(nbha)
            ligne = ligne + 1
            DgvHA(0, ligne).Value = i.ToString()
            DgvHA(1, ligne).Value = (dHA(i) * 100).ToString("#0.0")
            DgvHA(2, ligne).Value = nbha(i).ToString("#0")
            ' The diameter must equal a list entry exactly. When none matches, the For loop leaves
            ' j at 9, past the last Case, so the bar column of that row stays unset. Example:
            ' 0.016 stops at j = 4 and shows "HA 16".
            Liste_diamHA = {0.008, 0.01, 0.012, 0.014, 0.016, 0.02, 0.025, 0.032, 0.04}
            For j = 0 To UBound(Liste_diamHA)
                If ØHA(i) = Liste_diamHA(j) Then
                    Exit For
                End If
            Next
            Select Case j
                Case 0
                    DgvHA(3, ligne).Value = "HA 8"
                Case 1
                    DgvHA(3, ligne).Value = "HA 10"
                Case 2
                    DgvHA(3, ligne).Value = "HA 12"
                Case 3
                    DgvHA(3, ligne).Value = "HA 14"
                Case 4
                    DgvHA(3, ligne).Value = "HA 16"
                Case 5
                    DgvHA(3, ligne).Value = "HA 20"
                Case 6
                    DgvHA(3, ligne).Value = "HA 25"
                Case 7
                    DgvHA(3, ligne).Value = "HA 32"
                Case 8
                    DgvHA(3, ligne).Value = "HA 40"
            End Select
        Next
        txtL.Text = L.ToString("#0.00")
        CbLin5.Text = CbLin5.Items(0).ToString()
        ' Both coefficients at zero means none were given: the boxes are blanked and the bracing
        ' button follows Contrevente. Otherwise the coefficients are shown with three decimals and
        ' RbtnContrevente is left as it was.
        If Kx = 0 And Ky = 0 Then
            TxtKflx.Text = ""
            TxtKfly.Text = ""
            If Contrevente = True Then
                RbtnContrevente.Checked = True
            Else
                RbtnContrevente.Checked = False
            End If
        Else
            TxtKflx.Text = Kx.ToString("#0.000")
            TxtKfly.Text = Ky.ToString("#0.000")
        End If
        ' Both unit lists are rebuilt, and every force and moment combo is set to entry 1 ("MN" or
        ' "MN.m") before the values are written unscaled, so loaded forces always display in those
        ' units.
        Dim LiEffor1() As String = {"KN", "MN", "Tonne", "Kg"}
        Dim LiEffor2() As String = {"KN.m", "MN.m", "Tonne.m", "Kg.m"}
        CbEffNu1.Items.Clear()
        CbEffNs1.Items.Clear()
        CbEffNg.Items.Clear()
        CbEffNq.Items.Clear()
        For j = 0 To UBound(LiEffor1)
            CbEffNu1.Items.Add(LiEffor1(j))
            CbEffNs1.Items.Add(LiEffor1(j))
            CbEffNg.Items.Add(LiEffor1(j))
            CbEffNq.Items.Add(LiEffor1(j))
        Next
        CbEffNu1.Text = CbEffNu1.Items(1).ToString()
        CbEffNs1.Text = CbEffNs1.Items(1).ToString()
        CbEffNg.Text = CbEffNg.Items(1).ToString()
        CbEffNq.Text = CbEffNq.Items(1).ToString()
        CbEffMu1x.Items.Clear()
        CbEffMu2x.Items.Clear()
        CbEffMs1x.Items.Clear()
        CbEffMs2x.Items.Clear()
        CbEffMg.Items.Clear()
        CbEffMq.Items.Clear()
        For j = 0 To UBound(LiEffor2)
            CbEffMu1x.Items.Add(LiEffor2(j))
            CbEffMu2x.Items.Add(LiEffor2(j))
            CbEffMs1x.Items.Add(LiEffor2(j))
            CbEffMs2x.Items.Add(LiEffor2(j))
            CbEffMg.Items.Add(LiEffor2(j))
            CbEffMq.Items.Add(LiEffor2(j))
        Next
        CbEffMu1x.Text = CbEffMu1x.Items(1).ToString()
        CbEffMu2x.Text = CbEffMu2x.Items(1).ToString()
        CbEffMs1x.Text = CbEffMs1x.Items(1).ToString()
        CbEffMs2x.Text = CbEffMs2x.Items(1).ToString()
        CbEffMg.Text = CbEffMg.Items(1).ToString()
        CbEffMq.Text = CbEffMq.Items(1).ToString()
        ' typeEffort 1 fills the Nu, Mu, Ns and Ms boxes and the moment-shape choice. typeEffort 2
        ' fills the g and q boxes and ChkbPPpoteau. Any other value fills neither group.
        Select Case typeEffort
            Case 1
                TxtNu.Text = Nu.ToString("#0.000")
                TxtMu1x.Text = Mu1x.ToString("#0.000")
                TxtMu2x.Text = Mu2x.ToString("#0.000")
                TxtNs.Text = Nsqp.ToString("#0.000")
                TxtMs1x.Text = Msqp1x.ToString("#0.000")
                TxtMs2x.Text = Msqp2x.ToString("#0.000")
                ' C0x is compared exactly with 8, 9.6 and 12 to pick the moment-shape button. Any
                ' other value leaves all three buttons as they were.
                If C0x = 8 Then
                    RbtnMxConstant.Checked = True
                End If
                If C0x = 9.6 Then
                    RbtnMxParabolique.Checked = True
                End If
                If C0x = 12 Then
                    RbtnMxTriangSym.Checked = True
                End If
            Case 2
                txtNg.Text = Ng.ToString("#0.000")
                txtMg.Text = Mg.ToString("#0.000")
                txtNq.Text = Nq.ToString("#0.000")
                txtMq.Text = Mq.ToString("#0.000")
                If PPpoteau = True Then
                    ChkbPPpoteau.Checked = True
                Else
                    ChkbPPpoteau.Checked = False
                End If
        End Select
        ' Setting RbtnPhiImpose runs its handler, which enables TxtPhiInf or GbEleFluage. In the
        ' computed case, Tinf and Classe_Ciment are used directly as item indexes, so a value
        ' outside a combo's list throws, and the Catch in BtnFichier_Click reports it.
        If PhiImpose = True Then
            RbtnPhiImpose.Checked = True
            RbtnPhiCalcule.Checked = False
            TxtPhiInf.Text = φinf.ToString("#0.000")
        Else
            RbtnPhiImpose.Checked = False
            RbtnPhiCalcule.Checked = True
            txtRH.Text = RH.ToString("#0")
            txtT0.Text = t0.ToString("#0")
            CbTinf.Text = CbTinf.Items(Tinf).ToString()
            CbClasse.Text = CbClasse.Items(Classe_Ciment).ToString()
        End If
        ' The creep check box is cleared here when GeneralFluage is False and is set to True only
        ' inside the General branch. When General is False and GeneralFluage is True, the box
        ' keeps its current state.
        If GeneralFluage = False Then
            ChkbFluageMethodeGenerale.Checked = False
        End If
        If General = True Then
            ChkbMethodeGeneral.Checked = True
            ' ΔN is scaled by 100 and shown without decimals, so 0.05 gives "5".
            TxtDeltaN.Text = (ΔN * 100).ToString("#0")
            If GeneralFluage = True Then
                ChkbFluageMethodeGenerale.Checked = True
            End If
        Else
            ChkbMethodeGeneral.Checked = False
            TxtDeltaN.Text = ""
        End If
        If Courbure = True Then
            chkbMethodeCourbure.Checked = True
        Else
            chkbMethodeCourbure.Checked = False
        End If
        If Rigidite = True Then
            ChkbMethodeRigidite.Checked = True
        Else
            ChkbMethodeRigidite.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Collects the form values through Lecture and writes them with Ecriture_Fichier. The locals
    ''' mirror those of BtnFichier_Click, and the Ecriture_Fichier arguments follow the parameter
    ''' order of Lecture_chaine, which reads such files back.
    ''' </summary>
    Private Sub BtnSauvegarde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSauvegarde.Click
        Dim Coffrage As Integer
        Dim filename As String
        Dim Verif As Boolean = True
        Dim b, h As Double
        Dim Mg, Ng, Mq, Nq, Mu, Ms, Mb, Nu As Double
        Dim ImperAN, Isole As Boolean
        Dim nbha() As Integer = New Integer(2) {}
        Dim fck As Integer
        Dim classe As Integer
        Dim fyk As Integer
        Dim dHA() As Double = New Double(2) {}
        Dim ØHA() As Double = New Double(2) {}
        Dim L, Kx, Ky As Double
        Dim Msqp1x, Msqp2x As Double
        Dim C0 As Double
        Dim I1b, I1d, I1g, I2g, I2d, I2h, L1b, L1d, L1g, L2g, L2d, L2h, u1g, u2g, u1d, u2d As Double
        Dim Contrevente As Boolean
        Dim Rigidite, Courbure, General, GeneralFluage As Boolean

        Dim DeltaN As Double

        Dim PPpoteau As Boolean
        Dim typeEffort As Integer
        Dim PhiImpose As Boolean
        Dim phiinf As Double
        Dim t0 As Integer
        Dim Tinf As Integer
        Dim Classe_Ciment As Integer
        Dim RH As Integer
        Try
            With SaveFileDialog1
                .Title = "Enregistrer le projet sous ..."
                .DefaultExt = "txt"
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .ShowHelp = True
                ' The start folder is the data folder that the menu creates in the current directory.
                .InitialDirectory = Directory.GetCurrentDirectory.ToString & "\data"
                .Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
                .FilterIndex = 1
                .RestoreDirectory = True
            End With
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                If SaveFileDialog1.FileName <> "" Then
                    ' langue, tice and the four armat values start at zero and are passed to
                    ' Lecture only. None of them is passed to Ecriture_Fichier.
                    Dim langue As Integer = 0
                    Dim tice As Integer = 0
                    Dim armatM As Double = 0
                    Dim armatm2 As Double = 0
                    Dim armatP As Double = 0
                    Dim armatp2 As Double = 0
                    Lecture(Coffrage, b, h, ImperAN, Isole, fyk, classe, _
                                                    dHA, nbha, _
                                                    ØHA, fck, _
                                                    langue, tice, armatM, armatm2, armatP, armatp2, _
                                                   L, Kx, Ky, _
                                                   I1g, L1g, u1g, _
                                                   I1d, L1d, u1d, I1b, L1b, _
                                                   I2g, L2g, u2g, I2d, L2d, u2d, I2h, L2h, Contrevente, _
                                                    Nu, Mu, Mb, Ms, Msqp1x, Msqp2x, C0, _
                                                    Mg, Ng, Mq, Nq, PPpoteau, typeEffort, _
                                                   PhiImpose, phiinf, _
                                                    Classe_Ciment, t0, Tinf, RH, General, GeneralFluage, DeltaN, Rigidite, _
                                                    Courbure, Verif)
                    ' A False Verif from Lecture stops here, before the file name is taken or
                    ' anything is written.
                    If Verif = False Then Exit Sub
                    filename = SaveFileDialog1.FileName()
                    Ecriture_Fichier(filename, Coffrage, b, h, ImperAN, Isole, fyk, classe, _
                                                    dHA, nbha, ØHA, fck, _
                                                   L, Kx, Ky, I1g, L1g, _
                                                   u1g, I1d, L1d, u1d, I1b, L1b, _
                                                   I2g, L2g, u2g, I2d, L2d, u2d, I2h, L2h, Contrevente, _
                                                   Nu, Mu, Mb, Ms, Msqp1x, Msqp2x, C0, _
                                                    Mg, Ng, Mq, Nq, PPpoteau, typeEffort, _
                                                   PhiImpose, phiinf, _
                                                    Classe_Ciment, t0, Tinf, RH, General, GeneralFluage, DeltaN, Rigidite, _
                                                    Courbure)
                End If
            End If
            SaveFileDialog1.Dispose()
        Catch ex As Exception
            ' Any exception from the dialog, Lecture or Ecriture_Fichier is shown with its stack
            ' trace, using the form's caption as the title.
            MsgBox("Erreur lors de la sauvegarde: " + Environment.NewLine + ex.Message + ex.StackTrace, MsgBoxStyle.Critical, Text)
        End Try
    End Sub

End Class
