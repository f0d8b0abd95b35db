' Lets the user pick a blind from the user database and hands the choice back to FrmPrincipale
' through shared variables. On load it scans the .vdd files in the Toile or Venitien folder,
' chosen by FrmPrincipale.cboStore02, and lists each file whose lines carry an accepted type code.
' A single click on a row of T_grdBaseStore copies it into the one-row grid T_grdSelectionStore,
' which the face-swap, OK and double-click paths all read. Double-click or OK runs ReturnData,
' then sets str_StoreColor, id_spectral_store and spectral_store_index and closes the form.
' inverse_the_face_store records whether row 0 is currently shown with its two faces swapped; load
' and each row click reset it to 0.
Partial Friend Class frmRechercheStore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Swaps the side-1 and side-2 values of the selected row, using the headers set in
    ''' Titles_Store: Rl1/Rl2 (6↔8), Al1/Al2 (7↔9), Re1/Re2 (11↔14), Ae1/Ae2 (12↔15) and Emn1/Emn2
    ''' (13↔16). Columns 5, 10 and 17 keep their values. Pressing twice restores the original row
    ''' and sets the flag back to 0.
    ''' </summary>
    Private Sub cmdInverserlesfaces_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInverserlesfaces.Click

        Dim str1 As String
        Dim str2 As String

        ' With no selection row, nothing is swapped and the flag stays unchanged, so the flag and
        ' the row keep matching.
        If T_grdSelectionStore.RowCount > 0 Then

            str1 = T_grdSelectionStore.Rows(0).Cells(6).Value
            str2 = T_grdSelectionStore.Rows(0).Cells(8).Value

            T_grdSelectionStore.Rows(0).Cells(6).Value = str2
            T_grdSelectionStore.Rows(0).Cells(8).Value = str1


            str1 = T_grdSelectionStore.Rows(0).Cells(7).Value
            str2 = T_grdSelectionStore.Rows(0).Cells(9).Value

            T_grdSelectionStore.Rows(0).Cells(7).Value = str2
            T_grdSelectionStore.Rows(0).Cells(9).Value = str1


            str1 = T_grdSelectionStore.Rows(0).Cells(11).Value
            str2 = T_grdSelectionStore.Rows(0).Cells(14).Value

            T_grdSelectionStore.Rows(0).Cells(11).Value = str2
            T_grdSelectionStore.Rows(0).Cells(14).Value = str1


            str1 = T_grdSelectionStore.Rows(0).Cells(12).Value
            str2 = T_grdSelectionStore.Rows(0).Cells(15).Value

            T_grdSelectionStore.Rows(0).Cells(12).Value = str2
            T_grdSelectionStore.Rows(0).Cells(15).Value = str1

            str1 = T_grdSelectionStore.Rows(0).Cells(13).Value
            str2 = T_grdSelectionStore.Rows(0).Cells(16).Value

            T_grdSelectionStore.Rows(0).Cells(13).Value = str2
            T_grdSelectionStore.Rows(0).Cells(16).Value = str1

            ' The flag toggles together with the swap, so 1 means row 0 currently holds its faces
            ' in reverse order compared with the database row it was copied from.
            If inverse_the_face_store = 0 Then


                inverse_the_face_store = 1
            Else

                inverse_the_face_store = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Confirms the current selection by reusing the double-click path, or shows a message when no
    ''' blind has been chosen.
    ''' </summary>
    Private Sub cmdOkRecherche_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOkRecherche.Click

        ' Forces exactly one row, so Rows(0) below exists even before any row was clicked.
        T_grdSelectionStore.RowCount = 1

        ' A never-filled cell holds Nothing, which VB compares as equal to "". A fresh empty row
        ' therefore takes the message branch.
        If T_grdSelectionStore.Rows(0).Cells(1).Value <> "" Then

            ' The double-click handler never reads its event arguments, so passing Nothing is
            ' enough to run it.
            T_grdBaseStore_CellMouseDoubleClick(T_grdBaseStore, Nothing)

        Else

            Dim reponse As Short
            reponse = MsgBox(TradText224, MsgBoxStyle.Information, TradText034)

        End If

    End Sub

    ''' <summary>
    ''' Cancel empties both grids and closes without touching str_StoreColor, id_spectral_store or
    ''' spectral_store_index, so the main form keeps its previous choice.
    ''' </summary>
    Private Sub cmdRechercheStoreAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRechercheStoreAnnuler.Click

        T_grdBaseStore.Rows.Clear()
        T_grdSelectionStore.Rows.Clear()

        Me.Close()


    End Sub

    ''' <summary>
    ''' Fills ListRechercheBase with the names of the database files that contain at least one line
    ''' of an accepted type. Titles and translation are applied only when the chosen folder holds at
    ''' least one file.
    ''' </summary>
    Private Sub frmRechercheStore_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ListRechercheBase.Items.Clear()
        listRechercheFournisseur.Items.Clear()
        listRechercheStore.Items.Clear()
        ListRechercheDesignation.Items.Clear()

        ' A newly opened form starts with no face inversion recorded.
        inverse_the_face_store = 0

        Dim T As Object
        Dim strfile As String
        Dim strdonnées As String
        Dim reponse As Short
        Dim countSerieStore As Short
        Dim NomInstitutTemp As String
        Dim textFile As Short
        Dim typeStore As String

        ' Index 0 reads the Toile folder and index 1 reads the Venitien folder. Any other index
        ' loads nothing but still sets the titles and the translation.
        If FrmPrincipale.cboStore02.SelectedIndex = 0 Then

            Me.Text = TradText226

            countSerieStore = 0

            'Sélectionne tous les fichiers dans le répertoire courant.
            strfile = Dir$(PATHTEMP & "\Base Utilisateur\Stores\Toile\*.vdd", FileAttribute.Normal)

            ' Dir$ returns "" when no file matches. The form then closes at once, and Exit Sub
            ' skips Titles_Store and the translation.
            If strfile = "" Then
                countSerieStore = 0
                reponse = MsgBox(TradText227 & vbLf & TradText228, MsgBoxStyle.Information, TradText034)
                Me.Close()
                Exit Sub
            End If


            'Exécute une boucle jusqu'à ce que "strfile" soit égal à une chaîne de longueur nulle. (test de fin de boucle).
            'la fonction "DIR" sans argument, retourne le fichier suivant du même type 
            Do Until strfile = ""

                ' Case-insensitive check, so a name ending in ".VDD" is also read.
                If InStr(strfile, ".vdd", CompareMethod.Text) > 0 Then
                    ' FreeFile supplies an unused file number, which is released again by
                    ' FileClose after the line loop.
                    textFile = FreeFile()
                    NomInstitutTemp = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & strfile
                    FileOpen(textFile, NomInstitutTemp, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                    Do Until EOF(textFile)
                        strdonnées = LineInput(textFile)
                        'tab() est EXACTEMENT la ligne, tous contenus dans un array
                        T = Split(strdonnées, vbTab)
                        ' Padding the split line to 20 fields keeps T(18) in range. A line with
                        ' fewer than 19 fields gets Nothing there, which equals none of the type
                        ' codes, so it adds nothing. Fields past index 19 are discarded.
                        ReDim Preserve T(19)
                        'les lignes ne contenant pas toutes les colonnes, seront exclues
                        Try

                            typeStore = T(18)
                            ' In spectral mode (all four FrmPrincipale conditions true) type codes
                            ' "1" and "2" qualify; otherwise "1" and "0" qualify. For example, a
                            ' file whose lines all carry "2" is listed only in spectral mode. And
                            ' evaluates every operand, not just until the first False.
                            If FrmPrincipale.chkTypesDeCalculs13.Checked = True And FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True And FrmPrincipale.chkSpectralStore.Enabled = True Then
                                If typeStore = "1" Or typeStore = "2" Then
                                    ' The name is added only when Trouver does not report it in
                                    ' ListRechercheBase. A file with many matching lines is
                                    ' checked on each of them.
                                    If Not Trouver(Me.ListRechercheBase, IO.Path.GetFileNameWithoutExtension(strfile)) Then
                                        Me.ListRechercheBase.Items.Add(IO.Path.GetFileNameWithoutExtension(strfile))
                                    End If
                                End If
                            ElseIf typeStore = "1" Or typeStore = "0" Then
                                If Not Trouver(Me.ListRechercheBase, IO.Path.GetFileNameWithoutExtension(strfile)) Then
                                    Me.ListRechercheBase.Items.Add(IO.Path.GetFileNameWithoutExtension(strfile))
                                End If
                            End If

                        Catch

                        End Try

                    Loop

                    FileClose(textFile)
                End If

                ' Dir$ with no arguments continues the listing started above. Any Dir$ call with a
                ' pattern inside this loop would restart the listing.
                strfile = Dir$()

            Loop


        ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then

            ' Same scan as the Toile branch but over the Venitien folder, with the same type
            ' filter and the same early close when the folder is empty.
            Me.Text = TradText229

            countSerieStore = 0

            'Sélectionne tous les fichiers dans le répertoire courant.
            strfile = Dir$(PATHTEMP & "\Base Utilisateur\Stores\Venitien\*.vdd", FileAttribute.Normal)

            If strfile = "" Then
                countSerieStore = 0
                reponse = MsgBox(TradText227 & vbLf & TradText228, MsgBoxStyle.Information, TradText034)
                Me.Close()
                Exit Sub
            End If


            'Exécute une boucle jusqu'à ce que "strfile" soit égal à une chaîne de longueur nulle. (test de fin de boucle).
            'la fonction "DIR" sans argument, retourne le fichier suivant du même type 
            Do Until strfile = ""

                If InStr(strfile, ".vdd", CompareMethod.Text) > 0 Then
                    textFile = FreeFile()
                    NomInstitutTemp = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & strfile
                    FileOpen(textFile, NomInstitutTemp, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                    Do Until EOF(textFile)
                        strdonnées = LineInput(textFile)
                        'tab() est EXACTEMENT la ligne, tous contenus dans un array
                        T = Split(strdonnées, vbTab)
                        ReDim Preserve T(19)
                        'les lignes ne contenant pas toutes les colonnes, seront exclues
                        Try

                            ' T(18) carries the type code that decides whether this file is
                            ' listed, exactly as in the Toile branch.
                            typeStore = T(18)
                            If FrmPrincipale.chkTypesDeCalculs13.Checked = True And FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True And FrmPrincipale.chkSpectralStore.Enabled = True Then
                                If typeStore = "1" Or typeStore = "2" Then
                                    If Not Trouver(Me.ListRechercheBase, IO.Path.GetFileNameWithoutExtension(strfile)) Then
                                        Me.ListRechercheBase.Items.Add(IO.Path.GetFileNameWithoutExtension(strfile))
                                    End If
                                End If
                            ElseIf typeStore = "1" Or typeStore = "0" Then
                                If Not Trouver(Me.ListRechercheBase, IO.Path.GetFileNameWithoutExtension(strfile)) Then
                                    Me.ListRechercheBase.Items.Add(IO.Path.GetFileNameWithoutExtension(strfile))
                                End If
                            End If

                        Catch

                        End Try

                    Loop

                    FileClose(textFile)
                End If

                strfile = Dir$()

            Loop


        End If

        ' Headers are set after the list is built, and the translation is applied to the form
        ' last.
        Titles_Store()

        MdlTranduction.LoadTanslation(Me, culture)

    End Sub

    ''' <summary>
    ''' Gives both grids the same headers, column for column, because the row-click copy matches
    ''' columns by index. Both grids therefore need at least 19 columns. Cells 20 and 21 are also
    ''' read elsewhere, so each grid has more columns than are titled here.
    ''' </summary>
    Private Sub Titles_Store()

        If FrmPrincipale.cboStore02.SelectedIndex = 0 Then

            ' Toile layout: column 18 is titled and shown.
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

            ' Venitien layout: same headers, except that column 18 is hidden in both grids rather
            ' than titled.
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
    ''' Reloads T_grdBaseStore from the loader that matches cboStore02. It has no Handles clause, so
    ''' it runs only when called directly.
    ''' </summary>
    Private Sub cmdRecherche_Click()

        ' The grid is cleared first, so a new search replaces the previous rows instead of adding
        ' to them.
        T_grdBaseStore.Rows.Clear()

        If FrmPrincipale.cboStore02.SelectedIndex = 0 Then

            RemplirStore()

        ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then

            RemplirStoreVenitien()


        End If

    End Sub

    Private Sub listRechercheStore_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles listRechercheStore.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Commits the selection: ReturnData runs first, and if it throws, the handler returns and the
    ''' form stays open with nothing changed.
    ''' </summary>
    Private Sub T_grdBaseStore_CellMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles T_grdBaseStore.CellMouseDoubleClick
        Try
            ReturnData()
        Catch ex As Exception

            Return
        End Try

        If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
            Try
                ' Only the Toile list publishes cell 4 as str_StoreColor. The Venitien list leaves
                ' the previous value in place.
                str_StoreColor = T_grdSelectionStore.Rows(0).Cells(4).Value
            Catch ex As Exception

                Return
            End Try
        End If

        ' Spectral data is published only when FrmPrincipale is in spectral mode and getNum of
        ' cell 20 is positive. For example, cell 20 = "3" and cell 21 = "42" give
        ' id_spectral_store 42 and spectral_store_index 1. Every other case resets both to 0 and
        ' disables the main form's spectrum button.
        If FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True And FrmPrincipale.chkSpectralStore.Enabled = True Then
            Dim i As Object
            i = getNum(T_grdSelectionStore.Rows(0).Cells(20).Value)

            If i > 0 Then

                id_spectral_store = CInt(T_grdSelectionStore.Rows(0).Cells(21).Value)
                spectral_store_index = 1

                FrmPrincipale.cmdViewSpectraStore.Enabled = True
            Else

                id_spectral_store = 0
                spectral_store_index = 0
                FrmPrincipale.cmdViewSpectraStore.Enabled = False
            End If

        Else

            id_spectral_store = 0
            spectral_store_index = 0

            FrmPrincipale.cmdViewSpectraStore.Enabled = False

        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies the clicked database row into the single selection row and refreshes this form's
    ''' spectrum buttons.
    ''' </summary>
    Private Sub T_grdBaseStore_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles T_grdBaseStore.CellMouseClick

        ' Keeps the selection grid at exactly one row, so each click overwrites row 0.
        T_grdSelectionStore.RowCount = 1

        If T_grdBaseStore.Rows.Count > 0 Then
            ' The copy covers every selection column by index, including the unlabeled columns 20
            ' and 21 that the double-click handler reads.
            For Index = 0 To T_grdSelectionStore.ColumnCount - 1

                T_grdSelectionStore.Rows(0).Cells(Index).Value = T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(Index).Value


            Next Index

            ' The copy comes straight from the database, so it is in its original orientation and
            ' the face flag must go back to 0.
            inverse_the_face_store = 0


            ' Outside spectral mode, both spectrum buttons keep whatever state an earlier click
            ' left them in.
            If FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True And FrmPrincipale.chkSpectralStore.Enabled = True Then
                ' IsNumeric guards the > 0 comparison below, which would fail on non-numeric text.
                ' Non-numeric or empty cells disable both buttons.
                If IsNumeric(T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(20).Value) Then
                    If T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(20).Value > 0 Then


                        storeID = CInt(T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(21).Value)

                        ' Builds the spectrum window title as "<cell 1> - <cell 2> <cell 3> (mm)".
                        ' For example, cells "A", "B" and "C" give "A - B C (mm)".
                        titleSpectra = T_grdSelectionStore.Rows(0).Cells(1).Value & " - " & T_grdSelectionStore.Rows(0).Cells(2).Value & " " & T_grdSelectionStore.Rows(0).Cells(3).Value & " (mm)"
                        cmdViewSpectraStore.Enabled = True
                        btnViewSpectralGrid.Enabled = True

                    Else

                        cmdViewSpectraStore.Enabled = False
                        btnViewSpectralGrid.Enabled = False

                    End If
                Else

                    cmdViewSpectraStore.Enabled = False
                    btnViewSpectralGrid.Enabled = False

                End If

            End If

        End If

        ' The delete button is enabled once the selection row has a value in column 0. Nothing in
        ' this handler disables it again.
        If T_grdSelectionStore.Rows(0).Cells(0).Value IsNot Nothing Then
            btnDeleteStore.Enabled = True
        End If

    End Sub

End Class
