' Deletes store entries and drives the cascading lists of the store search form. Store entries are
' tab-separated lines in .vdd text files under PATHTEMP, in a Toile or Venitien folder chosen by
' FrmPrincipale.cboStore02 index 0 or 1. Picking a base file fills the supplier list, and picking
' a store fills the designation list; these picks and deletion refresh the grids through
' MdlStore.RemplirTablefrmStore with mode 1, 2 or 3. Spectral mode (four FrmPrincipale checkboxes
' all set) changes which column-18 keys are listed and, on delete, also removes rows from a SQLite
' spectral_store table.
#Region "Imports"

Imports VB = Microsoft.VisualBasic
Imports System.Data.SQLite
Imports System.IO

#End Region

Partial Friend Class frmRechercheStore

    Inherits System.Windows.Forms.Form

    Private Sub btnDeleteStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteStore.Click

        Dim fileDB As String = String.Empty
        Try

            ' Cell 22 of the selected row is used as the path of the .vdd file that holds the
            ' entry, and is passed again to the refill below.
            Dim idstore As String = CStr(T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(22).Value)

            ' The database path is built on every delete, but RemoveAtLine only uses it in
            ' spectral mode.
            fileDB = PATHTEMP + "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"

            ' The grids are cleared and refilled only after a successful removal. Any exception
            ' ends the handler with its message and leaves the grids as they were.
            If RemoveAtLine(idstore, fileDB) Then

                'clear spectral grid 
                T_grdSelectionStore.Rows.Clear()
                MsgBox(TradText471, MsgBoxStyle.OkOnly, textVersion)
                T_grdBaseStore.Rows.Clear()
                ' Mode 1 refills from the file that was just rewritten, so the grid's line numbers
                ' match the shifted lines again.
                MdlStore.RemplirTablefrmStore(idstore, 1)
            End If
        Catch ex As Exception
            ' This also catches a bad line number in cell 26, which makes RemoveAtLine throw
            ' before anything is written.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, textVersion)
        End Try

    End Sub

    ''' <summary>
    ''' Removes one line from the text file at fileVDD and, in spectral mode, its spectral rows from
    ''' fileDB. Returns False only for an empty path; any other failure throws to the caller.
    ''' </summary>
    Private Function RemoveAtLine(ByVal fileVDD As String, ByVal fileDB As String) As Boolean

        ' With no path, the user is warned and no file is touched, so the caller leaves the grids
        ' as they are.
        If String.IsNullOrEmpty(fileVDD) Then
            MsgBox(TradText440, MsgBoxStyle.OkOnly, textVersion)
            Return False
        End If

        ' The whole file is read into memory and written back with the same Default encoding, so
        ' the remaining lines keep their code page.
        Dim lines As New List(Of String)(IO.File.ReadAllLines(fileVDD, System.Text.Encoding.Default))
        Dim newLines = New Object(lines.Count - 1) {}
        Dim NumLine As Integer = 1

        For i As Integer = 0 To (lines.Count - 1)
            newLines(i) = lines(i)
        Next

        ' Both branches remove the same line; spectral mode only adds the database delete
        ' afterwards.
        If FrmPrincipale.chkTypesDeCalculs13.Checked = True And FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True And FrmPrincipale.chkSpectralStore.Enabled = True Then
            ' Cell 26 holds a 1-based line number: a value of 3 removes lines(2), the third line.
            ' A value of 0, or one larger than the line count, makes RemoveAt throw before the
            ' write.
            NumLine = CInt(T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(26).Value)
            lines.RemoveAt(NumLine - 1)
            ' Rewriting the file shifts every later line up by one, so line numbers already shown
            ' in the grid go stale until the caller refills it.
            IO.File.WriteAllLines(fileVDD, lines.ToArray(), System.Text.Encoding.Default)

            'check the spectral from database 
            Dim idstore As Integer = CInt(T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(21).Value)
            ' An id of zero or less skips the database. The text file is already rewritten at this
            ' point, so an exception from the delete reaches the caller after the line is gone.
            If idstore > 0 Then DeleteGlass_Sql(fileDB, idstore)

        Else
            NumLine = CInt(T_grdBaseStore.Rows(T_grdBaseStore.CurrentRow.Index).Cells(26).Value)
            lines.RemoveAt(NumLine - 1)
            IO.File.WriteAllLines(fileVDD, lines.ToArray(), System.Text.Encoding.Default)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Deletes every spectral_store row whose glass_id equals idStore through a bound parameter;
    ''' matching no row is not an error.
    ''' </summary>
    Private Sub DeleteGlass_Sql(ByVal fileDB As String, ByVal idStore As Integer)

        Dim sqlconn As New SQLiteConnection
        sqlconn.ConnectionString = "Data Source=" + fileDB + ";"
        sqlconn.Open()
        Dim sqllite As SQLiteCommand = sqlconn.CreateCommand
        sqllite.CommandText = "DELETE FROM spectral_store WHERE glass_id=@glass_id"
        sqllite.Parameters.AddWithValue("@glass_id", idStore)
        sqllite.ExecuteNonQuery()
        sqllite.Dispose()
        sqlconn.Close()
    End Sub

    Private Sub btnViewSpectralGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSpectralGrid.Click
        ' Any nonzero inverse_the_face_store is passed as True; ListRechercheBase_Click resets it
        ' to 0.
        DrawSpectral.LoadDataSpectralStoreFromDatabase(storeID, (inverse_the_face_store <> 0))
    End Sub

    Private Sub ListRechercheBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRechercheBase.Click
        ' With no base selected, the lists and the flag stay as they were.
        If ListRechercheBase.SelectedIndex = -1 Then Exit Sub
        listRechercheFournisseur.Items.Clear()
        listRechercheStore.Items.Clear()
        ListRechercheDesignation.Items.Clear()
        ' A new base starts with the face inversion flag cleared.
        inverse_the_face_store = 0
        ' Only indexes 0 and 1 read a file; any other index leaves the three lists empty but still
        ' applies titles and translation.
        If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
            Dim NumFichier2 As String
            Dim ArraStrIn As Object
            Dim Index As Short
            Dim fileNameStore As String
            Dim sKey As String
            Dim fileName2 As String
            Dim NumFile2 As Short

            Me.Text = TradText226 'Stores entoilés
            Index = 0
            fileName2 = ListRechercheBase.SelectedItem.ToString()
            ' FreeFile gives an unused legacy file number, and the file is opened read-only with
            ' sharing so other readers are not blocked.
            NumFile2 = CShort(FreeFile())
            fileNameStore = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & fileName2 & ".vdd"
            FileOpen(NumFile2, fileNameStore, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While Not EOF(NumFile2)
                NumFichier2 = CStr(LineInput(NumFile2))
                ArraStrIn = Split(NumFichier2, vbTab, , CompareMethod.Binary)
                ' Padding to 20 elements lets index 18 be read on short lines; missing fields are
                ' Nothing, compare as an empty string and match no key.
                ReDim Preserve ArraStrIn(19)
                ' An error on one line is swallowed and the loop goes on with the next line.
                Try
                    sKey = ArraStrIn(18)
                    If FrmPrincipale.chkTypesDeCalculs13.Checked = True And FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True And FrmPrincipale.chkSpectralStore.Enabled = True Then
                        ' In spectral mode, keys "1" and "2" are listed; otherwise "1" and "0"
                        ' are. A line keyed "2" therefore appears only in spectral mode, "0" only
                        ' outside it.
                        If sKey = "1" Or sKey = "2" Then
                            ' Column 0 is added once per distinct value, unless Trouver returns
                            ' True for it.
                            If Not Trouver(listRechercheFournisseur, CStr(ArraStrIn(0))) Then
                                listRechercheFournisseur.Items.Add(ArraStrIn(0))
                            End If
                        End If
                    Else
                        If sKey = "1" Or sKey = "0" Then
                            If Not Trouver(listRechercheFournisseur, CStr(ArraStrIn(0))) Then
                                listRechercheFournisseur.Items.Add(ArraStrIn(0))
                            End If
                        End If
                    End If

                Catch
                End Try
            End While
            ' The file is closed after the last line; listRechercheStore is cleared above but is
            ' not filled here.
            FileClose(NumFile2)
        ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then 'Choix vénitien
            Dim NumFichier2 As String
            Dim ArraStrIn As Object
            Dim Index As Short
            Dim fileNameStore As String
            Dim sKey As String
            Dim fileName2 As String
            Dim NumFile2 As Short

            ' Same reading as the Toile branch, but from the Venitien folder and with the venetian
            ' title.
            Me.Text = TradText229 'Stores vénitiens
            Index = 0
            fileName2 = ListRechercheBase.SelectedItem.ToString()
            NumFile2 = CShort(FreeFile())
            fileNameStore = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & fileName2 & ".vdd"
            FileOpen(NumFile2, fileNameStore, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While Not EOF(NumFile2)
                NumFichier2 = CStr(LineInput(NumFile2))
                ArraStrIn = Split(NumFichier2, vbTab, , CompareMethod.Binary)
                ReDim Preserve ArraStrIn(19)
                Try
                    sKey = ArraStrIn(18)
                    If FrmPrincipale.chkTypesDeCalculs13.Checked = True And FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True And FrmPrincipale.chkSpectralStore.Enabled = True Then
                        If sKey = "1" Or sKey = "2" Then
                            If Not Trouver(listRechercheFournisseur, CStr(ArraStrIn(0))) Then
                                listRechercheFournisseur.Items.Add(ArraStrIn(0))
                            End If
                        End If
                    Else
                        If sKey = "1" Or sKey = "0" Then
                            If Not Trouver(listRechercheFournisseur, CStr(ArraStrIn(0))) Then
                                listRechercheFournisseur.Items.Add(ArraStrIn(0))
                            End If
                        End If
                    End If

                Catch
                End Try
            End While
            FileClose(NumFile2)
        End If
        ' Titles and translation are reapplied after the lists are rebuilt.
        Titles_Store()
        Call MdlTranduction.LoadTanslation(Me, culture)
    End Sub

    Private Sub listRechercheStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listRechercheStore.Click
        ' A click with no store selected keeps the current designations and grids.
        If listRechercheStore.SelectedIndex = -1 Then Exit Sub
        ListRechercheDesignation.Items.Clear()
        Dim NumFichier2, sKey As String
        Dim ArraStrIn As Object
        Dim fileNameStore As String = ""
        Dim fileName2 As String
        Dim NumFile2 As Short

        If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
            fileName2 = ListRechercheBase.SelectedItem.ToString()
            NumFile2 = CShort(FreeFile())
            fileNameStore = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & fileName2 & ".vdd"
            FileOpen(NumFile2, fileNameStore, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While Not EOF(NumFile2)
                NumFichier2 = CStr(LineInput(NumFile2))
                ArraStrIn = Split(NumFichier2, vbTab, , CompareMethod.Binary)
                ReDim Preserve ArraStrIn(19)
                Try
                    ' A line counts only when column 0 equals the selected supplier and column 1
                    ' the selected store. With no supplier selected, SelectedItem is Nothing,
                    ' ToString throws on each line and no designation is added.
                    If ArraStrIn(0) = listRechercheFournisseur.SelectedItem.ToString And ArraStrIn(1) = listRechercheStore.SelectedItem.ToString Then
                        sKey = ArraStrIn(18)
                        If FrmPrincipale.chkTypesDeCalculs13.Checked = True And FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True And FrmPrincipale.chkSpectralStore.Enabled = True Then
                            If sKey = "1" Or sKey = "2" Then
                                ' Column 2 is listed once per distinct value under the same key
                                ' rule as the supplier list.
                                If Not Trouver(ListRechercheDesignation, CStr(ArraStrIn(2))) Then
                                    ListRechercheDesignation.Items.Add(ArraStrIn(2))
                                End If
                            End If
                        Else
                            If sKey = "1" Or sKey = "0" Then
                                If Not Trouver(ListRechercheDesignation, CStr(ArraStrIn(2))) Then
                                    ListRechercheDesignation.Items.Add(ArraStrIn(2))
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
            End While
            FileClose(NumFile2)
        ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then
            fileName2 = ListRechercheBase.SelectedItem.ToString()
            NumFile2 = CShort(FreeFile())
            fileNameStore = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & fileName2 & ".vdd"
            FileOpen(NumFile2, fileNameStore, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While Not EOF(NumFile2)
                NumFichier2 = CStr(LineInput(NumFile2))
                ArraStrIn = Split(NumFichier2, vbTab, , CompareMethod.Binary)
                ReDim Preserve ArraStrIn(19)
                Try
                    If ArraStrIn(0) = listRechercheFournisseur.SelectedItem.ToString And ArraStrIn(1) = listRechercheStore.SelectedItem.ToString Then
                        sKey = ArraStrIn(18)
                        If FrmPrincipale.chkTypesDeCalculs13.Checked = True And FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True And FrmPrincipale.chkSpectralStore.Enabled = True Then
                            If sKey = "1" Or sKey = "2" Then
                                If Not Trouver(ListRechercheDesignation, CStr(ArraStrIn(2))) Then
                                    ListRechercheDesignation.Items.Add(ArraStrIn(2))
                                End If
                            End If
                        Else
                            If sKey = "1" Or sKey = "0" Then
                                If Not Trouver(ListRechercheDesignation, CStr(ArraStrIn(2))) Then
                                    ListRechercheDesignation.Items.Add(ArraStrIn(2))
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
            End While
            FileClose(NumFile2)
        End If
        ' Both grids are emptied before the mode 2 refill so rows from the previous store do not
        ' remain.
        T_grdBaseStore.Rows.Clear()
        T_grdSelectionStore.Rows.Clear()
        Call MdlStore.RemplirTablefrmStore(fileNameStore, 2)
    End Sub

    Private Sub ListRechercheDesignation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRechercheDesignation.Click
        ' Without a designation, the grids are left untouched.
        If ListRechercheDesignation.SelectedIndex = -1 Then Exit Sub
        T_grdBaseStore.Rows.Clear()
        T_grdSelectionStore.Rows.Clear()
        Dim fileName2, fileNameStore As String
        fileNameStore = ""
        fileName2 = ListRechercheBase.SelectedItem.ToString()
        ' The path is rebuilt from the selected base and store kind, as in the other list
        ' handlers.
        If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
            fileNameStore = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & fileName2 & ".vdd"
        ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then
            fileNameStore = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & fileName2 & ".vdd"
        End If
        ' Mode 3 refills the grids for the chosen designation from that file.
        Call MdlStore.RemplirTablefrmStore(fileNameStore, 3)
    End Sub

End Class
