' Loads blind records from tab-separated .vdd files into the base grid of frmRechercheStore,
' adding one grid row for each matching line. RemplirStore and RemplirStoreVenitien walk the Toile
' and Venitien folders under PATHTEMP and pass each file path to RemplirTableStore.
' RemplirTableStore keeps the lines whose first two fields equal the supplier and store items
' selected in the search lists. RemplirTablefrmStore reads one file, with a filter depth chosen by
' its NumLigne argument. In every case, which values of field 18 are accepted depends on four
' controls on frmPrincipale, and row numbers continue from the grid's current row count, so the
' grid is appended to and never cleared here.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Module MdlStore
    ''' <summary>
    ''' Scans the Toile folder for .vdd files in the order Dir returns them and appends each file's
    ''' matching lines to T_grdBaseStore; nothing here clears the grid, so a second call lists the
    ''' same rows a second time.
    ''' </summary>
    Public Sub RemplirStore()

        Dim FileName As String
        Dim valeursdufichier As String
        Dim NumLigne As Short
        Dim NumFichier As Short
        Dim i As Short

        valeursdufichier = ""
        NumLigne = 1
        NumFichier = 0
        '========================================================================================
        ' A ) vérifie si un fichier existe dans le répertoire
        '========================================================================================
        FileName = Dir$(PATHTEMP & "\Base Utilisateur\Stores\Toile\" & "*" & ".vdd")
        ' Dir$ with a pattern starts the search and Dir$() with no argument returns the next
        ' match, an empty string ending the loop; any call to Dir with a new pattern inside this
        ' loop would make the next Dir$() continue that other search instead.
        Do Until FileName = ""
            ' InStr with CompareMethod.Text finds ".vdd" in any letter case anywhere in the name,
            ' so a file named "A.VDD" passes as well.
            If InStr(FileName, ".vdd", CompareMethod.Text) > 0 Then
                'B)
                '========================================================================================
                ' Récupération des informations contenu dans le fichier d'extension .vdd
                '========================================================================================
                '1.Ouverture de tous les fichiers
                Dim intfile As Short
                Dim strPath As String
                ' This handle stays open while RemplirTableStore opens the same path under its own
                ' free file number; both opens use OpenShare.Shared with read access, which lets
                ' the two handles coexist.
                intfile = FreeFile()
                strPath = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & FileName
                FileOpen(intfile, strPath, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                '2.Récuperation des données
                Do While Not EOF(intfile)
                    ' Reads through to the end of the file; valeursdufichier is left holding only
                    ' the last line, and NumFichier counts lines across all files read so far.
                    valeursdufichier = LineInput(intfile)
                    NumFichier = NumFichier + 1
                Loop

                ' The grid is filled from RemplirTableStore's own read of the file, and the value
                ' assigned back is the grid's total row count after this file, carried as NumLigne
                ' into the next call.
                NumLigne = RemplirTableStore(strPath, NumLigne)
                ' Releases this routine's handle once RemplirTableStore has closed its own, so
                ' each file is closed before Dir$() moves on.
                FileClose(intfile)

            End If
            '4.
            FileName = Dir$()
        Loop
    End Sub

    ''' <summary>
    ''' Same folder walk as RemplirStore, over the Venitien folder; rows are appended after any
    ''' already in the grid, so after RemplirStore the numbering in cell 0 simply continues.
    ''' </summary>
    Public Sub RemplirStoreVenitien()

        Dim FileName As String
        Dim valeursdufichier As String
        Dim NumLigne As Short
        Dim NumFichier As Short
        Dim i As Short

        valeursdufichier = ""
        NumLigne = 1
        NumFichier = 0
        '========================================================================================
        ' A ) vérifie si un fichier existe dans le répertoire
        '========================================================================================
        FileName = Dir$(PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & "*" & ".vdd")
        Do Until FileName = ""
            If InStr(FileName, ".vdd", CompareMethod.Text) > 0 Then
                'B)
                '========================================================================================
                ' Récupération des informations contenu dans le fichier d'extension .vdd
                '========================================================================================
                '1.Ouverture de tous les fichiers
                Dim intfile As Short
                Dim strPath As String
                intfile = FreeFile()
                ' The path handed on ends up in cell 22 of each row, so rows from the two folders
                ' can be told apart by it.
                strPath = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & FileName
                FileOpen(intfile, strPath, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                '2.Récuperation des données
                Do While Not EOF(intfile)
                    valeursdufichier = LineInput(intfile)
                    NumFichier = NumFichier + 1
                Loop

                NumLigne = RemplirTableStore(strPath, NumLigne)
                FileClose(intfile)

            End If
            '4.
            FileName = Dir$()
        Loop
    End Sub

    ''' <summary>
    ''' Reads one .vdd file and appends to T_grdBaseStore a 27-cell row for each line whose fields 0
    ''' and 1 equal the selected supplier and store items, then returns the grid's row count; fields
    ''' are tab-separated and indexed from 0, and cells 22 and 26 record the source path and line so
    ''' a row can be traced back to its file.
    ''' </summary>
    Private Function RemplirTableStore(ByRef FileName As String, ByRef NumLigne As Short) As Short

        Dim intLignes As Integer

        ' Numbering continues from the rows already shown: with 4 rows in the grid, the first line
        ' added here gets 5 in cell 0.
        If (frmRechercheStore.T_grdBaseStore.RowCount = 0) Then
            intLignes = 0
        Else
            intLignes = frmRechercheStore.T_grdBaseStore.RowCount
        End If
        Dim fieldsdufilestore As String = ""
        Dim intNumLine As Integer
        Dim splitfieldsstore As Object
        Dim NumFichier As Short
        Dim intfile As Short
        intfile = FreeFile()
        ' Opened before the Try, so a failure to open reaches the caller, while the FileClose
        ' after End Try runs whether reading finishes or stops on an error.
        FileOpen(intfile, FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        ' Any exception inside, such as a non-numeric field in the subtractions or a search list
        ' with no selected item, silently ends reading this file; rows already added stay in the
        ' grid and are counted in the value returned.
        Try
            If frmRechercheStore.T_grdBaseStore.RowCount = 0 Then
                intLignes = 0
            Else
                intLignes = frmRechercheStore.T_grdBaseStore.RowCount
            End If

            Do Until EOF(intfile) = True
                fieldsdufilestore = LineInput(intfile)
                ' Every line read is counted, matching or not, so cell 26 is the line's position
                ' in the file: a match on the third line stores 3.
                intNumLine = intNumLine + 1
                ' Split on tab gives one element per field; an empty line gives a single empty
                ' element.
                splitfieldsstore = Split(fieldsdufilestore, vbTab)

                ' Resizing to bounds 0 to 19 keeps the existing fields and lets every index up to
                ' 19 be read on short lines, where the added elements are Nothing; fields past
                ' index 19 are dropped.
                ReDim Preserve splitfieldsstore(19)
                ' The selected items are compared as text with their tab characters removed; both
                ' lists need a selection, since ToString on a missing item throws and ends the
                ' file through the Try.
                If splitfieldsstore(0) = Replace(frmRechercheStore.listRechercheFournisseur.SelectedItem.ToString, vbTab, "") And splitfieldsstore(1) = Replace(frmRechercheStore.listRechercheStore.SelectedItem.ToString, vbTab, "") Then
                    ' When all four frmPrincipale conditions hold, lines whose field 18 gives "1"
                    ' or "2" are kept; otherwise "0" or "1" are kept, so "1" is accepted in both
                    ' modes.
                    If frmPrincipale.chkTypesDeCalculs13.Checked = True And frmPrincipale.chkStore00.Checked = True And frmPrincipale.chkSpectralStore.Checked = True And frmPrincipale.chkSpectralStore.Enabled = True Then
                        If getNum(splitfieldsstore(18)) = "1" Or getNum(splitfieldsstore(18)) = "2" Then
                            intLignes = intLignes + 1
                            Dim tblRetour(26) As String
                            ' Cell 0 is the running number across the whole grid, distinct from
                            ' the line number in the file kept in cell 26.
                            tblRetour(0) = intLignes                        ' récupérer numéro de ligne
                            tblRetour(1) = splitfieldsstore(0)              ' Fournisseur
                            tblRetour(2) = splitfieldsstore(1)              ' Désignation
                            tblRetour(3) = splitfieldsstore(2)              ' Nom du store
                            tblRetour(4) = splitfieldsstore(3)              ' information traverse
                            '-------------
                            ' Transmission
                            '-------------
                            tblRetour(5) = splitfieldsstore(9)              '  Transmission directe
                            tblRetour(6) = splitfieldsstore(10)             '  Transmission secondaire 1 )
                            ' With Option Strict Off the text fields are converted to numbers for
                            ' the subtraction and the result back to text: fields 9 = "30" and 10
                            ' = "20" give "50".
                            tblRetour(7) = 100 - splitfieldsstore(9) - splitfieldsstore(10)             '  Transmission secondaire 2 )
                            '-------------
                            ' Absorption
                            '-------------
                            tblRetour(8) = splitfieldsstore(11)             '  Absorption directe
                            ' Uses fields 9 and 11: with field 9 = 30 and field 11 = 25 this cell
                            ' holds 45.
                            tblRetour(9) = 100 - splitfieldsstore(9) - splitfieldsstore(11)            '   Absorption indirecte secondaire 1 )
                            tblRetour(10) = splitfieldsstore(4)            ' Réflexion directe
                            tblRetour(11) = splitfieldsstore(5)             ' Réflexion secondaire 1 )
                            ' Fields 4 = 10 and 5 = 15 give 75 here.
                            tblRetour(12) = 100 - splitfieldsstore(4) - splitfieldsstore(5)            '   Réflexion indirecte secondaire 2 )
                            tblRetour(13) = splitfieldsstore(6)              '  Epaisseur
                            tblRetour(14) = splitfieldsstore(7)              '  Masse Volumique
                            ' Pairs field 4 with field 7: 4 = 10 and 7 = 5 give 85.
                            tblRetour(15) = 100 - splitfieldsstore(4) - splitfieldsstore(7)              '  Masse Surfacique
                            tblRetour(16) = splitfieldsstore(8)              '  ColorRgb
                            tblRetour(17) = splitfieldsstore(14)
                            tblRetour(18) = splitfieldsstore(15)
                            If UBound(splitfieldsstore) < 19 Then
                                tblRetour(19) = "#104E8B"
                                tblRetour(20) = 0
                                tblRetour(21) = 0
                            Else
                                tblRetour(19) = splitfieldsstore(17)        '  Couleur
                                ' Cell 20 comes from field 18, the same field the filter above
                                ' tested, so it always holds one of the accepted values.
                                tblRetour(20) = splitfieldsstore(18)        '  Transparence
                                tblRetour(21) = splitfieldsstore(19)        '  Raytracing
                            End If
                            ' Cell 22 holds the full path exactly as the caller built it.
                            tblRetour(22) = FileName
                            ' Fields 12, 13 and 16 fill cells 23 to 25, so the grid's column order
                            ' differs from the field order in the file.
                            tblRetour(23) = splitfieldsstore(12)            ' Traitement
                            tblRetour(24) = splitfieldsstore(13)            ' Sens de pose
                            tblRetour(25) = splitfieldsstore(16)            ' Type de store
                            tblRetour(26) = intNumLine
                            ' The 27 strings fill the new row's cells in column order.
                            frmRechercheStore.T_grdBaseStore.Rows.Add((tblRetour))
                        End If

                    Else
                        ' Builds the same 27-cell row as the branch above, and only the accepted
                        ' field 18 values differ, so any change to the cell layout must be made in
                        ' both branches and in RemplirTablefrmStore.
                        If getNum(splitfieldsstore(18)) = "0" Or getNum(splitfieldsstore(18)) = "1" Then

                            intLignes = intLignes + 1
                            Dim tblRetour(26) As String
                            tblRetour(0) = intLignes                        ' récupérer numéro de ligne
                            tblRetour(1) = splitfieldsstore(0)              ' Fournisseur
                            tblRetour(2) = splitfieldsstore(1)              ' Désignation
                            tblRetour(3) = splitfieldsstore(2)              ' Nom du store
                            tblRetour(4) = splitfieldsstore(3)              ' information traverse
                            '-------------
                            ' Transmission
                            '-------------
                            tblRetour(5) = splitfieldsstore(9)              '  Transmission directe
                            tblRetour(6) = splitfieldsstore(10)             '  Transmission secondaire 1 )
                            tblRetour(7) = 100 - splitfieldsstore(9) - splitfieldsstore(10)             '  Transmission secondaire 2 )
                            '-------------
                            ' Absorption
                            '-------------
                            tblRetour(8) = splitfieldsstore(11)             '  Absorption directe
                            tblRetour(9) = 100 - splitfieldsstore(9) - splitfieldsstore(11)            '   Absorption indirecte secondaire 1 )
                            tblRetour(10) = splitfieldsstore(4)            ' Réflexion directe
                            tblRetour(11) = splitfieldsstore(5)             ' Réflexion secondaire 1 )
                            tblRetour(12) = 100 - splitfieldsstore(4) - splitfieldsstore(5)            '   Réflexion indirecte secondaire 2 )
                            tblRetour(13) = splitfieldsstore(6)              '  Epaisseur
                            tblRetour(14) = splitfieldsstore(7)              '  Masse Volumique
                            tblRetour(15) = 100 - splitfieldsstore(4) - splitfieldsstore(7)              '  Masse Surfacique
                            tblRetour(16) = splitfieldsstore(8)              '  ColorRgb
                            tblRetour(17) = splitfieldsstore(14)
                            tblRetour(18) = splitfieldsstore(15)
                            If UBound(splitfieldsstore) < 19 Then
                                tblRetour(19) = "#104E8B"
                                tblRetour(20) = 0
                                tblRetour(21) = 0
                            Else
                                tblRetour(19) = splitfieldsstore(17)        '  Couleur
                                tblRetour(20) = splitfieldsstore(18)        '  Transparence
                                tblRetour(21) = splitfieldsstore(19)        '  Raytracing
                            End If
                            tblRetour(22) = FileName
                            tblRetour(23) = splitfieldsstore(12)            ' Traitement
                            tblRetour(24) = splitfieldsstore(13)            ' Sens de pose
                            tblRetour(25) = splitfieldsstore(16)            ' Type de store
                            tblRetour(26) = intNumLine
                            frmRechercheStore.T_grdBaseStore.Rows.Add((tblRetour))

                        End If

                    End If
                End If
            Loop
        Catch ex As Exception

        End Try


        '7.Fermeture de tous les fichiers
        FileClose(intfile)
        ' The Integer count is returned as Short; it is the grid's total row count after this
        ' file, not the number of rows this call added.
        RemplirTableStore = intLignes
    End Function

    ''' <summary>
    ''' Fills the grid from one .vdd file like RemplirTableStore, but NumLigne sets how many
    ''' selections a line must match: 1 checks the supplier only, 2 adds the store item against
    ''' field 1, and 3 adds ListRechercheDesignation against field 2; any other value matches no
    ''' line, so no rows are added.
    ''' </summary>
    Public Function RemplirTablefrmStore(ByRef FileName As String, ByRef NumLigne As Short) As Short

        Dim intLignes As Integer

        If (frmRechercheStore.T_grdBaseStore.RowCount = 0) Then
            intLignes = 0
        Else
            intLignes = frmRechercheStore.T_grdBaseStore.RowCount
        End If
        Dim fieldsdufilestore As String = ""
        Dim intNumLine As Integer
        Dim splitfieldsstore As Object
        Dim NumFichier As Short
        Dim intfile As Short
        intfile = FreeFile()
        FileOpen(intfile, FileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

        Dim bolActif As Boolean
        Try
            If frmRechercheStore.T_grdBaseStore.RowCount = 0 Then
                intLignes = 0
            Else
                intLignes = frmRechercheStore.T_grdBaseStore.RowCount
            End If

            Do Until EOF(intfile) = True
                fieldsdufilestore = LineInput(intfile)
                intNumLine = intNumLine + 1
                splitfieldsstore = Split(fieldsdufilestore, vbTab)
                ' Same padding to indexes 0 to 19 as in RemplirTableStore, so fields up to 19 can
                ' be read on short lines.
                ReDim Preserve splitfieldsstore(19)
                ' Reset for each line so that a match on the previous line never carries over.
                bolActif = False
                ' Only the lists a level needs are read: at level 1 the store and designation
                ' lists may have no selection, while at level 3 all three need one, or the Try
                ' ends reading the file.
                If NumLigne = 1 Then
                    If (splitfieldsstore(0) = Replace(frmRechercheStore.listRechercheFournisseur.SelectedItem.ToString, vbTab, "")) Then
                        bolActif = True
                    Else
                        bolActif = False
                    End If
                ElseIf NumLigne = 2 Then
                    If (splitfieldsstore(0) = Replace(frmRechercheStore.listRechercheFournisseur.SelectedItem.ToString, vbTab, "")) And (splitfieldsstore(1) = Replace(frmRechercheStore.listRechercheStore.SelectedItem.ToString, vbTab, "")) Then
                        bolActif = True
                    Else
                        bolActif = False
                    End If
                ElseIf NumLigne = 3 Then
                    If (splitfieldsstore(0) = Replace(frmRechercheStore.listRechercheFournisseur.SelectedItem.ToString, vbTab, "")) And (splitfieldsstore(1) = Replace(frmRechercheStore.listRechercheStore.SelectedItem.ToString, vbTab, "")) And (splitfieldsstore(2) = Replace(frmRechercheStore.ListRechercheDesignation.SelectedItem.ToString, vbTab, "")) Then
                        bolActif = True
                    Else
                        bolActif = False
                    End If
                End If
                If bolActif = True Then
                    ' Same field 18 rule as RemplirTableStore: "1" or "2" when all four
                    ' frmPrincipale conditions hold, and "0" or "1" otherwise.
                    If frmPrincipale.chkTypesDeCalculs13.Checked = True And frmPrincipale.chkStore00.Checked = True And frmPrincipale.chkSpectralStore.Checked = True And frmPrincipale.chkSpectralStore.Enabled = True Then
                        If getNum(splitfieldsstore(18)) = "1" Or getNum(splitfieldsstore(18)) = "2" Then
                            intLignes = intLignes + 1
                            Dim tblRetour(26) As String
                            ' Numbering continues from the grid's existing rows, as in
                            ' RemplirTableStore.
                            tblRetour(0) = intLignes                        ' récupérer numéro de ligne
                            tblRetour(1) = splitfieldsstore(0)              ' Fournisseur
                            tblRetour(2) = splitfieldsstore(1)              ' Désignation
                            tblRetour(3) = splitfieldsstore(2)              ' Nom du store
                            tblRetour(4) = splitfieldsstore(3)              ' information traverse
                            '-------------
                            ' Transmission
                            '-------------
                            tblRetour(5) = splitfieldsstore(9)              '  Transmission directe
                            tblRetour(6) = splitfieldsstore(10)             '  Transmission secondaire 1 )
                            ' Derived cells follow the same arithmetic as RemplirTableStore:
                            ' fields 9 = "30" and 10 = "20" give "50".
                            tblRetour(7) = 100 - splitfieldsstore(9) - splitfieldsstore(10)             '  Transmission secondaire 2 )
                            '-------------
                            ' Absorption
                            '-------------
                            tblRetour(8) = splitfieldsstore(11)             '  Absorption directe
                            tblRetour(9) = 100 - splitfieldsstore(9) - splitfieldsstore(11)            '   Absorption indirecte secondaire 1 )
                            tblRetour(10) = splitfieldsstore(4)            ' Réflexion directe
                            tblRetour(11) = splitfieldsstore(5)             ' Réflexion secondaire 1 )
                            tblRetour(12) = 100 - splitfieldsstore(4) - splitfieldsstore(5)            '   Réflexion indirecte secondaire 2 )
                            tblRetour(13) = splitfieldsstore(6)              '  Epaisseur
                            tblRetour(14) = splitfieldsstore(7)              '  Masse Volumique
                            tblRetour(15) = 100 - splitfieldsstore(4) - splitfieldsstore(7)              '  Masse Surfacique
                            tblRetour(16) = splitfieldsstore(8)              '  ColorRgb
                            tblRetour(17) = splitfieldsstore(14)
                            tblRetour(18) = splitfieldsstore(15)
                            If UBound(splitfieldsstore) < 19 Then
                                tblRetour(19) = "#104E8B"
                                tblRetour(20) = 0
                                tblRetour(21) = 0
                            Else
                                tblRetour(19) = splitfieldsstore(17)        '  Couleur
                                tblRetour(20) = splitfieldsstore(18)        '  Transparence
                                tblRetour(21) = splitfieldsstore(19)        '  Raytracing
                            End If
                            tblRetour(22) = FileName
                            tblRetour(23) = splitfieldsstore(12)            ' Traitement
                            tblRetour(24) = splitfieldsstore(13)            ' Sens de pose
                            tblRetour(25) = splitfieldsstore(16)            ' Type de store
                            tblRetour(26) = intNumLine
                            frmRechercheStore.T_grdBaseStore.Rows.Add((tblRetour))
                        End If

                    Else
                        ' Builds the same row as the branch above; a layout change must be kept
                        ' identical in all four row builders of this module.
                        If getNum(splitfieldsstore(18)) = "0" Or getNum(splitfieldsstore(18)) = "1" Then

                            intLignes = intLignes + 1
                            Dim tblRetour(26) As String
                            tblRetour(0) = intLignes                        ' récupérer numéro de ligne
                            tblRetour(1) = splitfieldsstore(0)              ' Fournisseur
                            tblRetour(2) = splitfieldsstore(1)              ' Désignation
                            tblRetour(3) = splitfieldsstore(2)              ' Nom du store
                            tblRetour(4) = splitfieldsstore(3)              ' information traverse
                            '-------------
                            ' Transmission
                            '-------------
                            tblRetour(5) = splitfieldsstore(9)              '  Transmission directe
                            tblRetour(6) = splitfieldsstore(10)             '  Transmission secondaire 1 )
                            tblRetour(7) = 100 - splitfieldsstore(9) - splitfieldsstore(10)             '  Transmission secondaire 2 )
                            '-------------
                            ' Absorption
                            '-------------
                            tblRetour(8) = splitfieldsstore(11)             '  Absorption directe
                            tblRetour(9) = 100 - splitfieldsstore(9) - splitfieldsstore(11)            '   Absorption indirecte secondaire 1 )
                            tblRetour(10) = splitfieldsstore(4)            ' Réflexion directe
                            tblRetour(11) = splitfieldsstore(5)             ' Réflexion secondaire 1 )
                            tblRetour(12) = 100 - splitfieldsstore(4) - splitfieldsstore(5)            '   Réflexion indirecte secondaire 2 )
                            tblRetour(13) = splitfieldsstore(6)              '  Epaisseur
                            tblRetour(14) = splitfieldsstore(7)              '  Masse Volumique
                            tblRetour(15) = 100 - splitfieldsstore(4) - splitfieldsstore(7)              '  Masse Surfacique
                            tblRetour(16) = splitfieldsstore(8)              '  ColorRgb
                            tblRetour(17) = splitfieldsstore(14)
                            tblRetour(18) = splitfieldsstore(15)
                            If UBound(splitfieldsstore) < 19 Then
                                tblRetour(19) = "#104E8B"
                                tblRetour(20) = 0
                                tblRetour(21) = 0
                            Else
                                tblRetour(19) = splitfieldsstore(17)        '  Couleur
                                tblRetour(20) = splitfieldsstore(18)        '  Transparence
                                tblRetour(21) = splitfieldsstore(19)        '  Raytracing
                            End If
                            tblRetour(22) = FileName
                            tblRetour(23) = splitfieldsstore(12)            ' Traitement
                            tblRetour(24) = splitfieldsstore(13)            ' Sens de pose
                            tblRetour(25) = splitfieldsstore(16)            ' Type de store
                            tblRetour(26) = intNumLine
                            frmRechercheStore.T_grdBaseStore.Rows.Add((tblRetour))

                        End If
                    End If

                End If
            Loop
        Catch ex As Exception

        End Try


        '7.Fermeture de tous les fichiers
        FileClose(intfile)
        '8.effacer sélection sur le grid
        frmRechercheStore.T_grdBaseStore.ClearSelection()
        ' Clearing the selection after filling leaves no row selected in either grid, including
        ' T_grdSelectionStore, which this function does not otherwise touch.
        frmRechercheStore.T_grdSelectionStore.ClearSelection()

        ' Returns the count of all grid rows after this file, including those present before the
        ' call.
        RemplirTablefrmStore = intLignes
    End Function
End Module
