' When the designation selection changes, the handler rereads the tab-separated file named by
' file_Name line by line and loads the first record whose first three fields equal the selected
' manufacturer, range and designation into the form. Which records qualify depends on the main
' form's spectral checkbox. When it is enabled and checked, field 18 must be "1" or "2"; otherwise
' it must be "0" or "1". Several boxes are filled with 100 minus two boxes filled just before
' them, so the order of assignments matters. The file number NumFic_util is shared with the Catch
' block, so the file is closed on a match, at end of file or on an error.
Partial Friend Class frmSaisieDuStoreToile
    Inherits System.Windows.Forms.Form

    Private Sub cboDesignation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDesignation.SelectedIndexChanged
        Try
            Dim Data As Object
            Dim DataText As String
            Dim ComboFonc As String

            ' With no file name the handler returns before opening anything, and the form keeps
            ' its current values.
            If file_Name = "" Then
                Exit Sub
            Else
                ' FreeFile returns an unused file number, and the field keeps it so that every
                ' exit path can close the same file.
                NumFic_util = FreeFile()
                FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            End If

            Do While Not EOF(NumFic_util)
                DataText = LineInput(NumFic_util)

                ' Resizing to 20 elements (indexes 0 to 19) lets short lines be read without an
                ' index error, and any fields past index 19 are dropped.
                Data = Split(DataText, vbTab)
                ReDim Preserve Data(19)
                ComboFonc = Data(18)

                ' The mode is checked again for each line. Records with code "1" are accepted in
                ' both modes.
                If FrmPrincipale.chkSpectralStore.Enabled And FrmPrincipale.chkSpectralStore.Checked Then

                    If ComboFonc = "1" Or ComboFonc = "2" Then
                        ' If any of the three combos has no selection, SelectedItem is Nothing and
                        ' this call throws, which ends in the Catch block.
                        If Data(0) = cboFabricant.SelectedItem.ToString Then
                            If Data(1) = cboGamme.SelectedItem.ToString Then
                                If Data(2) = cboDesignation.SelectedItem.ToString Then

                                    CboStore05.Text = Data(3).Trim
                                    Text1_01.Text = Data(12).Trim
                                    Text1_02.Text = Data(13).Trim
                                    txtStore02.Text = Data(14).Trim
                                    Text1_03.Text = Data(15).Trim
                                    txtStore03.Text = Data(4).Trim
                                    txtStore04.Text = Data(5).Trim

                                    ' The value is 100 minus both boxes, so txtStore03 = "12" and
                                    ' txtStore04 = "30" give 58.
                                    txtStore05.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
                                    txtStore06.Text = Data(6).Trim
                                    txtStore07.Text = Data(7).Trim

                                    ' txtStore03 is reused here, paired with txtStore07 rather
                                    ' than txtStore04.
                                    txtStore08.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
                                    txtStore09.Text = Data(8).Trim
                                    txtStore10.Text = Data(9).Trim
                                    txtStore11.Text = Data(10).Trim

                                    txtStore12.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
                                    txtStore13.Text = Data(11).Trim

                                    txtStore14.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))

                                    ' Appending "" turns a padded Nothing into an empty string, so
                                    ' Val returns 0 and the certification combo falls back to
                                    ' index 0.
                                    If Val(Data(16) & "") = 1 Then
                                        ComboCertif.SelectedIndex = 1
                                    Else
                                        ComboCertif.SelectedIndex = 0

                                    End If

                                    Dim index_cons As Integer = 0
                                    ' The first matching index in array_ColorVene is applied
                                    ' directly to CboStore05, so the array and the combo items
                                    ' must share the same order. With no match, the text set from
                                    ' field 3 stays.
                                    For index_color As Integer = index_cons To array_ColorVene.Length - 1
                                        If array_ColorVene(index_color) = Data(17).Trim Then
                                            CboStore05.SelectedIndex = index_color
                                            Exit For
                                        End If
                                    Next

                                    ' Only the spectral path keeps the raw colour value in
                                    ' SV_hexColor.
                                    SV_hexColor = Data(17).Trim

                                    rbnNanomet.Checked = True

                                    ' Field 19 is passed as the identifier for the spectral grid.
                                    ' The file is then closed and the handler returns, so later
                                    ' matching lines are ignored.
                                    Call Input_dgvDesDataSpectral_From_ID(Data(19).Trim)
                                    FileClose(NumFic_util)
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                Else
                    ' The non-spectral path fills the same fields but skips the colour field, the
                    ' radio button and the spectral grid.
                    If ComboFonc = "0" Or ComboFonc = "1" Then

                        If Data(0) = cboFabricant.SelectedItem.ToString Then
                            If Data(1) = cboGamme.SelectedItem.ToString Then
                                If Data(2) = cboDesignation.SelectedItem.ToString Then
                                    CboStore05.Text = Data(3).Trim
                                    Text1_01.Text = Data(12).Trim
                                    Text1_02.Text = Data(13).Trim
                                    txtStore02.Text = Data(14).Trim
                                    Text1_03.Text = Data(15).Trim
                                    txtStore03.Text = Data(4).Trim
                                    txtStore04.Text = Data(5).Trim

                                    txtStore05.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
                                    txtStore06.Text = Data(6).Trim
                                    txtStore07.Text = Data(7).Trim

                                    txtStore08.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
                                    txtStore09.Text = Data(8).Trim
                                    txtStore10.Text = Data(9).Trim
                                    txtStore11.Text = Data(10).Trim

                                    txtStore12.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
                                    txtStore13.Text = Data(11).Trim

                                    txtStore14.Text = 100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))

                                    If Val(Data(16) & "") = 1 Then
                                        ComboCertif.SelectedIndex = 1
                                    Else
                                        ComboCertif.SelectedIndex = 0

                                    End If

                                    Dim index_cons As Integer = 0
                                    For index_color As Integer = index_cons To array_ColorVene.Length - 1
                                        If array_ColorVene(index_color) = Data(17).Trim Then
                                            CboStore05.SelectedIndex = index_color
                                            Exit For
                                        End If
                                    Next

                                    ' Only the first matching record is used.
                                    FileClose(NumFic_util)
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If

            Loop

            ' If no line matched, the form fields are left unchanged.
            FileClose(NumFic_util)

        Catch ex As Exception
            FileClose(NumFic_util)
            ' The error text is shown with textVersion as the message box title.
            MsgBox(ex.Message, MsgBoxStyle.Critical, textVersion)
        End Try
    End Sub


End Class
