Partial Class frmSaisieDuVitrage
	Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
	Public WithEvents lblSaisieDuVitrage22 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage23 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage24 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents lblSaisieDuVitrage29 As System.Windows.Forms.Label
	Public WithEvents fraSaisieDuVitrage01 As System.Windows.Forms.GroupBox
#End Region 
End Class
