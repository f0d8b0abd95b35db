Partial Friend Class frmSaisieDuStoreToile
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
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
	Public WithEvents fraSaisieDuStore01 As System.Windows.Forms.GroupBox
#End Region 
End Class
