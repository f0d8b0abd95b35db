' Fills the manufacturer list from a saved file that the user picks by name in the Stores\Venitien
' folder. When cboFilename changes, the handler opens the matching ".vdd" file and clears the
' three product combo boxes. It then reads the file line by line as tab-separated fields. Each row
' whose field 18 is "1" or "0" gives its field 0 to cboFabricant, and Trouver keeps out names
' already listed. cboGamme and cboDesignation are cleared here but not refilled.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmSaisieDuStore_XPP50
    Inherits System.Windows.Forms.Form

#Region "Code généré par le Concepteur Windows Form "

    Public WithEvents txtStore14 As System.Windows.Forms.TextBox
    Public WithEvents txtStore13 As System.Windows.Forms.TextBox
    Public WithEvents txtStore12 As System.Windows.Forms.TextBox
    Public WithEvents txtStore11 As System.Windows.Forms.TextBox
    Public WithEvents txtStore10 As System.Windows.Forms.TextBox
    Public WithEvents txtStore09 As System.Windows.Forms.TextBox
    Public WithEvents txtStore08 As System.Windows.Forms.TextBox
    Public WithEvents txtStore07 As System.Windows.Forms.TextBox
    Public WithEvents txtStore06 As System.Windows.Forms.TextBox
    Public WithEvents txtStore05 As System.Windows.Forms.TextBox
    Public WithEvents txtStore04 As System.Windows.Forms.TextBox
    Public WithEvents txtStore03 As System.Windows.Forms.TextBox
    Public WithEvents lblStore20 As System.Windows.Forms.Label
    Public WithEvents lblStore19 As System.Windows.Forms.Label
    Public WithEvents lblStore18 As System.Windows.Forms.Label
    Public WithEvents lblStore17 As System.Windows.Forms.Label
    Public WithEvents lblStore16 As System.Windows.Forms.Label
    Public WithEvents lblStore15 As System.Windows.Forms.Label
    Public WithEvents lblStore14 As System.Windows.Forms.Label
    Public WithEvents lblStore07 As System.Windows.Forms.Label
    Public WithEvents lblStore06 As System.Windows.Forms.Label
    Public WithEvents fraSaisieDuStore01 As System.Windows.Forms.GroupBox
    Public WithEvents lblStore08 As System.Windows.Forms.Label
    Public WithEvents lblStore09 As System.Windows.Forms.Label
    Public WithEvents lblStore10 As System.Windows.Forms.Label
    Public WithEvents lblStore11 As System.Windows.Forms.Label
    Public WithEvents lblStore12 As System.Windows.Forms.Label
    Public WithEvents lblStore13 As System.Windows.Forms.Label
    Public WithEvents lblStore27 As System.Windows.Forms.Label
    Public WithEvents lblStore28 As System.Windows.Forms.Label
    Public WithEvents lblStore29 As System.Windows.Forms.Label
    Public WithEvents lblStore30 As System.Windows.Forms.Label
    Public WithEvents lblStore31 As System.Windows.Forms.Label
    Public WithEvents lblStore22 As System.Windows.Forms.Label
    Public WithEvents lblStore23 As System.Windows.Forms.Label
    Public WithEvents lblStore24 As System.Windows.Forms.Label
    Public WithEvents lblStore25 As System.Windows.Forms.Label
    Public WithEvents lblStore26 As System.Windows.Forms.Label
    Public WithEvents lblStore21 As System.Windows.Forms.Label
    Public WithEvents CboStore05 As System.Windows.Forms.ComboBox
    Public WithEvents txtStore02 As System.Windows.Forms.TextBox
    Public WithEvents fraSaisieDuStore00 As System.Windows.Forms.GroupBox
    Public WithEvents LabelStoreNew00 As System.Windows.Forms.Label
    Public WithEvents lblStore04 As System.Windows.Forms.Label
    Public WithEvents cboFabricant As System.Windows.Forms.ComboBox
    Public WithEvents cboGamme As System.Windows.Forms.ComboBox
    Public WithEvents cboDesignation As System.Windows.Forms.ComboBox
    Public WithEvents lblStore02 As System.Windows.Forms.Label
    Public WithEvents lblStore01 As System.Windows.Forms.Label
    Public WithEvents lblStore00 As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cboFilename As System.Windows.Forms.ComboBox
    Public WithEvents lblFilename As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' Reports whether chaine already appears among cbo's items by comparing it with each item's
    ''' ToString text. An empty chaine returns True without a scan, so callers that add only on
    ''' False never insert a blank entry; for example, a row whose field 0 is "" is skipped.
    ''' </summary>
    Private Function Trouver(ByRef cbo As Windows.Forms.ComboBox, ByVal chaine As String) As Boolean

        If chaine = "" Then Return True

        ' Linear scan, so each row read costs time in proportion to the number of names already
        ' listed.
        For idx As Int16 = 0 To cbo.Items.Count - 1
            If cbo.Items(idx).ToString() = chaine Then
                Return True
            End If
        Next

        Return False

    End Function

    Private Sub cboFilename_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFilename.SelectedIndexChanged
        Dim ZoneText As String
        Dim Num As Object
        Dim Valeur As String
        ' FreeFile supplies an unused file number, so this channel cannot clash with other files
        ' open at the same time.
        NumFic_util = CShort(FreeFile())

        ' The path is built from the combo's current text plus the ".vdd" extension, so the
        ' selected name must match a file in that folder.
        file_Name = PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & cboFilename.Text & ".vdd"
        'UPGRADE_WARNING: Le couple Open...Access.[type] peut être modifié. Cliquez ici pour plus d'informations : 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814CC8EA-3389-4136-9EC8-A4D27FA8EDC5"'
        FileOpen(NumFic_util, file_Name, VB.OpenMode.Input, VB.OpenAccess.Read, VB.OpenShare.Shared)
        ' Clearing all three lists before reading means a new selection replaces the earlier
        ' manufacturer names rather than adding to them; the Gamme and Designation lists are left
        ' empty.
        cboFabricant.Items.Clear()
        cboGamme.Items.Clear()
        cboDesignation.Items.Clear()
        While Not EOF(NumFic_util)
            ZoneText = LineInput(NumFic_util)
            Num = VB.Split(ZoneText, vbTab)
            ' Pads or trims the split fields to exactly 20 entries so that Num(18) can be read
            ' even from a short line. For example, a line with 5 fields gets entries 5 to 19 left
            ' empty, Num(18) then matches neither "1" nor "0", and the row is ignored.
            ReDim Preserve Num(19)
            Valeur = Num(18)
            ' Only rows flagged "1" or "0" in field 18 are used; any other value skips the row.
            If Valeur = "1" Or Valeur = "0" Then
                ' The lists are cleared before reading, so only names from this file appear. Trouver
                ' keeps each name in the list only once.
                If Not Trouver(cboFabricant, Num(0)) Then
                    cboFabricant.Items.Add(Num(0))
                End If
            End If
        End While
        ' Releases the file number so that the next FreeFile call can hand it out again.
        FileClose(NumFic_util)

    End Sub
End Class
