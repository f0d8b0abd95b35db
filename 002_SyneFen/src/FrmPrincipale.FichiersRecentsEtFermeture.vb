' Lays out the main window for wide screens, redraws the glazing composition when its total
' thickness changes, and handles the help, recent-file, user-base import and export, spectra and
' closing commands. Resize events and changes to lblEpaisseurTotal's text both choose between
' ReSize_CompositionVitrage1 and ReSize_CompositionVitrage2 at a form width of 1370. Only the text
' change also redraws, in 3D or in 2D according to nFlag_DarwCompositioonVitrage_3D. The four
' recent-file items share one sequence: check the path kept in the item's Tag, set sPathSave, load
' the form's values, log the path, rebuild the menu, then redraw. A press on a gas list sets its
' flagGaz flag, and a mouse move over the glazing panel clears all three.
Imports System.Data.sqlite
Imports SyneFen.ConditionSpecifique
Imports SyneFen.Récup_Enregistrement_Params
Imports SyneFen.MdlEnCours
Imports System
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports SyneFen.WINNT_FME_log
Imports SyneFen.frmCompositionVitrage
Imports SyneFen.FrmMain_3D


Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Set to 1 by each call of ReSize_CompositionVitrage2; nothing in this class resets it.
    ''' </summary>
    Public nFlag1 As Integer
    ''' <summary>
    ''' Widths read back at the end of ReSize_CompositionVitrage2, and only when all three gap
    ''' thickness boxes hold numbers.
    ''' </summary>
    Dim iDockSiteWidth As Integer
    Dim iTabControlWidth As Integer
    Dim iExploBarWidth As Integer
    ''' <summary>
    ''' Form width taken at the start of each ReSize_CompositionVitrage2 call.
    ''' </summary>
    Public iFrmPrincipaleWidth As Integer

    ''' <summary>
    ''' Sizes the property dock, toolbox tree and tabs for a form at least 1370 wide. Then, when the
    ''' three gap boxes are numeric, it adjusts Total according to cpoNbVerre so that each gap over
    ''' 50 counts as 50. For example, with Total 80, two panes and gap 02 at 70, Total becomes 80 +
    ''' 50 - 70 = 60. A gap of exactly 50 matches no branch and leaves Total unchanged, as a gap
    ''' below 50 does.
    ''' </summary>
    Function ReSize_CompositionVitrage2(ByVal Total As Integer, ByVal cpoNbVerre As Integer)
        nFlag1 = 1

        iFrmPrincipaleWidth = Me.Width
        ' Widths are proportional to the form. With the form 1500 wide and Bar2 300 wide, the dock
        ' gets 1500 × 0.68 = 1020 and the toolbox tree gets 1500 × 0.9728 − 300 = 1159.2, which
        ' the Integer conversion into Size rounds to 1159.
        DockSite01_Proprietes.Size = New Size(iFrmPrincipaleWidth * 0.68, DockSite01_Proprietes.Height)
        AdvTree_Select_Toolbox.Size = New Size(iFrmPrincipaleWidth * 0.9728 - Bar2.Width, AdvTree_Select_Toolbox.Height)

        ' The project explorer and the header, information and result tabs all take Bar2's width,
        ' so they line up in one column.
        ExplorerBar_projet.Size = New Size(Bar2.Width, ExplorerBar_projet.Height)
        TabControl_header.Size = New Size(Bar2.Width, TabControl_header.Height)
        TabControlPanel_imformations.Size = New Size(Bar2.Width, TabControlPanel_imformations.Height)
        TabControl_Resultats.Size = New Size(Bar2.Width, TabControl_Resultats.Height)

        TabControl_Resultats.Size = New Size(Bar2.Width, TabControl_Resultats.Height)
        ' The progress bar spans the width of the first results panel.
        prgLongProcess.Size = New Size(TabControlPanel_resultats1.Width, prgLongProcess.Height)


        ' This guards the CDbl calls below, which would throw on non-numeric text. All three boxes
        ' must be numeric, even when fewer gaps are in use.
        If IsNumeric(cboEpaisseurDeLame00.Text) And IsNumeric(cboEpaisseurDeLame01.Text) And IsNumeric(cboEpaisseurDeLame02.Text) Then
            ' Up to two panes there is one gap, read from box 02; three panes add box 01, and four
            ' panes add box 00.
            If cpoNbVerre = 2 Or cpoNbVerre < 2 Then
                If CDbl(cboEpaisseurDeLame02.Text) < 50 Then
                    Total = Total
                ElseIf CDbl(cboEpaisseurDeLame02.Text) > 50 Then
                    Total = Total + 50 - cboEpaisseurDeLame02.Text
                End If
            ElseIf cpoNbVerre > 2 And cpoNbVerre < 4 Then
                ' Both gaps over 50: with Total 120, gap 02 at 60 and gap 01 at 70, Total becomes
                ' 120 + 100 − 60 − 70 = 90.
                If CDbl(cboEpaisseurDeLame02.Text) > 50 And CDbl(cboEpaisseurDeLame01.Text) > 50 Then
                    Total = Total + 100 - cboEpaisseurDeLame02.Text - cboEpaisseurDeLame01.Text
                ElseIf CDbl(cboEpaisseurDeLame02.Text) > 50 Then
                    Total = Total + 50 - cboEpaisseurDeLame02.Text
                ElseIf CDbl(cboEpaisseurDeLame01.Text) > 50 Then
                    Total = Total + 50 - cboEpaisseurDeLame01.Text
                ElseIf (CDbl(cboEpaisseurDeLame01.Text) < 50 And CDbl(cboEpaisseurDeLame02.Text) < 50) Then
                    Total = Total
                End If
            ElseIf cpoNbVerre > 3 And cpoNbVerre < 5 Then
                ' The triple and the pairs are tested before the single gaps, so each gap over 50
                ' is subtracted exactly once, whichever combination occurs.
                If CDbl(cboEpaisseurDeLame00.Text) > 50 And CDbl(cboEpaisseurDeLame02.Text) > 50 And CDbl(cboEpaisseurDeLame01.Text) > 50 Then
                    Total = Total + 150 - cboEpaisseurDeLame02.Text - cboEpaisseurDeLame01.Text - cboEpaisseurDeLame00.Text
                ElseIf CDbl(cboEpaisseurDeLame01.Text) > 50 And CDbl(cboEpaisseurDeLame02.Text) > 50 Then
                    Total = Total + 100 - cboEpaisseurDeLame01.Text - cboEpaisseurDeLame02.Text
                ElseIf CDbl(cboEpaisseurDeLame00.Text) > 50 And CDbl(cboEpaisseurDeLame01.Text) > 50 Then
                    Total = Total + 100 - cboEpaisseurDeLame00.Text - cboEpaisseurDeLame01.Text
                ElseIf CDbl(cboEpaisseurDeLame02.Text) > 50 And CDbl(cboEpaisseurDeLame00.Text) > 50 Then
                    Total = Total + 100 - cboEpaisseurDeLame02.Text - cboEpaisseurDeLame00.Text
                ElseIf CDbl(cboEpaisseurDeLame02.Text) > 50 Then
                    Total = Total + 50 - cboEpaisseurDeLame02.Text
                ElseIf CDbl(cboEpaisseurDeLame01.Text) > 50 Then
                    Total = Total + 50 - cboEpaisseurDeLame01.Text
                ElseIf CDbl(cboEpaisseurDeLame00.Text) > 50 Then
                    Total = Total + 50 - cboEpaisseurDeLame00.Text
                ElseIf (CDbl(cboEpaisseurDeLame00.Text) < 50 And CDbl(cboEpaisseurDeLame01.Text) < 50 And CDbl(cboEpaisseurDeLame02.Text) < 50) Then
                    Total = Total
                End If
            ElseIf Check_Graphic.Checked = True Then
                Count_zoomin_Virtage1 = Count_zoomin_Virtage1
            ElseIf Check_Disposition.Checked = True Then
                Count_zoomin_Virtage2 = Count_zoomin_Virtage2
            End If

            iDockSiteWidth = DockSite01_Proprietes.Width
            iTabControlWidth = TabControl_header.Width
            iExploBarWidth = ExplorerBar_projet.Width
        End If

    End Function

    ''' <summary>
    ''' Redoes the layout with the new total, then redraws the composition once the three gap boxes
    ''' and the total all read as numbers.
    ''' </summary>
    Private Sub lblEpaisseurTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEpaisseurTotal.TextChanged
        If Me.Width < 1370 Then
            ' Val gives 0 when getNum's result has no leading number, so the layout still runs on
            ' an empty or non-numeric total.
            Me.ReSize_CompositionVitrage1(Val(getNum(lblEpaisseurTotal.Text)), cboNbVerre.Text)
        Else
            Me.ReSize_CompositionVitrage2(Val(getNum(lblEpaisseurTotal.Text)), cboNbVerre.Text)
        End If

        If IsNumeric(cboEpaisseurDeLame02.Text) And IsNumeric(cboEpaisseurDeLame01.Text) And IsNumeric(cboEpaisseurDeLame00.Text) Then
            If IsNumeric(getNum(lblEpaisseurTotal.Text)) = True Then
                ' The 3D path draws directly. The 2D path first reruns frmCompositionVitrage's
                ' Load handler, passing this label's sender and event arguments, and then draws.
                If nFlag_DarwCompositioonVitrage_3D Then
                    Draw_frmCompositionVitrage_Virtage3D()
                Else
                    frmCompositionVitrage.frmCompositionVitrage_Load(sender, e)
                    Draw_frmCompositionVitrage_Virtage()
                End If
            End If
        End If
    End Sub

    Private Sub mnuAidedeVD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAidedeVD.Click
        ' Help is the HTML index under the application folder. Process.Start opens it with the
        ' system's handler for .html files and throws if the file is missing.
        Dim CheminAide As String = My.Application.Info.DirectoryPath & "\VDHelpOnline\index.html"
        System.Diagnostics.Process.Start(CheminAide)
    End Sub

    ''' <summary>
    ''' Copies SourcePath's files and subfolders into DestPath, recursing once per subfolder. It
    ''' throws DirectoryNotFoundException when the source is missing or DestPath's parent does not
    ''' exist; DestPath itself is created as needed. Without Overwrite, files already in the
    ''' destination are kept and only new ones are copied.
    ''' </summary>
    Public Sub CopyDirectory(ByVal SourcePath As String,
                              ByVal DestPath As String,
                              Optional ByVal Overwrite As Boolean = False)

        Dim SourceDir As DirectoryInfo = New DirectoryInfo(SourcePath)
        Dim DestDir As DirectoryInfo = New DirectoryInfo(DestPath)

        If SourceDir.Exists Then
            If Not DestDir.Parent.Exists Then
                Throw New DirectoryNotFoundException("Destination directory does not exist: " & DestDir.Parent.FullName)
            End If

            If Not DestDir.Exists Then
                ' Creating the folder here means each recursive call below finds its destination's
                ' parent present and passes the parent check.
                DestDir.Create()
            End If

            Dim sourceFile As FileInfo
            For Each sourceFile In SourceDir.GetFiles()
                If Overwrite Then
                    sourceFile.CopyTo(Path.Combine(DestDir.FullName, sourceFile.Name), True)
                Else
                    If Not File.Exists(Path.Combine(DestDir.FullName, sourceFile.Name)) Then
                        ' The target was just found absent, so the True argument only matters if a
                        ' file appears there in between.
                        sourceFile.CopyTo(Path.Combine(DestDir.FullName, sourceFile.Name), True)
                    End If
                End If
            Next

            Dim dir As DirectoryInfo
            For Each dir In SourceDir.GetDirectories
                CopyDirectory(dir.FullName, Path.Combine(DestDir.FullName, dir.Name), Overwrite)
            Next
        Else
            Throw New DirectoryNotFoundException("Source directory does not exist: " & SourceDir.FullName)
        End If
    End Sub

    ''' <summary>
    ''' Also fires when either property dock is resized. It does nothing while the total label is
    ''' empty or the form is 170 wide or less.
    ''' </summary>
    Private Sub FrmPrincipale_ReSize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, DockSite01_Proprietes.Resize, DockSite02_Proprietes.Resize
        If Not lblEpaisseurTotal.Text = "" And Me.Width > 170 Then
            If Me.Width < 1370 Then
                Me.ReSize_CompositionVitrage1(Val(getNum(lblEpaisseurTotal.Text)), cboNbVerre.Text)
            Else
                ' Resizing DockSite01_Proprietes in the wide layout raises that dock's Resize
                ' event, which re-enters this handler.
                Me.ReSize_CompositionVitrage2(Val(getNum(lblEpaisseurTotal.Text)), cboNbVerre.Text)
            End If
        End If
    End Sub

    Private Sub btnObstacle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Draw_frmCompositionVitrage_Obstacle()
    End Sub

    Private Sub btnViewSpectraGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The column captions and the global flag are set before FrmSpectra is shown, the same
        ' steps Check_SpectralGlobal takes when it is checked.
        TradText406 = "Abs" : TradText407 = "Ref"
        flagSpectraGlobal = True
        FrmSpectra.Show()
    End Sub

    ' Each gas list's index when pressed: reopened after an Escape it raises SelectedIndexChanged, index unchanged; its dialog opens only on a change.
    Private IndexPresse_cboGaz02, IndexPresse_cboGaz01, IndexPresse_cboGaz00 As Short

    ''' <summary>
    ''' Handles both MouseDown and MouseClick, so the flag and the index are recorded on the press.
    ''' </summary>
    Private Sub cboGaz02_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboGaz02.MouseClick, cboGaz02.MouseDown
        flagGaz02 = True
        IndexPresse_cboGaz02 = cboGaz02.SelectedIndex
    End Sub

    Private Sub cboGaz01_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboGaz01.MouseClick, cboGaz01.MouseDown
        flagGaz01 = True
        IndexPresse_cboGaz01 = cboGaz01.SelectedIndex
    End Sub

    Private Sub cboGaz00_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboGaz00.MouseClick, cboGaz00.MouseDown
        flagGaz00 = True
        IndexPresse_cboGaz00 = cboGaz00.SelectedIndex
    End Sub

    ''' <summary>
    ''' The pointer back on the glazing panel, off the gas boxes: a press on a box that picked nothing no
    ''' longer counts, so only the user's own next pick in a gas box opens its dialog.
    ''' </summary>
    Private Sub TabControlPanel_definitiondesvitrages_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControlPanel_definitiondesvitrages.MouseMove
        flagGaz02 = False
        flagGaz01 = False
        flagGaz00 = False
    End Sub

    Private Sub chkAtelierVerre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAtelierVerre.CheckedChanged
        ' Only a change to Checked runs the Atelierverre node handler; unchecking does nothing
        ' here.
        If chkAtelierVerre.CheckState = CheckState.Checked Then
            Call no_Outils_Atelierverre_NodeClick(sender, e)
        End If
    End Sub

    Private Sub chkEpaisseurDTU39_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEpaisseurDTU39.CheckedChanged
        ' Runs the DTU39 node handler on every change, whether the box is checked or unchecked.
        Call no_Outils_EpaisseurDTU39_NodeClick(sender, e)
    End Sub

    ''' <summary>
    ''' Reopens the recent file whose path is kept in the item's Tag, or reports that the file does
    ''' not exist.
    ''' </summary>
    Private Sub mnuFichier1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFichier1.Click
        Dim fileName As String = PATHTEMP & "\Temp\FileOpen_Log.txt"
        Dim cheminFichier As String = CStr(mnuFichier1.Tag)
        Dim flag1 As Boolean = FileExistCondition(cheminFichier)
        If flag1 = True Then
            ' Any exception in this block is swallowed with no message, and by then sPathSave
            ' already holds the new path.
            Try
                ' A later Enregistrer writes to this file, as after Ouvrir.
                sPathSave = cheminFichier
                ' Processes pending window messages, such as repaints after the menu closes,
                ' before the load ties up the UI thread.
                Application.DoEvents()
                LoadAllName(Me, cheminFichier, True)
                Write_File_Log(fileName, cheminFichier)
                Load_Menu_File_Opened()
                Call Draw_frmCompositionVitrage_Virtage()
            Catch ex As Exception
            End Try
        Else
            ' The message shows the path between two translated strings.
            MsgBox(TradText476 & " " & cheminFichier & " " & TradText477)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as mnuFichier1_Click, for the path kept in mnuFichier2.Tag.
    ''' </summary>
    Private Sub mnuFichier2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFichier2.Click
        Dim fileName As String = PATHTEMP & "\Temp\FileOpen_Log.txt"
        Dim cheminFichier As String = CStr(mnuFichier2.Tag)
        Dim flag2 As Boolean = FileExistCondition(cheminFichier)
        If flag2 = True Then
            Try
                sPathSave = cheminFichier
                Application.DoEvents()
                LoadAllName(Me, cheminFichier, True)
                Write_File_Log(fileName, cheminFichier)
                Load_Menu_File_Opened()
                Call Draw_frmCompositionVitrage_Virtage()
            Catch ex As Exception
            End Try
        Else
            MsgBox(TradText476 & " " & cheminFichier & " " & TradText477)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as mnuFichier1_Click, for the path kept in mnuFichier3.Tag.
    ''' </summary>
    Private Sub mnuFichier3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFichier3.Click
        Dim fileName As String = PATHTEMP & "\Temp\FileOpen_Log.txt"
        Dim cheminFichier As String = CStr(mnuFichier3.Tag)
        Dim flag3 As Boolean = FileExistCondition(cheminFichier)
        If flag3 = True Then
            Try
                sPathSave = cheminFichier
                Application.DoEvents()
                LoadAllName(Me, cheminFichier, True)
                Write_File_Log(fileName, cheminFichier)
                Load_Menu_File_Opened()
                Call Draw_frmCompositionVitrage_Virtage()
            Catch ex As Exception
            End Try
        Else
            MsgBox(TradText476 & " " & cheminFichier & " " & TradText477)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as mnuFichier1_Click, for the path kept in mnuFichier4.Tag.
    ''' </summary>
    Private Sub mnuFichier4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFichier4.Click
        Dim fileName As String = PATHTEMP & "\Temp\FileOpen_Log.txt"
        Dim cheminFichier As String = CStr(mnuFichier4.Tag)
        Dim flag4 As Boolean = FileExistCondition(cheminFichier)
        If flag4 = True Then
            Try
                sPathSave = cheminFichier
                Application.DoEvents()
                LoadAllName(Me, cheminFichier, True)
                Write_File_Log(fileName, cheminFichier)
                Load_Menu_File_Opened()
                Call Draw_frmCompositionVitrage_Virtage()
            Catch ex As Exception
            End Try
        Else
            MsgBox(TradText476 & " " & cheminFichier & " " & TradText477)
        End If
    End Sub

    Private Sub Tbar02_ImporterBaseUtilisateur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar02_ImporterBaseUtilisateur.Click
        ShowForm(frmImport_Util, 1)
    End Sub

    Private Sub Tbar02_ExporterBaseUtilisateur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar02_ExporterBaseUtilisateur.Click
        ' The caption is set before ShowForm, so the window opens with its export title.
        frmExport_Util.Text = "Exporter la base Utilisateur"
        ShowForm(frmExport_Util, 1)
    End Sub

    Private Sub Check_SpectralGlobal_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_SpectralGlobal.CheckedChanged
        ' Acts only when the box becomes checked; unchecking leaves FrmSpectra as it is.
        If Check_SpectralGlobal.Checked = True Then
            TradText406 = "Abs" : TradText407 = "Ref"
            flagSpectraGlobal = True
            FrmSpectra.Show()
        End If
    End Sub

    ''' <summary>
    ''' Cleans up and then ends the process from here. End stops it at once, so no code after this
    ''' handler runs.
    ''' </summary>
    Private Sub FrmPrincipale_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call DeleteFileLanguageEx()
        Call CloseUpdater()
        SumatraPDFControl.CloseSumatraPDF()
        ' Kill raises an error on a missing file, which is why the Exists test comes first.
        If System.IO.File.Exists(PATHTEMP & "\Assistant.ini") Then Kill(PATHTEMP & "\Assistant.ini")

        ' Runs the helper hidden, with the program's executable name as its argument and both
        ' strings quoted in case of spaces, and waits for it to exit before End.
        Shell("""" & PATHTEMP & "\Init\KillProcess.exe"" """ & "SyneFen.exe" & """", AppWinStyle.Hide, True)
        End
    End Sub

End Class
