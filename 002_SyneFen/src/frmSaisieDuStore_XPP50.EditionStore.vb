' Edits a stored Venetian blind record in a per-user tab-separated file. The edit button reads the
' form into the shared SV_ variables, checks the required fields, then asks Check_Venetian_Exist
' whether a line keyed by manufacturer, range and designation is in the file named by cboFilename.
' If one is, that line is rebuilt from the SV_ values and the file is rewritten; if not, the user
' may switch to the cmdSaisieDuStore00 action. Load_Default blanks the inputs, and two Leave
' handlers keep the txtStore06 and txtStore09 values within 0 to 100.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmSaisieDuStore_XPP50
    Inherits System.Windows.Forms.Form

#Region "frmSaisieDuStore_00"
    Private Sub cmdSaisieDuStore04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaisieDuStore04.Click
        Try
            ' Récup des Paramètres
            SV_fab = cboFabricant.Text
            SV_gamme = cboGamme.Text
            SV_designation = cboDesignation.Text
            SV_Ouv = Val(getNum(txtStore02.Text))
            SV_Teinte = CboStore05.Text
            ' Weight, thickness, RAF and certification are not entered on this form, so they are
            ' always saved as zero.
            SV_Poids = 0
            SV_Epaisseur = 0
            SV_RAF = "0"
            SV_Certif = "0"
            SV_TrE = Val(getNum(txtStore03.Text))
            SV_ReE_1 = Val(getNum(txtStore04.Text))
            SV_AbE_1 = Val(getNum(txtStore05.Text))
            SV_EmnE_1 = Val(getNum(txtStore06.Text))
            SV_ReE_2 = Val(getNum(txtStore07.Text))
            SV_AbE_2 = Val(getNum(txtStore08.Text))
            SV_EmnE_2 = Val(getNum(txtStore09.Text))
            SV_TrL = Val(getNum(txtStore10.Text))
            SV_ReL_1 = Val(getNum(txtStore11.Text))
            SV_AbL_1 = Val(getNum(txtStore12.Text))
            SV_ReL_2 = Val(getNum(txtStore13.Text))
            SV_AbL_2 = Val(getNum(txtStore14.Text))
            ' Controle des saisies
            If cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" Or CboStore05.Text = "" Or txtStore02.Text = "" Or txtStore03.Text = "" Or txtStore04.Text = "" Or txtStore05.Text = "" Or txtStore06.Text = "" Or txtStore07.Text = "" Or txtStore08.Text = "" Then
                MsgBox(TradText274, , "XP P50-777")
                Exit Sub
            End If

            Dim result As Integer
            Dim path As String
            ' The file name comes from cboFilename, while the record key comes from the
            ' manufacturer, range and designation combos.
            path = PATHTEMP & "\" & "Base Utilisateur\Stores\Venitien\" & cboFilename.Text & ".vdd"

            If Check_Venetian_Exist(path) = False Then
                ' You open the YES/NO message box
                result = MessageBox.Show(TradText468, "XP P50-777", MessageBoxButtons.YesNo)
                If result = DialogResult.Yes Then
                    ' Code for yes.
                    cmdSaisieDuStore00.Focus()
                    ' Answering Yes hands control to the cmdSaisieDuStore00 handler with the same
                    ' arguments and leaves this edit unsaved.
                    cmdSaisieDuStore00_Click(sender, e)
                    Exit Sub
                End If
            Else
                ' Get the old dtb
                Dim sFabr As String = cboFabricant.Text
                Dim sGamm As String = cboGamme.Text
                Dim sDesign As String = cboDesignation.Text

                Try
                    ' The whole file is loaded with the system default encoding so one line can be
                    ' swapped and the file written back in the same encoding.
                    Dim ff As New List(Of String)(System.IO.File.ReadAllLines(path, System.Text.Encoding.Default))

                    For i As Integer = 0 To ff.Count - 1
                        Dim w(22)
                        w = Split(ff(i), vbTab)
                        ' Padding to 20 slots (0 to 19) means a short line still has the elements
                        ' that the key test indexes.
                        ReDim Preserve w(19)
                        If sFabr.Trim = w(0).Trim And sGamm.Trim = w(1).Trim And sDesign.Trim = w(2).Trim Then
                            ' The rebuilt line has 20 tab-separated fields ending in two literal
                            ' zeros. SV_hexColor is not set in this handler, so it is written as
                            ' it stands.
                            ff(i) = SV_fab & vbTab & SV_gamme & vbTab & SV_designation & vbTab & SV_Teinte & vbTab & SV_TrE & vbTab & SV_ReE_1 & vbTab & SV_EmnE_1 & vbTab & SV_ReE_2 & vbTab & SV_EmnE_2 & vbTab & SV_TrL & vbTab & SV_ReL_1 & vbTab & SV_ReL_2 & vbTab & SV_Epaisseur & vbTab & SV_Poids & vbTab & SV_Ouv & vbTab & SV_RAF & vbTab & SV_Certif & vbTab & SV_hexColor & vbTab & "0" & vbTab & "0"
                            ' Only the first matching line is replaced, and the write happens
                            ' inside the loop. If no line matches here, nothing is written and no
                            ' message appears.
                            System.IO.File.WriteAllLines(path, ff.ToArray, System.Text.Encoding.Default)
                            MsgBox(TradText275, , "XP P50-777")
                            Exit Sub
                        End If
                    Next
                Catch ex As Exception
                    MsgBox(ex.Message, , "XP P50-777")
                End Try
            End If

        Catch e1 As Exception
            MsgBox(TradText274, , "XP P50-777")
            Exit Sub
        End Try
    End Sub

    Private Sub Load_Default()
        txtStore02.Text = ""
        txtStore03.Text = ""
        txtStore04.Text = ""
        txtStore05.Text = ""
        txtStore06.Text = ""
        txtStore07.Text = ""
        txtStore08.Text = ""
        txtStore09.Text = ""
        txtStore10.Text = ""
        txtStore11.Text = ""
        txtStore12.Text = ""
        txtStore13.Text = ""
        txtStore14.Text = ""
        CboStore05.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Returns True only when the file exists and a line's first three fields, trimmed, equal the
    ''' three combo texts. A missing file, no match or a read error gives False.
    ''' </summary>
    Private Function Check_Venetian_Exist(ByVal path As String) As Boolean
        If System.IO.File.Exists(path) Then
            Dim sFab As String = cboFabricant.Text
            Dim sGam As String = cboGamme.Text
            Dim sDesi As String = cboDesignation.Text
            Dim ff2 As Short
            Dim LineUser As String
            Try
                ' FreeFile supplies an unused file number. Every exit path closes it before
                ' returning.
                ff2 = FreeFile()
                FileOpen(ff2, path, OpenMode.Input)
                Do While Not EOF(ff2)
                    Dim w(22)
                    LineUser = LineInput(ff2) ' line = ligne #6
                    w = Split(LineUser, vbTab)
                    ReDim Preserve w(19)
                    If sFab.Trim = w(0).Trim And sGam.Trim = w(1).Trim And sDesi.Trim = w(2).Trim Then
                        FileClose(ff2)
                        Return True
                    End If
                Loop
                FileClose(ff2)
            Catch ex As System.Exception
                FileClose(ff2)
                Return False
            End Try

        End If
        Return False
    End Function
#End Region

#Region "View_Venetian_03"
    ''' <summary>
    ''' A value outside 0 to 100 shows a warning and puts the focus back, so the user is returned to
    ''' the box to correct it.
    ''' </summary>
    Private Sub txtStore06_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore06.Leave
        Dim lc_val As Double
        lc_val = Val(getNum(txtStore06.Text))
        If (lc_val < 0) Or (lc_val > 100) Then
            MsgBox(TradText489, , TradText030)
            txtStore06.Focus()
        End If
    End Sub
    Private Sub txtStore09_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore09.Leave
        Dim lc_val As Double
        lc_val = Val(getNum(txtStore09.Text))
        If (lc_val < 0) Or (lc_val > 100) Then
            MsgBox(TradText489, , TradText030)
            txtStore09.Focus()
        End If
    End Sub

#End Region


End Class
