Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO.StringWriter
Imports System.Windows.Forms

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        NomVitrage = 0
        nFlag = 0
        nFlag1 = 0
        iDockSiteWidth = 0
        iTabControlWidth = 0
        iExploBarWidth = 0
        nFlagDarw_CompositionVitrage = False
        flagPercent = False
        matrix = New System.Drawing.Imaging.ColorMatrix(New Single()() { _
            New Single() {0.3F, 0.3F, 0.3F, 0, 0}, _
            New Single() {0.59F, 0.59F, 0.59F, 0, 0}, _
            New Single() {0.11F, 0.11F, 0.11F, 0, 0}, _
            New Single() {0, 0, 0, 1, 0}, _
            New Single() {0, 0, 0, 0, 1}})
        Count_Disposition = 0
        Count_cboFabricant00 = 0
        Count_cboFabricant01 = 0
        count_cboFabricant02 = 0
        count_cboFabricant03 = 0
        Count_resize = 0
        count_show_frmVitrate = 0
        count1 = 0
        count4 = 0
        count3 = 0
        count2 = 0
        count = 0
        count_click_result = 0
        count5 = 0
        count_run = 0
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents DotNetBarManager_Principale As DevComponents.DotNetBar.DotNetBarManager
    Friend WithEvents MenuBar As DevComponents.DotNetBar.DockSite
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents Tbar03 As DevComponents.DotNetBar.Bar
    Friend WithEvents Tbar04 As DevComponents.DotNetBar.Bar
    Friend WithEvents Tbar02 As DevComponents.DotNetBar.Bar
    Friend WithEvents Tbar05 As DevComponents.DotNetBar.Bar
    Friend WithEvents Tbar02_Nouveau As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar02_Ouvrir As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar02_Enregistrer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar02_ImporterBaseUtilisateur As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar02_ExporterBaseUtilisateur As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar04_AtelierVerre As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar04_EpaisseurDTU39 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar04_SolarFactorXP50 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_Langue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_OptionImpression As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_Coordonnees As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_EnregistrerLogo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_MiseaJour As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_GestiondesModules As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_LangueFrancais As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_LangueAnglais As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_LangueAllemand As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tbar05_LangueEspagnol As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnu As DevComponents.DotNetBar.Bar
    Public Event Tick As EventHandler
    Friend WithEvents mnuFichier As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuNouveau As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuOuvrir As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuEnregistrer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuEnregistrersous As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuEnregistrerFichierparDefaut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuInformations As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuImprimer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuEnvoyerver As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuImporterBaseUtilisateur As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuExporterBaseUtilisateur As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuFichier1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuFichier2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuFichier3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuFichier4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuQuitter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuOutils As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAtelierVerre As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuAssemblageVitrage As DevComponents.DotNetBar.ButtonItem
End Class
