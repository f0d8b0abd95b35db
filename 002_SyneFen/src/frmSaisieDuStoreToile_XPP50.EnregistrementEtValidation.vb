' Saves a fabric blind's entered properties to a per-user, tab-separated .vdd file and passes them
' to the main calculation form. The insert routine appends a new 20-field record. The update
' routine rewrites the first record whose manufacturer, range and designation match. Both build
' the record from the same controls in the same order, so the fields line up. The OK handler
' checks the required fields, copies the values into shared ST_ variables, fills frmXPP50's text
' boxes and row 0 of its two grids, converts the hex colour, and closes this form together with
' frmChooseStore.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Drawing

Partial Public Class frmSaisieDuStoreToile_XPP50
    Inherits System.Windows.Forms.Form

    Private Sub Insert_Spectral_Glass_User_Text(ByVal ID As Integer)

        Dim Fichier_user As String

        ' The target file is named after the cboFilename entry, so the record goes into whichever
        ' user base is selected there.
        Fichier_user = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & cboFilename.Text & ".vdd"
        Dim NewUserFile As Short
        NewUserFile = FreeFile()
        Dim fichieruser As New System.IO.FileInfo(Fichier_user)
        If fichieruser.Exists Then
            FileOpen(NewUserFile, Fichier_user, OpenMode.Append, OpenAccess.ReadWrite)

            Print(NewUserFile, Trim(cboFabricant.Text) & vbTab & Trim(cboGamme.Text) _
                & vbTab & Trim(cboDesignation.Text) & vbTab & CboStore05.Text & vbTab _
                & txtStore03.Text & vbTab & txtStore04.Text & vbTab _
                & txtStore06.Text & vbTab & txtStore07.Text & vbTab & txtStore09.Text _
                & vbTab & txtStore10.Text & vbTab & txtStore11.Text & vbTab _
                & txtStore13.Text & vbTab & Text1_01.Text & vbTab _
                & Text1_02.Text & vbTab & txtStore02.Text & vbTab & Text1_03.Text _
                & vbTab & ComboCertif.SelectedIndex & vbTab & SV_hexColor & vbTab & "0" & vbTab & "0" & vbCrLf)


        Else
            ' A missing file is created and its stream closed at once, so File.Create no longer
            ' holds the file when FileOpen opens it below.
            File.Create(Fichier_user).Close()
            NewUserFile = FreeFile()
            FileOpen(NewUserFile, Fichier_user, OpenMode.Append, OpenAccess.ReadWrite)
            ' Print adds no line ending, so the trailing vbCrLf ends the record. The last two of
            ' the 20 fields are written as "0", and the update routine puts spec_Store and
            ' id_Glass_Store there. txtStore05, 08, 12 and 14 are not stored.
            Print(NewUserFile, Trim(cboFabricant.Text) & vbTab & Trim(cboGamme.Text) _
                & vbTab & Trim(cboDesignation.Text) & vbTab & CboStore05.Text & vbTab _
                & txtStore03.Text & vbTab & txtStore04.Text & vbTab _
                & txtStore06.Text & vbTab & txtStore07.Text & vbTab & txtStore09.Text _
                & vbTab & txtStore10.Text & vbTab & txtStore11.Text & vbTab _
                & txtStore13.Text & vbTab & Text1_01.Text & vbTab _
                & Text1_02.Text & vbTab & txtStore02.Text & vbTab & Text1_03.Text _
                & vbTab & ComboCertif.SelectedIndex & vbTab & SV_hexColor & vbTab & "0" & vbTab & "0" & vbCrLf)


        End If
        ' Closes the handle opened by whichever branch ran.
        FileClose(NewUserFile)


    End Sub

    Private Sub Update_Spectral_Glass_User_Text(ByVal ID As Integer)

        ' ligne modifiees pour chemin
        Dim Fichier_user As String = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & cboFilename.Text & ".vdd"
        ' The match keys come from the same combos that supply the new values, so a matched record
        ' keeps its first three fields and only the rest changes.
        Dim ST_fabVerif As String = cboFabricant.Text
        Dim ST_GammeVerif As String = cboGamme.Text
        Dim ST_designationVerif As String = cboDesignation.Text
        Try
            ' The file is read and written back with Encoding.Default.
            Dim lines = New List(Of String)(File.ReadAllLines(Fichier_user, System.Text.Encoding.Default))
            For i = 0 To lines.Count - 1
                Dim tab(22) As Object
                tab = Split(lines.Item(i), vbTab)
                ' The split array is resized to exactly 20 elements, the record width. Extra
                ' fields are dropped, and on a line with 18 fields, elements 18 and 19 become
                ' Nothing. Only elements 0 to 2 are compared.
                ReDim Preserve tab(19)
                If ST_fabVerif.Trim = tab(0).Trim And ST_GammeVerif.Trim = tab(1).Trim And ST_designationVerif.Trim = tab(2).Trim Then
                    lines.Item(i) = Trim(cboFabricant.Text) & vbTab & Trim(cboGamme.Text) _
                            & vbTab & Trim(cboDesignation.Text) & vbTab & CboStore05.Text & vbTab _
                            & txtStore03.Text & vbTab & txtStore04.Text & vbTab _
                            & txtStore06.Text & vbTab & txtStore07.Text & vbTab & txtStore09.Text _
                            & vbTab & txtStore10.Text & vbTab & txtStore11.Text & vbTab _
                            & txtStore13.Text & vbTab & Text1_01.Text & vbTab _
                            & Text1_02.Text & vbTab & txtStore02.Text & vbTab & Text1_03.Text _
                            & vbTab & ComboCertif.SelectedIndex & vbTab & SV_hexColor & vbTab & spec_Store & vbTab & id_Glass_Store

                    ' The whole file is rewritten at the first match and the loop stops, so later
                    ' duplicates stay as they were. If nothing matches, the file is not written.
                    File.WriteAllLines(Fichier_user, lines.ToArray, System.Text.Encoding.Default)
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' Read or write errors, such as a missing file, are shown in a message box instead of
            ' propagating.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "XP P50-777")
        End Try
    End Sub

    ''' <summary>
    ''' Returns 2 when any required control is empty and 1 otherwise. It checks the same set of
    ''' controls as the OK handler.
    ''' </summary>
    Private Function checkInputData() As Integer
        If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" _
          Or CboStore05.Text = "" Or Text1_01.Text = "" _
          Or Text1_02.Text = "" Or txtStore02.Text = "" Or Text1_03.Text = "" Or ComboCertif.Text = "" _
          Or txtStore03.Text = "" Or txtStore04.Text = "" Or txtStore06.Text = "" Or txtStore07.Text = "" _
          Or txtStore09.Text = "" Or txtStore10.Text = "" Or txtStore11.Text = "" _
          Or txtStore13.Text = "" Then
            Return 2
        Else
            Return 1
        End If
    End Function

    Private Sub cmdSaisieDuStore01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore01.Click
        If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" _
        Or CboStore05.Text = "" Or Text1_01.Text = "" _
        Or Text1_02.Text = "" Or txtStore02.Text = "" Or Text1_03.Text = "" Or ComboCertif.Text = "" _
        Or txtStore03.Text = "" Or txtStore04.Text = "" Or txtStore06.Text = "" Or txtStore07.Text = "" _
        Or txtStore09.Text = "" Or txtStore10.Text = "" Or txtStore11.Text = "" _
        Or txtStore13.Text = "" Then
            ' The handler stops here, with no shared value or frmXPP50 control changed.
            MsgBox(TradText428, , "XP P50-777")
            Exit Sub
        End If
        ST_fab = cboFabricant.Text
        ST_gamme = cboGamme.Text
        ST_designation = cboDesignation.Text
        ' Val reads the leading number with a period as the decimal separator and gives 0 when
        ' there is none, so the text returned by getNum must be in that form.
        ST_Ouv = Val(getNum(txtStore02.Text))
        ST_Teinte = CboStore05.Text
        ST_Poids = Val(getNum(Text1_02.Text))
        ST_Epaisseur = Val(getNum(Text1_01.Text))
        ST_RAF = Val(getNum(Text1_03.Text))
        ST_Certif = ComboCertif.SelectedIndex

        ' Carac Ener
        ST_TrE = Val(getNum(txtStore03.Text))
        ST_ReE_1 = Val(getNum(txtStore04.Text))
        ' txtStore05, 08, 12 and 14 are not required and not saved to the file, but they are still
        ' read here. Empty ones go through getNum and Val like the others.
        ST_AbE_1 = Val(getNum(txtStore05.Text))
        ST_EmnE_1 = Val(getNum(txtStore06.Text))
        ST_ReE_2 = Val(getNum(txtStore07.Text))
        ST_AbE_2 = Val(getNum(txtStore08.Text))
        ST_EmnE_2 = Val(getNum(txtStore09.Text))

        ' Carac lum
        ST_TrL = Val(getNum(txtStore10.Text))
        ST_ReL_1 = Val(getNum(txtStore11.Text))
        ST_AbL_1 = Val(getNum(txtStore12.Text))
        ST_ReL_2 = Val(getNum(txtStore13.Text))
        ST_AbL_2 = Val(getNum(txtStore14.Text))

        frmXPP50.cboStore03.Text = ST_fab
        frmXPP50.txtStore10.Text = ST_gamme
        frmXPP50.txtStore04.Text = ST_designation
        frmXPP50.txtStore05.Text = ST_Ouv
        ' The cell index is the only link between each value and its column in frmXPP50's energy
        ' grid. The order is TrE, ReE_1, AbE_1, EmnE_1, ReE_2, AbE_2, EmnE_2.
        frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = ST_TrE
        frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(1).Value = ST_ReE_1
        frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(2).Value = ST_AbE_1
        frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(3).Value = ST_EmnE_1
        frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(4).Value = ST_ReE_2
        frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(5).Value = ST_AbE_2
        frmXPP50.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = ST_EmnE_2

        frmXPP50.T_grdCarLum_Store.Rows(0).Cells(0).Value = ST_TrL
        frmXPP50.T_grdCarLum_Store.Rows(0).Cells(1).Value = ST_ReL_1
        frmXPP50.T_grdCarLum_Store.Rows(0).Cells(2).Value = ST_AbL_1
        frmXPP50.T_grdCarLum_Store.Rows(0).Cells(3).Value = ST_ReL_2
        frmXPP50.T_grdCarLum_Store.Rows(0).Cells(4).Value = ST_AbL_2

        ' The colour is converted before SV_hexColor is cleared, so the next entry on this form
        ' does not reuse the previous colour.
        Store_color = ColorTranslator.FromHtml(SV_hexColor)
        SV_hexColor = ""
        frmXPP50.Refresh()

        ' Closes this form and the chooser after the values have been handed over.
        Me.Close()
        frmChooseStore.Close()
    End Sub

    Private Sub cmdSaisieDuStore03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore03.Click
        ' Cancel closes the form without touching the shared values or frmXPP50.
        Me.Close()
    End Sub

End Class
