' Edits an existing user store file and checks two percentage entries on this form. The edit
' button rejects a zero in Text1_01, runs checkInputData, and then either offers to create the
' store through cmdSaisieDuStore00_Click when its .vdd file is missing, or rewrites the store's
' spectral data and text. Spectral rows are replaced only when four options on FrmPrincipale are
' all set, and the store id is kept in the shared id_Glass_Store. The two Leave handlers keep
' txtStore06 and txtStore09 within 0 to 100.
Partial Friend Class frmSaisieDuStoreToile
	Inherits System.Windows.Forms.Form


	Private Sub cmdSaisieDuStore02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore02.Click
		If Trim(Text1_01.Text) = "0" Then
			MsgBox(TradText454)
			Exit Sub
		End If

        Try

            ' checkInputData is called again in the ElseIf, so any result other than 1 makes it
            ' run twice; 2 and every other code show different messages.
            If ((checkInputData() = 1)) Then
                Dim id_spectral As Integer
                Dim myfilename As String = PATHTEMP + "\Base Utilisateur\Stores\Toile\" + cboFilename.Text + ".vdd"

                ' A missing file means there is nothing to edit; answering Yes passes control to
                ' the create button's handler with the same event arguments.
                If Check_Store_Exist(myfilename) = False Then
                    Dim FileOpen As Integer
                    FileOpen = MessageBox.Show(TradText470, textVersion, MessageBoxButtons.YesNo)
                    If FileOpen = vbYes Then
                        cmdSaisieDuStore00.Focus()
                        Call cmdSaisieDuStore00_Click(eventSender, eventArgs)
                        Exit Sub
                    End If
                Else

                    If FrmPrincipale.cboStore02.SelectedIndex = 0 And FrmPrincipale.chkTypesDeCalculs13.Checked = True And FrmPrincipale.chkStore00.Checked = True And FrmPrincipale.chkSpectralStore.Checked = True Then
                        Call DrawSpectral.Delete_Spectral_User_Store_ID(id_Glass_Store)

                        id_spectral = DrawSpectral.getMaxID("spectral_store")

                        ' New ids start at 1000000: a maximum of 12 gives 1000000, and a maximum
                        ' of 1000004 gives 1000005.
                        If id_spectral < 1000000 Then
                            id_spectral = 1000000
                        Else
                            id_spectral = id_spectral + 1
                        End If

                        ' Only a store without an id takes the new one and is marked spectral; an
                        ' existing id is reused after its rows were deleted above.
                        If id_Glass_Store = "0" Then
                            id_Glass_Store = id_spectral
                            spec_Store = "1"
                        End If

                        Call DrawSpectral.Insert_Spectral_Glass_User_Sql("spectral_store", id_Glass_Store, dgvDesDataSpectral, rbnMicromet)

                        Call Update_Spectral_Glass_User_Text(id_Glass_Store)


                    Else
                        Call Update_Spectral_Glass_User_Text(0)
                    End If
                    MsgBox(TradText275)

                End If

            ElseIf (checkInputData() = 2) Then
                MsgBox(TradText428)
            Else : MsgBox(TradText440)
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, textVersion)
            Return
        End Try
		
	End Sub

	Private Sub txtStore06_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore06.Leave
		Dim Valeur As Double
		Dim reponse As Object
		Dim Input As Object
		Input = txtStore06.Text
		reponse = Récup_Enregistrement_Params.getNum(Input)
		txtStore06.Text = Input
		Valeur = Val(reponse)
		
		' Val yields 0 for text it cannot read, so such text passes this inclusive 0 to 100 check;
		' on failure, focus goes back to the box.
		If Valeur < 0 Or Valeur > 100 Then
			MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
			txtStore06.Focus()
		End If
	End Sub

	''' <summary>
	''' Same 0 to 100 rule and handling as txtStore06.
	''' </summary>
	Private Sub txtStore09_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore09.Leave
		Dim Valeur As Double
		Dim reponse As Object
		Dim Input As Object
		Input = txtStore09.Text
		reponse = Récup_Enregistrement_Params.getNum(Input)
		txtStore09.Text = Input
		Valeur = Val(reponse)
		
		If Valeur < 0 Or Valeur > 100 Then
			MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
			txtStore09.Focus()
		End If
	End Sub
End Class
