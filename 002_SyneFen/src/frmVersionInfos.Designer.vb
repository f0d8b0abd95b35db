<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmVersionInfos
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents _Line1_1 As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents lblTitle As System.Windows.Forms.Label
	Public WithEvents _Adresse_0 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVersionInfos))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me._Line1_1 = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me._Adresse_0 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.T_grdVersionInfos = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.cmdFermer = New DevComponents.DotNetBar.ButtonX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_grdVersionInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Line1_1
        '
        Me._Line1_1.BackColor = System.Drawing.Color.Blue
        Me._Line1_1.Location = New System.Drawing.Point(176, 80)
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.Size = New System.Drawing.Size(424, 1)
        Me._Line1_1.TabIndex = 4
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(16, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(120, 113)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 5
        Me.Image1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(177, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTitle.Size = New System.Drawing.Size(283, 24)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "Vitrages Décision version VD 5.2"
        '
        '_Adresse_0
        '
        Me._Adresse_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me._Adresse_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Adresse_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adresse_0.Location = New System.Drawing.Point(176, 48)
        Me._Adresse_0.Name = "_Adresse_0"
        Me._Adresse_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Adresse_0.Size = New System.Drawing.Size(171, 23)
        Me._Adresse_0.TabIndex = 1
        Me._Adresse_0.Text = "GINGER TELDERO"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Blue
        Me.Line2.Location = New System.Drawing.Point(176, 40)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(424, 1)
        Me.Line2.TabIndex = 6
        '
        'T_grdVersionInfos
        '
        Me.T_grdVersionInfos.AllowUserToAddRows = False
        Me.T_grdVersionInfos.AllowUserToDeleteRows = False
        Me.T_grdVersionInfos.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.T_grdVersionInfos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.T_grdVersionInfos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.T_grdVersionInfos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.T_grdVersionInfos.DefaultCellStyle = DataGridViewCellStyle15
        Me.T_grdVersionInfos.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.T_grdVersionInfos.Location = New System.Drawing.Point(16, 127)
        Me.T_grdVersionInfos.Name = "T_grdVersionInfos"
        Me.T_grdVersionInfos.ReadOnly = True
        Me.T_grdVersionInfos.RowHeadersVisible = False
        Me.T_grdVersionInfos.RowHeadersWidth = 20
        Me.T_grdVersionInfos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.T_grdVersionInfos.Size = New System.Drawing.Size(831, 251)
        Me.T_grdVersionInfos.TabIndex = 48
        '
        'cmdFermer
        '
        Me.cmdFermer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFermer.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdFermer.Location = New System.Drawing.Point(758, 387)
        Me.cmdFermer.Name = "cmdFermer"
        Me.cmdFermer.Size = New System.Drawing.Size(89, 25)
        Me.cmdFermer.TabIndex = 139
        Me.cmdFermer.Text = "&Fermer"
        '
        'Column1
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column1.HeaderText = "VERSION"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column2.HeaderText = "DATE"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column3.HeaderText = "INFORMATION"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmVersionInfos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(859, 424)
        Me.Controls.Add(Me.cmdFermer)
        Me.Controls.Add(Me.T_grdVersionInfos)
        Me.Controls.Add(Me._Line1_1)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me._Adresse_0)
        Me.Controls.Add(Me.Line2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVersionInfos"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Notes des Versions de Vitrages Décision"
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdVersionInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents T_grdVersionInfos As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents cmdFermer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class
