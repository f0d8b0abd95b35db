' Updates an existing store record in a tab-separated .vdd file and range-checks two percentage
' boxes. The save handler copies the form into the shared SV_ variables, rejects the save if a
' required field is empty, then calls Check_Venetian_Exist to look for a line whose manufacturer,
' range and designation match the combos. If no such line is found, it offers to pass control to
' cmdSaisieDuStore00_Click; if one is found, it rewrites that line in place. Load_Default blanks
' the numeric boxes and the tint combo.
Partial Class frmSaisieDuStore
    Inherits System.Windows.Forms.Form

    Private Sub cmdSaisieDuStore04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaisieDuStore04.Click

        Dim fileName As String
        Dim i, rep As Integer
        Dim store_fab, store_gamme, store_designation As String
        Dim tmp As System.Collections.Generic.List(Of String)
        Dim items() As Object

        Try
            SV_fab = Me.cboFabricant.Text
            SV_gamme = Me.cboGamme.Text
            SV_designation = Me.cboDesignation.Text
            ' The SV_ variables are filled before the empty-field check, so they hold the form's
            ' values even when the save is then refused.
            SV_Ouv = Val(getNum(Me.txtStore02.Text))
            SV_Teinte = Me.CboStore05.Text
            SV_Poids = "0"
            SV_Epaisseur = "0"
            SV_RAF = "0"
            SV_Certif = "0"
            SV_TrE = Val(getNum(Me.txtStore03.Text))
            SV_ReE_1 = Val(getNum(Me.txtStore04.Text))
            SV_AbE_1 = Val(getNum(Me.txtStore05.Text))
            SV_EmnE_1 = Val(getNum(Me.txtStore06.Text))
            SV_ReE_2 = Val(getNum(Me.txtStore07.Text))
            SV_AbE_2 = Val(getNum(Me.txtStore08.Text))
            SV_EmnE_2 = Val(getNum(Me.txtStore09.Text))
            SV_TrL = Val(getNum(Me.txtStore10.Text))
            SV_ReL_1 = Val(getNum(Me.txtStore11.Text))
            SV_AbL_1 = Val(getNum(Me.txtStore12.Text))
            SV_ReL_2 = Val(getNum(Me.txtStore13.Text))
            SV_AbL_2 = Val(getNum(Me.txtStore14.Text))

            ' Only txtStore02 to txtStore08 and the four combos are required here; txtStore09 to
            ' txtStore14 may be left blank.
            If (Me.cboFabricant.Text = "" Or Me.cboGamme.Text = "" Or Me.cboDesignation.Text = "" Or Me.CboStore05.Text = "" Or Me.txtStore02.Text = "" Or Me.txtStore03.Text = "" Or Me.txtStore04.Text = "" Or Me.txtStore05.Text = "" Or Me.txtStore06.Text = "" Or Me.txtStore07.Text = "" Or Me.txtStore08.Text = "") Then
                MsgBox(TradText274)
                Exit Sub
            End If

            ' The .vdd extension is appended here, so cboFilename holds the bare name.
            fileName = PATHTEMP + "\Base Utilisateur\Stores\Venitien\" & Me.cboFilename.Text & ".vdd"

            'check if file exists
            'if it exists then check if the store exists in the file with
            'the same key

            If Not (Check_Venetian_Exist(fileName)) Then
                ' Check_Venetian_Exist also returns False when the file is missing or unreadable,
                ' so each of those cases reaches this prompt too.
                rep = MessageBox.Show(TradText468, textVersion, MessageBoxButtons.YesNo)
                If rep = vbYes Then

                    Me.cmdSaisieDuStore00.Focus()
                    Call cmdSaisieDuStore00_Click(sender, e)
                Else
                    Exit Sub
                End If

            Else
                store_fab = Me.cboFabricant.Text
                store_gamme = Me.cboGamme.Text
                store_designation = Me.cboDesignation.Text
                'Establishing the info in memory
                Try
                    ' The file is read and written with the same Encoding.Default, so the lines
                    ' that are not changed are written back in the code page they were read in.
                    tmp = New List(Of String)(System.IO.File.ReadAllLines(fileName, System.Text.Encoding.Default))
                    For i = 0 To tmp.Count - 1
                        ReDim items(22)
                        items = Split(tmp(i), vbTab)
                        ' Split yields one element per tab-separated field, and this pads or cuts
                        ' the array to 20. On a line with fewer than three fields, items(1) or
                        ' items(2) is Nothing, so Trim throws and the message is shown by the
                        ' inner Catch.
                        ReDim Preserve items(19)
                        If store_fab.Trim = items(0).Trim And store_gamme.Trim = items(1).Trim And store_designation.Trim = items(2).Trim Then
                            ' The 20 fields are written in file order, not text-box order. The
                            ' four SV_Ab values are not written, SV_hexColor is taken as it
                            ' already stands, and the last two fields are always "0".
                            tmp(i) = SV_fab & vbTab & SV_gamme & vbTab & SV_designation & vbTab & SV_Teinte & vbTab & CStr(SV_TrE) & vbTab & CStr(SV_ReE_1) & vbTab & CStr(SV_EmnE_1) & vbTab & CStr(SV_ReE_2) & vbTab & CStr(SV_EmnE_2) & vbTab & CStr(SV_TrL) & vbTab & CStr(SV_ReL_1) & vbTab & CStr(SV_ReL_2) & vbTab & CStr(SV_Epaisseur) & vbTab & CStr(SV_Poids) & vbTab & CStr(SV_Ouv) & vbTab & SV_RAF & vbTab & SV_Certif & vbTab & SV_hexColor & vbTab & "0" & vbTab & "0"
                            ' Only the first matching line is replaced before the exit; any later
                            ' line with the same key stays as it was.
                            System.IO.File.WriteAllLines(fileName, tmp.ToArray(), System.Text.Encoding.Default)
                            MsgBox(TradText275, MsgBoxStyle.OkOnly, textVersion)
                            Exit Sub
                        End If
                    Next
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, textVersion)
                End Try
            End If
        Catch ex As Exception
            ' Errors outside the file update, such as those from reading the form, end up here
            ' with the generic message instead of the exception text.
            MsgBox(TradText274)
            Exit Sub
        End Try
    End Sub

    Private Sub Load_Default()

        Me.txtStore02.Text = ""
        Me.txtStore03.Text = ""
        Me.txtStore04.Text = ""
        Me.txtStore05.Text = ""
        Me.txtStore06.Text = ""
        Me.txtStore07.Text = ""
        Me.txtStore08.Text = ""
        Me.txtStore09.Text = ""
        Me.txtStore10.Text = ""
        Me.txtStore11.Text = ""
        Me.txtStore12.Text = ""
        Me.txtStore13.Text = ""
        Me.txtStore14.Text = ""
        Me.CboStore05.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Returns True only when a line's first three trimmed fields equal the three combos; for a
    ''' missing file, the early Exit leaves the default False.
    ''' </summary>
    Private Function Check_Venetian_Exist(ByVal path As String) As Boolean
        'The aim of this function is only to check if
        ' the store exists in the file

        Dim FileNum As Short
        Dim i As Integer
        Dim ligne As String
        Dim items() As Object
        Dim fab, gamme, designation As String

        If Not System.IO.File.Exists(path) Then
            Exit Function
        End If

        fab = Me.cboFabricant.Text
        gamme = Me.cboGamme.Text
        designation = Me.cboDesignation.Text

        Check_Venetian_Exist = False

        'Establishing the info in memory

        Try
            ' The file number from FreeFile is closed on every exit path: on a match, at end of
            ' file and in the Catch.
            FileNum = FreeFile()
            FileOpen(FileNum, path, OpenMode.Input)
            While Not EOF(FileNum)
                ReDim items(22)
                ligne = LineInput(FileNum)
                items = Split(ligne, vbTab)
                ReDim Preserve items(19)
                If fab.Trim = items(0).Trim And gamme.Trim = items(1).Trim And designation.Trim = items(2).Trim Then
                    'Cet enregistrement existe dans le fichier
                    FileClose(FileNum)
                    Check_Venetian_Exist = True
                    Exit Function
                End If
            End While
            FileClose(FileNum)
        Catch ex As Exception
            FileClose(FileNum)
            Check_Venetian_Exist = False
        End Try

    End Function

    Private Sub txtStore06_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore06.Leave

        Dim num As Double
        num = Val(getNum(Me.txtStore06.Text))
        ' A value outside 0 to 100, e.g. "150", shows the warning and puts focus back; the text
        ' itself is left unchanged.
        If num < 0 Or num > 100 Then
            MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
            Me.txtStore06.Focus()
        End If

    End Sub

    ''' <summary>
    ''' The same 0 to 100 rule as txtStore06, applied to the box saved as SV_EmnE_2.
    ''' </summary>
    Private Sub txtStore09_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore09.Leave

        Dim num As Double
        num = Val(getNum(Me.txtStore09.Text))
        If num < 0 Or num > 100 Then
            MsgBox(TradText489, MsgBoxStyle.OkOnly, TradText030)
            Me.txtStore09.Focus()
        End If

    End Sub

End Class
