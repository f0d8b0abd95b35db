Partial Friend Class frmCoupleVerreFilmRemplacerVerre
	Inherits System.Windows.Forms.Form
	
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm23 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm21 As System.Windows.Forms.Label
	Public WithEvents Shape1_18 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm01 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm00 As System.Windows.Forms.Label
	Public WithEvents Shape1_00 As System.Windows.Forms.Label
	Public WithEvents Shape1_01 As System.Windows.Forms.Label
	Public WithEvents Shape1_02 As System.Windows.Forms.Label
	Public WithEvents Shape1_3 As System.Windows.Forms.Label
	Public WithEvents Shape1_19 As System.Windows.Forms.Label
	Public WithEvents FraVerreFilme01 As System.Windows.Forms.GroupBox
	Public WithEvents Txt_Pressage_Feuill As System.Windows.Forms.TextBox
	Public WithEvents cboFabricant02 As System.Windows.Forms.ComboBox
	Public WithEvents cboFabricant03 As System.Windows.Forms.ComboBox
	Public WithEvents lblVerreFilm37 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm10 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm19 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm18 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm02 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm08 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm09 As System.Windows.Forms.Label
	Public WithEvents FraVerreFilme00 As System.Windows.Forms.GroupBox
End Class
