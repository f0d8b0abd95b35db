' Reads one of three result text files, chosen by print flags stored in an INI file, and appends
' its lines to the rich text box rtbDoc as tab-separated rows. Section headings are copied flush
' left, and known row labels pull a fixed number of following lines onto the same row. Every other
' line is indented by one tab and ends a row. Read_text2 walks the file with a single StreamReader
' that its inner loops share, so each branch moves the file position forward for the outer loop.
' Smaller helpers style found text or paste an image through the clipboard, and the toolbar
' handlers reload the box or start a search.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports System.Windows.Forms.Clipboard
Imports System.Windows.Forms.RichTextBox
Imports System.Windows.Forms.DataFormats
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32.Registry

Partial Public Class UserControl1
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Appends to rtbDoc.Text instead of replacing it, so callers that want a fresh view must clear
    ''' the box first. Each append reassigns the whole Text string, which rebuilds the control's
    ''' content every time a line is added.
    ''' </summary>
    Sub Read_text2()
        Dim num_list As String

        Dim i As Integer

        ' num_list and num_liste are strings used as counters: assigning 0 stores "0", and each
        ' increment goes through CDbl and back through CStr. They count how many "Verre 1:" and
        ' "Verre 2:" lines have been seen, so that only the first of each gets the wide layout.
        num_list = 0
        Dim num_liste As String
        num_liste = 0
        ' mName, mPath, mSection and mKey are set before each INIRead1 call, which reads from
        ' PATHTEMP\Init\Coordonnees.INI, section CLIENT. The three flags read here are compared
        ' with 1 below to pick the source file.
        mName = "Coordonnees.INI"
        mPath = PATHTEMP & "\Init"
        mSection = "CLIENT"
        mKey = "ImpressionDetails"
        Option_ImpressionDetails = INIRead1(mPath & "\" & mName, mSection, mKey, 0)
        mKey = "ImpressionSynthese"
        Option_ImpressionSynthese = INIRead1(mPath & "\" & mName, mSection, mKey, 0)
        mKey = "ImpressionResultats"
        Option_ImpressionResultats = INIRead1(mPath & "\" & mName, mSection, mKey, 0)

        Dim sPath As String

        ' The details flag wins over the synthesis flag, which wins over the results flag. If none
        ' equals 1, the detailed file is used. For example, Details=0, Synthese=1 and Resultats=1
        ' selects Note_Calc.txt.
        If Option_ImpressionDetails = 1 Then
            sPath = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        ElseIf Option_ImpressionSynthese = 1 Then
            sPath = PATHTEMP & "\Donnees_Resultats\Note_Calc.txt"
        ElseIf Option_ImpressionResultats = 1 Then
            sPath = PATHTEMP & "\Donnees_Resultats\Resultats_Simple.txt"

        Else
            sPath = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        End If

        ' File.OpenText decodes the file as UTF-8, and the accented labels compared below (such as
        ' "Eté" or "façonné") must match byte for byte after decoding. A missing file raises an
        ' exception that is not caught in this method.
        Using strmreader As StreamReader = System.IO.File.OpenText(sPath)

        Dim InputLine As String
        InputLine = strmreader.ReadLine()

        ' ReadLine returns Nothing at end of stream, which ends the loop. Lines consumed inside
        ' the branches are never seen by this loop.
        Do Until InputLine Is Nothing
            If InputLine <> "Calculs réalisés:" And InputLine <> "Compositions" And InputLine <> "Dimensions / Mise en œuvre" And InputLine <> "Store" And InputLine <> "Localisation" And InputLine <> "Thermique" And InputLine <> "Exposition:" And InputLine <> "Allège / Obstacles / Radiateur" Then

                ' These column headers get a leading tab and no line break, so consecutive header
                ' lines build one row. "Flux (W/m²)" gets four tabs to push it right, and "Ti max
                ' (°C)" closes the row with CRLF. For example, the lines he, hi, Te max, Flux and
                ' Ti max become a single header line.
                If InputLine = "he (W/m².K)" Or InputLine = "hi (W/m².K)" Or InputLine = "Te max (°C)" Then

                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                ElseIf InputLine = "Flux (W/m²)" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine
                ElseIf InputLine = "Ti max (°C)" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(13) & Chr(10)

                ElseIf InputLine = "Nord - Printemps" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        ' Reading inside the loop consumes lines that the outer loop will not
                        ' test. If the file ends early, ReadLine returns Nothing, which
                        ' concatenates as an empty string. The outer ReadLine at the loop end then
                        ' also returns Nothing and stops the loop.
                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "Nord - Eté" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Nord - Automne" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Nord- Est - Eté" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Nord- Est - Automne" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "Est - Printemps" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Est - Eté" Then
                    ' Two trailing tabs after the label, unlike the single tab in most orientation
                    ' rows, shift the four values one column further right.
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9) & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Est - Automne" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Nord- Est - Printemps" Then
                    ' No trailing tab follows this label, so its first value sits one column
                    ' closer than in the rows with a trailing tab. The same holds for the other
                    ' labels written without Chr(9) after InputLine.
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "Sud - Printemps" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Sud - Eté" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9) & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Sud - Automne" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Sud- Ouest - Printemps" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Sud- Ouest - Eté" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Sud- Ouest - Automne" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Ouest - Printemps" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Sud- Est - Printemps" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Sud- Est - Eté" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Ouest - Printemps" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Sud- Est - Automne" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Ouest - Eté" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Ouest - Automne" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Nord- Ouest - Printemps" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Nord- Ouest - Eté" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i
                ElseIf InputLine = "Nord- Ouest - Automne" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "Châssis coulissant:" Then
                    rtbDoc.SelectionColor = Color.Blue
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 4

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "Verre 1:" Then
                    ' On the first "Verre 1:", the counter goes from "0" to "1" and the label is
                    ' followed by the next 11 lines on one row. On any later occurrence the
                    ' counter reaches 2 or more, so the label is indented by four tabs and only
                    ' two following lines are taken, each after two tabs.
                    num_list = CStr(CDbl(num_list) + 1)

                    If CDbl(num_list) = 1 Then
                        rtbDoc.Text = rtbDoc.Text & InputLine
                        For i = 1 To 11
                            InputLine = strmreader.ReadLine()
                            rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine

                        Next i

                    Else
                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine
                        For i = 1 To 2
                            InputLine = strmreader.ReadLine()
                            rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & InputLine

                        Next i

                    End If

                ElseIf InputLine = "Verre 2:" Then
                    ' Same layout rule as "Verre 1:", but counted separately in num_liste, so the
                    ' first "Verre 2:" gets the 11-line row even after several "Verre 1:" lines.
                    num_liste = CStr(CDbl(num_liste) + 1)
                    If CDbl(num_liste) = 1 Then
                        rtbDoc.Text = rtbDoc.Text & InputLine
                        For i = 1 To 11
                            InputLine = strmreader.ReadLine()
                            rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine

                        Next i

                    Else
                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine
                        For i = 1 To 2
                            InputLine = strmreader.ReadLine()
                            rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & InputLine

                        Next i

                    End If

                ElseIf InputLine = "Verre 4:" Then
                    ' "Verre 4:" is appended after two tabs and ends the current row with CRLF. It
                    ' takes no following lines.
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)

                ElseIf InputLine = "4 Verre(s) - soleil Tmax(°C)" Then
                    ' Temperature rows for glass or rebate take the label plus the next three
                    ' lines as values on the same row, with no CRLF written here.
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 3

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "4 Verre(s) - ombre Tmin(°C)" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 3

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "4 Feuillure(s) - ombre Tmin(°C)" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 3

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "Ecart max de T(°C)" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    For i = 1 To 3

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "4 Verre(s) - ombre Tmax(°C)" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 3

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i


                ElseIf InputLine = "2 Verre(s) - ombre Tmin(°C)" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 3

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "2 Feuillure(s) - ombre Tmin(°C)" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 3

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(9)
                    Next i

                ElseIf InputLine = "Ecart T(°C) admissible" Then
                    ' Ten tabs push this label far to the right, and the CRLF ends the row. No
                    ' following lines are read.
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)

                ElseIf InputLine = "Monolithique façonné" Then
                    ' A loop of 1 To 1 reads exactly one following line. Each glass-type label is
                    ' followed by a single value placed after a fixed run of tabs (eight, seven or
                    ' four depending on the label) and a CRLF.
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 1

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)
                    Next i

                ElseIf InputLine = "Feuilleté symétrique façonné avec tous les composants >=4 mm" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 1

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)
                    Next i
                ElseIf InputLine = "Monolithique brut de coupe" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 1

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)
                    Next i


                ElseIf InputLine = "Feuilleté symétrique brut de coupe avec tous les composants >=4 mm" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 1

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)

                    Next i
                ElseIf InputLine = "Feuilleté symétrique façonné avec un des composants <=3 mm" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 1

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)

                    Next i
                ElseIf InputLine = "Feuilleté non symétrique façonné" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 1

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)

                    Next i
                ElseIf InputLine = "Imprimé brut de coupe ou façonné" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 1

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)

                    Next i
                ElseIf InputLine = "Feuilleté non symétrique brut de coupe" Then
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine
                    For i = 1 To 1

                        InputLine = strmreader.ReadLine()

                        rtbDoc.Text = rtbDoc.Text & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & Chr(9) & InputLine & Chr(13) & Chr(10)

                    Next i
                Else
                    ' Any line not matched above is indented by one tab and ends its row. A blank
                    ' line therefore becomes a tab followed by CRLF.
                    rtbDoc.Text = rtbDoc.Text & Chr(9) & InputLine & Chr(13) & Chr(10)

                End If
            Else
                rtbDoc.Text = rtbDoc.Text & InputLine & Chr(13) & Chr(10)

            End If

            ' This read must stay after the dispatch so the next test sees the line after any that
            ' a branch already consumed.
            InputLine = strmreader.ReadLine()
        Loop
        End Using

    End Sub
    Sub Write_text(ByVal Rbox As System.Windows.Forms.RichTextBox, ByVal Text As String, ByVal x As Short, ByVal y As Short, ByVal Text_color As Color, ByVal Text_font As System.Drawing.Font)

    End Sub

    Sub PositionCenter_text(ByVal Rbox As System.Windows.Forms.RichTextBox, ByVal Text As String, ByVal Text_color As Color, ByVal Text_font As System.Drawing.Font)

    End Sub

    ''' <summary>
    ''' Appends the given label and the next four lines of the caller's reader, each after one tab,
    ''' with no trailing tab or CRLF. The caller's reader ends four lines further on, or at Nothing
    ''' if the file runs out.
    ''' </summary>
    Sub Sort_Text(ByVal sInputLine As String, ByVal strmreader As StreamReader)

        Dim i As Integer
        rtbDoc.Text = rtbDoc.Text & Chr(9) & sInputLine

        For i = 1 To 4
            sInputLine = strmreader.ReadLine()


            rtbDoc.Text = rtbDoc.Text & Chr(9) & sInputLine
        Next i

    End Sub


    ''' <summary>
    ''' Find searches the whole box for the first occurrence of Text and returns its index, which
    ''' becomes the selection start. The colour and font then apply to the current selection, so
    ''' only that first occurrence is styled.
    ''' </summary>
    Sub Write_text1(ByVal Text As String, ByVal x As Short, ByVal y As Short, ByVal Text_color As Color, ByVal Text_font As System.Drawing.Font)
        rtbDoc.SelectionStart = rtbDoc.Find(Text)
        rtbDoc.SelectionColor = Text_color
        rtbDoc.SelectionFont = Text_font

    End Sub
    ''' <summary>
    ''' Loads the image file, places it on the clipboard, and pastes it as a bitmap at the current
    ''' caret position if the box accepts that format. Any exception (missing file, unreadable image
    ''' or clipboard failure) shows a stop message, and no image is pasted.
    ''' </summary>
    Sub Read_images(ByVal images_path As String)
        Dim sPath As String
        Dim img As Image
        Dim fmt As DataFormats.Format
        Try
            sPath = images_path
            img = Image.FromFile(sPath)
            ' SetDataObject replaces whatever the user had on the clipboard with this image. The
            ' image is pasted from there rather than inserted directly.
            SetDataObject(img)
            ' GetFormat returns the DataFormats.Format entry for the bitmap format name. CanPaste
            ' checks that entry, so unsupported content is skipped without raising an error.
            fmt = GetFormat(DataFormats.Bitmap)
            If rtbDoc.CanPaste(fmt) Then
                rtbDoc.Paste(fmt)
            End If
        Catch err As Exception
            MessageBox.Show("Unable to insert image format selected.", "RTE - Paste", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing first makes the box hold only what Read_Text_word adds, since the reading code
    ''' appends to the existing text.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        rtbDoc.Clear()
        Read_Text_word()
    End Sub

    ''' <summary>
    ''' Creates and shows a new Text_Search window on every call. The window is shown modeless, so
    ''' several windows can be open at once.
    ''' </summary>
    Private Sub tbrFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FindBox As Text_Search

        FindBox = New Text_Search
        FindBox.Show()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        ' Calls Search_Text with the fixed word "Exposition" through the Text_Search name, not
        ' through a window instance like the one created in tbrFind_Click.
        Text_Search.Search_Text("Exposition")

    End Sub

End Class
