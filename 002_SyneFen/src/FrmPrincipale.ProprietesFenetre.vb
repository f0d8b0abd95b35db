Imports System.Drawing.Drawing2D
Imports SyneFen.Config
Imports DevComponents.DotNetBar.Controls
Imports System.Data.SQLite
Imports System.Drawing.Imaging
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "REGION DE DEVELOPPEMENT INITIALISATION DES COMPOSANTS"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart21()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipale))
        Me.Bar3.SingleLineColor = System.Drawing.SystemColors.ButtonFace
        Me.Bar3.Size = New System.Drawing.Size(28, 686)
        Me.Bar3.Stretch = True
        Me.Bar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Bar3.TabIndex = 565
        Me.Bar3.TabStop = False
        Me.Bar3.Text = "Affichage"
        '
        'LabelItem2
        '
        Me.LabelItem2.Name = "LabelItem2"
        '
        'btnGraphic
        '
        Me.btnGraphic.HotFontBold = True
        Me.btnGraphic.ImagePaddingHorizontal = 8
        Me.btnGraphic.Name = "btnGraphic"
        Me.btnGraphic.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnGraphic.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11, 11, 2, 2)
        Me.btnGraphic.SplitButton = True
        Me.btnGraphic.Text = " "
        '
        'Timer1
        '
        Me.Timer1.Interval = 25
        '
        'FrmPrincipale
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 736)
        Me.Controls.Add(Me.Bar3)
        Me.Controls.Add(Me.DockSite02_Proprietes)
        Me.Controls.Add(Me.DockSite01_Proprietes)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.DockSite03_Proprietes)
        Me.Controls.Add(Me.DockSite04_Proprietes)
        Me.Controls.Add(Me.DockSite05_Proprietes)
        Me.Controls.Add(Me.DockSite06_Proprietes)
        Me.Controls.Add(Me.DockSite07_Proprietes)
        Me.Controls.Add(Me.DockSite08_Proprietes)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "FrmPrincipale"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuBar.ResumeLayout(False)
        CType(Me.mnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockSite01_Proprietes.ResumeLayout(False)
        CType(Me.Bar_Tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar_Tab.ResumeLayout(False)
        Me.PanelDockContainer_menuleft.ResumeLayout(False)
        CType(Me.AdvTree_Select_Toolbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdvTree_Select_Toolbox.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar2.ResumeLayout(False)
        Me.PanelDockContainer_Projet.ResumeLayout(False)
        CType(Me.TabControl_header, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_header.ResumeLayout(False)
        Me.TabControlPanel_VentNV65.ResumeLayout(False)
        Me.fraMecanique00.ResumeLayout(False)
        Me.fraMecanique00.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdMecanique00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_Localisation.ResumeLayout(False)
        CType(Me.ExplorerBar_Regions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Localisation00.ResumeLayout(False)
        Me.TabControlPanel_NeigeN65.ResumeLayout(False)
        Me.fraMecanique01.ResumeLayout(False)
        Me.TabControlPanel_imformations.ResumeLayout(False)
        CType(Me.ExplorerBar_projet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraProjet01.ResumeLayout(False)
        Me.fraProjet01.PerformLayout()
        Me.fraProjet00.ResumeLayout(False)
        Me.TabControlPanel_Dimensiondelafacedecollage.ResumeLayout(False)
        Me.fraDisposition02.ResumeLayout(False)
        Me.TabControlPanel_CaractéristiquesduStore.ResumeLayout(False)
        Me.fraStore01.ResumeLayout(False)
        Me.lblStore18.ResumeLayout(False)
        CType(Me.T_grdCarLumiVenitVert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEnergVenitVert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblStore21.ResumeLayout(False)
        CType(Me.T_grdCarLum_Store, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEnerg_Store, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_ventDU.ResumeLayout(False)
        Me.fraMecanique03.ResumeLayout(False)
        Me.fraMecanique03.PerformLayout()
        CType(Me.T_grdMecanique05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMecanique02.ResumeLayout(False)
        Me.fraMecanique02.PerformLayout()
        Me.TabControlPanel_opaque.ResumeLayout(False)
        Me.fraObstacle00.ResumeLayout(False)
        Me.fraObstacle01.ResumeLayout(False)
        Me.fraObstacle01.PerformLayout()
        Me.TabControlPanel_resultats.ResumeLayout(False)
        Me.GroupPanel_resultat.ResumeLayout(False)
        Me.GroupPanel_resultat.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.TabControl_Resultats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_Resultats.ResumeLayout(False)
        Me.TabControlPanel_CollageVEC.ResumeLayout(False)
        CType(Me.Data_JointdescellementCollageVEC32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_JointdescellementCollageVEC31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_JointdescellementCollageVEC22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_JointdescellementCollageVEC21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_JointdescellementCollageVEC12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_JointdescellementCollageVEC11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_JointdescellementCollageVEC10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_Lumineuses.ResumeLayout(False)
        Me.TabControlPanel_Energetiques.ResumeLayout(False)
        Me.TabControlPanel_CoefficientUVitrage.ResumeLayout(False)
        Me.TabControlPanel_Jointdescellement.ResumeLayout(False)
        CType(Me.Data_Jointdescellement2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_Jointdescellement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_Jointdescellement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel5.ResumeLayout(False)
        CType(Me.Resultats_CasseThermique4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_CasseThermique.ResumeLayout(False)
        CType(Me.Resultats_CasseThermique3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Resultats_CasseThermique1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Resultats_CasseThermique2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_ContraintesetFlechesNV65.ResumeLayout(False)
        CType(Me.Data_ContraintesetflechesVN00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_ContraintesetflechesVN31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_ContraintesetflechesVN30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_ContraintesetflechesVN21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_ContraintesetflechesVN20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_ContraintesetflechesVN11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data_ContraintesetflechesVN10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_FacteurSolairedeBaie.ResumeLayout(False)
        CType(Me.Data__FacteurSolairedeBaie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Data__FacteurSolairedeBaie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_FacteurSolaireVitrage.ResumeLayout(False)
        Me.TabControlPanel_DTU39P3.ResumeLayout(False)
        CType(Me.Resultats_DTU39P3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Resultats_DTU39P3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.Resultats_Temperature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_PDF.ResumeLayout(False)
        CType(Me.WebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel7.ResumeLayout(False)
        Me.TabControlPanel_Outlis.ResumeLayout(False)
        Me.TabControlPanel_Atelierverre.ResumeLayout(False)
        Me.TabControlPanel_Caractéristiquesrelativesàlabaie.ResumeLayout(False)
        Me.fraDisposition03.ResumeLayout(False)
        Me.TabControlPanel_Dimension.ResumeLayout(False)
        Me.TabControlPanel_Dimension.PerformLayout()
        Me.TabControlPanel_definitiondesvitrages.ResumeLayout(False)
        Me.TabControlPanel_definitiondesvitrages.PerformLayout()
        CType(Me.T_grdCarEne_Vitrages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraVitrage00.ResumeLayout(False)
        Me.fraVitrage00.PerformLayout()
        Me.fraDisposition01.ResumeLayout(False)
        Me.fraDisposition01.PerformLayout()
        Me.TabControlPanel_dispositiondustore.ResumeLayout(False)
        Me.fraStore00.ResumeLayout(False)
        Me.TabControlPanel_Situationduvitrage.ResumeLayout(False)
        Me.fraMecanique05.ResumeLayout(False)
        Me.fraMecanique05.PerformLayout()
        CType(Me.T_grdMecanique01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMecanique06.ResumeLayout(False)
        Me.TabControlPanel_Obstacleshorizon.ResumeLayout(False)
        Me.fraObstacle03.ResumeLayout(False)
        Me.fraObstacle03.PerformLayout()
        Me.fraObstacle02.ResumeLayout(False)
        Me.fraObstacle02.PerformLayout()
        Me.TabControlPanel_exposition.ResumeLayout(False)
        Me.fraThermique10.ResumeLayout(False)
        Me.lblThermique00.ResumeLayout(False)
        Me.fraThermique00.ResumeLayout(False)
        Me.fraThermique00.PerformLayout()
        Me.fraThermique01.ResumeLayout(False)
        Me.GroupPanel_exposition.ResumeLayout(False)
        Me.GroupPanel_exposition.PerformLayout()
        CType(Me.T_MSFlexGridCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_Presence.ResumeLayout(False)
        Me.fraObstacle04.ResumeLayout(False)
        Me.fraObstacle04.PerformLayout()
        Me.TabControlPanel_ventDTU.ResumeLayout(False)
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
