' Partial form class that declares the store-entry controls and loads cboFabricant from a
' tab-separated ".vdd" file when a name is picked in cboFilename. The handler builds the file path
' from PATHTEMP and the chosen name, then reads the file line by line. It adds each row's first
' field to cboFabricant when the row's nineteenth field is "1" or "0". It records the path in
' file_Name and uses NumFic_util as its file number.
Partial Friend Class frmSaisieDuStore
	Inherits System.Windows.Forms.Form
    Public WithEvents cboGamme As System.Windows.Forms.ComboBox
    Public WithEvents cboFabricant As System.Windows.Forms.ComboBox
    Public WithEvents txtStore02 As System.Windows.Forms.TextBox
    Public WithEvents LabelStoreNew00 As System.Windows.Forms.Label
    Public WithEvents lblStore04 As System.Windows.Forms.Label
    Public WithEvents fraSaisieDuStore01 As System.Windows.Forms.GroupBox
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

    Public WithEvents cboDesignation As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Its SelectedIndexChanged event is what drives the reload of cboFabricant below.
    ''' </summary>
    Public WithEvents cboFilename As System.Windows.Forms.ComboBox
    Public WithEvents lblFilename As System.Windows.Forms.Label
    Private Sub cboFilename_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilename.SelectedIndexChanged
        ' A fresh unused file number is taken on each selection, so the handler never reuses a
        ' stale handle.
        NumFic_util = FreeFile()
        ' Clearing first means cboFabricant only holds entries from the newly selected file.
        cboFabricant.Items.Clear()
        Dim Chaine_Casse As Object
        Dim Ligne As String
        ' For example, a cboFilename.Text of "A" gives PATHTEMP & "\Base
        ' Utilisateur\Stores\Venitien\A.vdd".
        Dim name As String = (PATHTEMP & "\Base Utilisateur\Stores\Venitien\" & cboFilename.Text & ".vdd")
        file_Name = name
        ' The file is opened for input with read access and shared mode, so other readers are not
        ' locked out.
        FileOpen(NumFic_util, name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Do While Not EOF(NumFic_util)
            Ligne = LineInput(NumFic_util)
            Chaine_Casse = Split(Ligne, vbTab)
            ' Resizing to indices 0 to 19 keeps index 18 valid on short lines. A line with 5
            ' fields gets Nothing in slots 5 to 19, CStr turns that into "", and the row is
            ' skipped.
            ReDim Preserve Chaine_Casse(19)
            Select Case CStr(Chaine_Casse(18))
                Case "1", "0"
                    ' The first field is added only when Trouver returns False for this combo and
                    ' value.
                    If Not Trouver(cboFabricant, Chaine_Casse(0)) Then cboFabricant.Items.Add(Chaine_Casse(0))
            End Select
        Loop
        ' Closing releases NumFic_util once the whole file has been read.
        FileClose(NumFic_util)
    End Sub
End Class
