' Lets the user pick one record from a list loaded from .vdd files and hand it back to frmXPP50.
' On load, frmXPP50.cboStore02's index (0, 1 or 2) selects a folder under PATHTEMP; every .vdd
' file holding at least one valid row adds its base name to ListRechercheBase. A fill routine
' chosen by that same index fills T_grdBaseStore. Clicking a row copies it into the single row of
' T_grdSelectionStore, which the face-swap button can edit. A double-click or OK then runs
' ReturnData and closes the form. State is shared through frmXPP50 (cboStore02, cboStore03,
' InverseStoreFace) and through variables such as inverse_the_face_store, ID_store and the
' TradText captions.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmRechercheStore_XPP50
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Swaps five column pairs in selection row 0, which the headers set in Titles_Store label
    ''' Rl1↔Rl2, Al1↔Al2, Re1↔Re2, Ae1↔Ae2 and Emn1↔Emn2 (cells 6↔8, 7↔9, 11↔14, 12↔15, 13↔16). It
    ''' then flips frmXPP50.InverseStoreFace, so starting from 0 two clicks restore both the cells
    ''' and the flag.
    ''' </summary>
    Private Sub cmdInverserlesfaces_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInverserlesfaces.Click
		
		Dim firstValue As String
		Dim secondValue As String
		
		' If row 0 does not exist, the first Rows(0) access throws before any cell is written, and
		' the catch also skips the flag toggle below.
		Try
			
			' Values pass through CStr, so every swapped cell is written back as a String whatever
			' type it held before.
			firstValue = CStr(T_grdSelectionStore.Rows(0).Cells(6).Value)
			secondValue = CStr(T_grdSelectionStore.Rows(0).Cells(8).Value)
			
			T_grdSelectionStore.Rows(0).Cells(6).Value = secondValue
			T_grdSelectionStore.Rows(0).Cells(8).Value = firstValue
			
			firstValue = CStr(T_grdSelectionStore.Rows(0).Cells(7).Value)
			secondValue = CStr(T_grdSelectionStore.Rows(0).Cells(9).Value)
			
			T_grdSelectionStore.Rows(0).Cells(7).Value = secondValue
			T_grdSelectionStore.Rows(0).Cells(9).Value = firstValue
			
			firstValue = CStr(T_grdSelectionStore.Rows(0).Cells(11).Value)
			secondValue = CStr(T_grdSelectionStore.Rows(0).Cells(14).Value)
			
			T_grdSelectionStore.Rows(0).Cells(11).Value = secondValue
			T_grdSelectionStore.Rows(0).Cells(14).Value = firstValue
			
			firstValue = CStr(T_grdSelectionStore.Rows(0).Cells(12).Value)
			secondValue = CStr(T_grdSelectionStore.Rows(0).Cells(15).Value)
			
			T_grdSelectionStore.Rows(0).Cells(12).Value = secondValue
			T_grdSelectionStore.Rows(0).Cells(15).Value = firstValue
			
			firstValue = CStr(T_grdSelectionStore.Rows(0).Cells(13).Value)
			secondValue = CStr(T_grdSelectionStore.Rows(0).Cells(16).Value)
			
			T_grdSelectionStore.Rows(0).Cells(13).Value = secondValue
			T_grdSelectionStore.Rows(0).Cells(16).Value = firstValue
			
			' Only 0 becomes 1; any other value, including 1, becomes 0.
			If frmXPP50.InverseStoreFace = 0 Then
				frmXPP50.InverseStoreFace = 1
			Else
				frmXPP50.InverseStoreFace = 0
			End If
			
		Catch ex As Exception
			
		End Try
		
	End Sub

    ''' <summary>
    ''' Column 1 of the selection row decides whether a record has been chosen. If it is filled, the
    ''' double-click handler is reused (ReturnData, then Close) with Nothing as its EventArgs, which
    ''' that handler never reads. If it is empty, a message is shown and the dialog stays open.
    ''' </summary>
    Private Sub cmdOkRecherche_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOkRecherche.Click
        Dim ret As Short
        ' Forces exactly one row, so Rows(0) below exists even when no row was ever clicked.
        T_grdSelectionStore.RowCount = 1

        If T_grdSelectionStore.Rows(0).Cells(1).Value <> "" Then
            T_grdBaseStore_CellMouseDoubleClick(T_grdBaseStore, Nothing)
        Else
            ret = MsgBox(TradText224, MsgBoxStyle.Information, TradText034)
        End If
    End Sub
    ''' <summary>
    ''' Closes without calling ReturnData, so nothing is handed back; both grids are emptied first.
    ''' </summary>
    Private Sub cmdRechercheStoreAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRechercheStoreAnnuler.Click

        T_grdBaseStore.Rows.Clear()

        T_grdSelectionStore.Rows.Clear()

        Close()
    End Sub


    ''' <summary>
    ''' Builds ListRechercheBase from the folder matching frmXPP50.cboStore02's index, then sets
    ''' column titles and runs translation. When the folder has no .vdd file, a message is shown and
    ''' the form closes before titles or translation run.
    ''' </summary>
    Private Sub frmRechercheStore_XPP50_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim TempData As Object
        Dim nFichierEnCours As String
        Dim FileLine As String
        Dim fileName As String = String.Empty
        Dim ret As Short
        Dim nFILE As Short

        listRechercheFournisseur.Items.Clear()
        listRechercheStore.Items.Clear()

        ListRechercheDesignation.Items.Clear()
        ' The row-click handler resets this flag as well; the face-swap button changes only
        ' frmXPP50.InverseStoreFace.
        inverse_the_face_store = 0

        ' Index 0 reads the Toile folder, 1 Venitien and 2 Volet. Any other index loads no file
        ' but still reaches Titles_Store and LoadTanslation.
        If frmXPP50.cboStore02.SelectedIndex = 0 Then

            Me.Text = TradText226
            ret = 0
            ' Dir with a pattern starts the enumeration; each later Dir() call without arguments
            ' returns the next match, and "" once the matches run out.
            fileName = Dir(PATHTEMP & "\Base Utilisateur\Stores\Toile\*.vdd", FileAttribute.Normal)

            ' Exit Sub after Close skips Titles_Store and LoadTanslation at the end of the method.
            If fileName = "" Then
                ret = 0
                ret = MsgBox(TradText227 & vbLf & TradText228, MsgBoxStyle.Information, TradText034)
                Close()
                Exit Sub
            End If

            While Not fileName = ""
                If InStr(fileName, ".vdd", CompareMethod.Text) > 0 Then

                    ' FreeFile supplies an unused file number for each file, and it is released by
                    ' FileClose before the next Dir() call.
                    nFILE = FreeFile()
                    nFichierEnCours = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & fileName
                    FileOpen(nFILE, nFichierEnCours, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                    Do While Not EOF(nFILE) ' Checks for end of file.
                        FileLine = LineInput(nFILE) ' Reads line of data.
                        TempData = Split(FileLine, vbTab) ' Reads data into array.
                        ' Pads or truncates the fields to indices 0..19 so TempData(18) is always
                        ' addressable. For example, "a<Tab>b" yields two fields, and padding
                        ' leaves index 18 as Nothing, which matches neither "1" nor "0", so that
                        ' line adds nothing.
                        ReDim Preserve TempData(19)

                        Try
                            ' A line counts as valid only when its 19th field is exactly "1" or
                            ' "0"; the Try ignores any failure on a single line and moves to the
                            ' next.
                            Dim BooleanAvailable As String = TempData(18)
                            If BooleanAvailable = "1" Or BooleanAvailable = "0" Then
                                ' Trouver is consulted first so a file with many valid lines adds
                                ' its base name only once.
                                If Not Trouver(ListRechercheBase, System.IO.Path.GetFileNameWithoutExtension(fileName)) Then
                                    ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(fileName))
                                End If
                            End If
                        Catch
                        End Try
                    Loop

                    FileClose(nFILE)

                End If

                fileName = Dir()

            End While

        ElseIf frmXPP50.cboStore02.SelectedIndex = 1 Then

            Me.Text = TradText229
            ret = 0
            ' Same scan as the index-0 branch, only over the Venitien folder.
            fileName = Dir(PATHTEMP & "\Base Utilisateur\Stores\Venitien\*.vdd", FileAttribute.Normal)

            If fileName = "" Then
                ret = 0
                ret = MsgBox(TradText227 & vbLf & TradText228, MsgBoxStyle.Information, TradText034)
                Close()
                Exit Sub
            End If

            While Not fileName = ""
                If InStr(fileName, ".vdd", CompareMethod.Text) > 0 Then

                    nFILE = FreeFile()
                    nFichierEnCours = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & fileName

                    FileOpen(nFILE, nFichierEnCours, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                    Do While Not EOF(nFILE) ' Checks for end of file.
                        FileLine = LineInput(nFILE) ' Reads line of data.
                        TempData = Split(FileLine, vbTab) ' Reads data into array.
                        ReDim Preserve TempData(19)

                        Try
                            Dim BooleanAvailable As String = TempData(18)
                            If BooleanAvailable = "1" Or BooleanAvailable = "0" Then
                                If Not Trouver(ListRechercheBase, System.IO.Path.GetFileNameWithoutExtension(fileName)) Then
                                    ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(fileName))
                                End If
                            End If
                        Catch
                        End Try
                    Loop

                    FileClose(nFILE)
                End If
                fileName = Dir()
            End While

        ElseIf frmXPP50.cboStore02.SelectedIndex = 2 Then

            Me.Text = TradText229
            ret = 0
            ' Same scan again, over the Volet folder.
            fileName = Dir(PATHTEMP & "\Base Utilisateur\Stores\Volet\*.vdd", FileAttribute.Normal)
            If fileName = "" Then
                ret = 0
                ret = ret = MsgBox(TradText509 & vbLf & TradText228, MsgBoxStyle.Information, TradText034)
                Close()
                Exit Sub
            End If

            While Not fileName = ""
                If InStr(fileName, ".vdd", CompareMethod.Text) > 0 Then

                    nFILE = FreeFile()
                    nFichierEnCours = PATHTEMP & "\Base Utilisateur\Stores\Volet\" & fileName

                    FileOpen(nFILE, nFichierEnCours, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                    Do While Not EOF(nFILE) ' Checks for end of file.
                        FileLine = LineInput(nFILE) ' Reads line of data.
                        TempData = Split(FileLine, vbTab) ' Reads data into array.
                        ReDim Preserve TempData(19)

                        Try
                            Dim BooleanAvailable As String = TempData(18)
                            If BooleanAvailable = "1" Or BooleanAvailable = "0" Then
                                If Not Trouver(ListRechercheBase, System.IO.Path.GetFileNameWithoutExtension(fileName)) Then
                                    ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(fileName))
                                End If
                            End If
                        Catch
                        End Try
                    Loop

                    FileClose(nFILE)
                End If
                fileName = Dir()
            End While
        End If

        ' Runs only when at least one file matched or the index was outside 0–2, since the
        ' empty-folder branches exit first.
        Call Titles_Store()
        Call LoadTanslation(Me, culture)
    End Sub

    ''' <summary>
    ''' Both grids get identical captions so that their column indexes stay aligned for the copy in
    ''' T_grdBaseStore_CellMouseClick. Column 18 is titled with TradText234 only for index 0; for
    ''' every other index it is hidden in both grids.
    ''' </summary>
    Private Sub Titles_Store()
        'Modify the title column of the results array
        If frmXPP50.cboStore02.SelectedIndex = 0 Then

            T_grdBaseStore.Columns(0).HeaderText = "N°"
            T_grdBaseStore.Columns(1).HeaderText = TradText230
            T_grdBaseStore.Columns(2).HeaderText = TradText231
            T_grdBaseStore.Columns(3).HeaderText = TradText232
            T_grdBaseStore.Columns(4).HeaderText = TradText233
            T_grdBaseStore.Columns(5).HeaderText = "Tl"
            T_grdBaseStore.Columns(6).HeaderText = "Rl1"
            T_grdBaseStore.Columns(7).HeaderText = "Al1"
            T_grdBaseStore.Columns(8).HeaderText = "Rl2"
            T_grdBaseStore.Columns(9).HeaderText = "Al2"
            T_grdBaseStore.Columns(10).HeaderText = "Te"
            T_grdBaseStore.Columns(11).HeaderText = "Re1"
            T_grdBaseStore.Columns(12).HeaderText = "Ae1"
            T_grdBaseStore.Columns(13).HeaderText = "Emn1"
            T_grdBaseStore.Columns(14).HeaderText = "Re2"
            T_grdBaseStore.Columns(15).HeaderText = "Ae2"
            T_grdBaseStore.Columns(16).HeaderText = "Emn2"
            T_grdBaseStore.Columns(17).HeaderText = TradText223
            T_grdBaseStore.Columns(18).HeaderText = TradText234

            T_grdSelectionStore.Columns(0).HeaderText = "N°"
            T_grdSelectionStore.Columns(1).HeaderText = TradText230
            T_grdSelectionStore.Columns(2).HeaderText = TradText231
            T_grdSelectionStore.Columns(3).HeaderText = TradText232
            T_grdSelectionStore.Columns(4).HeaderText = TradText233
            T_grdSelectionStore.Columns(5).HeaderText = "Tl"
            T_grdSelectionStore.Columns(6).HeaderText = "Rl1"
            T_grdSelectionStore.Columns(7).HeaderText = "Al1"
            T_grdSelectionStore.Columns(8).HeaderText = "Rl2"
            T_grdSelectionStore.Columns(9).HeaderText = "Al2"
            T_grdSelectionStore.Columns(10).HeaderText = "Te"
            T_grdSelectionStore.Columns(11).HeaderText = "Re1"
            T_grdSelectionStore.Columns(12).HeaderText = "Ae1"
            T_grdSelectionStore.Columns(13).HeaderText = "Emn1"
            T_grdSelectionStore.Columns(14).HeaderText = "Re2"
            T_grdSelectionStore.Columns(15).HeaderText = "Ae2"
            T_grdSelectionStore.Columns(16).HeaderText = "Emn2"
            T_grdSelectionStore.Columns(17).HeaderText = TradText223
            T_grdSelectionStore.Columns(18).HeaderText = TradText234

        Else
            T_grdBaseStore.Columns(0).HeaderText = "N°"
            T_grdBaseStore.Columns(1).HeaderText = TradText230
            T_grdBaseStore.Columns(2).HeaderText = TradText231
            T_grdBaseStore.Columns(3).HeaderText = TradText232
            T_grdBaseStore.Columns(4).HeaderText = TradText233
            T_grdBaseStore.Columns(5).HeaderText = "Tl"
            T_grdBaseStore.Columns(6).HeaderText = "Rl1"
            T_grdBaseStore.Columns(7).HeaderText = "Al1"
            T_grdBaseStore.Columns(8).HeaderText = "Rl2"
            T_grdBaseStore.Columns(9).HeaderText = "Al2"
            T_grdBaseStore.Columns(10).HeaderText = "Te"
            T_grdBaseStore.Columns(11).HeaderText = "Re1"
            T_grdBaseStore.Columns(12).HeaderText = "Ae1"
            T_grdBaseStore.Columns(13).HeaderText = "Emn1"
            T_grdBaseStore.Columns(14).HeaderText = "Re2"
            T_grdBaseStore.Columns(15).HeaderText = "Ae2"
            T_grdBaseStore.Columns(16).HeaderText = "Emn2"
            T_grdBaseStore.Columns(17).HeaderText = TradText223
            T_grdBaseStore.Columns(18).Visible = False

            T_grdSelectionStore.Columns(0).HeaderText = "N°"
            T_grdSelectionStore.Columns(1).HeaderText = TradText230
            T_grdSelectionStore.Columns(2).HeaderText = TradText231
            T_grdSelectionStore.Columns(3).HeaderText = TradText232
            T_grdSelectionStore.Columns(4).HeaderText = TradText233
            T_grdSelectionStore.Columns(5).HeaderText = "Tl"
            T_grdSelectionStore.Columns(6).HeaderText = "Rl1"
            T_grdSelectionStore.Columns(7).HeaderText = "Al1"
            T_grdSelectionStore.Columns(8).HeaderText = "Rl2"
            T_grdSelectionStore.Columns(9).HeaderText = "Al2"
            T_grdSelectionStore.Columns(10).HeaderText = "Te"
            T_grdSelectionStore.Columns(11).HeaderText = "Re1"
            T_grdSelectionStore.Columns(12).HeaderText = "Ae1"
            T_grdSelectionStore.Columns(13).HeaderText = "Emn1"
            T_grdSelectionStore.Columns(14).HeaderText = "Re2"
            T_grdSelectionStore.Columns(15).HeaderText = "Ae2"
            T_grdSelectionStore.Columns(16).HeaderText = "Emn2"
            T_grdSelectionStore.Columns(17).HeaderText = TradText223
            T_grdSelectionStore.Columns(18).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Empties the result grid before the fill routine for the current cboStore02 index runs, so
    ''' results from an earlier search are not kept. An index outside 0–2 leaves the grid empty.
    ''' </summary>
    Private Sub cmdRecherche_Click()

        T_grdBaseStore.Rows.Clear()

        If frmXPP50.cboStore02.SelectedIndex = 0 Then
            Call RemplirStore_XPP50()
        ElseIf frmXPP50.cboStore02.SelectedIndex = 1 Then
            Call RemplirStoreVenitien_XPP50()
        ElseIf frmXPP50.cboStore02.SelectedIndex = 2 Then
            Call RemplirStoreVolet_XPP50()
        End If
    End Sub

	
    Private Sub listRechercheStore_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles listRechercheStore.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Also invoked directly by cmdOkRecherche_Click with Nothing as the argument.
    ''' </summary>
    Private Sub T_grdBaseStore_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_grdBaseStore.CellMouseDoubleClick

        ' ReturnData shows its own error and returns, so the dialog closes after it either way.
        Try
            ReturnData()
        Catch ex As Exception
            ' Exit Sub skips Close, so when ReturnData throws, the dialog stays open.
            Exit Sub
        End Try

        Close()

    End Sub
    ''' <summary>
    ''' Mirrors the clicked base row into the single selection row, copying by column index. Columns
    ''' therefore have to line up between the two grids, and the selection grid must not have more
    ''' columns than the base grid.
    ''' </summary>
    Private Sub T_grdBaseStore_CellMouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_grdBaseStore.CellMouseClick
        T_grdSelectionStore.RowCount = 1

        If T_grdBaseStore.Rows.Count > 0 Then
            For Index = 0 To T_grdSelectionStore.ColumnCount - 1
                ' For example, clicking the fourth row copies Rows(3).Cells(0..ColumnCount-1) of
                ' the base grid into Rows(0) of the selection grid.
                T_grdSelectionStore.Rows(0).Cells(Index).Value = T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(Index).Value
            Next Index
        End If

        T_grdSelectionStore.RowCount = 1


        If T_grdBaseStore.Rows.Count > 0 Then
            For Index = 0 To T_grdSelectionStore.ColumnCount - 1
                T_grdSelectionStore.Rows(0).Cells(Index).Value = T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(Index).Value
            Next Index


            ' A freshly copied row starts unswapped, so this flag returns to 0 each time a row is
            ' clicked.
            inverse_the_face_store = 0
        End If

        ' The delete button is enabled once the selection's first cell holds a value; nothing in
        ' this handler disables it again.
        If Not T_grdSelectionStore.Rows(0).Cells(0).Value Is Nothing Then btnDeleteStore.Enabled = True
    End Sub
    ''' <summary>
    ''' Opens FrmSpectra for the current ID_store only when ID_store is positive. The Ref1 and Ref2
    ''' captions, the table name "spectral_store", the ID, the window title taken from
    ''' frmXPP50.cboStore03 and flagSpectraGlobal = False are all assigned before Show.
    ''' </summary>
    Private Sub cmdViewSpectraStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdViewSpectraStore.Click
        If ID_store > 0 Then
            'We give the name of the table
            TradText406 = "Ref1"
            TradText407 = "Ref2"
            strNameTableSQL = "spectral_store"

            'we give the ID for the load spectr, and affiche the form FrmSpectra
            FrmSpectra.ID = ID_store
            FrmSpectra.Text = frmXPP50.cboStore03.Text
            flagSpectraGlobal = False
            ' The menu group box is hidden, so FrmSpectra appears without it in this view.
            FrmSpectra.gbxMenu.Visible = False
            ' Show opens FrmSpectra without blocking, so this dialog stays usable while the
            ' spectra are displayed.
            FrmSpectra.Show()
        End If
    End Sub
End Class
