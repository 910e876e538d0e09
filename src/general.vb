''' <summary>
''' Shared helpers for two jobs: filtering keystrokes in numeric TextBoxes and loading calculation
''' settings. Gestion_Keypress decides each key, remapping AZERTY top-row keys to digits and a point
''' to a comma, and hands what is left to checkAscii, whose 0 means the key is swallowed.
''' Variables_generales fills the settings with built-in defaults, and Lecture_Fichier_Cfg_ini
''' overwrites the same ByRef outputs from a text file read line by line at fixed positions. Each
''' numeric line goes through LectureGen, which splits it into tokens and adapts the decimal point
''' to the current culture before the tokens are implicitly converted to numbers.
''' </summary>
Module General
    'Déclaration préalable des variables globales de ce nouveau projet
    Public FichierAide As Integer


    ''' <summary>
    ''' Works on the absolute value of the code, so a negated code is filtered the same as the plain
    ''' one. It returns the code itself for backspace (8), comma (44) and the digits 48 to 57, and 0
    ''' for anything else. For example, 53 ('5') returns 53 and 65 ('A') returns 0, and
    ''' Gestion_Keypress treats 0 as a key to swallow.
    ''' </summary>
    Public Function checkAscii(ByVal keyAscii As Integer) As Integer
        Dim checkAscii_Return As Integer

        checkAscii_Return = Math.Abs(keyAscii)

        If keyAscii < 0 AndAlso Math.Abs(keyAscii) = 44 Then
            GoTo Exit_Function
        End If

        If Math.Abs(keyAscii) = 8 Then
            GoTo Exit_Function
        End If

        If Math.Abs(keyAscii) = 44 Then
            GoTo Exit_Function
        End If

        If Math.Abs(keyAscii) < 48 Or Math.Abs(keyAscii) > 57 Then
            checkAscii_Return = 0
        End If

Exit_Function:
        Return checkAscii_Return
    End Function

    ''' <summary>
    ''' Filters one keystroke for a numeric TextBox: positif lets the minus key stand for 6, and
    ''' entier forbids any decimal separator. A key is blocked by setting ee.Handled. A remapped key
    ''' is appended by hand and then blocked, so it is not inserted a second time by the TextBox.
    ''' </summary>
    Public Sub Gestion_Keypress(ByRef ee As KeyPressEventArgs, text1 As TextBox, positif As Boolean, entier As Boolean)

        Dim keyAscii As Integer
        Dim vide As Boolean

        vide = False

        keyAscii = Asc(ee.KeyChar)

        ' An empty box also passes this test (0 = 0), so vide is true both when the whole text was
        ' selected and cleared and when there was no text; either way the key starts a fresh
        ' value.
        If text1.SelectionLength = text1.Text.Length Then
            text1.Clear()
            vide = True
        End If
        ' Si l'utilisateur appuie sur la touche point
        If keyAscii = 46 Then
            ' A typed point is always swallowed. In a decimal field that is not empty and has no
            ' separator yet, a comma is appended instead, so typing '12' then '.' gives '12,'.
            If Not vide And Not entier Then
                Dim fina As String
                fina = text1.Text
                If fina.Contains(".") OrElse fina.Contains(",") Then
                    ee.Handled = True
                    Exit Sub
                End If
                text1.Text = text1.Text & ","
                ' A start past the end puts the caret after the new character, so typing continues
                ' at the end of the text.
                text1.SelectionStart = Len(text1.Text) + 1
            End If
            ee.Handled = True
        Else
            ' A comma that passes these three checks falls through the mapping below to
            ' checkAscii, which returns 44, so Handled stays false and the TextBox inserts the
            ' comma itself.
            If keyAscii = 44 Then 'La virgule n'est pas acceptée en premier caractère.
                If vide Then
                    ee.Handled = True
                    Exit Sub
                End If
                If entier Then
                    ee.Handled = True
                    Exit Sub
                End If
                Dim fina As String
                fina = text1.Text
                If fina.Contains(".") OrElse fina.Contains(",") Then
                    ee.Handled = True
                    Exit Sub
                End If

            End If
            '  Remplace les nombres , virgule et le point comme sur un clavier Azerty
            If keyAscii = Asc("&") Then
                ' Each mapped key is appended at the end of the text, whatever the caret position,
                ' and then swallowed, so '&' in a box holding '4' gives '41'.
                text1.Text = text1.Text & "1"
                text1.SelectionStart = Len(text1.Text) + 1
                ee.Handled = True
            ElseIf keyAscii = Asc("é") Then
                text1.Text = text1.Text & "2"
                text1.SelectionStart = Len(text1.Text) + 1
                ee.Handled = True
            ElseIf keyAscii = Asc(Chr(34)) Then
                text1.Text = text1.Text & "3"
                text1.SelectionStart = Len(text1.Text) + 1
                ee.Handled = True
            ElseIf keyAscii = Asc("'") Then
                text1.Text = text1.Text & "4"
                text1.SelectionStart = Len(text1.Text) + 1
                ee.Handled = True
            ElseIf keyAscii = Asc("(") Then
                text1.Text = text1.Text & "5"
                text1.SelectionStart = Len(text1.Text) + 1
                ee.Handled = True
            Else
                ' The minus key becomes 6 only in a positive-only field; otherwise it goes on to
                ' checkAscii, which returns 0 for code 45, so it is swallowed.
                If positif = True Then
                    If keyAscii = Asc("-") Then
                        text1.Text = text1.Text & "6"
                        text1.SelectionStart = Len(text1.Text) + 1
                        ee.Handled = True
                        Exit Sub
                    End If
                End If
                If keyAscii = Asc("è") Then
                    text1.Text = text1.Text & "7"
                    text1.SelectionStart = Len(text1.Text) + 1
                    ee.Handled = True
                ElseIf keyAscii = Asc("_") Then
                    text1.Text = text1.Text & "8"
                    text1.SelectionStart = Len(text1.Text) + 1
                    ee.Handled = True
                ElseIf keyAscii = Asc("ç") Then
                    text1.Text = text1.Text & "9"
                    text1.SelectionStart = Len(text1.Text) + 1
                    ee.Handled = True
                ElseIf keyAscii = Asc("à") Then
                    text1.Text = text1.Text & "0"
                    text1.SelectionStart = Len(text1.Text) + 1
                    ee.Handled = True
                Else
                    ' Everything not mapped above, digits and backspace included, is left to the
                    ' TextBox unless checkAscii returns 0.
                    keyAscii = checkAscii(keyAscii)
                    If keyAscii = 0 Then
                        ee.Handled = True
                    End If
                End If
            End If
        End If
    End Sub

    'Lecture données Fichier de Configuration
    Public Sub Variables_generales( _
                        ByRef Chantier As String,
                        ByRef Redacteur As String,
                        ByRef i_result As Integer,
                        ByRef i_data As Integer,
                        ByRef msgData As String,
                        ByRef msgResult As String,
                        ByRef Lecteur_Pdf As String,
                        ByRef Editeur As Integer,
                        ByRef γbu As Double,
                        ByRef γba As Double,
                        ByRef γbs As Double,
                        ByRef ρs As Double,
                        ByRef Es As Double,
                        ByRef γsu As Double,
                        ByRef γsa As Double,
                        ByRef k_A As Double,
                        ByRef k_B As Double,
                        ByRef k_C As Double,
                        ByRef εuk_A As Double,
                        ByRef εuk_B As Double,
                        ByRef εuk_C As Double,
                        ByRef k_ATS As Double,
                        ByRef k_BTS As Double,
                        ByRef k_CTS As Double,
                        ByRef εuk_ATS As Double,
                        ByRef εuk_BTS As Double,
                        ByRef εuk_CTS As Double)

        ' Both default folders are built from the process's current working directory at the
        ' moment of the call.
        msgData = System.IO.Directory.GetCurrentDirectory().ToString & "\data"
        msgResult = System.IO.Directory.GetCurrentDirectory().ToString & "\resultat"

        Redacteur = "LeTelvozo_Ingenierie"
        Chantier = "A_définir"
        Lecteur_Pdf = "acroRd32.exe"

        ' When this runs before Lecture_Fichier_Cfg_ini on the same variables, these values remain
        ' for any field the reader does not reach before an error.
        i_result = 1
        i_data = 1
        Editeur = 1
        γbu = 1.5
        γba = 1.2
        γbs = 1.0
        ρs = 7850.0
        Es = 200000.0
        γsu = 1.15
        γsa = 1.0
        k_A = 1.05
        k_B = 1.08
        k_C = 1.15
        εuk_A = 0.025
        εuk_B = 0.05
        εuk_C = 0.075
        k_ATS = 1.05
        k_BTS = 1.08
        k_CTS = 1.15
        εuk_ATS = 0.025
        εuk_BTS = 0.05
        εuk_CTS = 0.075
    End Sub

    ''' <summary>
    ''' Splits a line into lower-case tokens in mots(1), mots(2) and so on, turning the first point
    ''' of each token into the current culture's decimal separator. Slots past the last token keep whatever an earlier call left
    ''' there. posdeb limits a line to 15 tokens.
    ''' </summary>
    Public Sub LectureGen(chaine_lue As String, ByRef mots() As String)
        Dim ichar As Integer
        Dim deb As Integer
        Dim i As Integer
        Dim posdeb(15) As Integer
        Dim chaine As String

        ' Lower-casing here means every token, including the names read from the configuration
        ' file, comes back in lower case.
        chaine_lue = LCase(chaine_lue)
        chaine_lue = Trim(chaine_lue)

        mots(1) = Left(chaine_lue, 1)
        ichar = Len(chaine_lue)
        'lecture d'une donnée
        i = 0
        posdeb(1) = 1
        mots(1) = chaine_lue
        ' ichar always holds the length of mots(i), so Right keeps the rest. For "1.5  200", deb
        ' is 4 and Right keeps 5 characters; Trim gives "200".
        Do
            i = i + 1
            ' Each pass cuts mots(i) at its first space and moves the trimmed remainder into
            ' mots(i + 1). The loop stops at the first token with no space, leaving i equal to the
            ' token count: 'a b c' ends with i = 3, and an empty line ends with i = 1 and mots(1)
            ' empty.
            deb = InStr(1, mots(i), " ")
            posdeb(i) = deb
            chaine = mots(i)
            If deb Then
                mots(i) = Left(chaine, deb - 1)
                mots(i + 1) = Right(chaine, ichar - deb)
                mots(i + 1) = Trim(mots(i + 1))
                ichar = Len(mots(i + 1))
            End If
        Loop Until posdeb(i) = 0

        ' With the current culture's decimal separator, the implicit string-to-number conversions
        ' in the caller read the decimals correctly.
        For ichar = 0 To i
            ' Only the first point of a token is replaced, so with a comma separator '1.5' becomes
            ' '1,5'.
            deb = InStr(1, mots(ichar), ".")
            If deb Then mots(ichar) = Left(mots(ichar), deb - 1) & System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & Mid(mots(ichar), deb + 1)
        Next ichar

        posdeb = Nothing ' rend la mémoire occupée au système

    End Sub

    ''' <summary>
    ''' Reads a configuration file whose content is fixed by line position. Two lines are skipped,
    ''' then come Redacteur, Chantier, the result and data folders, three integers and the PDF
    ''' reader. One more line is skipped before four lines of numbers. Verif reports whether the
    ''' whole read succeeded.
    ''' </summary>
    Public Sub Lecture_Fichier_Cfg_ini(
                        ByVal filename As String,
                        ByRef Chantier As String,
                        ByRef Redacteur As String,
                        ByRef i_result As Integer,
                        ByRef i_data As Integer,
                        ByRef msgData As String,
                        ByRef msgResult As String,
                        ByRef Lecteur_Pdf As String,
                        ByRef Editeur As Integer,
                        ByRef γbu As Double,
                        ByRef γba As Double,
                        ByRef γbs As Double,
                        ByRef ρs As Double,
                        ByRef Es As Double,
                        ByRef γsu As Double,
                        ByRef γsa As Double,
                        ByRef k_A As Double,
                        ByRef k_B As Double,
                        ByRef k_C As Double,
                        ByRef εuk_A As Double,
                        ByRef εuk_B As Double,
                        ByRef εuk_C As Double,
                        ByRef k_ATS As Double,
                        ByRef k_BTS As Double,
                        ByRef k_CTS As Double,
                        ByRef εuk_ATS As Double,
                        ByRef εuk_BTS As Double,
                        ByRef εuk_CTS As Double,
                        ByRef Verif As Boolean)
        'Garnir les variables par lecteur de text
        Dim SR As System.IO.StreamReader
        Dim line_in As String
        Dim pasdlecture(20) As String

        Verif = True

        Try
            ' File.OpenText reads the file as UTF-8; a missing file throws here and is reported by
            ' the Catch below.
            SR = System.IO.File.OpenText(filename)

            line_in = SR.ReadLine
            line_in = SR.ReadLine
            line_in = SR.ReadLine
            ' Only the first token is kept, so Redacteur and Chantier come back lower-cased and
            ' cut at the first space.
            LectureGen(line_in, pasdlecture)
            Redacteur = pasdlecture(1)
            line_in = SR.ReadLine
            LectureGen(line_in, pasdlecture)
            Chantier = pasdlecture(1)

            line_in = SR.ReadLine
            ' The folder lines are taken raw, without LectureGen, so their case and spaces are
            ' kept.
            msgResult = line_in
            line_in = SR.ReadLine
            msgData = line_in
            line_in = SR.ReadLine
            LectureGen(line_in, pasdlecture)
            ' Tokens are strings, so these assignments rely on implicit conversion with the
            ' current culture; this is why LectureGen swaps the point for the culture's decimal
            ' separator. A non-numeric token throws InvalidCastException and ends the read.
            i_result = pasdlecture(1)
            i_data = pasdlecture(2)
            Editeur = pasdlecture(3)

            line_in = SR.ReadLine
            ' Kept raw like the folder lines.
            Lecteur_Pdf = line_in
            'on lit un saut de ligne
            line_in = SR.ReadLine

            line_in = SR.ReadLine
            LectureGen(line_in, pasdlecture)
            γbu = pasdlecture(1)
            γba = pasdlecture(2)
            γbs = pasdlecture(3)

            line_in = SR.ReadLine
            LectureGen(line_in, pasdlecture)
            ρs = pasdlecture(1)
            Es = pasdlecture(2)
            γsu = pasdlecture(3)
            γsa = pasdlecture(4)

            line_in = SR.ReadLine
            LectureGen(line_in, pasdlecture)
            ' A line with fewer tokens does not fail, because missing slots keep earlier values in
            ' pasdlecture. If this line had only three tokens, εuk_A would take the fourth token
            ' of the previous line, the γsa value.
            k_A = pasdlecture(1)
            k_B = pasdlecture(2)
            k_C = pasdlecture(3)
            εuk_A = pasdlecture(4)
            εuk_B = pasdlecture(5)
            εuk_C = pasdlecture(6)

            line_in = SR.ReadLine
            LectureGen(line_in, pasdlecture)
            k_ATS = pasdlecture(1)
            k_BTS = pasdlecture(2)
            k_CTS = pasdlecture(3)
            εuk_ATS = pasdlecture(4)
            εuk_BTS = pasdlecture(5)
            εuk_CTS = pasdlecture(6)

        Catch ex As Exception
            ' On any error, the message and stack trace are shown and Verif is set False. Fields
            ' already assigned keep their new values.
            System.Windows.Forms.MessageBox.Show("Erreur lors de la lecture du fichier de configuration: " & System.Environment.NewLine & ex.Message & _
                            System.Environment.NewLine & ex.StackTrace, _
                            "Module lecture fichier configuration",
                            System.Windows.Forms.MessageBoxButtons.OK,
                            System.Windows.Forms.MessageBoxIcon.Error,
                            System.Windows.Forms.MessageBoxDefaultButton.Button1)
            Verif = False
        Finally
            pasdlecture = Nothing
            ' SR stays Nothing when OpenText itself failed, hence the check before closing.
            If Not SR Is Nothing Then SR.Close()
        End Try
    End Sub

End Module
