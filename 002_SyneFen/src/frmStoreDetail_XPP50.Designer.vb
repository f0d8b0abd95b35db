<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStoreDetail_XPP50
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStoreDetail_XPP50))
        Me.txt_ProportionDirect = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_ProportionCiel = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_ProportionSol = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lbl_Direct = New DevComponents.DotNetBar.LabelX
        Me.lbl_Ciel = New DevComponents.DotNetBar.LabelX
        Me.lbl_Sol = New DevComponents.DotNetBar.LabelX
        Me.grd_1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grd_2 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl_Tdir = New DevComponents.DotNetBar.LabelX
        Me.lbl_Tdif = New DevComponents.DotNetBar.LabelX
        Me.lbl_T = New DevComponents.DotNetBar.LabelX
        Me.lbl_R = New DevComponents.DotNetBar.LabelX
        Me.lbl_A = New DevComponents.DotNetBar.LabelX
        Me.lbl_Caracteristiques = New DevComponents.DotNetBar.LabelX
        Me.grd_3 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grd_4 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grd_5 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grd_6 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl_PropotionDirect = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProportionCiel = New DevComponents.DotNetBar.LabelX
        Me.lbl_ProportionSol = New DevComponents.DotNetBar.LabelX
        Me.lbl_Flux_Energ = New DevComponents.DotNetBar.LabelX
        Me.lbl_Flux_Lumi = New DevComponents.DotNetBar.LabelX
        Me.CaracteristiquesDuStore_Energ = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.CaracteristiquesDuStore_Lumi = New DevComponents.DotNetBar.Controls.GroupPanel
        CType(Me.grd_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CaracteristiquesDuStore_Energ.SuspendLayout()
        Me.CaracteristiquesDuStore_Lumi.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_ProportionDirect
        '
        Me.txt_ProportionDirect.Border.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ProportionDirect.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ProportionDirect.Border.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ProportionDirect.Border.Class = "TextBoxBorder"
        Me.txt_ProportionDirect.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ProportionDirect.Location = New System.Drawing.Point(145, 201)
        Me.txt_ProportionDirect.Name = "txt_ProportionDirect"
        Me.txt_ProportionDirect.Size = New System.Drawing.Size(62, 23)
        Me.txt_ProportionDirect.TabIndex = 5
        Me.txt_ProportionDirect.Text = "0"
        Me.txt_ProportionDirect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProportionCiel
        '
        Me.txt_ProportionCiel.Border.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ProportionCiel.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ProportionCiel.Border.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ProportionCiel.Border.Class = "TextBoxBorder"
        Me.txt_ProportionCiel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ProportionCiel.Location = New System.Drawing.Point(369, 201)
        Me.txt_ProportionCiel.Name = "txt_ProportionCiel"
        Me.txt_ProportionCiel.Size = New System.Drawing.Size(62, 23)
        Me.txt_ProportionCiel.TabIndex = 5
        Me.txt_ProportionCiel.Text = "0"
        Me.txt_ProportionCiel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ProportionSol
        '
        Me.txt_ProportionSol.Border.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ProportionSol.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ProportionSol.Border.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_ProportionSol.Border.Class = "TextBoxBorder"
        Me.txt_ProportionSol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ProportionSol.Location = New System.Drawing.Point(607, 201)
        Me.txt_ProportionSol.Name = "txt_ProportionSol"
        Me.txt_ProportionSol.Size = New System.Drawing.Size(62, 23)
        Me.txt_ProportionSol.TabIndex = 5
        Me.txt_ProportionSol.Text = "0"
        Me.txt_ProportionSol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Direct
        '
        Me.lbl_Direct.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Direct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Direct.Location = New System.Drawing.Point(80, 45)
        Me.lbl_Direct.Name = "lbl_Direct"
        Me.lbl_Direct.Size = New System.Drawing.Size(70, 21)
        Me.lbl_Direct.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_Direct.TabIndex = 61
        Me.lbl_Direct.Text = "Direct"
        Me.lbl_Direct.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_Ciel
        '
        Me.lbl_Ciel.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ciel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ciel.Location = New System.Drawing.Point(150, 45)
        Me.lbl_Ciel.Name = "lbl_Ciel"
        Me.lbl_Ciel.Size = New System.Drawing.Size(70, 21)
        Me.lbl_Ciel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_Ciel.TabIndex = 61
        Me.lbl_Ciel.Text = "Ciel"
        Me.lbl_Ciel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_Sol
        '
        Me.lbl_Sol.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Sol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sol.Location = New System.Drawing.Point(220, 45)
        Me.lbl_Sol.Name = "lbl_Sol"
        Me.lbl_Sol.Size = New System.Drawing.Size(70, 21)
        Me.lbl_Sol.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_Sol.TabIndex = 61
        Me.lbl_Sol.Text = "Sol"
        Me.lbl_Sol.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'grd_1
        '
        Me.grd_1.AllowUserToAddRows = False
        Me.grd_1.AllowUserToDeleteRows = False
        Me.grd_1.AllowUserToResizeColumns = False
        Me.grd_1.AllowUserToResizeRows = False
        Me.grd_1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grd_1.BackgroundColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grd_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_1.ColumnHeadersVisible = False
        Me.grd_1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grd_1.DefaultCellStyle = DataGridViewCellStyle2
        Me.grd_1.Enabled = False
        Me.grd_1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.grd_1.Location = New System.Drawing.Point(80, 67)
        Me.grd_1.Name = "grd_1"
        Me.grd_1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grd_1.RowHeadersVisible = False
        Me.grd_1.RowHeadersWidth = 100
        Me.grd_1.RowTemplate.Height = 20
        Me.grd_1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grd_1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grd_1.Size = New System.Drawing.Size(210, 42)
        Me.grd_1.TabIndex = 583
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'grd_2
        '
        Me.grd_2.AllowUserToAddRows = False
        Me.grd_2.AllowUserToDeleteRows = False
        Me.grd_2.AllowUserToResizeColumns = False
        Me.grd_2.AllowUserToResizeRows = False
        Me.grd_2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grd_2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grd_2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_2.ColumnHeadersVisible = False
        Me.grd_2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grd_2.DefaultCellStyle = DataGridViewCellStyle5
        Me.grd_2.Enabled = False
        Me.grd_2.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.grd_2.Location = New System.Drawing.Point(80, 116)
        Me.grd_2.Name = "grd_2"
        Me.grd_2.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grd_2.RowHeadersVisible = False
        Me.grd_2.RowHeadersWidth = 100
        Me.grd_2.RowTemplate.Height = 20
        Me.grd_2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grd_2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grd_2.Size = New System.Drawing.Size(210, 63)
        Me.grd_2.TabIndex = 583
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'lbl_Tdir
        '
        Me.lbl_Tdir.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tdir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tdir.Location = New System.Drawing.Point(28, 67)
        Me.lbl_Tdir.Name = "lbl_Tdir"
        Me.lbl_Tdir.Size = New System.Drawing.Size(49, 21)
        Me.lbl_Tdir.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_Tdir.TabIndex = 61
        Me.lbl_Tdir.Text = "Tdir"
        Me.lbl_Tdir.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_Tdif
        '
        Me.lbl_Tdif.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tdif.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tdif.Location = New System.Drawing.Point(28, 88)
        Me.lbl_Tdif.Name = "lbl_Tdif"
        Me.lbl_Tdif.Size = New System.Drawing.Size(49, 21)
        Me.lbl_Tdif.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_Tdif.TabIndex = 61
        Me.lbl_Tdif.Text = "Tdif"
        Me.lbl_Tdif.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_T
        '
        Me.lbl_T.BackColor = System.Drawing.Color.Transparent
        Me.lbl_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_T.Location = New System.Drawing.Point(28, 116)
        Me.lbl_T.Name = "lbl_T"
        Me.lbl_T.Size = New System.Drawing.Size(49, 21)
        Me.lbl_T.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_T.TabIndex = 61
        Me.lbl_T.Text = "T"
        Me.lbl_T.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_R
        '
        Me.lbl_R.BackColor = System.Drawing.Color.Transparent
        Me.lbl_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_R.Location = New System.Drawing.Point(28, 137)
        Me.lbl_R.Name = "lbl_R"
        Me.lbl_R.Size = New System.Drawing.Size(49, 21)
        Me.lbl_R.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_R.TabIndex = 61
        Me.lbl_R.Text = "R"
        Me.lbl_R.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_A
        '
        Me.lbl_A.BackColor = System.Drawing.Color.Transparent
        Me.lbl_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_A.Location = New System.Drawing.Point(28, 158)
        Me.lbl_A.Name = "lbl_A"
        Me.lbl_A.Size = New System.Drawing.Size(49, 21)
        Me.lbl_A.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_A.TabIndex = 61
        Me.lbl_A.Text = "A"
        Me.lbl_A.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_Caracteristiques
        '
        Me.lbl_Caracteristiques.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Caracteristiques.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Caracteristiques.Location = New System.Drawing.Point(12, 8)
        Me.lbl_Caracteristiques.Name = "lbl_Caracteristiques"
        Me.lbl_Caracteristiques.Size = New System.Drawing.Size(632, 21)
        Me.lbl_Caracteristiques.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_Caracteristiques.TabIndex = 61
        Me.lbl_Caracteristiques.Text = "Caractéristiques du store vénitien"
        Me.lbl_Caracteristiques.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'grd_3
        '
        Me.grd_3.AllowUserToAddRows = False
        Me.grd_3.AllowUserToDeleteRows = False
        Me.grd_3.AllowUserToResizeColumns = False
        Me.grd_3.AllowUserToResizeRows = False
        Me.grd_3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grd_3.BackgroundColor = System.Drawing.Color.PaleTurquoise
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grd_3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_3.ColumnHeadersVisible = False
        Me.grd_3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grd_3.DefaultCellStyle = DataGridViewCellStyle8
        Me.grd_3.Enabled = False
        Me.grd_3.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.grd_3.Location = New System.Drawing.Point(22, 3)
        Me.grd_3.Name = "grd_3"
        Me.grd_3.ReadOnly = True
        Me.grd_3.RowHeadersVisible = False
        Me.grd_3.RowHeadersWidth = 100
        Me.grd_3.RowTemplate.Height = 20
        Me.grd_3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grd_3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grd_3.Size = New System.Drawing.Size(70, 42)
        Me.grd_3.TabIndex = 583
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'grd_4
        '
        Me.grd_4.AllowUserToAddRows = False
        Me.grd_4.AllowUserToDeleteRows = False
        Me.grd_4.AllowUserToResizeColumns = False
        Me.grd_4.AllowUserToResizeRows = False
        Me.grd_4.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grd_4.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grd_4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_4.ColumnHeadersVisible = False
        Me.grd_4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grd_4.DefaultCellStyle = DataGridViewCellStyle10
        Me.grd_4.Enabled = False
        Me.grd_4.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.grd_4.Location = New System.Drawing.Point(22, 52)
        Me.grd_4.Name = "grd_4"
        Me.grd_4.ReadOnly = True
        Me.grd_4.RowHeadersVisible = False
        Me.grd_4.RowHeadersWidth = 100
        Me.grd_4.RowTemplate.Height = 20
        Me.grd_4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grd_4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grd_4.Size = New System.Drawing.Size(140, 63)
        Me.grd_4.TabIndex = 583
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'grd_5
        '
        Me.grd_5.AllowUserToAddRows = False
        Me.grd_5.AllowUserToDeleteRows = False
        Me.grd_5.AllowUserToResizeColumns = False
        Me.grd_5.AllowUserToResizeRows = False
        Me.grd_5.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grd_5.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.grd_5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_5.ColumnHeadersVisible = False
        Me.grd_5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grd_5.DefaultCellStyle = DataGridViewCellStyle12
        Me.grd_5.Enabled = False
        Me.grd_5.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.grd_5.Location = New System.Drawing.Point(21, 3)
        Me.grd_5.Name = "grd_5"
        Me.grd_5.ReadOnly = True
        Me.grd_5.RowHeadersVisible = False
        Me.grd_5.RowHeadersWidth = 100
        Me.grd_5.RowTemplate.Height = 20
        Me.grd_5.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grd_5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grd_5.Size = New System.Drawing.Size(70, 42)
        Me.grd_5.TabIndex = 583
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'grd_6
        '
        Me.grd_6.AllowUserToAddRows = False
        Me.grd_6.AllowUserToDeleteRows = False
        Me.grd_6.AllowUserToResizeColumns = False
        Me.grd_6.AllowUserToResizeRows = False
        Me.grd_6.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grd_6.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grd_6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_6.ColumnHeadersVisible = False
        Me.grd_6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grd_6.DefaultCellStyle = DataGridViewCellStyle14
        Me.grd_6.Enabled = False
        Me.grd_6.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.grd_6.Location = New System.Drawing.Point(21, 52)
        Me.grd_6.Name = "grd_6"
        Me.grd_6.ReadOnly = True
        Me.grd_6.RowHeadersVisible = False
        Me.grd_6.RowHeadersWidth = 100
        Me.grd_6.RowTemplate.Height = 20
        Me.grd_6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grd_6.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grd_6.Size = New System.Drawing.Size(140, 63)
        Me.grd_6.TabIndex = 583
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'lbl_PropotionDirect
        '
        Me.lbl_PropotionDirect.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PropotionDirect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PropotionDirect.Location = New System.Drawing.Point(28, 201)
        Me.lbl_PropotionDirect.Name = "lbl_PropotionDirect"
        Me.lbl_PropotionDirect.Size = New System.Drawing.Size(111, 21)
        Me.lbl_PropotionDirect.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_PropotionDirect.TabIndex = 61
        Me.lbl_PropotionDirect.Text = "Proportion direct:"
        Me.lbl_PropotionDirect.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_ProportionCiel
        '
        Me.lbl_ProportionCiel.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProportionCiel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProportionCiel.Location = New System.Drawing.Point(233, 201)
        Me.lbl_ProportionCiel.Name = "lbl_ProportionCiel"
        Me.lbl_ProportionCiel.Size = New System.Drawing.Size(132, 21)
        Me.lbl_ProportionCiel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_ProportionCiel.TabIndex = 61
        Me.lbl_ProportionCiel.Text = "Proportion diffus ciel:"
        Me.lbl_ProportionCiel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_ProportionSol
        '
        Me.lbl_ProportionSol.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ProportionSol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ProportionSol.Location = New System.Drawing.Point(448, 201)
        Me.lbl_ProportionSol.Name = "lbl_ProportionSol"
        Me.lbl_ProportionSol.Size = New System.Drawing.Size(144, 21)
        Me.lbl_ProportionSol.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_ProportionSol.TabIndex = 61
        Me.lbl_ProportionSol.Text = "Proportion diffus sol:"
        Me.lbl_ProportionSol.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbl_Flux_Energ
        '
        Me.lbl_Flux_Energ.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Flux_Energ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Flux_Energ.Location = New System.Drawing.Point(98, 3)
        Me.lbl_Flux_Energ.Name = "lbl_Flux_Energ"
        Me.lbl_Flux_Energ.Size = New System.Drawing.Size(64, 42)
        Me.lbl_Flux_Energ.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_Flux_Energ.TabIndex = 61
        Me.lbl_Flux_Energ.Text = "Flux de l'intérieur"
        Me.lbl_Flux_Energ.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbl_Flux_Energ.WordWrap = True
        '
        'lbl_Flux_Lumi
        '
        Me.lbl_Flux_Lumi.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Flux_Lumi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Flux_Lumi.Location = New System.Drawing.Point(97, 3)
        Me.lbl_Flux_Lumi.Name = "lbl_Flux_Lumi"
        Me.lbl_Flux_Lumi.Size = New System.Drawing.Size(64, 42)
        Me.lbl_Flux_Lumi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.lbl_Flux_Lumi.TabIndex = 61
        Me.lbl_Flux_Lumi.Text = "Flux de l'intérieur"
        Me.lbl_Flux_Lumi.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbl_Flux_Lumi.WordWrap = True
        '
        'CaracteristiquesDuStore_Energ
        '
        Me.CaracteristiquesDuStore_Energ.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore_Energ.CanvasColor = System.Drawing.SystemColors.Control
        Me.CaracteristiquesDuStore_Energ.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CaracteristiquesDuStore_Energ.Controls.Add(Me.grd_4)
        Me.CaracteristiquesDuStore_Energ.Controls.Add(Me.lbl_Flux_Energ)
        Me.CaracteristiquesDuStore_Energ.Controls.Add(Me.grd_3)
        Me.CaracteristiquesDuStore_Energ.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.CaracteristiquesDuStore_Energ.Location = New System.Drawing.Point(296, 45)
        Me.CaracteristiquesDuStore_Energ.Name = "CaracteristiquesDuStore_Energ"
        Me.CaracteristiquesDuStore_Energ.Size = New System.Drawing.Size(188, 141)
        Me.CaracteristiquesDuStore_Energ.Style.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore_Energ.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore_Energ.Style.BackColorGradientAngle = 90
        Me.CaracteristiquesDuStore_Energ.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Energ.Style.BorderBottomWidth = 1
        Me.CaracteristiquesDuStore_Energ.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.CaracteristiquesDuStore_Energ.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Energ.Style.BorderLeftWidth = 1
        Me.CaracteristiquesDuStore_Energ.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Energ.Style.BorderRightWidth = 1
        Me.CaracteristiquesDuStore_Energ.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Energ.Style.BorderTopWidth = 1
        Me.CaracteristiquesDuStore_Energ.Style.CornerDiameter = 4
        Me.CaracteristiquesDuStore_Energ.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CaracteristiquesDuStore_Energ.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.CaracteristiquesDuStore_Energ.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.CaracteristiquesDuStore_Energ.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.CaracteristiquesDuStore_Energ.TabIndex = 584
        Me.CaracteristiquesDuStore_Energ.Text = "Caractéristiques énergétiques"
        '
        'CaracteristiquesDuStore_Lumi
        '
        Me.CaracteristiquesDuStore_Lumi.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore_Lumi.CanvasColor = System.Drawing.SystemColors.Control
        Me.CaracteristiquesDuStore_Lumi.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CaracteristiquesDuStore_Lumi.Controls.Add(Me.grd_6)
        Me.CaracteristiquesDuStore_Lumi.Controls.Add(Me.lbl_Flux_Lumi)
        Me.CaracteristiquesDuStore_Lumi.Controls.Add(Me.grd_5)
        Me.CaracteristiquesDuStore_Lumi.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.CaracteristiquesDuStore_Lumi.Location = New System.Drawing.Point(490, 45)
        Me.CaracteristiquesDuStore_Lumi.Name = "CaracteristiquesDuStore_Lumi"
        Me.CaracteristiquesDuStore_Lumi.Size = New System.Drawing.Size(188, 141)
        Me.CaracteristiquesDuStore_Lumi.Style.BackColor = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore_Lumi.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.CaracteristiquesDuStore_Lumi.Style.BackColorGradientAngle = 90
        Me.CaracteristiquesDuStore_Lumi.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Lumi.Style.BorderBottomWidth = 1
        Me.CaracteristiquesDuStore_Lumi.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.CaracteristiquesDuStore_Lumi.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Lumi.Style.BorderLeftWidth = 1
        Me.CaracteristiquesDuStore_Lumi.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Lumi.Style.BorderRightWidth = 1
        Me.CaracteristiquesDuStore_Lumi.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CaracteristiquesDuStore_Lumi.Style.BorderTopWidth = 1
        Me.CaracteristiquesDuStore_Lumi.Style.CornerDiameter = 4
        Me.CaracteristiquesDuStore_Lumi.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.CaracteristiquesDuStore_Lumi.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.CaracteristiquesDuStore_Lumi.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.CaracteristiquesDuStore_Lumi.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.CaracteristiquesDuStore_Lumi.TabIndex = 585
        Me.CaracteristiquesDuStore_Lumi.Text = "Caractéristiques lumineuses"
        '
        'frmStoreDetail_XPP50
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(710, 248)
        Me.Controls.Add(Me.CaracteristiquesDuStore_Lumi)
        Me.Controls.Add(Me.CaracteristiquesDuStore_Energ)
        Me.Controls.Add(Me.grd_2)
        Me.Controls.Add(Me.grd_1)
        Me.Controls.Add(Me.lbl_Caracteristiques)
        Me.Controls.Add(Me.lbl_Sol)
        Me.Controls.Add(Me.lbl_Ciel)
        Me.Controls.Add(Me.lbl_ProportionSol)
        Me.Controls.Add(Me.lbl_ProportionCiel)
        Me.Controls.Add(Me.lbl_PropotionDirect)
        Me.Controls.Add(Me.lbl_A)
        Me.Controls.Add(Me.lbl_R)
        Me.Controls.Add(Me.lbl_T)
        Me.Controls.Add(Me.lbl_Tdif)
        Me.Controls.Add(Me.lbl_Tdir)
        Me.Controls.Add(Me.lbl_Direct)
        Me.Controls.Add(Me.txt_ProportionSol)
        Me.Controls.Add(Me.txt_ProportionCiel)
        Me.Controls.Add(Me.txt_ProportionDirect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmStoreDetail_XPP50"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Détail du store"
        CType(Me.grd_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CaracteristiquesDuStore_Energ.ResumeLayout(False)
        Me.CaracteristiquesDuStore_Lumi.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_ProportionDirect As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_ProportionCiel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_ProportionSol As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_Direct As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_Ciel As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_Sol As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_Tdir As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_Tdif As DevComponents.DotNetBar.LabelX
    Friend WithEvents grd_1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grd_2 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl_T As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_R As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_A As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_Caracteristiques As DevComponents.DotNetBar.LabelX
    Friend WithEvents grd_3 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents grd_4 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents grd_5 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents grd_6 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents lbl_PropotionDirect As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_ProportionCiel As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_ProportionSol As DevComponents.DotNetBar.LabelX
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl_Flux_Energ As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_Flux_Lumi As DevComponents.DotNetBar.LabelX
    Friend WithEvents CaracteristiquesDuStore_Energ As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents CaracteristiquesDuStore_Lumi As DevComponents.DotNetBar.Controls.GroupPanel
End Class
