<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRechercheVerre
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblRechercheVerreBase = New System.Windows.Forms.Label
        Me.ListRechercheBase = New System.Windows.Forms.ListBox
        Me.lblRechercheVerre = New System.Windows.Forms.Label
        Me.ListRechercheFournisseur = New System.Windows.Forms.ListBox
        Me.lblRechercheVerre00 = New System.Windows.Forms.Label
        Me.ListRechercheVerre = New System.Windows.Forms.ListBox
        Me.lblRechercheVerreDesignation = New System.Windows.Forms.Label
        Me.ListRechercheDesignation = New System.Windows.Forms.ListBox
        Me.T_grdBase = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.T_grdSelection = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.cmdInverserlesfaces = New DevComponents.DotNetBar.ButtonX
        Me.cmdViewSpectra = New DevComponents.DotNetBar.ButtonX
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX
        Me.cmdOkRecherche = New DevComponents.DotNetBar.ButtonX
        Me.cmdRechercheVerreAnnuler = New DevComponents.DotNetBar.ButtonX
        CType(Me.T_grdBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRechercheVerreBase
        '
        Me.lblRechercheVerreBase.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheVerreBase.Location = New System.Drawing.Point(24, 5)
        Me.lblRechercheVerreBase.Name = "lblRechercheVerreBase"
        Me.lblRechercheVerreBase.Size = New System.Drawing.Size(217, 17)
        Me.lblRechercheVerreBase.TabIndex = 0
        Me.lblRechercheVerreBase.Text = "Nom de la base"
        '
        'ListRechercheBase
        '
        Me.ListRechercheBase.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListRechercheBase.Location = New System.Drawing.Point(27, 25)
        Me.ListRechercheBase.Name = "ListRechercheBase"
        Me.ListRechercheBase.Size = New System.Drawing.Size(227, 134)
        Me.ListRechercheBase.TabIndex = 1
        '
        'lblRechercheVerre
        '
        Me.lblRechercheVerre.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheVerre.Location = New System.Drawing.Point(273, 5)
        Me.lblRechercheVerre.Name = "lblRechercheVerre"
        Me.lblRechercheVerre.Size = New System.Drawing.Size(229, 17)
        Me.lblRechercheVerre.TabIndex = 2
        Me.lblRechercheVerre.Text = "Fabricant"
        '
        'ListRechercheFournisseur
        '
        Me.ListRechercheFournisseur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListRechercheFournisseur.Location = New System.Drawing.Point(276, 25)
        Me.ListRechercheFournisseur.Name = "ListRechercheFournisseur"
        Me.ListRechercheFournisseur.Size = New System.Drawing.Size(229, 134)
        Me.ListRechercheFournisseur.TabIndex = 3
        '
        'lblRechercheVerre00
        '
        Me.lblRechercheVerre00.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheVerre00.Location = New System.Drawing.Point(524, 5)
        Me.lblRechercheVerre00.Name = "lblRechercheVerre00"
        Me.lblRechercheVerre00.Size = New System.Drawing.Size(240, 17)
        Me.lblRechercheVerre00.TabIndex = 4
        Me.lblRechercheVerre00.Text = "Gammes Commerciales"
        '
        'ListRechercheVerre
        '
        Me.ListRechercheVerre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListRechercheVerre.Location = New System.Drawing.Point(527, 25)
        Me.ListRechercheVerre.Name = "ListRechercheVerre"
        Me.ListRechercheVerre.Size = New System.Drawing.Size(229, 134)
        Me.ListRechercheVerre.TabIndex = 5
        '
        'lblRechercheVerreDesignation
        '
        Me.lblRechercheVerreDesignation.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheVerreDesignation.Location = New System.Drawing.Point(776, 5)
        Me.lblRechercheVerreDesignation.Name = "lblRechercheVerreDesignation"
        Me.lblRechercheVerreDesignation.Size = New System.Drawing.Size(217, 17)
        Me.lblRechercheVerreDesignation.TabIndex = 6
        Me.lblRechercheVerreDesignation.Text = "Désignation commerciale"
        '
        'ListRechercheDesignation
        '
        Me.ListRechercheDesignation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListRechercheDesignation.Location = New System.Drawing.Point(779, 25)
        Me.ListRechercheDesignation.Name = "ListRechercheDesignation"
        Me.ListRechercheDesignation.Size = New System.Drawing.Size(225, 134)
        Me.ListRechercheDesignation.TabIndex = 7
        '
        'T_grdBase
        '
        Me.T_grdBase.AllowUserToAddRows = False
        Me.T_grdBase.AllowUserToDeleteRows = False
        Me.T_grdBase.AllowUserToResizeRows = False
        Me.T_grdBase.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdBase.BackgroundColor = System.Drawing.Color.Gray
        Me.T_grdBase.ColumnCount = 21
        Me.T_grdBase.Location = New System.Drawing.Point(7, 169)
        Me.T_grdBase.MultiSelect = False
        Me.T_grdBase.Name = "T_grdBase"
        Me.T_grdBase.ReadOnly = True
        Me.T_grdBase.RowHeadersVisible = False
        Me.T_grdBase.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdBase.Size = New System.Drawing.Size(1002, 330)
        Me.T_grdBase.TabIndex = 8
        '
        'T_grdSelection
        '
        Me.T_grdSelection.AllowUserToAddRows = False
        Me.T_grdSelection.AllowUserToDeleteRows = False
        Me.T_grdSelection.AllowUserToResizeRows = False
        Me.T_grdSelection.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdSelection.BackgroundColor = System.Drawing.Color.Gray
        Me.T_grdSelection.ColumnCount = 21
        Me.T_grdSelection.Location = New System.Drawing.Point(7, 505)
        Me.T_grdSelection.Name = "T_grdSelection"
        Me.T_grdSelection.ReadOnly = True
        Me.T_grdSelection.RowHeadersVisible = False
        Me.T_grdSelection.Size = New System.Drawing.Size(1002, 60)
        Me.T_grdSelection.TabIndex = 9
        '
        'cmdInverserlesfaces
        '
        Me.cmdInverserlesfaces.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdInverserlesfaces.Location = New System.Drawing.Point(7, 574)
        Me.cmdInverserlesfaces.Name = "cmdInverserlesfaces"
        Me.cmdInverserlesfaces.Size = New System.Drawing.Size(180, 25)
        Me.cmdInverserlesfaces.TabIndex = 10
        Me.cmdInverserlesfaces.Text = "Inverser les faces du produit"
        '
        'cmdViewSpectra
        '
        Me.cmdViewSpectra.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdViewSpectra.Enabled = False
        Me.cmdViewSpectra.Location = New System.Drawing.Point(432, 574)
        Me.cmdViewSpectra.Name = "cmdViewSpectra"
        Me.cmdViewSpectra.Size = New System.Drawing.Size(114, 25)
        Me.cmdViewSpectra.TabIndex = 11
        Me.cmdViewSpectra.Text = "Vue spectrale"
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(552, 574)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(146, 25)
        Me.btnViewSpectralGrid.TabIndex = 12
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'cmdOkRecherche
        '
        Me.cmdOkRecherche.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdOkRecherche.Location = New System.Drawing.Point(812, 574)
        Me.cmdOkRecherche.Name = "cmdOkRecherche"
        Me.cmdOkRecherche.Size = New System.Drawing.Size(95, 25)
        Me.cmdOkRecherche.TabIndex = 13
        Me.cmdOkRecherche.Text = "&OK"
        '
        'cmdRechercheVerreAnnuler
        '
        Me.cmdRechercheVerreAnnuler.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdRechercheVerreAnnuler.Location = New System.Drawing.Point(914, 574)
        Me.cmdRechercheVerreAnnuler.Name = "cmdRechercheVerreAnnuler"
        Me.cmdRechercheVerreAnnuler.Size = New System.Drawing.Size(95, 25)
        Me.cmdRechercheVerreAnnuler.TabIndex = 14
        Me.cmdRechercheVerreAnnuler.Text = "&Annuler"
        '
        'frmRechercheVerre
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 612)
        Me.Controls.Add(Me.lblRechercheVerreBase)
        Me.Controls.Add(Me.ListRechercheBase)
        Me.Controls.Add(Me.lblRechercheVerre)
        Me.Controls.Add(Me.ListRechercheFournisseur)
        Me.Controls.Add(Me.lblRechercheVerre00)
        Me.Controls.Add(Me.ListRechercheVerre)
        Me.Controls.Add(Me.lblRechercheVerreDesignation)
        Me.Controls.Add(Me.ListRechercheDesignation)
        Me.Controls.Add(Me.T_grdBase)
        Me.Controls.Add(Me.T_grdSelection)
        Me.Controls.Add(Me.cmdInverserlesfaces)
        Me.Controls.Add(Me.cmdViewSpectra)
        Me.Controls.Add(Me.btnViewSpectralGrid)
        Me.Controls.Add(Me.cmdOkRecherche)
        Me.Controls.Add(Me.cmdRechercheVerreAnnuler)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRechercheVerre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche d'un verre dans la base"
        CType(Me.T_grdBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lblRechercheVerreBase As System.Windows.Forms.Label
    Public WithEvents ListRechercheBase As System.Windows.Forms.ListBox
    Public WithEvents lblRechercheVerre As System.Windows.Forms.Label
    Public WithEvents ListRechercheFournisseur As System.Windows.Forms.ListBox
    Public WithEvents lblRechercheVerre00 As System.Windows.Forms.Label
    Public WithEvents ListRechercheVerre As System.Windows.Forms.ListBox
    Public WithEvents lblRechercheVerreDesignation As System.Windows.Forms.Label
    Public WithEvents ListRechercheDesignation As System.Windows.Forms.ListBox
    Friend WithEvents T_grdBase As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdSelection As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents cmdInverserlesfaces As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdViewSpectra As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectralGrid As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdOkRecherche As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdRechercheVerreAnnuler As DevComponents.DotNetBar.ButtonX
End Class
