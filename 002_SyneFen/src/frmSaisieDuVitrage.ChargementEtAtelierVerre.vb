Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports Tao.OpenGl
Partial Friend Class frmSaisieDuVitrage
    Inherits System.Windows.Forms.Form
    Public WithEvents cboFabricant As System.Windows.Forms.ComboBox
    Public WithEvents lblFabricant As System.Windows.Forms.Label
    Public WithEvents cboDesignation As System.Windows.Forms.ComboBox
    Public WithEvents cboFilename As System.Windows.Forms.ComboBox
    Public WithEvents lblFilename As System.Windows.Forms.Label
    '--------------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------Declaration des variables--------------------------------------------------------------
    '--------------------------------------------------------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------
    Public WriteOnly Property Flag_Module_Call() As Boolean
        Set(ByVal value As Boolean)
            ' Only Load reads this flag, so it must be set before the form is first shown to
            ' affect the buttons.
            bool_FlagModuleCall = value
        End Set
    End Property
    Private Sub cboEpaisseur_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEpaisseur.SelectedIndexChanged

        ' Index 0 is the first item added in Load; -1 means no list item is selected.
        Select Case cboEpaisseur.SelectedIndex
            Case 0 'Feuilleté collé de 2 verres
                ' Tag is copied before Show so the dialog has it when it loads.
                frmDefinitionFeuillete.Tag = Tag

                ' Show is modeless, so this handler returns at once and reads nothing back from
                ' the dialog.
                frmDefinitionFeuillete.Show()
            ' With no item selected, the combo shows the total thickness from the laminated glass
            ' dialog.
            Case -1
                cboEpaisseur.Text = frmDefinitionFeuillete.txt_EPTotale_Verre.Text
            Case Else
                ' Any listed numeric thickness marks the composition as monolithic.
                txtComposition.Text = TradText081  'Monolithique

        End Select
    End Sub
    Private Sub Command1_Click()
        MsgBox(Fenetre_Ver_Film)
    End Sub
    Private Sub frmSaisieDuVitrage_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Nomfic As String
        Dim ligne As String
        Dim FolderDOS As String
        'défénition des epaisseur du verre
        cboEpaisseur.Items.Add(TradText251) 'Automatique
        cboEpaisseur.Items.Add("3")
        cboEpaisseur.Items.Add("4")
        cboEpaisseur.Items.Add("5")
        cboEpaisseur.Items.Add("6")
        cboEpaisseur.Items.Add("8")
        cboEpaisseur.Items.Add("10")
        cboEpaisseur.Items.Add("12")
        cboEpaisseur.Items.Add("15")
        cboEpaisseur.Items.Add("19")

        ' These defaults are set before the Try, so they stay in force if anything below throws.
        cmdSaisieDuVitrage04.Visible = True                                                         '4 = Annuler
        cmdSaisieDuVitrage05.Visible = False                                                        '5 = OK

        Try
            'mise a jour de la liste deroulante des designation des vitrages
            '--------------------------------------------------------------------------------------------------------------------------------
            '-------------------------------RECUPERATION DES DESIGNATION DES VITRAGES LOCALE ET EN MODE ENREGISTREMENTS----------------------
            '--------------------------------------------------------------------------------------------------------------------------------
            'récupération des designations des fichiers de verres
            Nomfic = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd", FileAttribute.Normal)           ' on opére un premier classement du contenu du répertoire
            ' Replace strips ".vdd" wherever it occurs in the name, not only at the end.
            Nomfic = Replace(Nomfic, ".vdd", "")                                                        ' on enléve l'extension
            ' The "new" entry is always at index 0, followed by the file names in the order Dir
            ' returns them.
            cboFilename.Items.Clear()                                                                   'on éfface le contenu du composant
            cboFilename.Items.Add(TradText511)                                                          'Nouveau verres
            ' Dir returns "" when no file matches, leaving only the "new" entry in the list.
            If Nomfic <> "" Then
                cboFilename.Items.Add(Nomfic)
            End If

            While Nomfic <> ""                                                                          'on continu ?récupérer  tout les fichier verres du répertoire
                ' Dir() without arguments continues the last pattern search and returns "" after
                ' the last match. Another Dir call with a pattern inside this loop would restart
                ' the search.
                Nomfic = Dir()
                Nomfic = Replace(Nomfic, ".vdd", "")

                If Nomfic <> "" Then
                    cboFilename.Items.Add(Nomfic)
                End If
            End While


            '------------------------------------------------------------------------------------------------------------------------------------
            '------------------------------------SELECTION DU FABRICANT------------------------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------------------------
            NumFic_util = FreeFile() 'Récupération du prochain numéro disponible

            ' ==================== OUVERTURE FICHIER VERRE UTILISATEUR ===============================================

            FolderDOS = PATHTEMP & "\Base Utilisateur\Vitrages\" & Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd") 'Récupération du 1er Fichier *.vdd

            ' If no .vdd file exists, the path names the folder itself, so no file is opened and
            ' the line count stays 0.
            l = 0
            If Not FolderDOS.EndsWith("\") Then
            FileOpen(NumFic_util, FolderDOS, OpenMode.Input, OpenAccess.Read) 'Ouverture du Fichier verre en lecture

            ' The lines are only counted, and their text is discarded.
            Do While Not EOF(NumFic_util) 'Comptage des lignes du fichier verre
                ligne = LineInput(NumFic_util)
                ' l is a Short, so a file of more than 32767 lines throws an overflow, which ends
                ' the load in the Catch.
                l = l + 1
            Loop
            FileClose(NumFic_util) 'Fermeture du Fichier
            End If
            If l > 0 Then
                ' ReDim Preserve may change only the last dimension, so the first must stay 19.
                ' With 7 lines the array becomes 20 by 8, because VB bounds are inclusive.
                ReDim Preserve TabVerre_FicUtil(19, l)
            Else
                ReDim Preserve TabVerre_FicUtil(19, 1)
            End If

            'pour renitialiser tous au debut de l'application
            cboFabricant.Items.Clear()

            ' In both modes button 06 stays hidden. When the flag is set, only OK (05) is offered;
            ' otherwise buttons 00 and 04 are shown.
            If bool_FlagModuleCall = True Then
                cmdSaisieDuVitrage00.Visible = False
                cmdSaisieDuVitrage06.Visible = False
                cmdSaisieDuVitrage04.Visible = False
                cmdSaisieDuVitrage05.Visible = True
            Else
                cmdSaisieDuVitrage00.Visible = True
                cmdSaisieDuVitrage06.Visible = False
                cmdSaisieDuVitrage04.Visible = True
                cmdSaisieDuVitrage05.Visible = False
            End If

            ' Translation runs last, so it applies only when every earlier step succeeded.
            Call LoadTanslation(CType(Me, System.Windows.Forms.Form), culture)

        Catch ex As Exception

        End Try

    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------------
    '---------------------------------Boutton suivant de l'étape 1, retour sur la page FrmPrincipale-----------------------------------------
    '--------------------------------------------------------------------------------------------------------------------------------------
    Private Sub cmdSaisieDuVitrage00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuVitrage00.Click


        Dim ListLocal() As Short

        IndexFabriquant = FrmPrincipale.IndexFabricant 'récupération de l'index du fabricant courant

        ReDim ListLocal(5)

        'Rétablir le tableau des dimensions
        Call setTabAtelierverre()

        Test_saisie_du_vitrage = True
    End Sub

    ''' <summary>
    ''' Hides every other step tab of the main window and leaves only the header and the glass
    ''' workshop tab visible.
    ''' </summary>
    Private Sub setTabAtelierverre()

        With FrmPrincipale

            .Tap_CaracteristiquesduStore.Visible = False
            .Tap_imformation.Visible = False
            .Tab_Caracteristiquesrelativesalabaie.Visible = False
            .Tab_Dimensiondelafacedecollage.Visible = False
            .Tap_Definitiondesvitrages.Visible = False
            .fraVitrage00.Visible = False
            .Tap_dimensions.Visible = False
            .Tap_DispositionduStore.Visible = False
            .ExplorerBar_Regions.Visible = False
            .Tap_Localisation.Visible = False
            .Tap_exposition.Visible = False
            .Tab_ventDU.Visible = False
            .Tap_VenNV65.Visible = False
            .Tab_NeigeN65N84.Visible = False
            .fraObstacle01and03.Visible = False
            .fraObstacle02and04.Visible = False
            .TabControl_header.Visible = True


            'génération du DTU
            .Tab_Situationduvitrage.Visible = False
            .Tab_Presence.Visible = False
            .Tab_Outlis.Visible = False

            'atelier de verre
            .Tab_Atelierverre.Visible = True
            ' Selecting the tab makes the workshop the page on screen.
            .TabControl_header.SelectedTab = FrmPrincipale.Tab_Atelierverre 'positionnement du Focus(Tab_Atelierverre)

            'partie résultats
            .Tab_resultats.Visible = False
            .Tab_TemperaturesMaximales.Visible = False
            .Tab_DTU39P3.Visible = False

        End With

    End Sub

End Class
