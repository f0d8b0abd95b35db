' Implements the document commands of a rich-text editor control built around the RichTextBox
' rtbDoc: opening and saving files, clipboard editing, character and paragraph formatting, image
' insertion, and a study report loaded from a results file. The open and save paths share the
' currentFile path and the control's Modified flag. Opening or saving sets currentFile, and Save
' reuses it to pick the path and, from its extension, the format. Toolbar handlers forward to the
' matching menu handlers. Read_text appends report lines to rtbDoc and then calls Write_text with
' each heading label, a colour and a font.
Imports SyneFen.Declarations
Imports System.IO
Partial Public Class UserControl1
    Inherits System.Windows.Forms.UserControl

#Region " Code généré par le Concepteur Windows Forms "


    Friend WithEvents LeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CenterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BulletsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddBulletsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveBulletsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rtbDoc As System.Windows.Forms.RichTextBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox

#End Region

#Region "File menu subs"

    ''' <summary>
    ''' Guards against losing edits before a file is loaded. If rtbDoc.Modified is set, the user
    ''' must answer Yes to go on. Otherwise OpenFile runs at once.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Test to see if there is unsaved info in the file
        If rtbDoc.Modified = True Then
            Dim result As Integer = MessageBox.Show("The current document has not been saved, would you like to continue without saving?", "Unsaved Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            ' Answering Yes falls through to OpenFile, which replaces the current content and
            ' clears Modified.
            If result = DialogResult.No Then Exit Sub
            OpenFile()
        Else
            OpenFile()
        End If

    End Sub

    ''' <summary>
    ''' Loads the chosen file into rtbDoc, records it as currentFile and clears Modified, so a later
    ''' Save writes back to the same path in a format picked again from its extension.
    ''' </summary>
    Private Sub OpenFile()

        OpenFileDialog1.Title = "RTE - Open File"
        OpenFileDialog1.DefaultExt = "rtf"
        ' FilterIndex 1 selects the first entry, "*.rtf" under the Rich Text label, which the
        ' branch below loads as rich text.
        OpenFileDialog1.Filter = "Rich Text Files|*.rtf|Text Files|*.txt|HTML Files|*.htm|All Files|*.*"
        OpenFileDialog1.FilterIndex = 1
        ' Cancel or closing the dialog leaves the current document and currentFile untouched.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        'Exit the sub if the user has not selected a file to open.
        If OpenFileDialog1.FileName = "" Then Exit Sub

        Dim strExtension As String = Path.GetExtension(OpenFileDialog1.FileName)
        ' Upper-casing makes the match case-insensitive: "Report.Rtf" gives ".RTF" and loads as
        ' rich text.
        strExtension = strExtension.ToUpper()

        Select Case strExtension
            Case ".RTF"
                ' Only the .rtf extension is parsed as rich text. Every other extension, .htm
                ' included, falls to the plain-text branch, so HTML shows as its raw markup.
                rtbDoc.LoadFile(OpenFileDialog1.FileName, RichTextBoxStreamType.RichText)

            Case Else
                ' The whole file is read as one string and replaces rtbDoc.Text, so any formatting
                ' already in the control is lost.
                Dim srReader As StreamReader
                srReader = New StreamReader(OpenFileDialog1.FileName)
                rtbDoc.Text = srReader.ReadToEnd
                srReader.Close()
                srReader = Nothing

                ' Set the selection start to 0 so that the selected text is the application default.
                rtbDoc.SelectionStart = 0
                rtbDoc.SelectionLength = 0
        End Select

        'Updates the current file used to keep track of the open document.
        currentFile = OpenFileDialog1.FileName

        ' Reset the Modified flag to false so that the user is not prompted when closing the application.
        rtbDoc.Modified = False

        ' Update the form text.
        Me.Text = "Editor: " & currentFile.ToString

    End Sub

    ''' <summary>
    ''' Writes the document back to currentFile. An empty currentFile means the document was never
    ''' opened or saved under a name, so the Save As path takes over.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Check to see if the current document has had a file name assigned to it
        'for most docs this would be SaveAsToolStripMenuItem_Click, but if the 
        'currentFile is blank, the document has yet to be named
        If currentFile = "" Then
            ' Save As prompts for a name and sets currentFile itself, so nothing else is needed
            ' here.
            SaveAsToolStripMenuItem_Click(Me, e)
            Exit Sub
        End If

        Dim strExtension As String = Path.GetExtension(currentFile)
        strExtension = strExtension.ToUpper()

        Select Case strExtension
            Case ".RTF"
                ' The one-argument SaveFile writes rich text, so formatting is kept only when the
                ' stored name ends in .rtf.
                rtbDoc.SaveFile(currentFile)
                rtbDoc.Modified = False

            Case Else
                ' Any other extension writes only rtbDoc.Text, so fonts, colours, bullets and
                ' images are not saved. Reopening the file shows plain text.
                Dim swWriter As StreamWriter
                swWriter = New StreamWriter(currentFile)
                swWriter.Write(rtbDoc.Text)
                swWriter.Close()
                swWriter = Nothing

                'Set the selection start to 0 so that the selected text is the application default
                rtbDoc.SelectionStart = 0
                rtbDoc.SelectionLength = 0

                'Since the document has been modified, reset the modified to False
                rtbDoc.Modified = False

        End Select
        ' Update the form text
        Me.Text = "Editor: " & currentFile.ToString

    End Sub

    ''' <summary>
    ''' Asks for a target name, writes in the format given by its extension, then makes that name
    ''' currentFile so later Save calls go to it without prompting.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Set the title of the savefiledialog
        SaveFileDialog1.Title = "RTE - Save File"

        'Set the file extension for the savefiledialog
        SaveFileDialog1.DefaultExt = "rtf"

        'Set the file filters used in the savefiledialog
        SaveFileDialog1.Filter = "Rich Text Files|*.rtf|Text Files|*.txt|HTML Files|*.htm|All Files|*.*"

        'Set the filter index to the rtf file type (1)
        SaveFileDialog1.FilterIndex = 1

        'Show the savefiledialog box
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        'Exit the sub if the user did not select a file
        If SaveFileDialog1.FileName = "" Then Exit Sub

        Dim strExtension As String = Path.GetExtension(SaveFileDialog1.FileName)
        strExtension = strExtension.ToUpper()

        Select Case strExtension
            Case ".RTF"
                ' A name typed without an extension gets DefaultExt "rtf" from the dialog, so it
                ' lands in this rich-text branch.
                rtbDoc.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.RichText)

            Case Else
                ' Text, HTML and "All Files" choices are all written as plain text through this
                ' branch.
                Dim swWriter As StreamWriter
                swWriter = New StreamWriter(SaveFileDialog1.FileName)
                swWriter.Write(rtbDoc.Text)
                swWriter.Close()
                swWriter = Nothing

                'Set the selection start to 0 so that the selected text is the application default
                rtbDoc.SelectionStart = 0
                rtbDoc.SelectionLength = 0
        End Select

        'Set the current file to the saved file name for reference when saving.
        currentFile = SaveFileDialog1.FileName

        'Since the document has been modified, reset the modified to False
        rtbDoc.Modified = False


        ' Update the form text
        Me.Text = "Editor: " & currentFile.ToString

    End Sub

    ''' <summary>
    ''' Ends the whole application, not just this control, after the same unsaved-changes prompt
    ''' used by Open.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Test to see if there is unsaved info in the file
        If rtbDoc.Modified = True Then
            Dim result As Integer = MessageBox.Show("The current document has not been saved, would you like to continue without saving?", "Unsaved Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.No Then Exit Sub
            ' Application.Exit runs only on Yes, since No has already left the sub.
            Application.Exit()
        Else
            Application.Exit()
        End If
    End Sub

#End Region

#Region "Edit Menu Subs"

    ''' <summary>
    ''' The edit handlers wrap each RichTextBox call and report any exception in a message box
    ''' instead of letting it propagate.
    ''' </summary>
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            rtbDoc.SelectAll()
        Catch ex As Exception
            MessageBox.Show("Unable to select all document content.", "RTE - Select", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            rtbDoc.Copy()
        Catch ex As Exception
            MessageBox.Show("Unable to copy document content.", "RTE - Copy", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            rtbDoc.Cut()
        Catch ex As Exception
            MessageBox.Show("Unable to cut document content.", "RTE - Cut", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            rtbDoc.Paste()
        Catch ex As Exception
            MessageBox.Show("Unable to copy clipboard content to document.", "RTE - Paste", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Font Menu Subs"

    ''' <summary>
    ''' Opens the font dialog seeded with the selection's font and applies the chosen font to the
    ''' selection on OK.
    ''' </summary>
    Private Sub SelectFontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rtbDoc.SelectionFont IsNot Nothing Then
            FontDialog1.Font = rtbDoc.SelectionFont
        Else
            ' SelectionFont is Nothing when the selection spans more than one font. Resetting the
            ' dialog's font then makes it open on its default.
            FontDialog1.Font = Nothing
        End If
        FontDialog1.ShowApply = True
        If FontDialog1.ShowDialog = DialogResult.OK Then
            rtbDoc.SelectionFont = FontDialog1.Font
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts from the control's overall ForeColor, not from the selection's colour. The
    ''' chosen colour is applied only to the selection.
    ''' </summary>
    Private Sub FontColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ColorDialog1.Color = rtbDoc.ForeColor

        If ColorDialog1.ShowDialog = DialogResult.OK Then
            rtbDoc.SelectionColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Toggles bold by building a new font with the same family and size. The new style is either
    ''' Bold alone or Regular.
    ''' </summary>
    Private Sub BoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rtbDoc.SelectionFont IsNot Nothing Then
            'Get the current font
            Dim fntCurrentFont As Font = rtbDoc.SelectionFont
            Dim fntStyle As FontStyle
            ' Because the style is replaced rather than combined, italic and underline are
            ' dropped. Bold+italic text becomes Regular, and italic-only text becomes Bold without
            ' italic.
            If rtbDoc.SelectionFont.Bold = True Then
                fntStyle = FontStyle.Regular
            Else
                fntStyle = FontStyle.Bold
            End If

            ' A mixed-font selection has no SelectionFont, so the outer check makes this handler
            ' do nothing in that case. The same holds for the italic, underline and normal
            ' handlers below.
            rtbDoc.SelectionFont = New Font(fntCurrentFont.FontFamily, fntCurrentFont.Size, fntStyle)
        End If
    End Sub
    Private Sub ItalicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rtbDoc.SelectionFont IsNot Nothing Then
            'Get the current font
            Dim fntCurrentFont As Font = rtbDoc.SelectionFont
            Dim fntStyle As FontStyle

            If rtbDoc.SelectionFont.Italic = True Then
                fntStyle = FontStyle.Regular
            Else
                fntStyle = FontStyle.Italic
            End If

            rtbDoc.SelectionFont = New Font(fntCurrentFont.FontFamily, fntCurrentFont.Size, fntStyle)
        End If
    End Sub

    Private Sub UnderlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rtbDoc.SelectionFont IsNot Nothing Then
            'Get the current font 
            Dim fntCurrentFont As Font = rtbDoc.SelectionFont
            Dim fntStyle As FontStyle

            If rtbDoc.SelectionFont.Underline = True Then
                fntStyle = FontStyle.Regular
            Else
                fntStyle = FontStyle.Underline
            End If
            rtbDoc.SelectionFont = New Font(fntCurrentFont.FontFamily, fntCurrentFont.Size, fntStyle)
        End If
    End Sub

    ''' <summary>
    ''' Clears bold, italic and underline at once while keeping the selection's font family and
    ''' size.
    ''' </summary>
    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rtbDoc.SelectionFont IsNot Nothing Then
            'Get the current font
            Dim fntCurrentFont As Font = rtbDoc.SelectionFont
            Dim fntStyle As FontStyle
            fntStyle = FontStyle.Regular
            rtbDoc.SelectionFont = New Font(fntCurrentFont.FontFamily, fntCurrentFont.Size, fntStyle)
        End If
    End Sub

    ''' <summary>
    ''' Changes the background of the whole control, not just the selection. The dialog opens on the
    ''' current colour.
    ''' </summary>
    Private Sub PageColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ColorDialog1.Color = rtbDoc.BackColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            'Store the color in the BackColor property of the RichTextBox control.
            rtbDoc.BackColor = ColorDialog1.Color
        End If
    End Sub

#End Region

#Region "Undo/Redo Subs"
    ''' <summary>
    ''' The CanUndo and CanRedo checks turn the commands into no-ops when there is nothing to undo
    ''' or redo.
    ''' </summary>
    Private Sub mnuUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rtbDoc.CanUndo = True Then
            rtbDoc.Undo()
        End If
    End Sub
    Private Sub mnuRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rtbDoc.CanRedo = True Then
            rtbDoc.Redo()
        End If
    End Sub
#End Region

#Region "Alignment Subs"

    ''' <summary>
    ''' SelectionAlignment applies to every paragraph the selection touches, or to the caret's
    ''' paragraph when nothing is selected.
    ''' </summary>
    Private Sub LeftToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftToolStripMenuItem.Click
        rtbDoc.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
    End Sub

    Private Sub CenterToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterToolStripMenuItem.Click
        rtbDoc.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
    End Sub

    Private Sub RightToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightToolStripMenuItem.Click
        rtbDoc.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Right
    End Sub

#End Region

#Region "Bullets Subs"

    ''' <summary>
    ''' BulletIndent is set before bullets are switched on. It is a control-wide value in pixels,
    ''' and 10 is applied every time.
    ''' </summary>
    Private Sub AddBulletsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBulletsToolStripMenuItem.Click
        rtbDoc.BulletIndent = 10
        rtbDoc.SelectionBullet = True
    End Sub

    Private Sub RemoveBulletsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveBulletsToolStripMenuItem.Click
        rtbDoc.SelectionBullet = False
    End Sub
#End Region

#Region "Indent Subs"
    ''' <summary>
    ''' Each indent handler sets the left indent, in pixels, of the paragraphs in the selection to a
    ''' fixed amount: 0, 5, 10, 15 or 20.
    ''' </summary>
    Private Sub mnuIndent0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rtbDoc.SelectionIndent = 0
    End Sub
    Private Sub mnuIndent5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rtbDoc.SelectionIndent = 5
    End Sub
    Private Sub mnuIndent10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rtbDoc.SelectionIndent = 10
    End Sub
    Private Sub mnuIndent15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rtbDoc.SelectionIndent = 15
    End Sub
    Private Sub mnuIndent20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rtbDoc.SelectionIndent = 20
    End Sub

#End Region

#Region "Find and replace subs"


    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FindAndReplaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub mnuPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


#End Region

#Region "Image Subs"

    ''' <summary>
    ''' Inserts a picture at the caret by loading it, placing it on the clipboard and pasting it as
    ''' a bitmap. This reuses the dialog used for opening documents, so its title, filter and last
    ''' file name change.
    ''' </summary>
    Private Sub InsertImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        OpenFileDialog1.Title = "RTE - Insert Image File"
        OpenFileDialog1.DefaultExt = "rtf"
        OpenFileDialog1.Filter = "Bitmap Files|*.bmp|JPEG Files|*.jpg|GIF Files|*.gif"
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        'Exit the sub if the user has not selected a file to open.
        If OpenFileDialog1.FileName = "" Then Exit Sub

        Try
            Dim Format As DataFormats.Format
            Dim img As Image
            Dim path As String = OpenFileDialog1.FileName
            img = Image.FromFile(path)
            ' Passing True keeps the image on the clipboard after the application exits, and it
            ' replaces whatever the user had copied.
            Clipboard.SetDataObject(img, True)
            Format = DataFormats.GetFormat(DataFormats.Bitmap)

            ' The image is pasted only if rtbDoc accepts the Bitmap format. Otherwise nothing is
            ' inserted and no message is shown.
            If rtbDoc.CanPaste(Format) Then
                rtbDoc.Paste(Format)
            End If
            ' The pasted copy lives in rtbDoc, so the loaded image can be released here.
            img.Dispose()

        Catch ex As Exception
            ' A missing file, an unreadable image or a clipboard failure all end up in this one
            ' message.
            MessageBox.Show("Unable to insert image format selected.", "RTE - Paste", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "ToolStrip Button Subs"

    ''' <summary>
    ''' The toolbar handlers reuse the menu handlers and pass Me as the sender. The menu handlers
    ''' never read sender, so the behaviour is identical.
    ''' </summary>
    Private Sub tbrSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tbrBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BoldToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ItalicToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UnderlineToolStripMenuItem_Click(Me, e)
    End Sub

    Private Sub tbrFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectFontToolStripMenuItem_Click(Me, e)
    End Sub

    ''' <summary>
    ''' The alignment buttons set SelectionAlignment directly, matching the alignment menu handlers.
    ''' </summary>
    Private Sub tbrLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rtbDoc.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Left
    End Sub

    Private Sub tbrCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rtbDoc.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Center
    End Sub

    Private Sub tbrRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rtbDoc.SelectionAlignment = System.Windows.Forms.HorizontalAlignment.Right
    End Sub

#End Region

    ''' <summary>
    ''' Builds the study report in rtbDoc from the results file under PATHTEMP. It appends a
    ''' right-aligned title and a timestamp, then every file line followed by a separator chosen by
    ''' its exact content, and finally calls Write_text for each heading label.
    ''' </summary>
    Public Sub Read_text()

        Dim fichier As String = PATHTEMP & "\Donnees_Resultats\VD_Results1.txt"
        Dim line As String
        ' File.OpenText throws if the results file is missing. Nothing here catches it, so the
        ' exception goes to the caller.
        Dim srTextFile As StreamReader = File.OpenText(fichier)
        line = srTextFile.ReadLine()
        ' "{0,90}" pads on the left to 90 characters. The 28-character title gets 62 leading
        ' spaces, which pushes it toward the right in a fixed-width layout.
        rtbDoc.Text &= String.Format("{0,90}", "SyneFen 4.05a - Study report") & vbCrLf
        Dim dtNow As Date = Now
        ' InvariantCulture fixes English day and month names and 24-hour time whatever the system
        ' culture is. The combined string is right-aligned in 93 characters.
        rtbDoc.Text &= String.Format("{0,93}", "Date:" & dtNow.ToString("dddd d MMM yyyy", System.Globalization.CultureInfo.InvariantCulture) & " - Time:" & dtNow.ToString("HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)) & vbCrLf

        ' ReadLine returns Nothing at end of file, which ends the loop. An empty file leaves only
        ' the title and timestamp. The text is appended to whatever rtbDoc already holds, since
        ' nothing clears it first.
        While Not line Is Nothing


            ' Matching is exact and case-sensitive, with no trimming. A line with a trailing
            ' space, such as "Te(%) ", falls to the final branch and ends with a line break.
            If line = "Te(%)" Or line = "Re1(%)" Or line = "Ab1(%)" Or line = "Emn1(%)" Or line = "Re2(%)" Or line = "Ab2(%)" _
                     Or line = "Trl(%)" Or line = "Rl1(%)" Or line = "Abl1(%)" Or line = "Rl2(%)" Then
                rtbDoc.Text &= line & vbTab

            ElseIf line = "Emn2(%)" Then
                rtbDoc.Text &= line & vbTab & vbTab & vbTab
            ElseIf line = "Abl2(%)" Then
                rtbDoc.Text &= line & vbCrLf & vbCrLf
            ElseIf line = "Pane 1 :" Or line = "61" Or line = "20" Or line = "19" Or line = "89" _
            Or line = "24" Or line = "15" Or line = "88" Or line = "7" Or line = "5" Or line = "6" Or line = "6" Then
                ' These labels and exact values get a tab instead of a line break, so the next
                ' file line continues on the same row.
                rtbDoc.Text &= line & vbTab
            ElseIf line = "33333" Then
                rtbDoc.Text &= line & vbTab & vbTab & vbTab
            ElseIf line = "Solar characteristics" Then
                ' The run of tabs after this label, and the tab after "Light characteristics"
                ' below, puts the two section titles on one row with the next line indented.
                rtbDoc.Text &= line & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab
            ElseIf line = "Light characteristics" Then
                rtbDoc.Text &= line & vbCrLf & vbTab
            ElseIf line = "Pane 2 : 33.6 kg" Then
                rtbDoc.Text &= line & vbCrLf & vbTab & vbTab & vbTab
            Else
                ' Any line not listed above ends its row with CRLF.
                rtbDoc.Text &= line & vbCrLf
            End If
            ' Each append assigns a new rtbDoc.Text, which rebuilds the content as plain text.
            ' Formatting applied inside the loop would not survive, and the Write_text calls run
            ' only after the loop.
            line = srTextFile.ReadLine()
        End While
        srTextFile.Close()
        ' Write_text gets the control, a label, two zeros, a colour and a font. Titles use blue
        ' 20-point type, the two pane lines red 12-point, and the column labels blue 8-point Times
        ' New Roman.
        Write_text(rtbDoc, "SyneFen 4.05a - Study report", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Calculations performed :", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Compositions", 0, 0, Color.Blue, New Font("Times New Roman", 20, FontStyle.Regular))
        Write_text(rtbDoc, "Pane 1 :  To define... - Pane 1 - (Util)", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))
        Write_text(rtbDoc, "Pane 2 :  To define... - Pane 2 - (Util)", 0, 0, Color.Red, New Font("Times New Roman", 12, FontStyle.Regular))
        Write_text(rtbDoc, "Te(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Re1(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Ab1(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Emn1(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Re2(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Ab2(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Emn2(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Trl(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Rl1(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Abl1(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Rl2(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))
        Write_text(rtbDoc, "Abl2(%)", 0, 0, Color.Blue, New Font("Times New Roman", 8, FontStyle.Regular))

    End Sub

End Class
