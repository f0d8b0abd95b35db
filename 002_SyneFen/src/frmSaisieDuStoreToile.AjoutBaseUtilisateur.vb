' Saves a fabric blind entered on this form into a user file named after cboFilename, under
' PATHTEMP's "Base Utilisateur\Stores\Toile" folder, with one tab-separated line per blind. The
' save button first checks the fields through checkInputData. If Check_Store_Exist reports the
' file, it offers to run the handler of cmdSaisieDuStore02 instead. Otherwise it appends a record,
' and under certain main-form options it first stores the spectral grid in the "spectral_store"
' table so the record can carry the same id. Update_Spectral_Glass_User_Text rewrites a matching
' record in place.
Imports System.IO.File
Partial Friend Class frmSaisieDuStoreToile
    Inherits System.Windows.Forms.Form

    Private Sub cmdSaisieDuStore00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore00.Click
        Dim idStore As Integer
        Dim tempSaveStore As String
        Dim ret As Integer

        ' A trimmed value of exactly "0" in Text1_01 is rejected before any other field is
        ' checked, so nothing is written.
        If Trim(Text1_01.Text) = "0" Then
            MsgBox(TradText454)
            Exit Sub
        End If

        Try
            If checkInputData() = 1 Then

                ' The same path is built in all three save routines, so a change to the folder or
                ' extension must be made in each of them.
                tempSaveStore = PATHTEMP & "\" & "Base Utilisateur\Stores\Toile\" & cboFilename.Text & ".vdd"

                If Check_Store_Exist(tempSaveStore) Then
                    ret = MessageBox.Show(TradText469, textVersion, MessageBoxButtons.YesNo)
                    ' Si la réponse est OUI
                    If ret = DialogResult.Yes Then
                        ' The update button's click handler is called directly with this click's
                        ' sender and arguments, so the overwrite goes through the same code as a
                        ' click on that button.
                        cmdSaisieDuStore02.Focus()
                        Me.cmdSaisieDuStore02_Click(eventSender, eventArgs)
                    End If
                Else

                    ' All five main-form conditions must hold for the SQL insert: the first entry
                    ' of cboStore02, both option boxes ticked, and the spectral box ticked and
                    ' enabled.
                    If My.Forms.FrmPrincipale.cboStore02.SelectedIndex = 0 And My.Forms.FrmPrincipale.chkTypesDeCalculs13.Checked = True And My.Forms.FrmPrincipale.chkStore00.Checked = True And My.Forms.FrmPrincipale.chkSpectralStore.Checked = True And My.Forms.FrmPrincipale.chkSpectralStore.Enabled = True Then

                        ' User spectral ids start at 1000000. If getMaxID returns 250, the id
                        ' becomes 1000000; if it returns 1000004, the id becomes 1000005.
                        idStore = getMaxID("spectral_store")

                        If idStore < 1000000 Then
                            idStore = 1000000
                        Else
                            idStore = idStore + 1
                        End If

                        ' The SQL row is written before the text line so that the line can record
                        ' the same id.
                        Insert_Spectral_Glass_User_Sql("spectral_store", idStore, dgvDesDataSpectral, rbnMicromet)

                        Insert_Spectral_Glass_User_Text(idStore)
                    Else
                        ' With no SQL insert the id is 0. If chkSpectralStore is still ticked, the
                        ' line carries flag "1" with id 0.
                        Insert_Spectral_Glass_User_Text(0)
                    End If

                    MsgBox(TradText275)

                End If

            ElseIf checkInputData() = 2 Then
                MsgBox(TradText428)
            Else
                MsgBox(TradText440)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Appends one record of 20 tab-separated fields: three trimmed names, twelve field texts, the
    ''' certification index, SV_hexColor, a spectral flag and an id. The flag is "1" with ID when
    ''' chkSpectralStore is ticked, and "0" with "0" otherwise.
    ''' </summary>
    Private Sub Insert_Spectral_Glass_User_Text(ByVal ID As Integer)

        Dim tempSaveStore As String
        Dim NumFile As Short
        Dim fileExists As IO.FileInfo

        tempSaveStore = PATHTEMP & "\" & "Base Utilisateur\Stores\Toile\" & cboFilename.Text & ".vdd"

        ' FreeFile gives an unused file number for the legacy FileOpen, Print and FileClose calls.
        NumFile = FreeFile()

        fileExists = New IO.FileInfo(tempSaveStore)


        If fileExists.Exists Then

            FileOpen(NumFile, tempSaveStore, OpenMode.Append, OpenAccess.ReadWrite)

            If My.Forms.FrmPrincipale.chkSpectralStore.Checked Then
                Print(NumFile, Trim(cboFabricant.Text) & vbTab & Trim(cboGamme.Text) & vbTab & Trim(cboDesignation.Text) & vbTab & CboStore05.Text & vbTab & txtStore03.Text & vbTab & txtStore04.Text & vbTab & txtStore06.Text & vbTab & txtStore07.Text & vbTab & txtStore09.Text & vbTab & txtStore10.Text & vbTab & txtStore11.Text & vbTab & txtStore13.Text & vbTab & Text1_01.Text & vbTab & Text1_02.Text & vbTab & txtStore02.Text & vbTab & Text1_03.Text & vbTab & ComboCertif.SelectedIndex & vbTab & SV_hexColor & vbTab & "1" & vbTab & CStr(ID) & vbCrLf)
            Else
                Print(NumFile, Trim(cboFabricant.Text) & vbTab & Trim(cboGamme.Text) & vbTab & Trim(cboDesignation.Text) & vbTab & CboStore05.Text & vbTab & txtStore03.Text & vbTab & txtStore04.Text & vbTab & txtStore06.Text & vbTab & txtStore07.Text & vbTab & txtStore09.Text & vbTab & txtStore10.Text & vbTab & txtStore11.Text & vbTab & txtStore13.Text & vbTab & Text1_01.Text & vbTab & Text1_02.Text & vbTab & txtStore02.Text & vbTab & Text1_03.Text & vbTab & ComboCertif.SelectedIndex & vbTab & SV_hexColor & vbTab & "0" & vbTab & "0" & vbCrLf)
            End If

        Else

            ' The missing file is created empty and its stream closed at once, so the legacy
            ' FileOpen below can take it by number without a conflicting handle.
            Create(tempSaveStore).Close()

            NumFile = FreeFile()

            FileOpen(NumFile, tempSaveStore, OpenMode.Append, OpenAccess.ReadWrite)

            If My.Forms.FrmPrincipale.chkSpectralStore.Checked Then

                Print(NumFile, Trim(cboFabricant.Text) & vbTab & Trim(cboGamme.Text) & vbTab & Trim(cboDesignation.Text) & vbTab & CboStore05.Text & vbTab & txtStore03.Text & vbTab & txtStore04.Text & vbTab & txtStore06.Text & vbTab & txtStore07.Text & vbTab & txtStore09.Text & vbTab & txtStore10.Text & vbTab & txtStore11.Text & vbTab & txtStore13.Text & vbTab & Text1_01.Text & vbTab & Text1_02.Text & vbTab & txtStore02.Text & vbTab & Text1_03.Text & vbTab & ComboCertif.SelectedIndex & vbTab & SV_hexColor & vbTab & "1" & vbTab & CStr(ID) & vbCrLf)

            Else

                Print(NumFile, Trim(cboFabricant.Text) & vbTab & Trim(cboGamme.Text) & vbTab & Trim(cboDesignation.Text) & vbTab & CboStore05.Text & vbTab & txtStore03.Text & vbTab & txtStore04.Text & vbTab & txtStore06.Text & vbTab & txtStore07.Text & vbTab & txtStore09.Text & vbTab & txtStore10.Text & vbTab & txtStore11.Text & vbTab & txtStore13.Text & vbTab & Text1_01.Text & vbTab & Text1_02.Text & vbTab & txtStore02.Text & vbTab & Text1_03.Text & vbTab & ComboCertif.SelectedIndex & vbTab & SV_hexColor & vbTab & "0" & vbTab & "0" & vbCrLf)

            End If

        End If

        ' One close serves both branches, because NumFile holds whichever number was opened.
        FileClose(NumFile)

    End Sub

    ''' <summary>
    ''' Replaces the first line whose first three fields, trimmed, equal the manufacturer, range and
    ''' designation. If no line matches, the file is left unchanged. The last two fields come from
    ''' spec_Store and id_Glass_Store. A read or write error is passed on to the caller.
    ''' </summary>
    Private Sub Update_Spectral_Glass_User_Text(ByVal ID As Integer)

        Dim Id_Lum As Integer
        Dim tempSaveStore As String

        tempSaveStore = PATHTEMP & "\" & "Base Utilisateur\Stores\Toile\" & cboFilename.Text & ".vdd"

        Dim Fabri As String = cboFabricant.Text
        Dim Gamm As String = cboGamme.Text
        Dim Design As String = cboDesignation.Text

        Try
            '////////////////////////////////// utiliser SPLIT pour rechercher
            ' Lit toutes les lignes de votre fichier
            Dim vAL As New List(Of String)(IO.File.ReadAllLines(tempSaveStore, System.Text.Encoding.Default))

            ' Bouclez pour chaque ligne
            For Id_Lum = 0 To vAL.Count - 1
                Dim tt(22) As Object
                tt = Split(vAL(Id_Lum), vbTab)
                ' The split is resized to 20 elements, the width of a record, so the first three
                ' fields can be compared even on lines with extra fields.
                ReDim Preserve tt(19)

                If Fabri.Trim = tt(0).Trim And Gamm.Trim = tt(1).Trim And Design.Trim = tt(2).Trim Then

                    vAL(Id_Lum) = Trim(cboFabricant.Text) & vbTab & Trim(cboGamme.Text) & vbTab & Trim(cboDesignation.Text) & vbTab & CboStore05.Text & vbTab & txtStore03.Text & vbTab & txtStore04.Text & vbTab & txtStore06.Text & vbTab & txtStore07.Text & vbTab & txtStore09.Text & vbTab & txtStore10.Text & vbTab & txtStore11.Text & vbTab & txtStore13.Text & vbTab & Text1_01.Text & vbTab & Text1_02.Text & vbTab & txtStore02.Text & vbTab & Text1_03.Text & vbTab & ComboCertif.SelectedIndex & vbTab & SV_hexColor & vbTab & spec_Store & vbTab & id_Glass_Store

                    ' The whole list is written back with the same Encoding.Default used to read
                    ' it, so the lines that were not touched keep their characters.
                    IO.File.WriteAllLines(tempSaveStore, vAL.ToArray, System.Text.Encoding.Default)
                    Exit Sub

                End If

            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Returns 2 when any required text is empty. It returns 3 when the spectral box is enabled and
    ''' ticked but the grid has 10 rows or fewer, and 1 otherwise. For example, 10 rows gives 3 and
    ''' 11 gives 1.
    ''' </summary>
    Private Function checkInputData() As Integer

        If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" Then GoTo jdgPasOK
        If CboStore05.Text = "" Then GoTo jdgPasOK
        If Text1_01.Text = "" Then GoTo jdgPasOK
        If Text1_02.Text = "" Then GoTo jdgPasOK
        If txtStore02.Text = "" Then GoTo jdgPasOK
        If Text1_03.Text = "" Then GoTo jdgPasOK
        ' Only ComboCertif's text is checked here, while the saved record stores its
        ' SelectedIndex.
        If ComboCertif.Text = "" Then GoTo jdgPasOK
        If txtStore03.Text = "" Then GoTo jdgPasOK
        If txtStore04.Text = "" Then GoTo jdgPasOK
        If txtStore06.Text = "" Then GoTo jdgPasOK
        If txtStore07.Text = "" Then GoTo jdgPasOK
        If txtStore09.Text = "" Then GoTo jdgPasOK
        If txtStore10.Text = "" Then GoTo jdgPasOK
        If txtStore11.Text = "" Then GoTo jdgPasOK
        If txtStore13.Text = "" Then GoTo jdgPasOK

        If My.Forms.FrmPrincipale.chkSpectralStore.Enabled = True And My.Forms.FrmPrincipale.chkSpectralStore.Checked = True Then

            ' RowCount can include the grid's new-row placeholder, so more than 10 is counted as
            ' the grid shows it.
            If dgvDesDataSpectral.RowCount > 10 Then
                checkInputData = 1
            Else
                checkInputData = 3
            End If

        Else

            checkInputData = 1

        End If

        ' Exit Function stops the success path from falling into the failure label below.
        Exit Function

jdgPasOK:

        ' Every empty-field check jumps here, so any missing value yields the same code 2
        ' whichever field it is.
        checkInputData = 2

    End Function


End Class
