Imports System.Data.SQLite

Partial Public Class frmRechercheStore_XPP50
    Inherits System.Windows.Forms.Form

    Private Structure Ver
        Dim Nom As String
    End Structure

    ''' <summary>
    ''' Only the refresh depends on removeOK. A False return, which happens for an empty path,
    ''' leaves both grids as they were.
    ''' </summary>
    Private Sub btnDeleteStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteStore.Click
        Dim fileSQLite As String = String.Empty
        Dim fileVDD As String
        Dim removeOK As Boolean
        Try
            ' Cells(22) holds the path of the .vdd file the selected entry came from. If there is
            ' no current row or the file cannot be read, the Catch below shows the error's
            ' message.
            fileVDD = T_grdBaseStore.Rows.Item(T_grdBaseStore.CurrentRow.Index).Cells(22).Value
            ' Delete in text file
            fileSQLite = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
            removeOK = RemoveAtLine(fileVDD, fileSQLite)
            ' Refresh table store
            If removeOK Then
                T_grdSelectionStore.Rows.Clear()
                MsgBox(TradText471, MsgBoxStyle.OkOnly, textVersion)

                ' Rebuilding from the same file is needed because removing a line moves every
                ' later line up by one. Without the rebuild, Cells(26) on the remaining rows would
                ' point one line too far.
                T_grdBaseStore.Rows.Clear()
                Call RemplirTableStore_frmXPP50(fileVDD, 1)
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one line of fileVDD and returns True. The line is the one whose 1-based number sits
    ''' in Cells(26) of T_grdBaseStore's current row. An empty or Nothing path shows TradText440 and
    ''' returns False without touching any file.
    ''' </summary>
    Private Function RemoveAtLine(ByVal fileVDD As String, ByVal fileDB As String) As Boolean
        Dim data As List(Of String)
        Dim dataRest()
        Dim i, ind As Integer
        If String.IsNullOrEmpty(fileVDD) Then
            MsgBox(TradText440, MsgBoxStyle.OkOnly, textVersion)
            Return False
        End If
        ' The whole file is read into memory and written back later with the same system default
        ' encoding, so both steps use one code page.
        data = New List(Of String)(IO.File.ReadAllLines(fileVDD, System.Text.Encoding.Default))

        ReDim dataRest(data.Count - 1)
        ind = 1

        For i = 0 To data.Count - 1
            dataRest(i) = data(i)
        Next

        ' Cells(26) holds the entry's 1-based line number in the .vdd file. A value of 5 removes
        ' data(4), the fifth line. A value outside the file's lines throws, and the caller's Catch
        ' shows its message.
        ind = T_grdBaseStore.Rows.Item(T_grdBaseStore.CurrentRow.Index).Cells(26).Value
        data.RemoveAt(ind - 1)

        IO.File.WriteAllLines(fileVDD, data.ToArray(), System.Text.Encoding.Default)
        Return True
    End Function

    ''' <summary>
    ''' Deletes every spectral_store row whose glass_id equals idStore from the SQLite file fileDB.
    ''' The id is sent as a parameter rather than pasted into the SQL text. No matching row is not
    ''' an error.
    ''' </summary>
    Private Sub DeleteGlass_Sql(ByVal fileDB As String, ByVal idStore As Integer)
        Dim cnxSQLite = New SQLiteConnection()
        Dim CMD As SQLiteCommand

        cnxSQLite.ConnectionString = "Data Source=" & fileDB & ";"

        cnxSQLite.Open()

        CMD = cnxSQLite.CreateCommand()
        CMD.CommandText = "DELETE FROM spectral_store WHERE glass_id=@glass_id"
        CMD.Parameters.AddWithValue("@glass_id", idStore)

        CMD.ExecuteNonQuery()
        CMD.Dispose()
        cnxSQLite.Close()
    End Sub

    Private Sub btnViewSpectralGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSpectralGrid.Click
        ' inverse_the_face_store is held as an integer flag, and any non-zero value is passed as
        ' True. ListRechercheBase_Click resets it to 0.
        DrawSpectral.LoadDataSpectralStoreFromDatabase(storeID, inverse_the_face_store <> 0)
    End Sub


    Private Sub T_grdSelectionStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_grdSelectionStore.Click
        ' A click on the selection grid behaves like pressing cmdOkRecherche, with that button
        ' passed as sender.
        cmdOkRecherche_Click(cmdOkRecherche, New System.EventArgs)
    End Sub

    Private Sub lblRechercheStore00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRechercheStore00.Click

    End Sub

    ''' <summary>
    ''' Fills listRechercheFournisseur with the distinct column-0 values of the chosen base's .vdd
    ''' file, keeping only lines whose column 18 is "1" or "0". It first clears the three dependent
    ''' lists so no choice from the previous base remains. A cboStore02 index other than 0, 1 or 2
    ''' leaves them empty.
    ''' </summary>
    Private Sub ListRechercheBase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRechercheBase.Click
        If ListRechercheBase.SelectedIndex = -1 Then
            Exit Sub
        End If
        Dim Line As String
        Dim strFile As String
        Dim Table
        Dim BaseVitrage As String = String.Empty
        Dim unItem As String
        Dim year As Short

        listRechercheFournisseur.Items.Clear()
        listRechercheStore.Items.Clear()
        ListRechercheDesignation.Items.Clear()
        ' The face inversion flag goes back to 0 each time a new base is picked.
        inverse_the_face_store = 0
        ' fournisseur
        If frmXPP50.cboStore02.SelectedIndex = 0 Then
            Me.Text = TradText226
            year = 0
            BaseVitrage = ListRechercheBase.SelectedItem.ToString
            Dim nFichier As Short = FreeFile()
            strFile = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & BaseVitrage & ".vdd"
            FileOpen(nFichier, strFile, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While (Not EOF(nFichier))
                Line = LineInput(nFichier)
                Table = Split(Line, vbTab)
                ' Pads or cuts the fields to exactly 20 entries so Table(18) can be read on short
                ' lines. Missing fields are Nothing, which compares equal to "" and so fails the
                ' flag test. For example, a line with 5 fields gets Nothing at positions 5 to 19
                ' and is skipped.
                ReDim Preserve Table(19)
                ' Any error on one line's fields is swallowed here, so a bad line does not stop
                ' the loop.
                Try
                    unItem = Table(18)
                    If unItem = "1" Or unItem = "0" Then

                        ' Trouver is consulted before each Add, so a value found on several lines
                        ' is listed once.
                        If Not Trouver(listRechercheFournisseur, Table(0)) Then
                            Me.listRechercheFournisseur.Items.Add(Table(0))
                        End If
                    End If

                Catch

                End Try

            End While
            FileClose(nFichier)
        ElseIf frmXPP50.cboStore02.SelectedIndex = 1 Then
            ' This branch and the next differ from the first only in the title text and in the
            ' folder they read.
            Me.Text = TradText229
            year = 0
            BaseVitrage = ListRechercheBase.SelectedItem.ToString
            Dim nFichier As Short = FreeFile()
            strFile = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & BaseVitrage & ".vdd"
            FileOpen(nFichier, strFile, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While (Not EOF(nFichier))
                Line = LineInput(nFichier)
                Table = Split(Line, vbTab)
                ReDim Preserve Table(19)
                Try
                    unItem = Table(18)

                    If unItem = "1" Or unItem = "0" Then

                        If Not Trouver(listRechercheFournisseur, Table(0)) Then
                            Me.listRechercheFournisseur.Items.Add(Table(0))
                        End If
                    End If

                Catch

                End Try

            End While
            FileClose(nFichier)
        ElseIf frmXPP50.cboStore02.SelectedIndex = 2 Then
            Me.Text = TradText229
            year = 0
            BaseVitrage = ListRechercheBase.SelectedItem.ToString
            Dim nFichier As Short = FreeFile()
            strFile = PATHTEMP & "\Base Utilisateur\Stores\Volet\" & BaseVitrage & ".vdd"
            FileOpen(nFichier, strFile, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While (Not EOF(nFichier))
                Line = LineInput(nFichier)
                Table = Split(Line, vbTab)
                ReDim Preserve Table(19)
                Try
                    unItem = Table(18)

                    If unItem = "1" Or unItem = "0" Then

                        If Not Trouver(listRechercheFournisseur, Table(0)) Then
                            Me.listRechercheFournisseur.Items.Add(Table(0))
                        End If
                    End If

                Catch

                End Try

            End While
            FileClose(nFichier)
        End If

    End Sub

    ''' <summary>
    ''' Clears both grids and refills T_grdBaseStore from the chosen base's .vdd file, passing 3 as
    ''' the second argument. The delete button passes 1 and a store click passes 2. If cboStore02 is
    ''' outside 0 to 2, list3 stays "" when passed on.
    ''' </summary>
    Private Sub ListRechercheDesignation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRechercheDesignation.Click
        If ListRechercheDesignation.SelectedIndex = -1 Then
            Exit Sub
        End If
        T_grdBaseStore.Rows.Clear()
        Dim unItem As String
        Dim list3 As String = ""
        Dim BaseVitrage As String
        T_grdSelectionStore.Rows.Clear()
        BaseVitrage = ListRechercheBase.SelectedItem.ToString
        If frmXPP50.cboStore02.SelectedIndex = 0 Then
            list3 = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & BaseVitrage & ".vdd"
        ElseIf frmXPP50.cboStore02.SelectedIndex = 1 Then
            list3 = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & BaseVitrage & ".vdd"
        ElseIf frmXPP50.cboStore02.SelectedIndex = 2 Then
            list3 = PATHTEMP & "\Base Utilisateur\Stores\Volet\" & BaseVitrage & ".vdd"
        End If
        RemplirTableStore_frmXPP50(list3, 3)
    End Sub

    ''' <summary>
    ''' Fills ListRechercheDesignation with the distinct column-2 designations of lines whose
    ''' columns 0 and 1 equal the selected supplier and store. It then clears both grids and refills
    ''' T_grdBaseStore from the same file, passing 2 as the second argument.
    ''' </summary>
    Private Sub listRechercheStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles listRechercheStore.Click
        If listRechercheStore.SelectedIndex = -1 Then
            Exit Sub
        End If
        ListRechercheDesignation.Items.Clear()
        Dim Line As String
        Dim Table
        Dim BaseVitrage As String
        Dim strFile As String
        Dim unItem As String
        If frmXPP50.cboStore02.SelectedIndex = 0 Then
            BaseVitrage = ListRechercheBase.SelectedItem.ToString
            Dim nFichier As Short = FreeFile()
            strFile = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & BaseVitrage & ".vdd"
            FileOpen(nFichier, strFile, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While (Not EOF(nFichier))
                Line = LineInput(nFichier)
                Table = Split(Line, vbTab)
                ReDim Preserve Table(19)
                Try
                    ' With no supplier selected, SelectedItem is Nothing and ToString throws. The
                    ' empty Catch then skips each line, so the designation list stays empty.
                    If Table(0) = listRechercheFournisseur.SelectedItem.ToString And Table(1) = listRechercheStore.SelectedItem.ToString Then
                        unItem = Table(18)

                        ' When the four FrmPrincipale options are all checked and chkSpectralStore
                        ' is enabled, flags "1" and "2" qualify; otherwise "1" and "0" do. So a
                        ' "1" line always shows, a "2" line shows only in that spectral case, and
                        ' a "0" line shows only outside it.
                        If FrmPrincipale.chkTypesDeCalculs13.Checked And FrmPrincipale.chkStore00.Checked And _
                          FrmPrincipale.chkSpectralStore.Checked And FrmPrincipale.chkSpectralStore.Enabled Then
                            If unItem = "1" Or unItem = "2" Then

                                If Not Trouver(ListRechercheDesignation, Table(2)) Then
                                    Me.ListRechercheDesignation.Items.Add(Table(2))
                                End If
                            End If
                        ElseIf unItem = "1" Or unItem = "0" Then

                            If Not Trouver(ListRechercheDesignation, Table(2)) Then
                                Me.ListRechercheDesignation.Items.Add(Table(2))
                            End If
                        End If

                    End If

                Catch

                End Try

            End While
            FileClose(nFichier)
        ElseIf frmXPP50.cboStore02.SelectedIndex = 1 Or frmXPP50.cboStore02.SelectedIndex = 2 Then 'Venitien, Volet
            BaseVitrage = ListRechercheBase.SelectedItem.ToString
            Dim nFichier As Short = FreeFile()
            ' IIf picks the folder: index 1 gives Venitien and index 2 gives Volet. The loop below
            ' matches the Toile branch.
            strFile = PATHTEMP & "\Base Utilisateur\Stores\" & IIf(frmXPP50.cboStore02.SelectedIndex = 1, "Venitien", "Volet") & "\" & BaseVitrage & ".vdd"
            FileOpen(nFichier, strFile, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            While (Not EOF(nFichier))
                Line = LineInput(nFichier)
                Table = Split(Line, vbTab)
                ReDim Preserve Table(19)
                Try
                    If Table(0) = listRechercheFournisseur.SelectedItem.ToString And Table(1) = listRechercheStore.SelectedItem.ToString Then
                        unItem = Table(18)

                        If FrmPrincipale.chkTypesDeCalculs13.Checked And FrmPrincipale.chkStore00.Checked And _
                          FrmPrincipale.chkSpectralStore.Checked And FrmPrincipale.chkSpectralStore.Enabled Then
                            If unItem = "1" Or unItem = "2" Then

                                If Not Trouver(ListRechercheDesignation, Table(2)) Then
                                    Me.ListRechercheDesignation.Items.Add(Table(2))
                                End If
                            End If
                        ElseIf unItem = "1" Or unItem = "0" Then

                            If Not Trouver(ListRechercheDesignation, Table(2)) Then
                                Me.ListRechercheDesignation.Items.Add(Table(2))
                            End If
                        End If

                    End If

                Catch

                End Try

            End While
            FileClose(nFichier)
        End If
        ' Both grids are cleared before the refill so only rows built from strFile remain.
        T_grdBaseStore.Rows.Clear()
        T_grdSelectionStore.Rows.Clear()
        Call RemplirTableStore_frmXPP50(strFile, 2)
    End Sub

End Class
