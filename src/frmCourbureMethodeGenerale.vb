Imports System.IO

''' <summary>
''' Shows the curvature and eccentricity diagrams of the general method, read from Courbures.txt.
''' </summary>
Public Class frmCourbureMethodeGenerale

    ' Set once a read error has been shown, so that later repaints do not show it again.
    Private erreurAffichee As Boolean = False

    ''' <summary>
    ''' The file is read again on every paint, so each repaint or resize reflects its current
    ''' content.
    ''' </summary>
    Private Sub PbCourbure_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PbCourbure.Paint
        Dim Courbures() As Double
        Dim etot(2) As Double
        Dim eig() As Double
        Dim l0 As Double
        Dim nPoint As Integer
        Dim Verif As Boolean = True
        Dim nomfichier As String

        'recup des courbures
        Try
            ' The file is looked up in the current working directory, which is not necessarily the
            ' program folder.
            nomfichier = Directory.GetCurrentDirectory().ToString() + "\Courbures.txt"
            Call Lecture_Fichier_Courbure(nomfichier, l0, nPoint, Courbures, etot, eig, Verif)
            ' Verif False means the read error has already been shown, so nothing is drawn.
            If Not Verif Then Exit Sub
            erreurAffichee = False
        Catch ex As Exception
            If Not erreurAffichee Then
                erreurAffichee = True
                MessageBox.Show("Erreur lors de la lecture du fichier de configuration:  " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace, "Module Interaction_BA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End If
            Exit Sub
        End Try

        Dim W As Integer = PbCourbure.Width
        Dim H As Integer = PbCourbure.Height

        ' Width and height are taken at paint time because the box is anchored on all sides and
        ' resizes with the form.
        Call Calcul_BA_EC2.affichage_Courbure(e.Graphics, nPoint, Courbures, etot, eig, l0, 1, W, H)

    End Sub

    ''' <summary>
    ''' Procedure de Lecture du fichier de memorisation des courbure 
    ''' </summary>
    ''' <param name="filename">nom du fichier courbure</param>
    ''' <param name="l0">longueur de flambement</param>
    ''' <param name="nPoint">nombre de points</param>
    ''' <param name="r_1">courbures totales</param>
    ''' <param name="etot">excentricites totales</param>
    ''' <param name="eig">excentricites geometriques</param>
    ''' <param name="Verif">booleen de verification</param>
    Private Sub Lecture_Fichier_Courbure(ByVal filename As String, ByRef l0 As Double, ByRef nPoint As Integer, ByRef r_1() As Double, ByRef etot() As Double, ByRef eig() As Double, ByRef Verif As Boolean)
        ' Starts as Nothing so Finally closes the reader only if the open succeeded.
        Dim MyReader As StreamReader = Nothing
        Dim strpoints As String
        Dim TabC(20) As String

        Verif = True

        'lecture de la structure
        Try
            MyReader = File.OpenText(filename)
            strpoints = MyReader.ReadLine            'titre "longueur de flambement"
            strpoints = MyReader.ReadLine            'donnes de longueur de flambement 
            strpoints = MyReader.ReadLine            '" valeur l0"
            LectureGen(strpoints, TabC)              'donnee
            ' Implicit String to Double conversion; non-numeric text throws, is reported below and
            ' sets Verif False.
            l0 = strpoints
            strpoints = MyReader.ReadLine            'titre "valeurs nombre de points"
            strpoints = MyReader.ReadLine            'donnee
            LectureGen(strpoints, TabC)
            nPoint = strpoints                       'donnee
            strpoints = MyReader.ReadLine

            ' Arrays are used from index 1, so index 0 stays unused; nPoint = 0 skips the loop.
            ReDim r_1(nPoint)
            For i As Integer = 1 To nPoint
                strpoints = MyReader.ReadLine        'donnes courbure  r_1
                LectureGen(strpoints, TabC)
                r_1(i) = strpoints
            Next
            strpoints = MyReader.ReadLine            'saut
            ' etot is 1-based too: only indices 1 and 2 are filled.
            For i As Integer = 1 To 2
                strpoints = MyReader.ReadLine        'donnees excen total
                LectureGen(strpoints, TabC)
                etot(i) = strpoints                  'donnes excentricites total
            Next
            strpoints = MyReader.ReadLine            'saut

            ReDim eig(nPoint)
            For i As Integer = 1 To nPoint
                strpoints = MyReader.ReadLine        'donnee excentricite geometrique
                LectureGen(strpoints, TabC)
                eig(i) = strpoints
            Next

        Catch ex As Exception
            If Not erreurAffichee Then
                erreurAffichee = True
                MessageBox.Show("Erreur lors de la lecture du fichier de configuration: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace, "Module lecture fichier configuration", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End If
            Verif = False
        Finally
            TabC = Nothing
            If MyReader IsNot Nothing Then MyReader.Close()
        End Try
    End Sub

    Private Sub frmCourbureMethodeGenerale_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        PbCourbure.Refresh()
    End Sub

End Class
