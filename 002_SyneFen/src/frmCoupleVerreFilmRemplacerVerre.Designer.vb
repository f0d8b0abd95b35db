Partial Friend Class frmCoupleVerreFilmRemplacerVerre
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		flagDrawWithSql = True
		flagEnableButton = False
		'Cet appel est requis par le concepteur.
		InitializeComponent()
	End Sub
	'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents OptVerreFilm10 As System.Windows.Forms.RadioButton
	Public WithEvents OptVerreFilm11 As System.Windows.Forms.RadioButton
    Public WithEvents OptVerreFilm09 As System.Windows.Forms.RadioButton
    Public WithEvents OptVerreFilm08 As System.Windows.Forms.RadioButton
	Public WithEvents OptVerreFilm07 As System.Windows.Forms.RadioButton
	Public WithEvents OptVerreFilm06 As System.Windows.Forms.RadioButton
    Public WithEvents OptVerreFilm05 As System.Windows.Forms.RadioButton
	Public WithEvents OptVerreFilm04 As System.Windows.Forms.RadioButton
	Public WithEvents lblVerreFilm36 As System.Windows.Forms.Label
	Public WithEvents Line12 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm35 As System.Windows.Forms.Label
	Public WithEvents Shape1_36 As System.Windows.Forms.Label
	Public WithEvents Shape1_35 As System.Windows.Forms.Label
	Public WithEvents Shape1_34 As System.Windows.Forms.Label
	Public WithEvents Line11 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm33 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm16 As System.Windows.Forms.Label
	Public WithEvents Shape1_17 As System.Windows.Forms.Label
	Public WithEvents Shape1_15 As System.Windows.Forms.Label
	Public WithEvents Shape1_12 As System.Windows.Forms.Label
	Public WithEvents Shape1_30 As System.Windows.Forms.Label
	Public WithEvents Line10 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm34 As System.Windows.Forms.Label
	Public WithEvents Shape1_29 As System.Windows.Forms.Label
	Public WithEvents Line9 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm32 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm31 As System.Windows.Forms.Label
	Public WithEvents Shape1_28 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm30 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm29 As System.Windows.Forms.Label
	Public WithEvents Line8 As System.Windows.Forms.Label
	Public WithEvents Line7 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm28 As System.Windows.Forms.Label
	Public WithEvents Shape1_27 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm27 As System.Windows.Forms.Label
	Public WithEvents Shape1_26 As System.Windows.Forms.Label
	Public WithEvents Shape1_25 As System.Windows.Forms.Label
	Public WithEvents Shape1_24 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm26 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm25 As System.Windows.Forms.Label
	Public WithEvents Shape1_23 As System.Windows.Forms.Label
	Public WithEvents Shape1_22 As System.Windows.Forms.Label
	Public WithEvents Line6 As System.Windows.Forms.Label
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm24 As System.Windows.Forms.Label
	Public WithEvents Shape1_21 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm22 As System.Windows.Forms.Label
	Public WithEvents Shape1_20 As System.Windows.Forms.Label
    Public WithEvents Shape1_16 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Shape1_14 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm17 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Shape1_11 As System.Windows.Forms.Label
	Public WithEvents Shape1_05 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm15 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm14 As System.Windows.Forms.Label
	Public WithEvents Shape1_06 As System.Windows.Forms.Label
	Public WithEvents Shape1_04 As System.Windows.Forms.Label
	Public WithEvents Shape1_13 As System.Windows.Forms.Label
	Public WithEvents Shape1_31 As System.Windows.Forms.Label
	Public WithEvents Shape1_32 As System.Windows.Forms.Label
	Public WithEvents Shape1_33 As System.Windows.Forms.Label
	Public WithEvents Shape1_37 As System.Windows.Forms.Label
	Public WithEvents FraVerreFilme03 As System.Windows.Forms.GroupBox
	Public WithEvents lblVerreFilm43 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm42 As System.Windows.Forms.Label
	Public WithEvents FraVerreFilme05 As System.Windows.Forms.GroupBox
	Public WithEvents cboFabricant01 As System.Windows.Forms.ComboBox
	Public WithEvents cboFabricant00 As System.Windows.Forms.ComboBox
	Public WithEvents lblVerreFilm41 As System.Windows.Forms.Label
	Public WithEvents lblVerreFilm40 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm39 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm38 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm03 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm20 As System.Windows.Forms.Label
    Public WithEvents FraVerreFilme04 As System.Windows.Forms.GroupBox
    Public WithEvents CbExistCouche As System.Windows.Forms.ComboBox
    Public WithEvents OptVerreFilm03 As System.Windows.Forms.RadioButton
    Public WithEvents OptVerreFilm02 As System.Windows.Forms.RadioButton
    Public WithEvents lblVerreFilm07 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm06 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm05 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm04 As System.Windows.Forms.Label
    Public WithEvents Shape1_10 As System.Windows.Forms.Label
    Public WithEvents Shape1_09 As System.Windows.Forms.Label
    Public WithEvents Shape1_08 As System.Windows.Forms.Label
    Public WithEvents Shape1_07 As System.Windows.Forms.Label
    Public WithEvents FraVerreFilme02 As System.Windows.Forms.GroupBox
    Public WithEvents OptVerreFilm00 As System.Windows.Forms.RadioButton
    Public WithEvents OptVerreFilm01 As System.Windows.Forms.RadioButton
    Public WithEvents Line4 As System.Windows.Forms.Label
#End Region
End Class
