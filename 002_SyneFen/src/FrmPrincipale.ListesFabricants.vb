' Handles the three glazing-pane manufacturer combo boxes of the main form, with one handler for
' each of panes 0, 1 and 2; the handlers are built the same way and differ only in the pane number
' they write. Each change first records the chosen index and the pane in shared fields, closes the
' glass chooser and hides both glazing entry forms. It then opens the window that matches the
' choice: manual entry (spectral or standard, depending on chkTypesDeCalculs13), the glass chooser
' on the installed base, the search form on the user base, or the chooser limited to a
' manufacturer name. The pane number reaches the opened form through its Tag and, for the chooser,
' through ControlVerre.IndexFabriquant, with CallForm pointing back to this form. Each handler
' ends by storing its combo's index in its own indexFabricant0X field.
Imports VB = Microsoft.VisualBasic
Imports DevComponents.DotNetBar

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

	''' <summary>
	''' Counts how many times pane 0 opened the standard (non-spectral) manual entry form; the
	''' handlers below increment one such Short counter per pane and do not read it.
	''' </summary>
	Dim Count_cboFabricant00 As Short
	Dim Count_cboFabricant01 As Short
    Dim count_cboFabricant02 As Short

    ''' <summary>
    ''' Index values map to fixed actions: 0 opens manual entry, 1 searches the user base, 2 opens
    ''' the installed-base chooser, and any other index opens a chooser restricted to the
    ''' manufacturer named by the combo text.
    ''' </summary>
    Private Sub cboFabricant00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant00.SelectedIndexChanged
        ' SelectedIndex is narrowed to Short; -1 (nothing selected) matches no numbered case and
        ' falls through to Case Else.
        Dim Index As Short = cboFabricant00.SelectedIndex
        indexCboVerre = Index
        ' Atelier_Vitrage is reset and IndexFabricant_Spectra set to this pane's number (0) before
        ' any form is shown.
        Atelier_Vitrage = 0
        IndexFabricant_Spectra = 0

        ' The previous chooser is closed and both entry forms are hidden, so a window opened by an
        ' earlier choice or pane does not stay up next to the new one.
        frmChooseVerre.Close()
        frmSaisieDuVitrage.Hide()
        frmSaisieDuVitrageSpectral.Hide()

        IndexFabricant = 0
        Select Case Index
            Case 0
                ' With chkTypesDeCalculs13 checked, the spectral entry form is shown and no Tag is
                ' set. Otherwise the standard form gets Tag = 0 to name the pane, and its
                ' thickness combo is re-enabled.
                If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                    frmSaisieDuVitrageSpectral.Flag_Module_Call = False
                    frmSaisieDuVitrageSpectral.Show()
                Else
                    frmSaisieDuVitrage.Tag = 0
                    frmSaisieDuVitrage.cboEpaisseur.Enabled = True
                    Count_cboFabricant00 = Count_cboFabricant00 + 1
                    ' Flag_Module_Call is set to False on whichever entry form is about to be
                    ' shown, always before Show.
                    frmSaisieDuVitrage.Flag_Module_Call = False
                    frmSaisieDuVitrage.Show()
                End If
            Case 2
                ' Opens the chooser on the installed base under the application folder. Tag and
                ' IndexFabriquant both carry the pane number, and Flag_Spectral copies the
                ' checkbox so the chooser follows the current calculation mode.
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = 0
                frmChooseVerre.ControlVerre.Flag_Spectral = chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 0
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
                frmChooseVerre.Activate()
            Case 1
                ' Opens the search form on the user base: Tag names the pane, and the list is
                ' cleared before the loop below refills it with one entry per user file.
                frmRechercheVerre.Tag = 0
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerreBase.Visible = True
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.ListRechercheBase.Visible = True
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028

                IndexFabricant = 0

                Dim ListeVerres As Object
                Dim StrTemp As String
                Dim CurrentFile As String
                Dim Count As Short
                Dim FreeFiles As Short
                Dim FileName As String
                Dim FFile As Short
                Dim VarTypeOfSeach As Short
                Dim TabFiltreVerres() As String

                Count = 0
                VarTypeOfSeach = 0
                FreeFiles = 0
                ' Dir called with a pattern starts the enumeration, each Dir() at the end of the
                ' loop returns the next name, and "" ends the loop. Any other Dir call made in
                ' between would restart the enumeration.
                CurrentFile = Dir(PATHTEMP & "\Base Utilisateur\Vitrages" & "\*.vdd")
                Do Until CurrentFile = ""
                    ' The name is listed without folder or extension before the name test runs, so
                    ' every name Dir returns appears in the list.
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(CurrentFile))
                    ' The test is case-insensitive. A file that passes is opened on a free file
                    ' number in shared read mode, read line by line until EOF, and then closed.
                    If InStr(CurrentFile, ".vdd", CompareMethod.Text) > 0 Then
                        FFile = FreeFile()
                        FileName = PATHTEMP & "\Base Utilisateur\Vitrages\" & CurrentFile
                        FileOpen(FFile, FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        Do While Not EOF(FFile) ' Repeat loop until end of file.
                            StrTemp = LineInput(FFile)
                            ListeVerres = Split(StrTemp, vbTab)
                            ' Pads or truncates the tab-split fields to indices 0–20 so that
                            ' fields 18 and 19 can always be read. A line with only 5 fields gets
                            ' Nothing at index 19; Nothing matches none of the codes, so the line
                            ' yields "".
                            ReDim Preserve ListeVerres(20)
                            ' Field 19 is a code checked against the mode. Spectral mode keeps
                            ' lines coded "1" or "2", and the other mode keeps lines coded "0" or
                            ' "1", so a line coded "1" passes in both. The value kept is field 18.
                            If chkTypesDeCalculs13.Checked Then
                                If ListeVerres(19) = "1" Or ListeVerres(19) = "2" Then
                                    StrTemp = ListeVerres(18)
                                Else
                                    StrTemp = ""
                                End If
                            Else
                                If ListeVerres(19) = "0" Or ListeVerres(19) = "1" Then
                                    StrTemp = ListeVerres(18)
                                Else
                                    StrTemp = ""
                                End If
                            End If
                            ' Each non-empty field 18 value is appended to TabFiltreVerres, which
                            ' ReDim Preserve grows by one slot at a time. Count is the number of
                            ' values kept; after three kept lines Count = 3 and the array holds
                            ' indices 0–2.
                            If StrTemp <> "" Then
                                Count = Count + 1
                                ReDim Preserve TabFiltreVerres(Count - 1)
                                TabFiltreVerres(Count - 1) = StrTemp
                            End If
                        Loop
                        FileClose(FFile)
                    End If
                    CurrentFile = Dir()
                Loop
            Case Else
                ' For any other index, the installed-base chooser gets the combo text as its Tag
                ' instead of the pane number, while IndexFabriquant still carries pane 0. Its
                ' search label and list are made visible only after Show.
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = cboFabricant00.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 0
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
                frmChooseVerre.Activate()
                frmChooseVerre.ControlVerre.lblRechercheVerre00.Visible = True
                frmChooseVerre.ControlVerre.lblRechercheVerre00.Text = TradText028
                frmChooseVerre.ControlVerre.ListRechercheVerre.Visible = True
        End Select
        ' Stores pane 0's choice, read again from the combo rather than taken from Index.
        indexFabricant00 = cboFabricant00.SelectedIndex

    End Sub

    ''' <summary>
    ''' Same flow as pane 0, with 1 written to IndexFabricant_Spectra, IndexFabricant, every numeric
    ''' Tag and IndexFabriquant, and the final index stored in indexFabricant01.
    ''' </summary>
    Private Sub cboFabricant01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant01.SelectedIndexChanged
        Dim Index As Short = cboFabricant01.SelectedIndex
        indexCboVerre = Index

        Atelier_Vitrage = 0
        IndexFabricant_Spectra = 1

        frmChooseVerre.Close()
        frmSaisieDuVitrage.Hide()
        frmSaisieDuVitrageSpectral.Hide()
        IndexFabricant = 1
        Select Case Index
            Case 0
                If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                    frmSaisieDuVitrageSpectral.Flag_Module_Call = False
                    frmSaisieDuVitrageSpectral.Show()
                Else
                    ' Standard entry for pane 1: Tag = 1 identifies the pane, and
                    ' Count_cboFabricant01 is increased before the thickness combo is enabled.
                    frmSaisieDuVitrage.Tag = 1
                    Count_cboFabricant01 = Count_cboFabricant01 + 1
                    frmSaisieDuVitrage.cboEpaisseur.Enabled = True
                    frmSaisieDuVitrage.Flag_Module_Call = False
                    frmSaisieDuVitrage.Show()
                End If
            Case 2
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                ' Both Tag and IndexFabriquant are 1 here, so the chooser receives pane 1 through
                ' either value.
                frmChooseVerre.Tag = 1
                frmChooseVerre.ControlVerre.Flag_Spectral = chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 1
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
                frmChooseVerre.Activate()
            Case 1
                frmRechercheVerre.Tag = 1
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerreBase.Visible = True
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.ListRechercheBase.Visible = True
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                IndexFabricant = 1

                Dim ListeVerres As Object
                Dim StrTemp As String
                Dim CurrentFile As String
                Dim Count As Short
                Dim FreeFiles As Short
                Dim FileName As String
                Dim FFile As Short
                Dim VarTypeOfSeach As Short
                Dim TabFiltreVerres() As String

                Count = 0
                VarTypeOfSeach = 0
                FreeFiles = 0
                ' Uses the same user folder and the same field 18/19 filter as pane 0. The
                ' spectral checkbox is read again for every line, so the mode in force while the
                ' handler runs applies to all files.
                CurrentFile = Dir(PATHTEMP & "\Base Utilisateur\Vitrages" & "\*.vdd")
                Do Until CurrentFile = ""
                    ' As in pane 0, the list was cleared before names are added.
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(CurrentFile))
                    If InStr(CurrentFile, ".vdd", CompareMethod.Text) > 0 Then
                        FFile = FreeFile()
                        FileName = PATHTEMP & "\Base Utilisateur\Vitrages\" & CurrentFile
                        FileOpen(FFile, FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        Do While Not EOF(FFile) ' Repeat loop until end of file.
                            StrTemp = LineInput(FFile)
                            ListeVerres = Split(StrTemp, vbTab)
                            ' As for pane 0, indices 18 and 19 exist for every line after this,
                            ' however few fields the line had.
                            ReDim Preserve ListeVerres(20)
                            If chkTypesDeCalculs13.Checked Then
                                If ListeVerres(19) = "1" Or ListeVerres(19) = "2" Then
                                    StrTemp = ListeVerres(18)
                                Else
                                    StrTemp = ""
                                End If
                            Else
                                If ListeVerres(19) = "0" Or ListeVerres(19) = "1" Then
                                    StrTemp = ListeVerres(18)
                                Else
                                    StrTemp = ""
                                End If
                            End If
                            If StrTemp <> "" Then
                                Count = Count + 1
                                ReDim Preserve TabFiltreVerres(Count - 1)
                                TabFiltreVerres(Count - 1) = StrTemp
                            End If
                        Loop
                        FileClose(FFile)
                    End If
                    CurrentFile = Dir()
                Loop
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                ' Tag gets the manufacturer name shown in pane 1's combo, and IndexFabriquant
                ' below keeps the pane number.
                frmChooseVerre.Tag = cboFabricant01.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 1
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
                frmChooseVerre.Activate()
                frmChooseVerre.ControlVerre.lblRechercheVerre00.Visible = True
                frmChooseVerre.ControlVerre.lblRechercheVerre00.Text = TradText028
                frmChooseVerre.ControlVerre.ListRechercheVerre.Visible = True
        End Select
        ' Stores pane 1's choice separately from panes 0 and 2.
        indexFabricant01 = cboFabricant01.SelectedIndex

    End Sub
	
	''' <summary>
	''' Pane 2 version of the handler; its local is named index and its counter
	''' count_cboFabricant02, but the flow matches pane 0 with 2 as the pane number.
	''' </summary>
	Private Sub cboFabricant02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant02.SelectedIndexChanged
        Dim index As Short = cboFabricant02.SelectedIndex
        indexCboVerre = index
        Atelier_Vitrage = 0
        IndexFabricant_Spectra = 2
        frmChooseVerre.Close()
        frmSaisieDuVitrage.Hide()
        frmSaisieDuVitrageSpectral.Hide()
        IndexFabricant = 2
        Select Case index
            Case 0
                If chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                    frmSaisieDuVitrageSpectral.Flag_Module_Call = False
                    frmSaisieDuVitrageSpectral.Show()
                Else
                    ' Here the counter is increased before Tag = 2 is set, and the order has no
                    ' effect on what is shown.
                    count_cboFabricant02 = count_cboFabricant02 + 1
                    frmSaisieDuVitrage.Tag = 2
                    frmSaisieDuVitrage.cboEpaisseur.Enabled = True
                    frmSaisieDuVitrage.Flag_Module_Call = False
                    frmSaisieDuVitrage.Show()
                End If
            Case 2
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                frmChooseVerre.Tag = 2
                frmChooseVerre.ControlVerre.Flag_Spectral = chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
                frmChooseVerre.Activate()
            Case 1
                frmRechercheVerre.Tag = 2
                frmRechercheVerre.Show()
                frmRechercheVerre.Text = TradText025
                frmRechercheVerre.lblRechercheVerreBase.Visible = True
                frmRechercheVerre.ListRechercheBase.Items.Clear()
                frmRechercheVerre.lblRechercheVerre.Text = TradText026
                frmRechercheVerre.ListRechercheBase.Visible = True
                frmRechercheVerre.lblRechercheVerre00.Text = TradText028
                IndexFabricant = 2

                Dim ListeVerres As Object
                Dim StrTemp As String
                Dim CurrentFile As String
                Dim Count As Short
                Dim FreeFiles As Short
                Dim FileName As String
                Dim FFile As Short
                Dim VarTypeOfSeach As Short
                Dim TabFiltreVerres() As String

                Count = 0
                VarTypeOfSeach = 0
                FreeFiles = 0
                ' Enumerates the same user folder as the other panes, so all three panes list the
                ' same files.
                CurrentFile = Dir(PATHTEMP & "\Base Utilisateur\Vitrages" & "\*.vdd")
                Do Until CurrentFile = ""
                    frmRechercheVerre.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(CurrentFile))
                    If InStr(CurrentFile, ".vdd", CompareMethod.Text) > 0 Then
                        FFile = FreeFile()
                        FileName = PATHTEMP & "\Base Utilisateur\Vitrages\" & CurrentFile
                        FileOpen(FFile, FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        Do While Not EOF(FFile) ' Repeat loop until end of file.
                            StrTemp = LineInput(FFile)
                            ListeVerres = Split(StrTemp, vbTab)
                            ' Padding to index 20 keeps fields 18 and 19 readable on short lines.
                            ReDim Preserve ListeVerres(20)
                            If chkTypesDeCalculs13.Checked Then
                                If ListeVerres(19) = "1" Or ListeVerres(19) = "2" Then
                                    StrTemp = ListeVerres(18)
                                Else
                                    StrTemp = ""
                                End If
                            Else
                                If ListeVerres(19) = "0" Or ListeVerres(19) = "1" Then
                                    StrTemp = ListeVerres(18)
                                Else
                                    StrTemp = ""
                                End If
                            End If
                            If StrTemp <> "" Then
                                Count = Count + 1
                                ReDim Preserve TabFiltreVerres(Count - 1)
                                TabFiltreVerres(Count - 1) = StrTemp
                            End If
                        Loop
                        FileClose(FFile)
                    End If
                    CurrentFile = Dir()
                Loop
            Case Else
                frmChooseVerre.ControlVerre.TypeOfSeach = 0
                frmChooseVerre.ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
                frmChooseVerre.Text = TradText027
                ' Tag gets pane 2's combo text, so the chooser receives a manufacturer name rather
                ' than a number.
                frmChooseVerre.Tag = cboFabricant02.Text
                frmChooseVerre.ControlVerre.Flag_Spectral = chkTypesDeCalculs13.Checked
                frmChooseVerre.ControlVerre.IndexFabriquant = 2
                frmChooseVerre.ControlVerre.CallForm = Me
                frmChooseVerre.Show()
                frmChooseVerre.Activate()
                frmChooseVerre.ControlVerre.lblRechercheVerre00.Visible = True
                frmChooseVerre.ControlVerre.lblRechercheVerre00.Text = TradText028
                frmChooseVerre.ControlVerre.ListRechercheVerre.Visible = True
        End Select
        ' Stores pane 2's choice in indexFabricant02.
        indexFabricant02 = cboFabricant02.SelectedIndex
    End Sub
	
End Class
