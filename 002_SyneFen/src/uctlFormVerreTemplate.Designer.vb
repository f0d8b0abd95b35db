<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlFormVerreTemplate
    Inherits System.Windows.Forms.UserControl

    'UserControl remplace la méthode Dispose pour nettoyer la liste des composants.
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
        Me.fraRechercheVerre = New System.Windows.Forms.GroupBox
        Me.pnlFabricants = New System.Windows.Forms.FlowLayoutPanel
        Me.chkRechercheVerre00 = New System.Windows.Forms.CheckBox
        Me.lblRechercheVerre00 = New System.Windows.Forms.Label
        Me.ListRechercheVerre = New System.Windows.Forms.ListBox
        Me.T_grdBase = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.cmdInverserlesfaces = New DevComponents.DotNetBar.ButtonX
        Me.cmdViewSpectra = New DevComponents.DotNetBar.ButtonX
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX
        Me.btnAddToUserBase = New DevComponents.DotNetBar.ButtonX
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX
        Me.cmdOkRecherche = New DevComponents.DotNetBar.ButtonX
        Me.cmdRechercheVerreAnnuler = New DevComponents.DotNetBar.ButtonX
        Me.fraRechercheVerre.SuspendLayout()
        CType(Me.T_grdBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraRechercheVerre
        '
        Me.fraRechercheVerre.BackColor = System.Drawing.Color.Transparent
        Me.fraRechercheVerre.Controls.Add(Me.pnlFabricants)
        Me.fraRechercheVerre.Location = New System.Drawing.Point(8, 5)
        Me.fraRechercheVerre.Name = "fraRechercheVerre"
        Me.fraRechercheVerre.Size = New System.Drawing.Size(300, 200)
        Me.fraRechercheVerre.TabIndex = 0
        Me.fraRechercheVerre.TabStop = False
        Me.fraRechercheVerre.Text = "Recherche d'un verre dans la base"
        '
        'pnlFabricants
        '
        Me.pnlFabricants.AutoScroll = True
        Me.pnlFabricants.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFabricants.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.pnlFabricants.Name = "pnlFabricants"
        Me.pnlFabricants.TabIndex = 0
        Me.pnlFabricants.WrapContents = False
        '
        'chkRechercheVerre00
        '
        Me.chkRechercheVerre00.BackColor = System.Drawing.Color.Transparent
        Me.chkRechercheVerre00.Location = New System.Drawing.Point(330, 5)
        Me.chkRechercheVerre00.Name = "chkRechercheVerre00"
        Me.chkRechercheVerre00.Size = New System.Drawing.Size(300, 20)
        Me.chkRechercheVerre00.TabIndex = 1
        Me.chkRechercheVerre00.Text = "Toutes les gammes"
        Me.chkRechercheVerre00.Checked = True
        '
        'lblRechercheVerre00
        '
        Me.lblRechercheVerre00.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheVerre00.Location = New System.Drawing.Point(330, 28)
        Me.lblRechercheVerre00.Name = "lblRechercheVerre00"
        Me.lblRechercheVerre00.Size = New System.Drawing.Size(300, 17)
        Me.lblRechercheVerre00.TabIndex = 2
        Me.lblRechercheVerre00.Text = "Gammes Commerciales"
        '
        'ListRechercheVerre
        '
        Me.ListRechercheVerre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListRechercheVerre.Location = New System.Drawing.Point(330, 48)
        Me.ListRechercheVerre.Name = "ListRechercheVerre"
        Me.ListRechercheVerre.Size = New System.Drawing.Size(300, 160)
        Me.ListRechercheVerre.TabIndex = 3
        '
        'T_grdBase
        '
        Me.T_grdBase.AllowUserToAddRows = False
        Me.T_grdBase.AllowUserToDeleteRows = False
        Me.T_grdBase.AllowUserToResizeRows = False
        Me.T_grdBase.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdBase.BackgroundColor = System.Drawing.Color.Gray
        Me.T_grdBase.ColumnCount = 21
        Me.T_grdBase.Location = New System.Drawing.Point(8, 215)
        Me.T_grdBase.MultiSelect = False
        Me.T_grdBase.Name = "T_grdBase"
        Me.T_grdBase.ReadOnly = True
        Me.T_grdBase.RowHeadersVisible = False
        Me.T_grdBase.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdBase.Size = New System.Drawing.Size(944, 300)
        Me.T_grdBase.TabIndex = 4
        '
        'cmdInverserlesfaces
        '
        Me.cmdInverserlesfaces.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdInverserlesfaces.Enabled = False
        Me.cmdInverserlesfaces.Location = New System.Drawing.Point(8, 527)
        Me.cmdInverserlesfaces.Name = "cmdInverserlesfaces"
        Me.cmdInverserlesfaces.Size = New System.Drawing.Size(180, 25)
        Me.cmdInverserlesfaces.TabIndex = 5
        Me.cmdInverserlesfaces.Text = "Inverser les faces du produit"
        '
        'cmdViewSpectra
        '
        Me.cmdViewSpectra.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdViewSpectra.Enabled = False
        Me.cmdViewSpectra.Location = New System.Drawing.Point(196, 527)
        Me.cmdViewSpectra.Name = "cmdViewSpectra"
        Me.cmdViewSpectra.Size = New System.Drawing.Size(114, 25)
        Me.cmdViewSpectra.TabIndex = 6
        Me.cmdViewSpectra.Text = "Vue spectrale"
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(318, 527)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(146, 25)
        Me.btnViewSpectralGrid.TabIndex = 7
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'btnAddToUserBase
        '
        Me.btnAddToUserBase.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnAddToUserBase.Enabled = False
        Me.btnAddToUserBase.Location = New System.Drawing.Point(472, 527)
        Me.btnAddToUserBase.Name = "btnAddToUserBase"
        Me.btnAddToUserBase.Size = New System.Drawing.Size(160, 25)
        Me.btnAddToUserBase.TabIndex = 8
        Me.btnAddToUserBase.Text = "Ajouter à la base utilisateur"
        '
        'btnDelete
        '
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnDelete.Location = New System.Drawing.Point(640, 527)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(90, 25)
        Me.btnDelete.TabIndex = 9
        Me.btnDelete.Text = "Supprimer"
        Me.btnDelete.Visible = False
        '
        'cmdOkRecherche
        '
        Me.cmdOkRecherche.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdOkRecherche.Location = New System.Drawing.Point(756, 527)
        Me.cmdOkRecherche.Name = "cmdOkRecherche"
        Me.cmdOkRecherche.Size = New System.Drawing.Size(95, 25)
        Me.cmdOkRecherche.TabIndex = 10
        Me.cmdOkRecherche.Text = "&OK"
        '
        'cmdRechercheVerreAnnuler
        '
        Me.cmdRechercheVerreAnnuler.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdRechercheVerreAnnuler.Location = New System.Drawing.Point(857, 527)
        Me.cmdRechercheVerreAnnuler.Name = "cmdRechercheVerreAnnuler"
        Me.cmdRechercheVerreAnnuler.Size = New System.Drawing.Size(95, 25)
        Me.cmdRechercheVerreAnnuler.TabIndex = 11
        Me.cmdRechercheVerreAnnuler.Text = "&Annuler"
        '
        'uctlFormVerreTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.fraRechercheVerre)
        Me.Controls.Add(Me.chkRechercheVerre00)
        Me.Controls.Add(Me.lblRechercheVerre00)
        Me.Controls.Add(Me.ListRechercheVerre)
        Me.Controls.Add(Me.T_grdBase)
        Me.Controls.Add(Me.cmdInverserlesfaces)
        Me.Controls.Add(Me.cmdViewSpectra)
        Me.Controls.Add(Me.btnViewSpectralGrid)
        Me.Controls.Add(Me.btnAddToUserBase)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.cmdOkRecherche)
        Me.Controls.Add(Me.cmdRechercheVerreAnnuler)
        Me.Name = "uctlFormVerreTemplate"
        Me.Size = New System.Drawing.Size(960, 565)
        Me.fraRechercheVerre.ResumeLayout(False)
        CType(Me.T_grdBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraRechercheVerre As System.Windows.Forms.GroupBox
    Friend WithEvents pnlFabricants As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkRechercheVerre00 As System.Windows.Forms.CheckBox
    Friend WithEvents lblRechercheVerre00 As System.Windows.Forms.Label
    Friend WithEvents ListRechercheVerre As System.Windows.Forms.ListBox
    Friend WithEvents T_grdBase As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents cmdInverserlesfaces As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdViewSpectra As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectralGrid As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAddToUserBase As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdOkRecherche As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdRechercheVerreAnnuler As DevComponents.DotNetBar.ButtonX
End Class
