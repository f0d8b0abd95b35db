Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    ' PDF viewer shown in panel pdfSumatra of the PDF tab.
    Public SumatraPDFControl As New SumatraPDF

    ''' <summary>
    ''' Shows the chosen report in the PDF tab. Run_pdf1 waits for the "...1.pdf" files under
    ''' PATHTEMP\Donnees_Resultats, so these are the ones opened. The entries follow the list built
    ''' in Run_pdf1; any other index (also -1 while the list is rebuilt) shows the waiting message.
    ''' </summary>
    Public Sub cboResultat_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboResultat.SelectedIndexChanged
        Dim Resultat As String
        Dim File_PDF As String = ""
        If Langage = "Français" Then
            File_PDF = "\Langages\Français\Message_attente_fin_calcul_FR.pdf"
        ElseIf Langage = "Anglais" Then
            File_PDF = "\Langages\Anglais\Message_attente_fin_calcul_EN.pdf"
        ElseIf Langage = "Allemand" Then
            File_PDF = "\Langages\Allemand\Message_attente_fin_calcul_DE.pdf"
        ElseIf Langage = "Espagnol" Then
            File_PDF = "\Langages\Espagnol\Message_attente_fin_calcul_ES.pdf"
        End If
        Resultat = My.Application.Info.DirectoryPath & File_PDF

        If Option_ImpressionDetails = 1 Then
            If cboResultat.SelectedIndex = 0 Then Resultat = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail1.pdf"
        ElseIf Option_ImpressionSynthese = 1 Then
            If cboResultat.SelectedIndex = 0 Then Resultat = PATHTEMP & "\Donnees_Resultats\Note_Calc1.pdf"
        ElseIf Option_ImpressionResultats = 1 Then
            If cboResultat.SelectedIndex = 0 Then Resultat = PATHTEMP & "\Donnees_Resultats\Resultats_Simple1.pdf"
        Else
            Select Case cboResultat.SelectedIndex
                Case 0
                    Resultat = PATHTEMP & "\Donnees_Resultats\Donnees1.pdf"
                Case 1
                    Resultat = PATHTEMP & "\Donnees_Resultats\Resultats_detail1.pdf"
            End Select
        End If

        If File.Exists(Resultat) Then
            Tab_PDF.Visible = True
            TabControl_Resultats.SelectedTab = Tab_PDF
            SumatraPDFControl.DisplayPDF(Resultat)
        End If
        cboResultat.Visible = True
    End Sub

    ''' <summary>
    ''' Rebuilds the recent-file items from the log Write_File_Log keeps (newest first, four lines).
    ''' The item text and Tag hold the path; an empty line hides its item.
    ''' </summary>
    Public Sub Load_Menu_File_Opened()
        Dim sFileLog As String = PATHTEMP & "\Temp\FileOpen_Log.txt"
        Dim Log(3) As String
        Dim i As Integer
        If File.Exists(sFileLog) Then
            Dim lines() As String = File.ReadAllLines(sFileLog, System.Text.Encoding.Default)
            For i = 0 To Math.Min(3, lines.Length - 1)
                Log(i) = lines(i).Trim()
            Next
        End If
        Dim items() As DevComponents.DotNetBar.ButtonItem = {mnuFichier1, mnuFichier2, mnuFichier3, mnuFichier4}
        For i = 0 To 3
            items(i).Text = Log(i)
            items(i).Tag = Log(i)
            items(i).Visible = (Log(i) <> "")
        Next
    End Sub

    ''' <summary>
    ''' Same blue scheme as frmCompositionVitrage_ChangeColor, on the two tab controls of the main
    ''' window.
    ''' </summary>
    Public Sub frmPrincipale_ChangeColor()
        For Each tc As DevComponents.DotNetBar.TabControl In New DevComponents.DotNetBar.TabControl() {TabControl_header, TabControl_Resultats}
            tc.ColorScheme.TabBackground = Color.FromArgb(196, 218, 250)
            tc.ColorScheme.TabBackground2 = Color.FromArgb(196, 218, 250)
            tc.ColorScheme.TabItemBackground = Color.FromArgb(236, 243, 252)
            tc.ColorScheme.TabItemBackground2 = Color.FromArgb(191, 214, 246)
            tc.ColorScheme.TabItemBorder = Color.FromArgb(0, 53, 154)
            tc.ColorScheme.TabItemBorderDark = Color.FromArgb(117, 166, 241)
            tc.ColorScheme.TabItemBorderLight = Color.White
            tc.ColorScheme.TabItemHotBackground = Color.FromArgb(255, 249, 237)
            tc.ColorScheme.TabItemHotBackground2 = Color.FromArgb(255, 240, 199)
            tc.ColorScheme.TabItemHotBorder = Color.FromArgb(0, 0, 128)
            tc.ColorScheme.TabItemHotBorderDark = Color.FromArgb(0, 0, 128)
            tc.ColorScheme.TabItemHotBorderLight = Color.FromArgb(0, 0, 128)
            tc.ColorScheme.TabItemSelectedBackground = Color.FromArgb(233, 237, 254)
            tc.ColorScheme.TabItemSelectedBackground2 = Color.FromArgb(142, 179, 231)
            tc.ColorScheme.TabItemSelectedBorder = Color.FromArgb(59, 97, 156)
            tc.ColorScheme.TabItemSelectedBorderDark = Color.White
            tc.ColorScheme.TabItemSelectedBorderLight = Color.White
            tc.ColorScheme.TabPanelBackground = Color.FromArgb(142, 179, 231)
            tc.ColorScheme.TabPanelBackground2 = Color.FromArgb(223, 237, 254)
            tc.ColorScheme.TabPanelBorder = Color.FromArgb(59, 97, 156)
        Next
    End Sub

    ''' <summary>
    ''' Greys out what the licence string does not open. Read as frmAtelier_Verre_Load reads it:
    ''' character 33 of [TELDERO] AffichageMessage in Coordonnees.INI must be "8" for the five
    ''' glass-workshop entries. A missing or shorter string leaves them greyed.
    ''' </summary>
    Public Sub Grisage_Clef()
        Dim Chaine_Etat As String = INIRead1(PATHTEMP & "\Init\Coordonnees.INI", "TELDERO", "AffichageMessage", "")
        Dim Atelier As Boolean = (Mid(Chaine_Etat, 33, 1) = "8")
        Check_Modifierlepaisseur_dunverreconnu.Enabled = Atelier
        Check_Modifierlepaisseurdesverres_dunfeuillete.Enabled = Atelier
        Check_Utiliser.Enabled = Atelier
        Check_collerunecouche.Enabled = Atelier
        Check_Remplacer.Enabled = Atelier
    End Sub

    ''' <summary>
    ''' Shows the results tab, hiding the others as the tree-node handlers do
    ''' (no_Outils_Atelierverre_NodeClick).
    ''' </summary>
    Public Sub Turn_on_Tap()
        Tap_CaracteristiquesduStore.Visible = False
        Tap_imformation.Visible = False
        Tab_Caracteristiquesrelativesalabaie.Visible = False
        Tab_Dimensiondelafacedecollage.Visible = False
        Tap_Definitiondesvitrages.Visible = False
        fraVitrage00.Visible = False
        Tap_dimensions.Visible = False
        Tap_DispositionduStore.Visible = False
        ExplorerBar_Regions.Visible = False
        Tap_Localisation.Visible = False
        Tap_exposition.Visible = False
        Tab_ventDU.Visible = False
        Tap_VenNV65.Visible = False
        Tab_NeigeN65N84.Visible = False
        fraObstacle01and03.Visible = False
        fraObstacle02and04.Visible = False
        Tab_Situationduvitrage.Visible = False
        Tab_Presence.Visible = False
        Tab_Outlis.Visible = False
        Tab_Atelierverre.Visible = False
        TabControl_header.Visible = True
        Tab_resultats.Visible = True
        TabControl_header.SelectedTab = Tab_resultats
    End Sub

    ''' <summary>
    ''' Layout for windows narrower than 1370 px. The widths of ReSize_CompositionVitrage2 are
    ''' fractions of the window width, so the same routine serves.
    ''' </summary>
    Function ReSize_CompositionVitrage1(ByVal Total As Integer, ByVal cpoNbVerre As Integer)
        Return ReSize_CompositionVitrage2(Total, cpoNbVerre)
    End Function

    Private Sub Tbar03_Vue2D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbar03_Vue2D.Click
        Draw_frmCompositionVitrage_Virtage()
    End Sub

End Class
