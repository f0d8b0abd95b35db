' Builds ten rows of glass-selection controls at run time, shows as many rows as the count spinner
' allows, lets the user pick a glass or film for each row, runs the assembly calculation and draws
' spectral curves in pnlSpectral. Each row has a type combo, a glass/film combo, a designation
' label, a thickness label and a draw button; the shared handlers find their row from the
' control's Name. The paint handler takes its data from an SQL table when a row's draw button set
' flagDrawWithSql, or from the calculation's text output after a run or a click on
' btnDrawSpectral2. Form-wide state set here and read elsewhere includes cboVerreFilm,
' strNameTableSQL, rootDirectoryVitrage, arrCboVerre, glassID_Assembly and preValue. The control
' arrays must exist before cboNbVerre.Value is first set, because its ValueChanged handler indexes
' all five arrays.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmGlassAssembly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Data is reloaded on every repaint: with flagDrawWithSql set, the current glassID_Assembly is
    ''' read from the table in strNameTableSQL; otherwise a single glass reads Energy_1.out and any
    ''' larger count reads Final_Energy_Glass_assembly.out, and Draw_Trains then plots what was
    ''' loaded.
    ''' </summary>
    Private Sub pnlSpectral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlSpectral.Paint

        heso = 10

        If flagDrawWithSql = True Then
            ReadFile_Sql(strNameTableSQL, glassID_Assembly)
        Else
            If CShort(Me.cboNbVerre.Value) = 1 Then
                ReadFile_Text(PATHTEMP & "\Temp\Energy_1.out")
            Else
                ReadFile_Text(PATHTEMP & "\Temp\Final_Energy_Glass_assembly.out")
            End If

        End If

        Draw_Trains(e, pnlSpectral, glassID_Assembly)

    End Sub

    ''' <summary>
    ''' Clears the panel so the control arrays built below are its only children.
    ''' </summary>
    Private Sub Module6_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        pnlVerre.Controls.Clear()
        heso = 10
        flagInverse_Module = 0
        ' Stays disabled until cmdVerreFilm04 finds a calculation output file.
        btnDrawSpectral2.Enabled = False

        ' These calls must come before the count is set below, since setting cboNbVerre.Value
        ' raises ValueChanged, which shows or hides rows from all five arrays.
        Create_cboVerre_Array()
        Create_cboVerre_Film_Array()
        Create_lblDesignation_Array()
        Create_lblEpaisseurDeVerre_Array()
        Create_btnDrawSpectral_Array()

        ' Starts at three rows; ValueChanged never settles on two, so three is the first count
        ' above one.
        Me.cboNbVerre.Value = 3

        Me.T_grdCarEne_Vitrages03.Columns(0).HeaderText = TradText012
        Me.T_grdCarEne_Vitrages03.Columns(1).HeaderText = TradText084
        Me.T_grdCarEne_Vitrages03.Columns(2).HeaderText = TradText013
        Me.T_grdCarEne_Vitrages03.Columns(3).HeaderText = TradText014
        Me.T_grdCarEne_Vitrages03.Columns(4).HeaderText = TradText015
        Me.T_grdCarEne_Vitrages03.Columns(5).HeaderText = TradText016
        Me.T_grdCarEne_Vitrages03.Columns(6).HeaderText = TradText017
        Me.T_grdCarEne_Vitrages03.Columns(7).HeaderText = TradText019
        Me.T_grdCarEne_Vitrages03.Columns(8).HeaderText = TradText018
        '
        Me.T_grdCarLum_Vitrages03.Columns(0).HeaderText = TradText020
        Me.T_grdCarLum_Vitrages03.Columns(1).HeaderText = TradText021
        Me.T_grdCarLum_Vitrages03.Columns(2).HeaderText = TradText022
        Me.T_grdCarLum_Vitrages03.Columns(3).HeaderText = TradText023
        Me.T_grdCarLum_Vitrages03.Columns(4).HeaderText = TradText024
        ' Both grids hold the assembled glass on row 0, which Lancement_Module6 writes.
        Me.T_grdCarEne_Vitrages03.RowCount = 1
        Me.T_grdCarLum_Vitrages03.RowCount = 1

        LoadTanslation(Me, culture)

        cmdVerreFilm03.Visible = False

    End Sub

    ''' <summary>
    ''' Creates ten type combos in a column at x = 10, each 22 pixels below the previous one, so row
    ''' 3 sits at y = 66; all share cboVerre_SelectedIndexChanged.
    ''' </summary>
    Private Sub Create_cboVerre_Array()
        Dim index As Short
        Dim x_pos, y_pos As Short

        x_pos = 10
        y_pos = 0

        ReDim cboVerre(9)
        For index = 0 To 9
            'Load combo boxes.
            cboVerre(index) = New ComboBox

            With cboVerre(index)
                .Size = New System.Drawing.Size(82, 22)
                .BackColor = System.Drawing.Color.FromArgb(CType(192, Integer), CType(255, Integer), CType(192, Integer))
                .Location = New System.Drawing.Point(x_pos, y_pos)
                .Name = "cboVerre" & CStr(index)
                AddHandler .SelectedIndexChanged, AddressOf cboVerre_SelectedIndexChanged
            End With
            y_pos = y_pos + 22
            ' The whole array is passed on each pass, so after the last pass all ten combos are in
            ' the panel.
            Me.pnlVerre.Controls.AddRange(cboVerre)
        Next index
    End Sub

    ''' <summary>
    ''' Creates the ten glass/film combos at x = 92, flush with the right edge of the type combos
    ''' (10 + 82), stacked on the same 22-pixel rows.
    ''' </summary>
    Private Sub Create_cboVerre_Film_Array()
        Dim index, x_pos, y_pos As Short
        Dim arrCboVerre(3) As Object

        x_pos = 92

        y_pos = 0

        ReDim cboVerre_Film(9)
        For index = 0 To 9
            'Load combo boxes.
            cboVerre_Film(index) = New ComboBox

            With cboVerre_Film(index)
                .Text = ""
                .Size = New System.Drawing.Size(133, 22)
                .BackColor = System.Drawing.Color.FromArgb(CType(192, Integer), CType(255, Integer), CType(192, Integer))
                .Location = New System.Drawing.Point(x_pos, y_pos)
                .Name = "cboVerre_Film" & CStr(index)
                .DropDownHeight = 300
                ' One handler serves every row; it recovers the row from the combo's Name, so
                ' names must keep the "cboVerre_Film" + index form.
                AddHandler .SelectedIndexChanged, AddressOf cboVerre_Film_SelectedIndexChanged
            End With
            y_pos = y_pos + 22
            Me.pnlVerre.Controls.AddRange(cboVerre_Film)
        Next index
    End Sub
    ''' <summary>
    ''' Creates the ten designation labels at x = 225, the right edge of the film combos (92 + 133);
    ''' starting at y = 1 with height 21 keeps each label inside its 22-pixel row.
    ''' </summary>
    Private Sub Create_lblDesignation_Array()
        Dim index, x_pos, y_pos As Short
        Dim arrCboVerre(3) As Object

        x_pos = 225
        y_pos = 1

        For index = 0 To 2
            arrCboVerre(index) = index
        Next index

        ReDim lblDesignation(9)
        For index = 0 To 9
            'Load Label
            lblDesignation(index) = New Label

            With lblDesignation(index)
                .Text = ""
                .Size = New System.Drawing.Size(290, 21)
                .BackColor = System.Drawing.Color.FromArgb(CType(192, Integer), CType(255, Integer), CType(192, Integer))
                .Location = New System.Drawing.Point(x_pos, y_pos)
                .Name = "lblDesignation" & CStr(index)
            End With
            y_pos = y_pos + 22
            '
            Me.pnlVerre.Controls.AddRange(lblDesignation)
        Next index

    End Sub

    ''' <summary>
    ''' Creates the ten thickness labels at x = 516, just right of the designation labels (225 +
    ''' 290), each starting at "0".
    ''' </summary>
    Private Sub Create_lblEpaisseurDeVerre_Array()
        Dim index, x_pos, y_pos As Short
        Dim arrCboVerre(3) As Object

        x_pos = 516
        y_pos = 1

        For index = 0 To 2
            arrCboVerre(index) = index
        Next index

        ReDim lblEpaisseurDeVerre(9)
        For index = 0 To 9
            'Load Label
            lblEpaisseurDeVerre(index) = New Label

            With lblEpaisseurDeVerre(index)
                .TextAlign = ContentAlignment.MiddleCenter
                .Size = New System.Drawing.Size(46, 21)
                .BackColor = System.Drawing.Color.FromArgb(CType(192, Integer), CType(255, Integer), CType(192, Integer))
                .Location = New System.Drawing.Point(x_pos, y_pos)
                .Name = "lblEpaisseurDeVerre" & CStr(index)
                .Text = "0"
            End With
            y_pos = y_pos + 22
            '
            Me.pnlVerre.Controls.AddRange(lblEpaisseurDeVerre)
        Next index

    End Sub

    ''' <summary>
    ''' Creates the ten per-row draw buttons at x = 570; btnDrawSpectral_Click reads the row back
    ''' from the "btnDrawSpectral" + index name.
    ''' </summary>
    Private Sub Create_btnDrawSpectral_Array()
        Dim index, x_pos, y_pos As Short
        Dim arrCboVerre(3) As Object

        x_pos = 570
        y_pos = 1

        ReDim btnDrawSpectral(9)

        For index = 0 To 9
            'Load Button

            btnDrawSpectral(index) = New Button
            With btnDrawSpectral(index)
                .Size = New System.Drawing.Size(75, 22)
                .Location = New System.Drawing.Point(x_pos, y_pos)
                .Name = "btnDrawSpectral" & CStr(index)
                .Text = TradText492
                AddHandler .Click, AddressOf btnDrawSpectral_Click
            End With

            y_pos = y_pos + 22

            Me.pnlVerre.Controls.AddRange(btnDrawSpectral)

        Next index

    End Sub
    ''' <summary>
    ''' Fills row iVerre's film combo for the type chosen in indexVerre: fixed entries first, then
    ''' one entry per .vdd file in that type's folder, and records the folder so set_cboVerreFim can
    ''' pass it to the picker.
    ''' </summary>
    Private Sub loadDataCboVerreFilm(ByVal iVerre As Short, ByVal indexVerre As Short)

        Dim strName As String = ""
        Select Case indexVerre
            ' Type 0 gets two fixed entries and types 1 and 2 get one, which is why
            ' cboVerre_Film_SelectedIndexChanged shifts the selected index by one for types other
            ' than 0.
            Case 0 'def
                cboVerre_Film(iVerre).Items.Add(TradText010)
                cboVerre_Film(iVerre).Items.Add(TradText011)
                ' Dir with a pattern returns the first matching file name, or an empty string when
                ' none match.
                strName = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\*.vdd")
                arrCboVerre_Directory(iVerre) = "\Base VD_Vitrages\"

            Case 1
                cboVerre_Film(iVerre).Items.Add(TradText011)
                strName = Dir(My.Application.Info.DirectoryPath & "\Base VD_Films\*.vdd")
                arrCboVerre_Directory(iVerre) = "\Base VD_Films\"

            Case 2
                cboVerre_Film(iVerre).Items.Add(TradText011)
                strName = Dir(My.Application.Info.DirectoryPath & "\Base VD_PVBs\*.vdd")
                arrCboVerre_Directory(iVerre) = "\Base VD_PVBs\"


        End Select
        Dim index2 As Short = 3

        ' Dir() with no arguments continues the last pattern, and the empty string ends the loop;
        ' each name is added without its .vdd extension.
        Do Until strName = ""
            index2 = index2 + 1
            strName = VB.Replace(strName, ".vdd", "")
            If Not strName = "" Then
                cboVerre_Film(iVerre).Items.Add(strName)
            End If
            strName = Dir()
        Loop

    End Sub
    ''' <summary>
    ''' Works out which row's film combo changed and what kind of entry was picked, then opens the
    ''' matching picker form.
    ''' </summary>
    Private Sub cboVerre_Film_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Integer
        Dim indexVerre As Short
        Dim strCboVerre As String
        Dim arrRechercheVerre() As String
        index = get_cboVerreFim(CType(sender, ComboBox).Name)
        index_ComboFilm = index
        ' Maps the selection onto one scale: for type 0, item 0 gives case 0 and item 1 gives case
        ' 1; for other types, item 0 becomes 1. For example, item 2 of a type 1 row gives 3, which
        ' falls to Case Else.
        If cboVerre(index).SelectedIndex = 0 Then
            indexVerre = CType(sender, ComboBox).SelectedIndex
        Else
            indexVerre = CType(sender, ComboBox).SelectedIndex + 1
        End If
        Atelier_Vitrage = 500
        ' Any exception raised in the branches below is caught and dropped with no message, so the
        ' handler just ends.
        Try

            Dim strFile, strPath, arrCboVerre As String
            Dim recu As Object
            Dim index1, index2, nbRechercheVerre, FileNumber As Short

            ' The picker is closed first so that the Tag, path and title set below apply when it
            ' is shown again.
            frmRechercheVerre_GlassAssembly.Close()
            Select Case indexVerre
                Case 1 'Vitrages sauvegardés
                    ' Must run before StringPath is built, since set_cboVerreFim sets
                    ' rootDirectoryVitrage and the SQL table name from this row.
                    set_cboVerreFim(CType(sender, ComboBox).Name)
                    frmRechercheVerre_GlassAssembly.Tag = CType(sender, ComboBox).SelectedItem
                    frmRechercheVerre_GlassAssembly.TypeOfSeach = 0
                    frmRechercheVerre_GlassAssembly.StringPath = My.Application.Info.DirectoryPath & rootDirectoryVitrage
                    frmRechercheVerre_GlassAssembly.Text = TradText027
                    frmRechercheVerre_GlassAssembly.Flag_Spectral = True
                    frmRechercheVerre_GlassAssembly.Show()
                ' Shows the user picker and lists every .vdd file from the user base folder, then
                ' reads each file line by line.
                Case 0 'Vitrages Utilsateur
                    set_cboVerreFim(CType(sender, ComboBox).Name)
                    frmRechercheVerre_GlassAssemblyUtil.Tag = CType(sender, ComboBox).SelectedItem
                    frmRechercheVerre_GlassAssemblyUtil.Show()
                    frmRechercheVerre_GlassAssemblyUtil.Text = TradText025
                    frmRechercheVerre_GlassAssemblyUtil.lblRechercheVerre.Text = TradText026
                    frmRechercheVerre_GlassAssemblyUtil.ListRechercheBase.Items.Clear()
                    frmRechercheVerre_GlassAssemblyUtil.lblRechercheVerre00.Text = TradText028
                    nbRechercheVerre = 0
                    index1 = 0
                    index2 = 0

                    strFile = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")


                    Do While strFile <> "" 'Tant qu'il y a un fichier

                        If InStr(strFile, ".vdd", CompareMethod.Text) > 0 Then
                            frmRechercheVerre_GlassAssemblyUtil.ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(strFile))
                            FileNumber = FreeFile()

                            strPath = PATHTEMP & "\Base Utilisateur\Vitrages\" & strFile
                            FileOpen(FileNumber, strPath, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                            Do While Not EOF(FileNumber)

                                strCboVerre = LineInput(FileNumber)
                                recu = Split(strCboVerre, vbTab)
                                ' Pads the tab-split fields to 21 entries so fields 18 and 19 can
                                ' be read even on short lines.
                                ReDim Preserve recu(20)
                                ' Field 19 decides whether a line is kept: with
                                ' chkTypesDeCalculs13 checked, "1" or "2" pass, otherwise "0" or
                                ' "1" pass. For example, a line with "2" is dropped when the box
                                ' is unchecked. A kept line contributes field 18.
                                If FrmPrincipale.chkTypesDeCalculs13.Checked Then
                                    If recu(19) = "1" Or recu(19) = "2" Then
                                        arrCboVerre = recu(18)
                                    Else
                                        arrCboVerre = ""
                                    End If
                                Else

                                    If recu(19) = "0" Or recu(19) = "1" Then
                                        arrCboVerre = recu(18)
                                    Else
                                        arrCboVerre = ""
                                    End If
                                End If

                                'rajouté le 27/09/2011 pour ne visualiser par les vitrages epaisseur un (1)
                                If arrCboVerre <> "" Then
                                    nbRechercheVerre = nbRechercheVerre + 1

                                    ' Grows the list by one for each kept line, keeping the
                                    ' earlier entries.
                                    ReDim Preserve arrRechercheVerre(nbRechercheVerre - 1)
                                    arrRechercheVerre(nbRechercheVerre - 1) = arrCboVerre

                                End If
                            Loop

                            ' Each file is closed before Dir() moves to the next name, so only one
                            ' file number is open at a time.
                            FileClose(FileNumber)

                        End If 'type de vitrage .vdd

                        strFile = Dir()
                    Loop 'tant qu'il y a un fichier

                ' File names from the folder go to the same picker as the fixed saved-glazing
                ' entry.
                Case Else 'autres

                    set_cboVerreFim(CType(sender, ComboBox).Name)
                    frmRechercheVerre_GlassAssembly.Tag = CType(sender, ComboBox).SelectedItem
                    frmRechercheVerre_GlassAssembly.TypeOfSeach = 0
                    frmRechercheVerre_GlassAssembly.StringPath = My.Application.Info.DirectoryPath & rootDirectoryVitrage

                    frmRechercheVerre_GlassAssembly.Text = TradText027
                    frmRechercheVerre_GlassAssembly.Flag_Spectral = True
                    frmRechercheVerre_GlassAssembly.Show()
            End Select

        Catch Excep As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Sets cboVerreFilm from the combo name, a name that matches no case leaves it as it was. It
    ''' then sets the row's SQL table from its type: 0 gives spectral_energy, 1 gives
    ''' spectral_energy_PVB, and any other type leaves the table names unchanged.
    ''' </summary>
    Private Sub set_cboVerreFim(ByVal strCboVerre As String)
        Select Case strCboVerre
            Case "cboVerre_Film0" : cboVerreFilm = 0
            Case "cboVerre_Film1" : cboVerreFilm = 1
            Case "cboVerre_Film2" : cboVerreFilm = 2
            Case "cboVerre_Film3" : cboVerreFilm = 3
            Case "cboVerre_Film4" : cboVerreFilm = 4
            Case "cboVerre_Film5" : cboVerreFilm = 5
            Case "cboVerre_Film6" : cboVerreFilm = 6
            Case "cboVerre_Film7" : cboVerreFilm = 7
            Case "cboVerre_Film8" : cboVerreFilm = 8
            Case "cboVerre_Film9" : cboVerreFilm = 9

        End Select

        If cboVerre(cboVerreFilm).SelectedIndex = 0 Then
            arrCboVerre(cboVerreFilm) = "spectral_energy"
            strNameTableSQL = arrCboVerre(cboVerreFilm)

        ElseIf cboVerre(cboVerreFilm).SelectedIndex = 1 Then
            arrCboVerre(cboVerreFilm) = "spectral_energy_PVB"
            strNameTableSQL = arrCboVerre(cboVerreFilm)
        End If

        ' Reads the folder that loadDataCboVerreFilm recorded for this row, so the picker searches
        ' the same base the combo was filled from.
        rootDirectoryVitrage = arrCboVerre_Directory(cboVerreFilm)

    End Sub
    ''' <summary>
    ''' Switches the paint source to SQL, then draws the glass stored for the clicked row; a button
    ''' name that matches no case falls back to row 0.
    ''' </summary>
    Private Sub btnDrawSpectral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Short = 0
        Dim nameTemp As String
        ' The flag is set before the glass ID check, so it stays set even when this row has no
        ' glass.
        flagDrawWithSql = True

        nameTemp = CType(sender, Button).Name
        Select Case nameTemp
            Case "btnDrawSpectral0" : index = 0
            Case "btnDrawSpectral1" : index = 1
            Case "btnDrawSpectral2" : index = 2
            Case "btnDrawSpectral3" : index = 3
            Case "btnDrawSpectral4" : index = 4
            Case "btnDrawSpectral5" : index = 5
            Case "btnDrawSpectral6" : index = 6
            Case "btnDrawSpectral7" : index = 7
            Case "btnDrawSpectral8" : index = 8
            Case "btnDrawSpectral9" : index = 9
        End Select

        flagInverse_Module = arrModule6_Inverse(index)
        ' Only a positive stored glass ID triggers a redraw; pnlSpectral.Refresh raises its Paint
        ' event, which reads this glass from the row's table.
        If CInt(arrGlassID_Module6(index)) > 0 Then
            glassID_Assembly = arrGlassID_Module6(index)
            strNameTableSQL = arrCboVerre(index)
            pnlSpectral.Refresh()

        End If

    End Sub
    ''' <summary>
    ''' Shows the rows for the chosen count and hides the rest, skipping a count of two and ignoring
    ''' values of 11 or more. Panel1 is visible only while this runs.
    ''' </summary>
    Private Sub cboNbVerre_ValueChanged(sender As System.Object, e As System.EventArgs) Handles cboNbVerre.ValueChanged
        Panel1.Visible = True
        Dim index As Short
        Dim nbVerre As Integer
        If IsNumeric(cboNbVerre.Value) Then
            nbVerre = CShort(cboNbVerre.Value)
            If nbVerre < 11 Then 'Si 10 verres
                ' Add array cboVerre
                If preValue > nbVerre Then
                    If nbVerre = 2 Then
                        nbVerre = 1
                        cboNbVerre.Value = 1
                    End If
                Else
                    If nbVerre = 2 Then
                        nbVerre = 3
                        cboNbVerre.Value = 3
                    End If
                End If


                Add_cboVerre_Array(nbVerre)
                ' For a count of 3, rows 0 to 2 are shown and rows 3 to 9 are hidden.
                For index = 0 To nbVerre - 1
                    cboVerre(index).Visible = True
                    cboVerre_Film(index).Visible = True
                    lblDesignation(index).Visible = True
                    lblEpaisseurDeVerre(index).Visible = True
                    btnDrawSpectral(index).Visible = True
                Next
                For index = nbVerre To 9
                    cboVerre(index).Visible = False
                    cboVerre_Film(index).Visible = False
                    lblDesignation(index).Visible = False
                    lblEpaisseurDeVerre(index).Visible = False
                    btnDrawSpectral(index).Visible = False
                Next
                If nbVerre > 0 Then
                    pnlVerre_Film.Visible = True
                ElseIf nbVerre < 1 Then
                    pnlVerre_Film.Visible = False
                End If

                pnlVerre_Film.Refresh()
            End If

        End If
        Panel1.Visible = False
        ' Keeps the count this call ended with so the next change can tell if the count went up or
        ' down.
        preValue = nbVerre
    End Sub
    ''' <summary>
    ''' Checks the input, writes the calculation input file, runs the calculation and enables the
    ''' drawing buttons only if the output file exists.
    ''' </summary>
    Private Sub cmdVerreFilm04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVerreFilm04.Click
        Dim index As Short
        Dim flagValid As Boolean = True
        Dim flag_cboVerrevide As Boolean = False

        frmSaisieDuVitrage.Close()

        ' A missing TXTVerreFilm00 text stops everything before any row is checked.
        If TXTVerreFilm00.Text = "" Then
            MsgBox(TradText082, MsgBoxStyle.OkOnly, TradText318)
            Exit Sub
        End If

        'verfiier si les lblverres != ""
        If CShort(cboNbVerre.Value) > 0 Then
            ' Each shown row must have a designation, and at least one shown row must have type 0
            ' selected in its type combo; flag_cboVerrevide records whether such a row was found.
            For index = 0 To CShort(cboNbVerre.Value) - 1

                If lblDesignation(index).Text = "" Then
                    flagValid = False
                End If
                If cboVerre(index).SelectedIndex = 0 Then
                    flag_cboVerrevide = True
                End If
            Next

            If flagValid = False Then
                MsgBox(TradText430)
                Exit Sub
            ElseIf flag_cboVerrevide = False Then
                MsgBox(TradText363)
                Exit Sub
            End If

            If flagValid = True Then
                ' The input file must be written before Lancement_Module6 runs, since the run
                ' follows it.
                Creation_fich_entree_Module6("input_Glass_assembly.in")
                Lancement_Module6()

                cmdVerreFilm03.Enabled = True
                ' Dir returns a non-empty name only when the output file exists.
                If Dir(PATHTEMP & "\Temp\Final_Energy_Glass_assembly.out", FileAttribute.Directory) <> "" Then
                    btnDrawSpectral2.Enabled = True
                    btnViewSpectralGrid.Enabled = True
                    ' Switches painting to the text output so the repaint shows the assembly
                    ' result.
                    flagDrawWithSql = False
                    flagReadFileText = True
                    Me.Refresh()

                Else

                    btnDrawSpectral2.Enabled = False
                    btnViewSpectralGrid.Enabled = False
                End If
            End If

        End If
    End Sub
    Private Sub cmdVerreFilm03_Click(sender As System.Object, e As System.EventArgs) Handles cmdVerreFilm03.Click

    End Sub
    ''' <summary>
    ''' Loads the spectral grid from the same file the paint handler would pick for this count and
    ''' remembers that path in pathCalculSpectral.
    ''' </summary>
    Private Sub btnViewSpectralGrid_Click(sender As System.Object, e As System.EventArgs) Handles btnViewSpectralGrid.Click
        If CShort(cboNbVerre.Value) = 1 Then
            LoadDataSpectral(PATHTEMP & "\Temp\Energy_1.out")
            pathCalculSpectral = PATHTEMP & "\Temp\Energy_1.out"
        Else
            LoadDataSpectral(PATHTEMP & "\Temp\Final_Energy_Glass_assembly.out")
            pathCalculSpectral = PATHTEMP & "\Temp\Final_Energy_Glass_assembly.out"
        End If
    End Sub
    ''' <summary>
    ''' Switches painting back from a row's SQL curve to the calculation output and repaints.
    ''' </summary>
    Private Sub btnDrawSpectral2_Click(sender As System.Object, e As System.EventArgs) Handles btnDrawSpectral2.Click
        flagDrawWithSql = False
        flagReadFileText = True
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Closes this form only.
    ''' </summary>
    Private Sub cmdVerreFilm01_Click(sender As System.Object, e As System.EventArgs) Handles cmdVerreFilm01.Click
        Me.Close()
    End Sub
End Class
