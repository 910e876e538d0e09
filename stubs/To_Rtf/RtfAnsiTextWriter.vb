' Replacement (stubs/) for the outside library To_Rtf.RtfAnsiTextWriter, written from the calls
' that the program makes: it writes a plain RTF document (text, tables, PNG pictures).
Imports System.Drawing
Imports System.IO
Imports System.Text

Public Class RtfAnsiTextWriter

    Public Enum Align
        Left = 0
        Center = 1
        centered = 1
        justified = 2
    End Enum

    Public Enum VerticalAlign
        Top = 0
        AlignTop = 0
        align_left = 0
        Middle = 1
    End Enum

    Private ReadOnly sortie As TextWriter
    Private ReadOnly police As Font
    Private ReadOnly corps As New StringBuilder
    Private ReadOnly couleurs As New List(Of Integer)
    Private ligneDef As StringBuilder 'définitions \cellx de la ligne en cours (Nothing hors tableau)
    Private ligneCellules As StringBuilder 'contenu des cellules de la ligne en cours
    Private xCellule As Integer
    Private _bold, _underline As Boolean
    Private _fontSize As Single

    Public Sub New(ByVal writer As TextWriter, ByVal font As Font)
        sortie = writer
        police = font
        _fontSize = font.SizeInPoints
    End Sub

    Private ReadOnly Property Cible As StringBuilder
        Get
            If ligneCellules IsNot Nothing Then Return ligneCellules
            Return corps
        End Get
    End Property

    Public Property Bold As Boolean
        Get
            Return _bold
        End Get
        Set(value As Boolean)
            _bold = value
            Cible.Append(If(value, "\b ", "\b0 "))
        End Set
    End Property

    Public Property Underline As Boolean
        Get
            Return _underline
        End Get
        Set(value As Boolean)
            _underline = value
            Cible.Append(If(value, "\ul ", "\ulnone "))
        End Set
    End Property

    Public Property FontSize As Single
        Get
            Return _fontSize
        End Get
        Set(value As Single)
            _fontSize = value
            Cible.Append("\fs" & CInt(value * 2) & " ")
        End Set
    End Property

    Public Sub NewParagraph(Optional ByVal alignement As Align = Align.Left)
        If corps.Length > 0 Then corps.Append("\par")
        corps.Append("\pard" & {"\ql", "\qc", "\qj"}(alignement) & " ")
    End Sub

    Public Sub NewLine()
        Cible.Append("\par ")
    End Sub

    Public Sub WriteString(ByVal texte As String)
        Dim c = Cible
        For Each ch As Char In texte
            Select Case ch
                Case "\"c, "{"c, "}"c
                    c.Append("\"c).Append(ch)
                Case vbLf
                    c.Append("\par ")
                Case vbCr
                Case Else
                    If AscW(ch) < 128 Then
                        c.Append(ch)
                    Else
                        c.Append("\u" & CShort(AscW(ch)) & "?")
                    End If
            End Select
        Next
    End Sub

    Public Sub WriteStartGroup()
        Cible.Append("{")
    End Sub

    Public Sub WriteEndGroup()
        Cible.Append("}")
    End Sub

    Public Sub BeginRow(ByVal espace As Integer, ByVal margeGauche As Integer, ByVal margeHaut As Integer, ByVal margeDroite As Integer, ByVal margeBas As Integer)
        ligneDef = New StringBuilder("\trowd\trgaph" & espace & "\trpaddl" & margeGauche & "\trpaddt" & margeHaut &
                                     "\trpaddr" & margeDroite & "\trpaddb" & margeBas & "\trpaddfl3\trpaddft3\trpaddfr3\trpaddfb3")
        ligneCellules = New StringBuilder
        xCellule = 0
    End Sub

    Public Sub DeclareCell(ByVal largeur As Integer, ByVal couleurBordure As Integer, ByVal alignVertical As VerticalAlign,
                           ByVal bordGauche As Integer, ByVal bordHaut As Integer, ByVal bordDroit As Integer, ByVal bordBas As Integer)
        If Not couleurs.Contains(couleurBordure) Then couleurs.Add(couleurBordure)
        Dim cf = "\brdrcf" & (couleurs.IndexOf(couleurBordure) + 1)
        xCellule += largeur
        ligneDef.Append(If(alignVertical = VerticalAlign.Middle, "\clvertalc", "\clvertalt"))
        ligneDef.Append("\clbrdrl\brdrs\brdrw" & bordGauche & cf & "\clbrdrt\brdrs\brdrw" & bordHaut & cf &
                        "\clbrdrr\brdrs\brdrw" & bordDroit & cf & "\clbrdrb\brdrs\brdrw" & bordBas & cf & "\cellx" & xCellule)
    End Sub

    Public Sub BeginCell(ByVal bHeader As Boolean)
        ligneCellules.Append("\pard\intbl ")
    End Sub

    Public Sub EndCell()
        ligneCellules.Append("\cell ")
    End Sub

    Public Sub EndRow()
        corps.Append(ligneDef).Append(" ").Append(ligneCellules).Append("\row\pard ")
        ligneDef = Nothing
        ligneCellules = Nothing
    End Sub

    Public Sub InsertImage(ByVal image As Image)
        Dim png As Byte()
        Using flux As New MemoryStream
            image.Save(flux, Imaging.ImageFormat.Png)
            png = flux.ToArray()
        End Using
        Dim c = Cible
        ' Une espace suivie d'un mot de contrôle de police avant l'image : le RichTextBox de Mono crée
        ' alors la ligne qui recevra l'image (sans cela, la deuxième image d'une note ne se charge pas).
        c.Append(" \fs" & CInt(_fontSize * 2) & "{\pict\pngblip\picw" & image.Width & "\pich" & image.Height &
                 "\picwgoal" & image.Width * 15 & "\pichgoal" & image.Height * 15 & " ")
        For Each octet In png
            c.Append(octet.ToString("x2"))
        Next
        c.Append("}")
    End Sub

    Public Sub Generate()
        sortie.Write("{\rtf1\ansi\ansicpg1252\deff0\uc1{\fonttbl{\f0\froman " & police.Name & ";}}{\colortbl;")
        For Each argb In couleurs
            Dim col = Color.FromArgb(argb)
            sortie.Write("\red" & col.R & "\green" & col.G & "\blue" & col.B & ";")
        Next
        sortie.Write("}\f0\fs" & CInt(police.SizeInPoints * 2) & " ")
        sortie.Write(corps.ToString())
        sortie.Write("\par}")
        sortie.Flush()
    End Sub

End Class
