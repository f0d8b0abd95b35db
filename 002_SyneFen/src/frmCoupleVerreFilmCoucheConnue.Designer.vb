Partial Friend Class frmCoupleVerreFilmCoucheConnue
    Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
    Public WithEvents FraVerreFilme01 As System.Windows.Forms.GroupBox
    Public WithEvents TxtCouche As System.Windows.Forms.TextBox
    Public WithEvents cboFabricant02 As System.Windows.Forms.ComboBox
    Public WithEvents cboFabricant03 As System.Windows.Forms.ComboBox
    Public WithEvents lblVerreFilm13 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm06 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm05 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm04 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm02 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm11 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm08 As System.Windows.Forms.Label
    Public WithEvents lblVerreFilm09 As System.Windows.Forms.Label
    Public WithEvents FraVerreFilme00 As System.Windows.Forms.GroupBox
#End Region 
End Class
