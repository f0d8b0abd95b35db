Partial Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompositionVitrage))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite
        Me.cboResultat = New System.Windows.Forms.ComboBox
        Me.cmdResultat = New System.Windows.Forms.Button
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite
        Me.TabControl_Graphic_PDF_DAT = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel_Dimension = New DevComponents.DotNetBar.TabControlPanel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.Zoomin_virtage = New System.Windows.Forms.ToolStripButton
        Me.Zoomout_vitage = New System.Windows.Forms.ToolStripButton
        Me.Translation = New System.Windows.Forms.ToolStripButton
        Me.Table_color = New System.Windows.Forms.ToolStripSplitButton
        Me.BorderstylecolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SolarcolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VitragecolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StorecolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackGroundcolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CouchColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TBox_lblEpaisseurDeVerre03 = New System.Windows.Forms.TextBox
        Me.TBox_txtDisposition11 = New System.Windows.Forms.TextBox
        Me.TBox_txtDisposition01 = New System.Windows.Forms.TextBox
        Me.TBox_txtDisposition00 = New System.Windows.Forms.TextBox
        Me.CBo_cboEpaisseurDeLame00 = New System.Windows.Forms.TextBox
        Me.TBox_lblEpaisseurDeVerre00 = New System.Windows.Forms.TextBox
        Me.CBo_cboEpaisseurDeLame01 = New System.Windows.Forms.TextBox
        Me.TBox_lblEpaisseurDeVerre02 = New System.Windows.Forms.TextBox
        Me.CBo_cboEpaisseurDeLame02 = New System.Windows.Forms.TextBox
        Me.TBox_lblEpaisseurDeVerre01 = New System.Windows.Forms.TextBox
        Me.PictComp = New System.Windows.Forms.PictureBox
        Me.Tabpage_Graphic = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.Button1 = New System.Windows.Forms.Button
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tabpage_DAT = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.rtfResultats = New System.Windows.Forms.RichTextBox
        Me.rtfDonnees = New System.Windows.Forms.RichTextBox
        Me.WebBrowser1 = New System.Windows.Forms.PictureBox
        Me.Tabpage_PDF = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel_ventDTU = New DevComponents.DotNetBar.TabControlPanel
        Me.fraMecanique04 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Tbar03_Deplacer = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.TabControl_Graphic_PDF_DAT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Graphic_PDF_DAT.SuspendLayout()
        Me.TabControlPanel_Dimension.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictComp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.WebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel_ventDTU.SuspendLayout()
        Me.SuspendLayout()
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite1.Location = New System.Drawing.Point(3, 408)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(545, 0)
        Me.DockSite1.TabIndex = 9
        Me.DockSite1.TabStop = False
        '
        'cboResultat
        '
        Me.cboResultat.BackColor = System.Drawing.SystemColors.Window
        Me.cboResultat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboResultat.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboResultat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboResultat.Location = New System.Drawing.Point(1, 1)
        Me.cboResultat.Name = "cboResultat"
        Me.cboResultat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboResultat.Size = New System.Drawing.Size(680, 21)
        Me.cboResultat.TabIndex = 308
        Me.cboResultat.Text = "Affichage des données"
        Me.cboResultat.Visible = False
        '
        'cmdResultat
        '
        Me.cmdResultat.BackColor = System.Drawing.SystemColors.Control
        Me.cmdResultat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResultat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResultat.Location = New System.Drawing.Point(12, 19)
        Me.cmdResultat.Name = "cmdResultat"
        Me.cmdResultat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResultat.Size = New System.Drawing.Size(89, 25)
        Me.cmdResultat.TabIndex = 309
        Me.cmdResultat.Text = "Imprimer"
        Me.cmdResultat.UseVisualStyleBackColor = False
        Me.cmdResultat.Visible = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 426)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(682, 0)
        Me.DockSite8.TabIndex = 9
        Me.DockSite8.TabStop = False
        '
        'TabControl_Graphic_PDF_DAT
        '
        Me.TabControl_Graphic_PDF_DAT.BackColor = System.Drawing.Color.Transparent
        Me.TabControl_Graphic_PDF_DAT.CanReorderTabs = True
        Me.TabControl_Graphic_PDF_DAT.Controls.Add(Me.TabControlPanel_Dimension)
        Me.TabControl_Graphic_PDF_DAT.Controls.Add(Me.TabControlPanel2)
        Me.TabControl_Graphic_PDF_DAT.Controls.Add(Me.TabControlPanel1)
        Me.TabControl_Graphic_PDF_DAT.Controls.Add(Me.TabControlPanel_ventDTU)
        Me.TabControl_Graphic_PDF_DAT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Graphic_PDF_DAT.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Graphic_PDF_DAT.Name = "TabControl_Graphic_PDF_DAT"
        Me.TabControl_Graphic_PDF_DAT.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl_Graphic_PDF_DAT.SelectedTabIndex = 1
        Me.TabControl_Graphic_PDF_DAT.Size = New System.Drawing.Size(682, 426)
        Me.TabControl_Graphic_PDF_DAT.TabIndex = 23
        Me.TabControl_Graphic_PDF_DAT.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl_Graphic_PDF_DAT.Tabs.Add(Me.Tabpage_Graphic)
        Me.TabControl_Graphic_PDF_DAT.Tabs.Add(Me.Tabpage_PDF)
        Me.TabControl_Graphic_PDF_DAT.Tabs.Add(Me.Tabpage_DAT)
        '
        'TabControlPanel_Dimension
        '
        Me.TabControlPanel_Dimension.Controls.Add(Me.ToolStrip1)
        Me.TabControlPanel_Dimension.Controls.Add(Me.TBox_lblEpaisseurDeVerre03)
        Me.TabControlPanel_Dimension.Controls.Add(Me.TBox_txtDisposition11)
        Me.TabControlPanel_Dimension.Controls.Add(Me.TBox_txtDisposition01)
        Me.TabControlPanel_Dimension.Controls.Add(Me.TBox_txtDisposition00)
        Me.TabControlPanel_Dimension.Controls.Add(Me.CBo_cboEpaisseurDeLame00)
        Me.TabControlPanel_Dimension.Controls.Add(Me.TBox_lblEpaisseurDeVerre00)
        Me.TabControlPanel_Dimension.Controls.Add(Me.CBo_cboEpaisseurDeLame01)
        Me.TabControlPanel_Dimension.Controls.Add(Me.TBox_lblEpaisseurDeVerre02)
        Me.TabControlPanel_Dimension.Controls.Add(Me.CBo_cboEpaisseurDeLame02)
        Me.TabControlPanel_Dimension.Controls.Add(Me.TBox_lblEpaisseurDeVerre01)
        Me.TabControlPanel_Dimension.Controls.Add(Me.PictComp)
        Me.TabControlPanel_Dimension.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Dimension.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Dimension.Name = "TabControlPanel_Dimension"
        Me.TabControlPanel_Dimension.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Dimension.Size = New System.Drawing.Size(682, 400)
        '
        '
        '
        Me.TabControlPanel_Dimension.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_Dimension.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_Dimension.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_Dimension.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_Dimension.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_Dimension.Style.GradientAngle = 90
        Me.TabControlPanel_Dimension.TabIndex = 5
        Me.TabControlPanel_Dimension.TabItem = Me.Tabpage_Graphic
        Me.TabControlPanel_Dimension.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.Zoomin_virtage, Me.Zoomout_vitage, Me.Translation, Me.Table_color})
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 365)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(680, 34)
        Me.ToolStrip1.TabIndex = 13
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 31)
        '
        'Zoomin_virtage
        '
        Me.Zoomin_virtage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Zoomin_virtage.Image = CType(resources.GetObject("Zoomin_virtage.Image"), System.Drawing.Image)
        Me.Zoomin_virtage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Zoomin_virtage.Name = "Zoomin_virtage"
        Me.Zoomin_virtage.Size = New System.Drawing.Size(23, 31)
        Me.Zoomin_virtage.Text = "Zoom in"
        '
        'Zoomout_vitage
        '
        Me.Zoomout_vitage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Zoomout_vitage.Image = CType(resources.GetObject("Zoomout_vitage.Image"), System.Drawing.Image)
        Me.Zoomout_vitage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Zoomout_vitage.Name = "Zoomout_vitage"
        Me.Zoomout_vitage.Size = New System.Drawing.Size(23, 31)
        Me.Zoomout_vitage.Text = "Zoom out"
        '
        'Translation
        '
        Me.Translation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Translation.Image = CType(resources.GetObject("Translation.Image"), System.Drawing.Image)
        Me.Translation.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Translation.Name = "Translation"
        Me.Translation.Size = New System.Drawing.Size(23, 31)
        Me.Translation.Text = "Translation"
        '
        'Table_color
        '
        Me.Table_color.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Table_color.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BorderstylecolorToolStripMenuItem, Me.SolarcolorToolStripMenuItem, Me.VitragecolorToolStripMenuItem, Me.StorecolorToolStripMenuItem, Me.BackGroundcolorToolStripMenuItem, Me.FontToolStripMenuItem, Me.CouchColorToolStripMenuItem, Me.DefaultColorToolStripMenuItem})
        Me.Table_color.Image = CType(resources.GetObject("Table_color.Image"), System.Drawing.Image)
        Me.Table_color.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Table_color.Name = "Table_color"
        Me.Table_color.Size = New System.Drawing.Size(32, 31)
        Me.Table_color.Text = "Color"
        '
        'BorderstylecolorToolStripMenuItem
        '
        Me.BorderstylecolorToolStripMenuItem.Name = "BorderstylecolorToolStripMenuItem"
        Me.BorderstylecolorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.BorderstylecolorToolStripMenuItem.Text = "Border color"
        '
        'SolarcolorToolStripMenuItem
        '
        Me.SolarcolorToolStripMenuItem.Name = "SolarcolorToolStripMenuItem"
        Me.SolarcolorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SolarcolorToolStripMenuItem.Text = "Solar color"
        '
        'VitragecolorToolStripMenuItem
        '
        Me.VitragecolorToolStripMenuItem.Name = "VitragecolorToolStripMenuItem"
        Me.VitragecolorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.VitragecolorToolStripMenuItem.Text = "Glass color"
        '
        'StorecolorToolStripMenuItem
        '
        Me.StorecolorToolStripMenuItem.Enabled = False
        Me.StorecolorToolStripMenuItem.Name = "StorecolorToolStripMenuItem"
        Me.StorecolorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.StorecolorToolStripMenuItem.Text = "Blind color"
        Me.StorecolorToolStripMenuItem.Visible = False
        '
        'BackGroundcolorToolStripMenuItem
        '
        Me.BackGroundcolorToolStripMenuItem.Name = "BackGroundcolorToolStripMenuItem"
        Me.BackGroundcolorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.BackGroundcolorToolStripMenuItem.Text = "Background color"
        Me.BackGroundcolorToolStripMenuItem.Visible = False
        '
        'FontToolStripMenuItem
        '
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.FontToolStripMenuItem.Text = "Font"
        '
        'CouchColorToolStripMenuItem
        '
        Me.CouchColorToolStripMenuItem.Name = "CouchColorToolStripMenuItem"
        Me.CouchColorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CouchColorToolStripMenuItem.Text = "Couch Color"
        '
        'DefaultColorToolStripMenuItem
        '
        Me.DefaultColorToolStripMenuItem.Name = "DefaultColorToolStripMenuItem"
        Me.DefaultColorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.DefaultColorToolStripMenuItem.Text = "Default color"
        '
        'TBox_lblEpaisseurDeVerre03
        '
        Me.TBox_lblEpaisseurDeVerre03.BackColor = System.Drawing.Color.Green
        Me.TBox_lblEpaisseurDeVerre03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBox_lblEpaisseurDeVerre03.ForeColor = System.Drawing.Color.Yellow
        Me.TBox_lblEpaisseurDeVerre03.Location = New System.Drawing.Point(12, 28)
        Me.TBox_lblEpaisseurDeVerre03.Name = "TBox_lblEpaisseurDeVerre03"
        Me.TBox_lblEpaisseurDeVerre03.Size = New System.Drawing.Size(19, 13)
        Me.TBox_lblEpaisseurDeVerre03.TabIndex = 12
        Me.TBox_lblEpaisseurDeVerre03.Text = "L3"
        Me.TBox_lblEpaisseurDeVerre03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBox_lblEpaisseurDeVerre03.Visible = False
        '
        'TBox_txtDisposition11
        '
        Me.TBox_txtDisposition11.BackColor = System.Drawing.Color.Green
        Me.TBox_txtDisposition11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBox_txtDisposition11.ForeColor = System.Drawing.Color.Red
        Me.TBox_txtDisposition11.Location = New System.Drawing.Point(346, 28)
        Me.TBox_txtDisposition11.Name = "TBox_txtDisposition11"
        Me.TBox_txtDisposition11.Size = New System.Drawing.Size(24, 13)
        Me.TBox_txtDisposition11.TabIndex = 11
        Me.TBox_txtDisposition11.Text = "D11"
        Me.TBox_txtDisposition11.Visible = False
        '
        'TBox_txtDisposition01
        '
        Me.TBox_txtDisposition01.BackColor = System.Drawing.Color.Green
        Me.TBox_txtDisposition01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBox_txtDisposition01.ForeColor = System.Drawing.Color.Red
        Me.TBox_txtDisposition01.Location = New System.Drawing.Point(301, 28)
        Me.TBox_txtDisposition01.Name = "TBox_txtDisposition01"
        Me.TBox_txtDisposition01.Size = New System.Drawing.Size(29, 13)
        Me.TBox_txtDisposition01.TabIndex = 10
        Me.TBox_txtDisposition01.Text = "D1"
        Me.TBox_txtDisposition01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TBox_txtDisposition01.Visible = False
        '
        'TBox_txtDisposition00
        '
        Me.TBox_txtDisposition00.BackColor = System.Drawing.Color.Green
        Me.TBox_txtDisposition00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBox_txtDisposition00.ForeColor = System.Drawing.Color.Red
        Me.TBox_txtDisposition00.Location = New System.Drawing.Point(260, 28)
        Me.TBox_txtDisposition00.Name = "TBox_txtDisposition00"
        Me.TBox_txtDisposition00.Size = New System.Drawing.Size(35, 13)
        Me.TBox_txtDisposition00.TabIndex = 9
        Me.TBox_txtDisposition00.Text = "D0"
        Me.TBox_txtDisposition00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TBox_txtDisposition00.Visible = False
        '
        'CBo_cboEpaisseurDeLame00
        '
        Me.CBo_cboEpaisseurDeLame00.BackColor = System.Drawing.Color.Green
        Me.CBo_cboEpaisseurDeLame00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CBo_cboEpaisseurDeLame00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBo_cboEpaisseurDeLame00.ForeColor = System.Drawing.Color.Yellow
        Me.CBo_cboEpaisseurDeLame00.Location = New System.Drawing.Point(235, 28)
        Me.CBo_cboEpaisseurDeLame00.Name = "CBo_cboEpaisseurDeLame00"
        Me.CBo_cboEpaisseurDeLame00.Size = New System.Drawing.Size(19, 13)
        Me.CBo_cboEpaisseurDeLame00.TabIndex = 8
        Me.CBo_cboEpaisseurDeLame00.Text = "C0"
        Me.CBo_cboEpaisseurDeLame00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CBo_cboEpaisseurDeLame00.Visible = False
        '
        'TBox_lblEpaisseurDeVerre00
        '
        Me.TBox_lblEpaisseurDeVerre00.BackColor = System.Drawing.Color.Green
        Me.TBox_lblEpaisseurDeVerre00.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBox_lblEpaisseurDeVerre00.ForeColor = System.Drawing.Color.Yellow
        Me.TBox_lblEpaisseurDeVerre00.Location = New System.Drawing.Point(120, 28)
        Me.TBox_lblEpaisseurDeVerre00.Name = "TBox_lblEpaisseurDeVerre00"
        Me.TBox_lblEpaisseurDeVerre00.Size = New System.Drawing.Size(20, 13)
        Me.TBox_lblEpaisseurDeVerre00.TabIndex = 5
        Me.TBox_lblEpaisseurDeVerre00.Text = "L0"
        Me.TBox_lblEpaisseurDeVerre00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBox_lblEpaisseurDeVerre00.Visible = False
        '
        'CBo_cboEpaisseurDeLame01
        '
        Me.CBo_cboEpaisseurDeLame01.BackColor = System.Drawing.Color.Green
        Me.CBo_cboEpaisseurDeLame01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CBo_cboEpaisseurDeLame01.ForeColor = System.Drawing.Color.Yellow
        Me.CBo_cboEpaisseurDeLame01.Location = New System.Drawing.Point(189, 28)
        Me.CBo_cboEpaisseurDeLame01.Name = "CBo_cboEpaisseurDeLame01"
        Me.CBo_cboEpaisseurDeLame01.Size = New System.Drawing.Size(19, 13)
        Me.CBo_cboEpaisseurDeLame01.TabIndex = 7
        Me.CBo_cboEpaisseurDeLame01.Text = "C1"
        Me.CBo_cboEpaisseurDeLame01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CBo_cboEpaisseurDeLame01.Visible = False
        '
        'TBox_lblEpaisseurDeVerre02
        '
        Me.TBox_lblEpaisseurDeVerre02.BackColor = System.Drawing.Color.Green
        Me.TBox_lblEpaisseurDeVerre02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBox_lblEpaisseurDeVerre02.ForeColor = System.Drawing.Color.Yellow
        Me.TBox_lblEpaisseurDeVerre02.Location = New System.Drawing.Point(51, 28)
        Me.TBox_lblEpaisseurDeVerre02.Name = "TBox_lblEpaisseurDeVerre02"
        Me.TBox_lblEpaisseurDeVerre02.Size = New System.Drawing.Size(19, 13)
        Me.TBox_lblEpaisseurDeVerre02.TabIndex = 2
        Me.TBox_lblEpaisseurDeVerre02.Text = "L2"
        Me.TBox_lblEpaisseurDeVerre02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBox_lblEpaisseurDeVerre02.Visible = False
        '
        'CBo_cboEpaisseurDeLame02
        '
        Me.CBo_cboEpaisseurDeLame02.BackColor = System.Drawing.Color.Green
        Me.CBo_cboEpaisseurDeLame02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CBo_cboEpaisseurDeLame02.ForeColor = System.Drawing.Color.Yellow
        Me.CBo_cboEpaisseurDeLame02.Location = New System.Drawing.Point(164, 28)
        Me.CBo_cboEpaisseurDeLame02.Name = "CBo_cboEpaisseurDeLame02"
        Me.CBo_cboEpaisseurDeLame02.Size = New System.Drawing.Size(19, 13)
        Me.CBo_cboEpaisseurDeLame02.TabIndex = 6
        Me.CBo_cboEpaisseurDeLame02.Text = "C2"
        Me.CBo_cboEpaisseurDeLame02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CBo_cboEpaisseurDeLame02.Visible = False
        '
        'TBox_lblEpaisseurDeVerre01
        '
        Me.TBox_lblEpaisseurDeVerre01.BackColor = System.Drawing.Color.Green
        Me.TBox_lblEpaisseurDeVerre01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBox_lblEpaisseurDeVerre01.ForeColor = System.Drawing.Color.Yellow
        Me.TBox_lblEpaisseurDeVerre01.Location = New System.Drawing.Point(82, 28)
        Me.TBox_lblEpaisseurDeVerre01.Name = "TBox_lblEpaisseurDeVerre01"
        Me.TBox_lblEpaisseurDeVerre01.Size = New System.Drawing.Size(19, 13)
        Me.TBox_lblEpaisseurDeVerre01.TabIndex = 4
        Me.TBox_lblEpaisseurDeVerre01.Text = "L1"
        Me.TBox_lblEpaisseurDeVerre01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TBox_lblEpaisseurDeVerre01.Visible = False
        '
        'PictComp
        '
        Me.PictComp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictComp.BackColor = System.Drawing.Color.White
        Me.PictComp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictComp.Location = New System.Drawing.Point(1, 1)
        Me.PictComp.Name = "PictComp"
        Me.PictComp.Size = New System.Drawing.Size(680, 398)
        Me.PictComp.TabIndex = 4
        Me.PictComp.TabStop = False
        '
        'Tabpage_Graphic
        '
        Me.Tabpage_Graphic.AttachedControl = Me.TabControlPanel_Dimension
        Me.Tabpage_Graphic.Name = "Tabpage_Graphic"
        Me.Tabpage_Graphic.Text = "Graphic"
        Me.Tabpage_Graphic.Visible = False
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.Button1)
        Me.TabControlPanel2.Controls.Add(Me.DataGridViewX1)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(682, 400)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 19
        Me.TabControlPanel2.TabItem = Me.Tabpage_DAT
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(110, 230)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(89, 25)
        Me.Button1.TabIndex = 310
        Me.Button1.Text = "Add"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'DataGridViewX1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(90, 61)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewX1.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewX1.Size = New System.Drawing.Size(462, 140)
        Me.DataGridViewX1.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.HeaderText = "Name"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "birthday"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Positon"
        Me.Column3.Name = "Column3"
        Me.Column3.ToolTipText = "Positon"
        '
        'Column4
        '
        Me.Column4.HeaderText = "Major"
        Me.Column4.Name = "Column4"
        '
        'Tabpage_DAT
        '
        Me.Tabpage_DAT.AttachedControl = Me.TabControlPanel2
        Me.Tabpage_DAT.Name = "Tabpage_DAT"
        Me.Tabpage_DAT.Text = "DAT"
        Me.Tabpage_DAT.Visible = False
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.rtfResultats)
        Me.TabControlPanel1.Controls.Add(Me.rtfDonnees)
        Me.TabControlPanel1.Controls.Add(Me.cmdResultat)
        Me.TabControlPanel1.Controls.Add(Me.cboResultat)
        Me.TabControlPanel1.Controls.Add(Me.WebBrowser1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(682, 400)
        '
        '
        '
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 18
        Me.TabControlPanel1.TabItem = Me.Tabpage_PDF
        '
        'rtfResultats
        '
        Me.rtfResultats.Location = New System.Drawing.Point(369, 224)
        Me.rtfResultats.Name = "rtfResultats"
        Me.rtfResultats.ReadOnly = True
        Me.rtfResultats.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfResultats.Size = New System.Drawing.Size(33, 25)
        Me.rtfResultats.TabIndex = 488
        Me.rtfResultats.Text = ""
        Me.rtfResultats.Visible = False
        '
        'rtfDonnees
        '
        Me.rtfDonnees.Location = New System.Drawing.Point(311, 224)
        Me.rtfDonnees.Name = "rtfDonnees"
        Me.rtfDonnees.Size = New System.Drawing.Size(33, 25)
        Me.rtfDonnees.TabIndex = 487
        Me.rtfDonnees.Text = "RichTextBox1"
        Me.rtfDonnees.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.BackColor = System.Drawing.SystemColors.Control
        Me.WebBrowser1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WebBrowser1.Cursor = System.Windows.Forms.Cursors.Default
        Me.WebBrowser1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WebBrowser1.Location = New System.Drawing.Point(408, 224)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WebBrowser1.Size = New System.Drawing.Size(25, 25)
        Me.WebBrowser1.TabIndex = 489
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Visible = False
        '
        'Tabpage_PDF
        '
        Me.Tabpage_PDF.AttachedControl = Me.TabControlPanel1
        Me.Tabpage_PDF.Name = "Tabpage_PDF"
        Me.Tabpage_PDF.Text = "PDF"
        Me.Tabpage_PDF.Visible = False
        '
        'TabControlPanel_ventDTU
        '
        Me.TabControlPanel_ventDTU.Controls.Add(Me.fraMecanique04)
        Me.TabControlPanel_ventDTU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_ventDTU.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_ventDTU.Name = "TabControlPanel_ventDTU"
        Me.TabControlPanel_ventDTU.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_ventDTU.Size = New System.Drawing.Size(682, 400)
        '
        '
        '
        Me.TabControlPanel_ventDTU.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_ventDTU.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_ventDTU.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_ventDTU.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_ventDTU.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_ventDTU.Style.GradientAngle = 90
        Me.TabControlPanel_ventDTU.TabIndex = 17
        '
        'fraMecanique04
        '
        Me.fraMecanique04.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.fraMecanique04.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraMecanique04.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraMecanique04.Location = New System.Drawing.Point(4, 117)
        Me.fraMecanique04.Name = "fraMecanique04"
        Me.fraMecanique04.Size = New System.Drawing.Size(516, 138)
        '
        '
        '
        Me.fraMecanique04.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraMecanique04.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraMecanique04.Style.BackColorGradientAngle = 90
        Me.fraMecanique04.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique04.Style.BorderBottomWidth = 1
        Me.fraMecanique04.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.fraMecanique04.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique04.Style.BorderLeftWidth = 1
        Me.fraMecanique04.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique04.Style.BorderRightWidth = 1
        Me.fraMecanique04.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraMecanique04.Style.BorderTopWidth = 1
        Me.fraMecanique04.Style.CornerDiameter = 4
        Me.fraMecanique04.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraMecanique04.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraMecanique04.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.fraMecanique04.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraMecanique04.TabIndex = 489
        '
        'Tbar03_Deplacer
        '
        Me.Tbar03_Deplacer.Image = CType(resources.GetObject("Tbar03_Deplacer.Image"), System.Drawing.Image)
        Me.Tbar03_Deplacer.ImagePaddingHorizontal = 8
        Me.Tbar03_Deplacer.Name = "Tbar03_Deplacer"
        Me.Tbar03_Deplacer.Text = "Déplacer"
        Me.Tbar03_Deplacer.Tooltip = "Déplacer"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.ImagePaddingHorizontal = 8
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Déplacer"
        Me.ButtonItem1.Tooltip = "Déplacer"
        '
        'frmCompositionVitrage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(682, 426)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl_Graphic_PDF_DAT)
        Me.Controls.Add(Me.DockSite8)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompositionVitrage"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Composition"
        CType(Me.TabControl_Graphic_PDF_DAT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_Graphic_PDF_DAT.ResumeLayout(False)
        Me.TabControlPanel_Dimension.ResumeLayout(False)
        Me.TabControlPanel_Dimension.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictComp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.WebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel_ventDTU.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
