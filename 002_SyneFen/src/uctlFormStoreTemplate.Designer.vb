<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlFormStoreTemplate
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
        Me.fraRechercheStore = New System.Windows.Forms.GroupBox
        Me.chkRechercheStore00 = New System.Windows.Forms.CheckBox
        Me.lblRechercheStore00 = New System.Windows.Forms.Label
        Me.listRechercheStore = New System.Windows.Forms.ListBox
        Me.T_grdBaseStore = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.T_grdSelectionStore = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.cmdInverserlesfaces = New DevComponents.DotNetBar.ButtonX
        Me.cmdViewSpectraStore = New DevComponents.DotNetBar.ButtonX
        Me.btnViewSpectralGrid = New DevComponents.DotNetBar.ButtonX
        Me.btnAddToUserBase = New DevComponents.DotNetBar.ButtonX
        Me.btnDeleteStore = New DevComponents.DotNetBar.ButtonX
        Me.cmdOkRecherche = New DevComponents.DotNetBar.ButtonX
        Me.cmdRechercheStoreAnnuler = New DevComponents.DotNetBar.ButtonX
        Me.fraRechercheStore.SuspendLayout()
        CType(Me.T_grdBaseStore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdSelectionStore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraRechercheStore
        '
        Me.fraRechercheStore.BackColor = System.Drawing.Color.Transparent
        Me.fraRechercheStore.Controls.Add(Me.chkRechercheStore00)
        Me.fraRechercheStore.Controls.Add(Me.lblRechercheStore00)
        Me.fraRechercheStore.Controls.Add(Me.listRechercheStore)
        Me.fraRechercheStore.Location = New System.Drawing.Point(8, 5)
        Me.fraRechercheStore.Name = "fraRechercheStore"
        Me.fraRechercheStore.Size = New System.Drawing.Size(994, 180)
        Me.fraRechercheStore.TabIndex = 0
        Me.fraRechercheStore.TabStop = False
        Me.fraRechercheStore.Text = "Recherche d'un store dans la base"
        '
        'chkRechercheStore00
        '
        Me.chkRechercheStore00.Checked = True
        Me.chkRechercheStore00.Location = New System.Drawing.Point(12, 20)
        Me.chkRechercheStore00.Name = "chkRechercheStore00"
        Me.chkRechercheStore00.Size = New System.Drawing.Size(250, 20)
        Me.chkRechercheStore00.TabIndex = 0
        Me.chkRechercheStore00.Text = "Toutes les gammes"
        '
        'lblRechercheStore00
        '
        Me.lblRechercheStore00.Location = New System.Drawing.Point(280, 20)
        Me.lblRechercheStore00.Name = "lblRechercheStore00"
        Me.lblRechercheStore00.Size = New System.Drawing.Size(273, 17)
        Me.lblRechercheStore00.TabIndex = 1
        Me.lblRechercheStore00.Text = "Gammes Commerciales"
        '
        'listRechercheStore
        '
        Me.listRechercheStore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listRechercheStore.Location = New System.Drawing.Point(280, 40)
        Me.listRechercheStore.Name = "listRechercheStore"
        Me.listRechercheStore.Size = New System.Drawing.Size(300, 134)
        Me.listRechercheStore.TabIndex = 2
        '
        'T_grdBaseStore
        '
        Me.T_grdBaseStore.AllowUserToAddRows = False
        Me.T_grdBaseStore.AllowUserToDeleteRows = False
        Me.T_grdBaseStore.AllowUserToResizeRows = False
        Me.T_grdBaseStore.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdBaseStore.BackgroundColor = System.Drawing.Color.Gray
        Me.T_grdBaseStore.ColumnCount = 27
        Me.T_grdBaseStore.Location = New System.Drawing.Point(8, 192)
        Me.T_grdBaseStore.MultiSelect = False
        Me.T_grdBaseStore.Name = "T_grdBaseStore"
        Me.T_grdBaseStore.ReadOnly = True
        Me.T_grdBaseStore.RowHeadersVisible = False
        Me.T_grdBaseStore.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdBaseStore.Size = New System.Drawing.Size(994, 300)
        Me.T_grdBaseStore.TabIndex = 1
        '
        'T_grdSelectionStore
        '
        Me.T_grdSelectionStore.AllowUserToAddRows = False
        Me.T_grdSelectionStore.AllowUserToDeleteRows = False
        Me.T_grdSelectionStore.AllowUserToResizeRows = False
        Me.T_grdSelectionStore.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.T_grdSelectionStore.BackgroundColor = System.Drawing.Color.Gray
        Me.T_grdSelectionStore.ColumnCount = 27
        Me.T_grdSelectionStore.Location = New System.Drawing.Point(8, 498)
        Me.T_grdSelectionStore.Name = "T_grdSelectionStore"
        Me.T_grdSelectionStore.ReadOnly = True
        Me.T_grdSelectionStore.RowHeadersVisible = False
        Me.T_grdSelectionStore.Size = New System.Drawing.Size(994, 60)
        Me.T_grdSelectionStore.TabIndex = 2
        '
        'cmdInverserlesfaces
        '
        Me.cmdInverserlesfaces.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdInverserlesfaces.Location = New System.Drawing.Point(8, 575)
        Me.cmdInverserlesfaces.Name = "cmdInverserlesfaces"
        Me.cmdInverserlesfaces.Size = New System.Drawing.Size(180, 25)
        Me.cmdInverserlesfaces.TabIndex = 3
        Me.cmdInverserlesfaces.Text = "Inverser les faces du produit"
        '
        'cmdViewSpectraStore
        '
        Me.cmdViewSpectraStore.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdViewSpectraStore.Enabled = False
        Me.cmdViewSpectraStore.Location = New System.Drawing.Point(196, 575)
        Me.cmdViewSpectraStore.Name = "cmdViewSpectraStore"
        Me.cmdViewSpectraStore.Size = New System.Drawing.Size(114, 25)
        Me.cmdViewSpectraStore.TabIndex = 4
        Me.cmdViewSpectraStore.Text = "Vue spectrale"
        '
        'btnViewSpectralGrid
        '
        Me.btnViewSpectralGrid.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnViewSpectralGrid.Enabled = False
        Me.btnViewSpectralGrid.Location = New System.Drawing.Point(318, 575)
        Me.btnViewSpectralGrid.Name = "btnViewSpectralGrid"
        Me.btnViewSpectralGrid.Size = New System.Drawing.Size(146, 25)
        Me.btnViewSpectralGrid.TabIndex = 5
        Me.btnViewSpectralGrid.Text = "View spectral data"
        '
        'btnAddToUserBase
        '
        Me.btnAddToUserBase.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnAddToUserBase.Enabled = False
        Me.btnAddToUserBase.Location = New System.Drawing.Point(472, 575)
        Me.btnAddToUserBase.Name = "btnAddToUserBase"
        Me.btnAddToUserBase.Size = New System.Drawing.Size(160, 25)
        Me.btnAddToUserBase.TabIndex = 6
        Me.btnAddToUserBase.Text = "Ajouter à la base utilisateur"
        '
        'btnDeleteStore
        '
        Me.btnDeleteStore.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnDeleteStore.Location = New System.Drawing.Point(640, 575)
        Me.btnDeleteStore.Name = "btnDeleteStore"
        Me.btnDeleteStore.Size = New System.Drawing.Size(90, 25)
        Me.btnDeleteStore.TabIndex = 7
        Me.btnDeleteStore.Text = "Supprimer"
        Me.btnDeleteStore.Visible = False
        '
        'cmdOkRecherche
        '
        Me.cmdOkRecherche.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdOkRecherche.Location = New System.Drawing.Point(806, 575)
        Me.cmdOkRecherche.Name = "cmdOkRecherche"
        Me.cmdOkRecherche.Size = New System.Drawing.Size(95, 25)
        Me.cmdOkRecherche.TabIndex = 8
        Me.cmdOkRecherche.Text = "&OK"
        '
        'cmdRechercheStoreAnnuler
        '
        Me.cmdRechercheStoreAnnuler.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdRechercheStoreAnnuler.Location = New System.Drawing.Point(907, 575)
        Me.cmdRechercheStoreAnnuler.Name = "cmdRechercheStoreAnnuler"
        Me.cmdRechercheStoreAnnuler.Size = New System.Drawing.Size(95, 25)
        Me.cmdRechercheStoreAnnuler.TabIndex = 9
        Me.cmdRechercheStoreAnnuler.Text = "&Annuler"
        '
        'uctlFormStoreTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.fraRechercheStore)
        Me.Controls.Add(Me.T_grdBaseStore)
        Me.Controls.Add(Me.T_grdSelectionStore)
        Me.Controls.Add(Me.cmdInverserlesfaces)
        Me.Controls.Add(Me.cmdViewSpectraStore)
        Me.Controls.Add(Me.btnViewSpectralGrid)
        Me.Controls.Add(Me.btnAddToUserBase)
        Me.Controls.Add(Me.btnDeleteStore)
        Me.Controls.Add(Me.cmdOkRecherche)
        Me.Controls.Add(Me.cmdRechercheStoreAnnuler)
        Me.Name = "uctlFormStoreTemplate"
        Me.Size = New System.Drawing.Size(1010, 615)
        Me.fraRechercheStore.ResumeLayout(False)
        CType(Me.T_grdBaseStore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdSelectionStore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraRechercheStore As System.Windows.Forms.GroupBox
    Friend WithEvents chkRechercheStore00 As System.Windows.Forms.CheckBox
    Friend WithEvents lblRechercheStore00 As System.Windows.Forms.Label
    Friend WithEvents listRechercheStore As System.Windows.Forms.ListBox
    Friend WithEvents T_grdBaseStore As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T_grdSelectionStore As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents cmdInverserlesfaces As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdViewSpectraStore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewSpectralGrid As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAddToUserBase As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDeleteStore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdOkRecherche As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdRechercheStoreAnnuler As DevComponents.DotNetBar.ButtonX
End Class
