<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompositionVitrage3D
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompositionVitrage3D))
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite
        Me.TabControl_Graphic_PDF_DAT = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel_Dimension = New DevComponents.DotNetBar.TabControlPanel
        Me.SliderTransparent = New DevComponents.DotNetBar.Controls.Slider
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.Zoomin_virtage = New System.Windows.Forms.ToolStripButton
        Me.Zoomout_vitage = New System.Windows.Forms.ToolStripButton
        Me.Translation = New System.Windows.Forms.ToolStripButton
        Me.RotationLeft = New System.Windows.Forms.ToolStripButton
        Me.RotationRight = New System.Windows.Forms.ToolStripButton
        Me.Table_color = New System.Windows.Forms.ToolStripSplitButton
        Me.BorderstylecolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VitragecolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackGroundcolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SolarcolorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CouchColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SimpleOpenGlControl1 = New Tao.Platform.Windows.SimpleOpenGlControl
        Me.Tabpage_Graphic = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel_ventDTU = New DevComponents.DotNetBar.TabControlPanel
        Me.fraMecanique04 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Tabpage_DAT = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Tbar03_Deplacer = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        CType(Me.TabControl_Graphic_PDF_DAT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl_Graphic_PDF_DAT.SuspendLayout()
        Me.TabControlPanel_Dimension.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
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
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 529)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(677, 0)
        Me.DockSite8.TabIndex = 9
        Me.DockSite8.TabStop = False
        '
        'TabControl_Graphic_PDF_DAT
        '
        Me.TabControl_Graphic_PDF_DAT.BackColor = System.Drawing.Color.Transparent
        Me.TabControl_Graphic_PDF_DAT.CanReorderTabs = True
        Me.TabControl_Graphic_PDF_DAT.Controls.Add(Me.TabControlPanel_Dimension)
        Me.TabControl_Graphic_PDF_DAT.Controls.Add(Me.TabControlPanel_ventDTU)
        Me.TabControl_Graphic_PDF_DAT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl_Graphic_PDF_DAT.Location = New System.Drawing.Point(0, 0)
        Me.TabControl_Graphic_PDF_DAT.Name = "TabControl_Graphic_PDF_DAT"
        Me.TabControl_Graphic_PDF_DAT.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl_Graphic_PDF_DAT.SelectedTabIndex = 1
        Me.TabControl_Graphic_PDF_DAT.Size = New System.Drawing.Size(677, 529)
        Me.TabControl_Graphic_PDF_DAT.TabIndex = 23
        Me.TabControl_Graphic_PDF_DAT.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl_Graphic_PDF_DAT.Tabs.Add(Me.Tabpage_Graphic)
        '
        'TabControlPanel_Dimension
        '
        Me.TabControlPanel_Dimension.Controls.Add(Me.SliderTransparent)
        Me.TabControlPanel_Dimension.Controls.Add(Me.TrackBar2)
        Me.TabControlPanel_Dimension.Controls.Add(Me.TrackBar1)
        Me.TabControlPanel_Dimension.Controls.Add(Me.ToolStrip1)
        Me.TabControlPanel_Dimension.Controls.Add(Me.SimpleOpenGlControl1)
        Me.TabControlPanel_Dimension.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_Dimension.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_Dimension.Name = "TabControlPanel_Dimension"
        Me.TabControlPanel_Dimension.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_Dimension.Size = New System.Drawing.Size(677, 503)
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
        'SliderTransparent
        '
        Me.SliderTransparent.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.SliderTransparent.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.SliderTransparent.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.SliderTransparent.BackgroundStyle.BorderColorSchemePart = CType(6, DevComponents.DotNetBar.eColorSchemePart)
        Me.SliderTransparent.Location = New System.Drawing.Point(193, 474)
        Me.SliderTransparent.Name = "SliderTransparent"
        Me.SliderTransparent.Size = New System.Drawing.Size(265, 23)
        Me.SliderTransparent.TabIndex = 22
        Me.SliderTransparent.Tag = "Glass transparence"
        Me.SliderTransparent.Text = "100 %"
        Me.SliderTransparent.Value = 20
        '
        'TrackBar2
        '
        Me.TrackBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.TrackBar2.Location = New System.Drawing.Point(1, 1)
        Me.TrackBar2.Maximum = 360
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar2.Size = New System.Drawing.Size(45, 422)
        Me.TrackBar2.TabIndex = 19
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar2.Value = 180
        Me.TrackBar2.Visible = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TrackBar1.Location = New System.Drawing.Point(1, 423)
        Me.TrackBar1.Maximum = 360
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(675, 45)
        Me.TrackBar1.TabIndex = 18
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar1.Value = 180
        Me.TrackBar1.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.Zoomin_virtage, Me.Zoomout_vitage, Me.Translation, Me.RotationLeft, Me.RotationRight, Me.Table_color})
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 468)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(675, 34)
        Me.ToolStrip1.TabIndex = 17
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 31)
        Me.ToolStripButton4.Text = "ToolStripButton4"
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
        'RotationLeft
        '
        Me.RotationLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RotationLeft.Image = CType(resources.GetObject("RotationLeft.Image"), System.Drawing.Image)
        Me.RotationLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RotationLeft.Name = "RotationLeft"
        Me.RotationLeft.Size = New System.Drawing.Size(23, 31)
        Me.RotationLeft.Text = "ToolStripButton1"
        '
        'RotationRight
        '
        Me.RotationRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RotationRight.Image = CType(resources.GetObject("RotationRight.Image"), System.Drawing.Image)
        Me.RotationRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RotationRight.Name = "RotationRight"
        Me.RotationRight.Size = New System.Drawing.Size(23, 31)
        Me.RotationRight.Text = "ToolStripButton1"
        '
        'Table_color
        '
        Me.Table_color.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Table_color.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BorderstylecolorToolStripMenuItem, Me.VitragecolorToolStripMenuItem, Me.BackGroundcolorToolStripMenuItem, Me.SolarcolorToolStripMenuItem, Me.CouchColorToolStripMenuItem, Me.DefaultColorToolStripMenuItem})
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
        'VitragecolorToolStripMenuItem
        '
        Me.VitragecolorToolStripMenuItem.Name = "VitragecolorToolStripMenuItem"
        Me.VitragecolorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.VitragecolorToolStripMenuItem.Text = "Glass color"
        '
        'BackGroundcolorToolStripMenuItem
        '
        Me.BackGroundcolorToolStripMenuItem.Name = "BackGroundcolorToolStripMenuItem"
        Me.BackGroundcolorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.BackGroundcolorToolStripMenuItem.Text = "Background color"
        Me.BackGroundcolorToolStripMenuItem.Visible = False
        '
        'SolarcolorToolStripMenuItem
        '
        Me.SolarcolorToolStripMenuItem.Name = "SolarcolorToolStripMenuItem"
        Me.SolarcolorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SolarcolorToolStripMenuItem.Text = "Solar color"
        '
        'CouchColorToolStripMenuItem
        '
        Me.CouchColorToolStripMenuItem.Name = "CouchColorToolStripMenuItem"
        Me.CouchColorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CouchColorToolStripMenuItem.Text = "Couch color"
        '
        'DefaultColorToolStripMenuItem
        '
        Me.DefaultColorToolStripMenuItem.Name = "DefaultColorToolStripMenuItem"
        Me.DefaultColorToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.DefaultColorToolStripMenuItem.Text = "Default color"
        '
        'SimpleOpenGlControl1
        '
        Me.SimpleOpenGlControl1.AccumBits = CType(0, Byte)
        Me.SimpleOpenGlControl1.AutoCheckErrors = False
        Me.SimpleOpenGlControl1.AutoFinish = False
        Me.SimpleOpenGlControl1.AutoMakeCurrent = True
        Me.SimpleOpenGlControl1.AutoSwapBuffers = True
        Me.SimpleOpenGlControl1.BackColor = System.Drawing.Color.Black
        Me.SimpleOpenGlControl1.ColorBits = CType(32, Byte)
        Me.SimpleOpenGlControl1.DepthBits = CType(16, Byte)
        Me.SimpleOpenGlControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleOpenGlControl1.Location = New System.Drawing.Point(1, 1)
        Me.SimpleOpenGlControl1.Name = "SimpleOpenGlControl1"
        Me.SimpleOpenGlControl1.Size = New System.Drawing.Size(675, 501)
        Me.SimpleOpenGlControl1.StencilBits = CType(0, Byte)
        Me.SimpleOpenGlControl1.TabIndex = 14
        '
        'Tabpage_Graphic
        '
        Me.Tabpage_Graphic.AttachedControl = Me.TabControlPanel_Dimension
        Me.Tabpage_Graphic.Name = "Tabpage_Graphic"
        Me.Tabpage_Graphic.Text = "Graphic"
        Me.Tabpage_Graphic.Visible = False
        '
        'TabControlPanel_ventDTU
        '
        Me.TabControlPanel_ventDTU.Controls.Add(Me.fraMecanique04)
        Me.TabControlPanel_ventDTU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_ventDTU.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_ventDTU.Name = "TabControlPanel_ventDTU"
        Me.TabControlPanel_ventDTU.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_ventDTU.Size = New System.Drawing.Size(677, 503)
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
        'Tabpage_DAT
        '
        Me.Tabpage_DAT.Name = "Tabpage_DAT"
        Me.Tabpage_DAT.Text = "DAT"
        Me.Tabpage_DAT.Visible = False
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
        'frmCompositionVitrage3D
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(677, 529)
        Me.Controls.Add(Me.TabControl_Graphic_PDF_DAT)
        Me.Controls.Add(Me.DockSite8)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompositionVitrage3D"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.TabControl_Graphic_PDF_DAT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl_Graphic_PDF_DAT.ResumeLayout(False)
        Me.TabControlPanel_Dimension.ResumeLayout(False)
        Me.TabControlPanel_Dimension.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControlPanel_ventDTU.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DockSite8 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite1 As DevComponents.DotNetBar.DockSite
    Friend WithEvents TabControl_Graphic_PDF_DAT As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel_Dimension As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Tabpage_Graphic As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel_ventDTU As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents fraMecanique04 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Tabpage_DAT As DevComponents.DotNetBar.TabItem
    Friend WithEvents Tbar03_Deplacer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SimpleOpenGlControl1 As Tao.Platform.Windows.SimpleOpenGlControl
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Zoomin_virtage As System.Windows.Forms.ToolStripButton
    Friend WithEvents Zoomout_vitage As System.Windows.Forms.ToolStripButton
    Friend WithEvents Translation As System.Windows.Forms.ToolStripButton
    Friend WithEvents Table_color As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents BorderstylecolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VitragecolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackGroundcolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents RotationLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents RotationRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents SolarcolorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouchColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SliderTransparent As DevComponents.DotNetBar.Controls.Slider
End Class
