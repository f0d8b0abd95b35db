' Declares the main window's controls as fields: menu button items, eight dock sites with one
' DotNetBar manager, a tab control with its panel, and a group panel of labels, text boxes and
' combo boxes. Every field is WithEvents, so any method of the class can bind to that control's
' events with a Handles clause. Assigning a new control to one of these fields moves those
' bindings to the new instance. The code here holds no logic, and the window's look comes from the
' Office2007Form base class.
Imports System.IO.Path
Imports System.Windows.Forms

Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.IO.StringWriter


Imports Solmenix
Imports Solmenix.FormuleMathematique

Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml


Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "DECLARATION------------------------------------------------------------------------------------------------------------------------------------------------------------------------"

    ''' <summary>
    ''' Each ButtonItem here is a DotNetBar command item, and being Friend it is reachable from any
    ''' code in the same assembly but not from outside it.
    ''' </summary>
    Friend WithEvents mnuEpaisseurdtu3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuEpaisseurNeigeEtVent As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuFeuilletesEpais As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuEtagere As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAquarium As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuRisquedeCondensation As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuStore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuRaidisseurVerre As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAcoustique As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuOption As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuLangue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuLangueFrancais As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuLangueAnglais As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuLangueAllemand As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuLangueESpagnol As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuOptionsImpression As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuCoordonnees As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuEnregistrerLogo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuMiseaJour As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuGestiondesModules As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAffichage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAide As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAssistance As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAproposeVD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAproposeLicence As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuVue2D As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuVue3D As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The dock sites carry the numbers 01 to 08 in their names but are declared starting with 02,
    ''' so the declaration order is not the numeric order.
    ''' </summary>
    Friend WithEvents DockSite02_Proprietes As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite01_Proprietes As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite03_Proprietes As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite04_Proprietes As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite05_Proprietes As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite06_Proprietes As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite07_Proprietes As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite08_Proprietes As DevComponents.DotNetBar.DockSite
    ''' <summary>
    ''' There is one DotNetBarManager field, and in DotNetBar the manager coordinates the bars and
    ''' dock sites it is attached to.
    ''' </summary>
    Friend WithEvents DotNetBarManager_Proprietes As DevComponents.DotNetBar.DotNetBarManager
    Friend WithEvents DockContainerItem_Messages As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents mnuPlancherdeVerre As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAidedeVD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar03_Vue2D As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuVDOption As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuBackColor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents Bar_Tab As DevComponents.DotNetBar.Bar
    Friend WithEvents PanelDockContainer_Projet As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents Tap_barbackground As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents TabControl_header As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel_definitiondesvitrages As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents fraVitrage00 As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' Unlike the Friend fields, Public controls such as this label are visible outside the
    ''' assembly, so renaming or retyping them can break code that uses them from there.
    ''' </summary>
    Public WithEvents lblEpaisseurTotal As System.Windows.Forms.Label
    Public WithEvents lblVitrage05 As System.Windows.Forms.Label
    ''' <summary>
    ''' The lblVitrage labels mix two types: 00 through 04 are DevComponents LabelX, while 05 is a
    ''' plain Windows Forms Label, so code that handles them together may use only members both
    ''' types share.
    ''' </summary>
    Friend WithEvents lblVitrage01 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVitrage02 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The two-digit suffixes are not contiguous across control types: text boxes exist for 00 and
    ''' 03, cboFabricant combos for 00 and 02.
    ''' </summary>
    Public WithEvents txtComposition03 As System.Windows.Forms.TextBox
    Friend WithEvents lblVitrage03 As DevComponents.DotNetBar.LabelX
    Public WithEvents cboFabricant02 As System.Windows.Forms.ComboBox
    Friend WithEvents lblVitrage04 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtComposition00 As System.Windows.Forms.TextBox
    Friend WithEvents lblVitrage00 As DevComponents.DotNetBar.LabelX
    Public WithEvents cboFabricant00 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Only one cboEpaisseurDeLame combo is declared here, with suffix 00.
    ''' </summary>
    Public WithEvents cboEpaisseurDeLame00 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The last field is a plain Windows Forms Label, like lblVitrage05 and lblEpaisseurTotal,
    ''' rather than a LabelX.
    ''' </summary>
    Public WithEvents lblVerre03 As System.Windows.Forms.Label

#End Region

End Class
