' Lets the user type in a custom glazing, remove chosen glazing lines from a .vd file, and copy
' the typed values into one of the main form's four glazing slots. The Leave handlers on the
' energy and light fields keep the derived fields in step: each absorption is 100 minus the
' transmission minus the matching reflection, and a negative result or an out-of-range percentage
' sends focus back to the field just left. The validate button reads those same fields and writes
' them into the main form's labels and grids for the slot in frmPrincipale.IndexFabricant. It then
' redraws the schema and closes this form and the glass chooser. A separate routine stores the
' designation and producer in a local SQLite glass table.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Data.Odbc
Imports System.Math
Imports System.Data.SQLite
Imports SyneFen.Récup_Enregistrement_Params
Imports SyneFen.Récup_Enregistrement_Params_Rho_M
Partial Friend Class frmSaisieDuVitrage
    Inherits System.Windows.Forms.Form

#Region "Enregistrements dans la base SQL"

    ''' <summary>
    ''' Adds one row to the glass table of the user spectral database under PATHTEMP, with the name
    ''' from cboDesignation and the producer from cboFabricant; both go in as named parameters, so
    ''' quotes in the text are stored as typed rather than read as SQL.
    ''' </summary>
    Private Sub InsertData_Sql()

        Try

            ' The Using blocks dispose the command and the connection even when the insert throws.
            Using myConnection As New SQLiteConnection
            Dim strPathDB As String = _
            PATHTEMP & _
            "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"

            myConnection.ConnectionString = "Data Source=" & strPathDB & ";"
            myConnection.Open()

            Using Command As SQLiteCommand = myConnection.CreateCommand

            Command.CommandText = "INSERT INTO glass" & _
                                  "(glass_name, producer) " & _
                                  "values(@glass_name, @producer)"
            Command.Parameters.AddWithValue("@glass_name", cboDesignation.Text)
            Command.Parameters.AddWithValue("@producer", cboFabricant.Text)

            Command.ExecuteNonQuery()
            Command.Dispose()
            End Using
            myConnection.Close()
            End Using

        Catch ex As Exception
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Removes the selected glazing lines from the .vd file. The file is rewritten after each
    ''' removal, and any exception ends the deletion with a message.
    ''' </summary>
    Private Sub cmdSaisieDuVitrage03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuVitrage03.Click

        ' LineSelect is read before any removal, so it still points at the current file's entry in
        ' cboFilename when the file is deleted at the end.
        Dim LineSelect As Integer
        Dim intLineIndex As Integer
        Dim Vitrages As List(Of String)

        Try

            'Récupère l'index du fichier à supprimer
            LineSelect = cboFilename.SelectedIndex

            'Récupère toutes les lignes du .vd
            Vitrages = New List(Of String)(File.ReadAllLines(Filename))

            If File.Exists(Filename) Then

                ' The walk runs from the highest index down, so when arrNumLine rises with i,
                ' removing one entry does not shift the positions of entries still to be removed;
                ' only entries whose arrSelectNumLine value is -1 are taken out, and the walk
                ' starts at UBound - 1.
                For i As Integer = UBound(arrSelectNumLine) - 1 To 0 Step -1

                    If arrSelectNumLine(i) = -1 Then

                        ' intLineIndex is a zero-based position in the lines read from Filename.
                        ' Writing the whole list back after each removal keeps the file equal to
                        ' Vitrages, even if a later removal throws.
                        intLineIndex = arrNumLine(i)

                        'Supprimer la ligne dans le .vd
                        Vitrages.RemoveAt(intLineIndex)

                        'Réécrit le .vd
                        File.WriteAllLines(Filename, Vitrages.ToArray)

                        'Réinitialise la tempView
                        '----------------------------
                        cboFabricant.Text = ""
                        cboGamme.Text = ""
                        cboDesignation.Text = ""
                        cboEpaisseur.Text = ""
                        txtComposition.Text = ""
                        txtSaisie_Vitrage00.Text = ""
                        txtSaisie_Vitrage01.Text = ""
                        txtSaisie_Vitrage03.Text = ""
                        txtSaisie_Vitrage04.Text = ""
                        txtSaisie_Vitrage06.Text = ""
                        txtSaisie_Vitrage07.Text = ""
                        txtSaisie_Vitrage08.Text = ""
                        txtSaisie_Vitrage10.Text = ""

                        'Message indiquant que le vitrage a été supprimé
                        MsgBox(TradText435, MsgBoxStyle.OkOnly, textVersion)

                        ' Once the last line is gone the file itself is deleted and its entry
                        ' leaves cboFilename.
                        If Vitrages.Count = 0 Then
                            'Supprimer le fichier
                            File.Delete(Filename)
                            cboFilename.Items.RemoveAt(LineSelect)
                        End If
                    End If

                Next i

            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, textVersion)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the typed glazing into the main form's slot chosen by frmPrincipale.IndexFabricant,
    ''' redraws the schema and closes this form and the glass chooser.
    ''' </summary>
    Private Sub cmdSaisieDuVitrage04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
                                           Handles cmdSaisieDuVitrage04.Click

        ' Slots run from 0 to 3. A value outside that range matches no Case below, so no labels
        ' change, but the grid writes still target row 3 minus the value.
        IndexFabriquant = frmPrincipale.IndexFabricant

        ' SaisieVitrage is not read anywhere in this handler.
        Dim SaisieVitrage(5) As Short


        ' Every one of these thirteen entries must be non-empty, or TradText428 is shown and
        ' nothing on the main form changes. txtSaisie_Vitrage11 is not in the test; the Leave
        ' handlers of fields 07 and 10 fill it.
        If cboFabricant.Text <> "" And cboGamme.Text <> "" And txtSaisie_Vitrage00.Text <> "" And txtSaisie_Vitrage01.Text <> "" _
           And txtSaisie_Vitrage02.Text <> "" And txtSaisie_Vitrage03.Text <> "" And txtSaisie_Vitrage04.Text <> "" _
           And txtSaisie_Vitrage05.Text <> "" And txtSaisie_Vitrage06.Text <> "" And txtSaisie_Vitrage07.Text <> "" _
           And txtSaisie_Vitrage08.Text <> "" And txtSaisie_Vitrage09.Text <> "" And txtSaisie_Vitrage10.Text <> "" Then

            'Commande par l'utilisateur d'un vitrage non standard
            'Insertion du nom du fabricant
            Select Case IndexFabriquant

                ' Each case marks its slot as a user glazing with "Util" and copies producer,
                ' thickness, designation and composition into that slot's own controls.
                Case 0
                    frmPrincipale.lblTypeRech00.Text = "Util"
                    frmPrincipale.cboFabricant00.Text = cboFabricant.Text
                    frmPrincipale.lblEpaisseurDeVerre00.Text = cboEpaisseur.Text
                    frmPrincipale.lblDesignation00.Text = cboDesignation.Text
                    frmPrincipale.txtComposition00.Text = txtComposition.Text

                Case 1
                    frmPrincipale.lblTypeRech01.Text = "Util"
                    frmPrincipale.cboFabricant01.Text = cboFabricant.Text
                    frmPrincipale.lblEpaisseurDeVerre01.Text = cboEpaisseur.Text
                    frmPrincipale.lblDesignation01.Text = cboDesignation.Text
                    frmPrincipale.txtComposition01.Text = txtComposition.Text

                Case 2
                    frmPrincipale.lblTypeRech02.Text = "Util"
                    frmPrincipale.cboFabricant02.Text = cboFabricant.Text
                    frmPrincipale.lblEpaisseurDeVerre02.Text = cboEpaisseur.Text
                    frmPrincipale.lblDesignation02.Text = cboDesignation.Text
                    frmPrincipale.txtComposition02.Text = txtComposition.Text

                Case 3
                    frmPrincipale.lblTypeRech03.Text = "Util"
                    frmPrincipale.cboFabricant03.Text = cboFabricant.Text
                    frmPrincipale.lblEpaisseurDeVerre03.Text = cboEpaisseur.Text
                    frmPrincipale.lblDesignation03.Text = cboDesignation.Text
                    frmPrincipale.txtComposition03.Text = txtComposition.Text

            End Select
            ' As for a glass from the chooser (MdlRetourVerre.EcrirePanneau): the thickness went in before
            ' the designation, whose TextChanged rebuilds the header; the total follows the new thickness.
            Récup_Enregistrement_Params.Affiche_EpT()


            ' Grid rows run opposite to the slots: slot 0 writes row 3 and slot 3 writes row 0.
            ' Energy cells 1 to 7 take fields 00 to 06 in order: Te, Re1, Ae1, field 03, Re2, Ae2
            ' and field 06.
            frmPrincipale.T_grdCarEne_Vitrages.Rows(3 - IndexFabriquant).Cells(1).Value = txtSaisie_Vitrage00.Text
            frmPrincipale.T_grdCarEne_Vitrages.Rows(3 - IndexFabriquant).Cells(2).Value = txtSaisie_Vitrage01.Text
            frmPrincipale.T_grdCarEne_Vitrages.Rows(3 - IndexFabriquant).Cells(3).Value = txtSaisie_Vitrage02.Text
            frmPrincipale.T_grdCarEne_Vitrages.Rows(3 - IndexFabriquant).Cells(4).Value = txtSaisie_Vitrage03.Text

            frmPrincipale.T_grdCarEne_Vitrages.Rows(3 - IndexFabriquant).Cells(5).Value = txtSaisie_Vitrage04.Text
            frmPrincipale.T_grdCarEne_Vitrages.Rows(3 - IndexFabriquant).Cells(6).Value = txtSaisie_Vitrage05.Text
            frmPrincipale.T_grdCarEne_Vitrages.Rows(3 - IndexFabriquant).Cells(7).Value = txtSaisie_Vitrage06.Text

            ' Light cells 0 to 4 take fields 07 to 11 in order: Tl, Rl1, Al1, Rl2, Al2.
            frmPrincipale.T_grdCarLum_Vitrages.Rows(3 - IndexFabriquant).Cells(0).Value = txtSaisie_Vitrage07.Text
            frmPrincipale.T_grdCarLum_Vitrages.Rows(3 - IndexFabriquant).Cells(1).Value = txtSaisie_Vitrage08.Text
            frmPrincipale.T_grdCarLum_Vitrages.Rows(3 - IndexFabriquant).Cells(2).Value = txtSaisie_Vitrage09.Text
            frmPrincipale.T_grdCarLum_Vitrages.Rows(3 - IndexFabriquant).Cells(3).Value = txtSaisie_Vitrage10.Text
            frmPrincipale.T_grdCarLum_Vitrages.Rows(3 - IndexFabriquant).Cells(4).Value = txtSaisie_Vitrage11.Text

            cmdSaisieDuVitrage00.Enabled = True

            'Mise à jour du schéma
            frmPrincipale.Draw_frmCompositionVitrage_Virtage()

            ' This form closes first, then the chooser it was opened from, so both windows go once
            ' the values are in place.
            Me.Close()

            frmChooseVerre.Close()
        Else

            MsgBox(TradText428, MsgBoxStyle.OkOnly, textVersion)

            Exit Sub
        End If

    End Sub

	''' <summary>
	''' Cancel closes the form without writing anything to the main form.
	''' </summary>
	Private Sub cmdSaisieDuVitrage05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuVitrage05.Click
        Me.Close()
	End Sub

	Private Sub txtSaisie_Vitrage00_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage00.Leave

		' Ae1 is derived as 100 - Te - Re1; with Te 40 and Re1 35 it becomes 25. Val of an empty
		' field gives 0, so with Re1 still blank Ae1 is 100 - Te.
		txtSaisie_Vitrage02.Text = getNum(100 - val(getNum(txtSaisie_Vitrage00.Text)) - val(getNum(txtSaisie_Vitrage01.Text)))

		' Ae2 follows the same rule with Re2; with Te 40 and Re2 30 it becomes 30.
		txtSaisie_Vitrage05.Text = getNum(100 - val(getNum(txtSaisie_Vitrage00.Text)) - val(getNum(txtSaisie_Vitrage04.Text)))

        ' A negative absorption means Te plus the reflection tops 100. The message names the
        ' broken sum, focus returns to Te, and Exit Sub skips the Ae2 check until the next Leave.
        If val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage00.Focus()
            Exit Sub
        End If

        If val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage00.Focus()
            Exit Sub
        End If

	End Sub

	''' <summary>
	''' Leaving Re1 recomputes only Ae1; Ae2 does not depend on Re1.
	''' </summary>
	Private Sub txtSaisie_Vitrage01_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage01.Leave

		txtSaisie_Vitrage02.Text = getNum(100 - val(getNum(txtSaisie_Vitrage00.Text)) - val(getNum(txtSaisie_Vitrage01.Text)))

        If val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage01.Focus()
            Exit Sub
        End If
	End Sub

	''' <summary>
	''' Field 03 must lie from 0 to 100 inclusive: 100 passes and 100.5 or -1 brings the message
	''' back and refocuses the field.
	''' </summary>
	Private Sub txtSaisie_Vitrage03_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage03.Leave

		Dim DOS As Double

		DOS = val(getNum(txtSaisie_Vitrage03.Text))

		If DOS < 0 Or DOS > 100 Then
			MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage03.Focus()
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' Leaving Re2 recomputes only Ae2 as 100 - Te - Re2; with Te 50 and Re2 60 it gives -10, which
	''' is refused.
	''' </summary>
	Private Sub txtSaisie_Vitrage04_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage04.Leave

		txtSaisie_Vitrage05.Text = getNum(100 - val(getNum(txtSaisie_Vitrage00.Text)) - val(getNum(txtSaisie_Vitrage04.Text)))

        If val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtSaisie_Vitrage04.Focus()
            Exit Sub
        End If
	End Sub

	''' <summary>
	''' Field 06 is held to the same 0 to 100 range as field 03.
	''' </summary>
	Private Sub txtSaisie_Vitrage06_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage06.Leave

		Dim DOS As Double

		DOS = val(getNum(txtSaisie_Vitrage06.Text))

		If DOS < 0 Or DOS > 100 Then
			MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage06.Focus()
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' The light side mirrors the energy side: Al1 is 100 - Tl - Rl1 and Al2 is 100 - Tl - Rl2;
	''' with Tl 70, Rl1 12 and Rl2 14 they become 18 and 16.
	''' </summary>
	Private Sub txtSaisie_Vitrage07_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage07.Leave

		txtSaisie_Vitrage09.Text = getNum(100 - val(getNum(txtSaisie_Vitrage07.Text)) - val(getNum(txtSaisie_Vitrage08.Text)))

		txtSaisie_Vitrage11.Text = getNum(100 - val(getNum(txtSaisie_Vitrage07.Text)) - val(getNum(txtSaisie_Vitrage10.Text)))

		' As with Te, a failed Al1 check returns focus to Tl and skips the Al2 check.
		If val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage07.Focus()
			Exit Sub
		End If

		If val(getNum(txtSaisie_Vitrage11.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage07.Focus()
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' Leaving Rl1 recomputes only Al1, which uses Tl and Rl1 alone.
	''' </summary>
	Private Sub txtSaisie_Vitrage08_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage08.Leave

		txtSaisie_Vitrage09.Text = getNum(100 - val(getNum(txtSaisie_Vitrage07.Text)) - val(getNum(txtSaisie_Vitrage08.Text)))

		If val(getNum(txtSaisie_Vitrage09.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage08.Focus()
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' Leaving Rl2 recomputes only Al2, the value the validate button writes to light cell 4.
	''' </summary>
	Private Sub txtSaisie_Vitrage10_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage10.Leave

		txtSaisie_Vitrage11.Text = getNum(100 - val(getNum(txtSaisie_Vitrage07.Text)) - val(getNum(txtSaisie_Vitrage10.Text)))

		If val(getNum(txtSaisie_Vitrage11.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtSaisie_Vitrage10.Focus()
			Exit Sub
		End If
	End Sub
End Class
