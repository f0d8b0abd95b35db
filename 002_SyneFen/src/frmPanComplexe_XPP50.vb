' Declares the designer half of a Windows Forms dialog with five parallel rows of entry controls,
' suffixed 00 to 04, each holding a CboNatureObstacle combo box and txtCouche, txtEpaisseur,
' txtLambda and txtResistObstacle text boxes, plus txtEpTotale, txtRTotale, a NumericUpDown and
' two ButtonX buttons. Its constructor builds the controls through InitializeComponent while
' leaving the count held in nbCouches for O_tag as it was, and Dispose releases the components
' container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmPanComplexe_XPP50
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The five combo boxes share the 00 to 04 suffixes of the text box fields, so code that walks
    ''' the rows by index has to keep each suffix group together.
    ''' </summary>
    Public WithEvents CboNatureObstacle04 As System.Windows.Forms.ComboBox
    Public WithEvents CboNatureObstacle03 As System.Windows.Forms.ComboBox
    Public WithEvents CboNatureObstacle02 As System.Windows.Forms.ComboBox
    Public WithEvents CboNatureObstacle01 As System.Windows.Forms.ComboBox
    Public WithEvents CboNatureObstacle00 As System.Windows.Forms.ComboBox
    Public WithEvents txtEpTotale As System.Windows.Forms.TextBox
    Public WithEvents txtRTotale As System.Windows.Forms.TextBox
    Public WithEvents txtCouche00 As System.Windows.Forms.TextBox
    Public WithEvents txtCouche01 As System.Windows.Forms.TextBox
    Public WithEvents txtCouche02 As System.Windows.Forms.TextBox
    Public WithEvents txtCouche03 As System.Windows.Forms.TextBox
    Public WithEvents txtCouche04 As System.Windows.Forms.TextBox
    Public WithEvents txtEpaisseur00 As System.Windows.Forms.TextBox
    Public WithEvents txtEpaisseur01 As System.Windows.Forms.TextBox
    Public WithEvents txtEpaisseur02 As System.Windows.Forms.TextBox
    Public WithEvents txtEpaisseur03 As System.Windows.Forms.TextBox
    Public WithEvents txtEpaisseur04 As System.Windows.Forms.TextBox
    Public WithEvents txtLambda00 As System.Windows.Forms.TextBox
    Public WithEvents txtLambda01 As System.Windows.Forms.TextBox
    Public WithEvents txtLambda02 As System.Windows.Forms.TextBox
    Public WithEvents txtLambda03 As System.Windows.Forms.TextBox
    Public WithEvents txtLambda04 As System.Windows.Forms.TextBox
    Public WithEvents txtResistObstacle00 As System.Windows.Forms.TextBox
    Public WithEvents txtResistObstacle01 As System.Windows.Forms.TextBox
    Public WithEvents txtResistObstacle02 As System.Windows.Forms.TextBox
    Public WithEvents txtResistObstacle03 As System.Windows.Forms.TextBox
    Public WithEvents txtResistObstacle04 As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Line1 to Line4 and Shape1 are declared as Label controls, so only Label members apply to
    ''' them.
    ''' </summary>
    Public WithEvents Line4 As System.Windows.Forms.Label
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Shape1 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' UpDown1 and the two buttons are Friend rather than Public, so they can be reached only from
    ''' within this assembly.
    ''' </summary>
    Friend WithEvents UpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdAnnuler As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdOk As DevComponents.DotNetBar.ButtonX

    Private conduc() As String
    Private obst() As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base Form constructor runs before any control exists, so nothing here can touch the
        ' controls until InitializeComponent returns.
        MyBase.New()
        ' The designer's setting of UpDown1 runs UpDown1_ValueChanged, which would store 1 as the
        ' obstacle's layer count before Load reads the saved count back.
        Dim nbSauve As Short = nbCouches(O_tag)
        InitializeComponent()
        ' The value must be captured before InitializeComponent and restored after it. For
        ' example, a stored count of 3 stays 3 however the designer sets UpDown1.
        nbCouches(O_tag) = nbSauve
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' components stays Nothing when no designer component needed a container. When Disposing
        ' is False the call comes from finalization, so managed objects are left alone.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose is called in every case, so the form's own handle and child controls
        ' are released.
        MyBase.Dispose(Disposing)
    End Sub

End Class
