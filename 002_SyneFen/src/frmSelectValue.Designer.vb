<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectValue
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectValue))
        Me.lblTitre = New System.Windows.Forms.Label
        Me.lblLatitude = New System.Windows.Forms.Label
        Me.lblLongitude = New System.Windows.Forms.Label
        Me.lblClimat = New System.Windows.Forms.Label
        Me.lblZoneUrbaine = New System.Windows.Forms.Label
        Me.lblTmax = New System.Windows.Forms.Label
        Me.lblTmin = New System.Windows.Forms.Label
        Me.lblInclin = New System.Windows.Forms.Label
        Me.lblAlbedo = New System.Windows.Forms.Label
        Me.lblAmplitude = New System.Windows.Forms.Label
        Me.txtLatitude = New System.Windows.Forms.TextBox
        Me.txtLongitude = New System.Windows.Forms.TextBox
        Me.cboClimate = New System.Windows.Forms.ComboBox
        Me.cboZoneUrbaine = New System.Windows.Forms.ComboBox
        Me.txtTmax = New System.Windows.Forms.TextBox
        Me.txtTmin = New System.Windows.Forms.TextBox
        Me.txtInclin = New System.Windows.Forms.TextBox
        Me.txtAlbedo = New System.Windows.Forms.TextBox
        Me.txtAmplitude = New System.Windows.Forms.TextBox
        Me.lblNameTitre = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.dgvTempSelectValue = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnValidate = New System.Windows.Forms.Button
        Me.gbxClimaticCondition1 = New System.Windows.Forms.GroupBox
        Me.btnShow = New System.Windows.Forms.Button
        Me.gbxClimaticCondition2 = New System.Windows.Forms.GroupBox
        Me.gbxClimaticCondition3 = New System.Windows.Forms.GroupBox
        Me.txtAltitude = New System.Windows.Forms.TextBox
        Me.lblAltitude = New System.Windows.Forms.Label
        Me.lblHauteur = New System.Windows.Forms.Label
        Me.txtHauteur = New System.Windows.Forms.TextBox
        CType(Me.dgvTempSelectValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxClimaticCondition1.SuspendLayout()
        Me.gbxClimaticCondition2.SuspendLayout()
        Me.gbxClimaticCondition3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitre
        '
        Me.lblTitre.AutoSize = True
        Me.lblTitre.Location = New System.Drawing.Point(12, 10)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(34, 13)
        Me.lblTitre.TabIndex = 1
        Me.lblTitre.Text = "Titre :"
        '
        'lblLatitude
        '
        Me.lblLatitude.AutoSize = True
        Me.lblLatitude.Location = New System.Drawing.Point(7, 24)
        Me.lblLatitude.Name = "lblLatitude"
        Me.lblLatitude.Size = New System.Drawing.Size(45, 13)
        Me.lblLatitude.TabIndex = 2
        Me.lblLatitude.Text = "Latitude"
        '
        'lblLongitude
        '
        Me.lblLongitude.AutoSize = True
        Me.lblLongitude.Location = New System.Drawing.Point(7, 54)
        Me.lblLongitude.Name = "lblLongitude"
        Me.lblLongitude.Size = New System.Drawing.Size(54, 13)
        Me.lblLongitude.TabIndex = 3
        Me.lblLongitude.Text = "Longitude"
        '
        'lblClimat
        '
        Me.lblClimat.AutoSize = True
        Me.lblClimat.Location = New System.Drawing.Point(9, 25)
        Me.lblClimat.Name = "lblClimat"
        Me.lblClimat.Size = New System.Drawing.Size(41, 13)
        Me.lblClimat.TabIndex = 4
        Me.lblClimat.Text = "Climate"
        '
        'lblZoneUrbaine
        '
        Me.lblZoneUrbaine.AutoSize = True
        Me.lblZoneUrbaine.Location = New System.Drawing.Point(9, 55)
        Me.lblZoneUrbaine.Name = "lblZoneUrbaine"
        Me.lblZoneUrbaine.Size = New System.Drawing.Size(70, 13)
        Me.lblZoneUrbaine.TabIndex = 5
        Me.lblZoneUrbaine.Text = "Zone urbaine"
        '
        'lblTmax
        '
        Me.lblTmax.AutoSize = True
        Me.lblTmax.Location = New System.Drawing.Point(7, 84)
        Me.lblTmax.Name = "lblTmax"
        Me.lblTmax.Size = New System.Drawing.Size(53, 13)
        Me.lblTmax.TabIndex = 6
        Me.lblTmax.Text = "Tmax (°C)"
        '
        'lblTmin
        '
        Me.lblTmin.AutoSize = True
        Me.lblTmin.Location = New System.Drawing.Point(7, 114)
        Me.lblTmin.Name = "lblTmin"
        Me.lblTmin.Size = New System.Drawing.Size(50, 13)
        Me.lblTmin.TabIndex = 7
        Me.lblTmin.Text = "Tmin (°C)"
        '
        'lblInclin
        '
        Me.lblInclin.AutoSize = True
        Me.lblInclin.Location = New System.Drawing.Point(10, 85)
        Me.lblInclin.Name = "lblInclin"
        Me.lblInclin.Size = New System.Drawing.Size(32, 13)
        Me.lblInclin.TabIndex = 8
        Me.lblInclin.Text = "Inclin"
        '
        'lblAlbedo
        '
        Me.lblAlbedo.AutoSize = True
        Me.lblAlbedo.Location = New System.Drawing.Point(10, 115)
        Me.lblAlbedo.Name = "lblAlbedo"
        Me.lblAlbedo.Size = New System.Drawing.Size(40, 13)
        Me.lblAlbedo.TabIndex = 9
        Me.lblAlbedo.Text = "Albedo"
        '
        'lblAmplitude
        '
        Me.lblAmplitude.AutoSize = True
        Me.lblAmplitude.Location = New System.Drawing.Point(7, 144)
        Me.lblAmplitude.Name = "lblAmplitude"
        Me.lblAmplitude.Size = New System.Drawing.Size(73, 13)
        Me.lblAmplitude.TabIndex = 10
        Me.lblAmplitude.Text = "Amplitude (°C)"
        '
        'txtLatitude
        '
        Me.txtLatitude.Location = New System.Drawing.Point(85, 20)
        Me.txtLatitude.Name = "txtLatitude"
        Me.txtLatitude.ReadOnly = True
        Me.txtLatitude.Size = New System.Drawing.Size(218, 20)
        Me.txtLatitude.TabIndex = 11
        '
        'txtLongitude
        '
        Me.txtLongitude.Location = New System.Drawing.Point(85, 50)
        Me.txtLongitude.Name = "txtLongitude"
        Me.txtLongitude.ReadOnly = True
        Me.txtLongitude.Size = New System.Drawing.Size(218, 20)
        Me.txtLongitude.TabIndex = 12
        '
        'cboClimate
        '
        Me.cboClimate.FormattingEnabled = True
        Me.cboClimate.Items.AddRange(New Object() {"Maritime", "Continental", "Sec", "Désertique"})
        Me.cboClimate.Location = New System.Drawing.Point(85, 20)
        Me.cboClimate.Name = "cboClimate"
        Me.cboClimate.Size = New System.Drawing.Size(213, 21)
        Me.cboClimate.TabIndex = 13
        '
        'cboZoneUrbaine
        '
        Me.cboZoneUrbaine.FormattingEnabled = True
        Me.cboZoneUrbaine.Items.AddRange(New Object() {"oui", "non"})
        Me.cboZoneUrbaine.Location = New System.Drawing.Point(85, 50)
        Me.cboZoneUrbaine.Name = "cboZoneUrbaine"
        Me.cboZoneUrbaine.Size = New System.Drawing.Size(213, 21)
        Me.cboZoneUrbaine.TabIndex = 14
        '
        'txtTmax
        '
        Me.txtTmax.Location = New System.Drawing.Point(85, 80)
        Me.txtTmax.Name = "txtTmax"
        Me.txtTmax.ReadOnly = True
        Me.txtTmax.Size = New System.Drawing.Size(218, 20)
        Me.txtTmax.TabIndex = 15
        '
        'txtTmin
        '
        Me.txtTmin.Location = New System.Drawing.Point(85, 110)
        Me.txtTmin.Name = "txtTmin"
        Me.txtTmin.ReadOnly = True
        Me.txtTmin.Size = New System.Drawing.Size(218, 20)
        Me.txtTmin.TabIndex = 16
        '
        'txtInclin
        '
        Me.txtInclin.Location = New System.Drawing.Point(85, 80)
        Me.txtInclin.Name = "txtInclin"
        Me.txtInclin.Size = New System.Drawing.Size(213, 20)
        Me.txtInclin.TabIndex = 17
        Me.txtInclin.Text = "90"
        '
        'txtAlbedo
        '
        Me.txtAlbedo.Location = New System.Drawing.Point(85, 110)
        Me.txtAlbedo.Name = "txtAlbedo"
        Me.txtAlbedo.Size = New System.Drawing.Size(213, 20)
        Me.txtAlbedo.TabIndex = 18
        Me.txtAlbedo.Text = "0.2"
        '
        'txtAmplitude
        '
        Me.txtAmplitude.Location = New System.Drawing.Point(85, 140)
        Me.txtAmplitude.Name = "txtAmplitude"
        Me.txtAmplitude.ReadOnly = True
        Me.txtAmplitude.Size = New System.Drawing.Size(218, 20)
        Me.txtAmplitude.TabIndex = 19
        '
        'lblNameTitre
        '
        Me.lblNameTitre.AutoSize = True
        Me.lblNameTitre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameTitre.Location = New System.Drawing.Point(80, 10)
        Me.lblNameTitre.Name = "lblNameTitre"
        Me.lblNameTitre.Size = New System.Drawing.Size(36, 13)
        Me.lblNameTitre.TabIndex = 20
        Me.lblNameTitre.Text = "Title "
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(615, 240)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 27)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.White
        Me.btnOk.Location = New System.Drawing.Point(519, 240)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 27)
        Me.btnOk.TabIndex = 22
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'dgvTempSelectValue
        '
        Me.dgvTempSelectValue.BackgroundColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTempSelectValue.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTempSelectValue.ColumnHeadersHeight = 46
        Me.dgvTempSelectValue.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTempSelectValue.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvTempSelectValue.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvTempSelectValue.Location = New System.Drawing.Point(7, 275)
        Me.dgvTempSelectValue.Name = "dgvTempSelectValue"
        Me.dgvTempSelectValue.RowHeadersVisible = False
        Me.dgvTempSelectValue.RowHeadersWidth = 20
        Me.dgvTempSelectValue.RowTemplate.Height = 29
        Me.dgvTempSelectValue.Size = New System.Drawing.Size(698, 141)
        Me.dgvTempSelectValue.TabIndex = 120
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "Month"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 48
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Average High Temp (°C)"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 147
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Average Low Temp (°C)"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 144
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Highest Recorded Temp (°C)"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 171
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Lowest Recorded Temp (°C)"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 168
        '
        'btnValidate
        '
        Me.btnValidate.BackColor = System.Drawing.Color.White
        Me.btnValidate.Enabled = False
        Me.btnValidate.Location = New System.Drawing.Point(226, 170)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(75, 27)
        Me.btnValidate.TabIndex = 121
        Me.btnValidate.Text = "Validate"
        Me.btnValidate.UseVisualStyleBackColor = False
        '
        'gbxClimaticCondition1
        '
        Me.gbxClimaticCondition1.Controls.Add(Me.btnShow)
        Me.gbxClimaticCondition1.Controls.Add(Me.txtLatitude)
        Me.gbxClimaticCondition1.Controls.Add(Me.lblLatitude)
        Me.gbxClimaticCondition1.Controls.Add(Me.btnValidate)
        Me.gbxClimaticCondition1.Controls.Add(Me.txtLongitude)
        Me.gbxClimaticCondition1.Controls.Add(Me.lblLongitude)
        Me.gbxClimaticCondition1.Controls.Add(Me.txtTmax)
        Me.gbxClimaticCondition1.Controls.Add(Me.lblTmax)
        Me.gbxClimaticCondition1.Controls.Add(Me.txtAmplitude)
        Me.gbxClimaticCondition1.Controls.Add(Me.txtTmin)
        Me.gbxClimaticCondition1.Controls.Add(Me.lblTmin)
        Me.gbxClimaticCondition1.Controls.Add(Me.lblAmplitude)
        Me.gbxClimaticCondition1.Location = New System.Drawing.Point(7, 26)
        Me.gbxClimaticCondition1.Name = "gbxClimaticCondition1"
        Me.gbxClimaticCondition1.Size = New System.Drawing.Size(315, 210)
        Me.gbxClimaticCondition1.TabIndex = 122
        Me.gbxClimaticCondition1.TabStop = False
        Me.gbxClimaticCondition1.Text = "Climatic condition"
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.White
        Me.btnShow.BackgroundImage = CType(resources.GetObject("btnShow.BackgroundImage"), System.Drawing.Image)
        Me.btnShow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnShow.Location = New System.Drawing.Point(190, 170)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(27, 27)
        Me.btnShow.TabIndex = 122
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'gbxClimaticCondition2
        '
        Me.gbxClimaticCondition2.Controls.Add(Me.cboClimate)
        Me.gbxClimaticCondition2.Controls.Add(Me.lblClimat)
        Me.gbxClimaticCondition2.Controls.Add(Me.lblZoneUrbaine)
        Me.gbxClimaticCondition2.Controls.Add(Me.cboZoneUrbaine)
        Me.gbxClimaticCondition2.Controls.Add(Me.txtInclin)
        Me.gbxClimaticCondition2.Controls.Add(Me.lblInclin)
        Me.gbxClimaticCondition2.Controls.Add(Me.lblAlbedo)
        Me.gbxClimaticCondition2.Controls.Add(Me.txtAlbedo)
        Me.gbxClimaticCondition2.Location = New System.Drawing.Point(392, 3)
        Me.gbxClimaticCondition2.Name = "gbxClimaticCondition2"
        Me.gbxClimaticCondition2.Size = New System.Drawing.Size(304, 140)
        Me.gbxClimaticCondition2.TabIndex = 123
        Me.gbxClimaticCondition2.TabStop = False
        Me.gbxClimaticCondition2.Text = "Field characteristics"
        '
        'gbxClimaticCondition3
        '
        Me.gbxClimaticCondition3.Controls.Add(Me.txtAltitude)
        Me.gbxClimaticCondition3.Controls.Add(Me.lblAltitude)
        Me.gbxClimaticCondition3.Controls.Add(Me.lblHauteur)
        Me.gbxClimaticCondition3.Controls.Add(Me.txtHauteur)
        Me.gbxClimaticCondition3.Location = New System.Drawing.Point(392, 149)
        Me.gbxClimaticCondition3.Name = "gbxClimaticCondition3"
        Me.gbxClimaticCondition3.Size = New System.Drawing.Size(304, 84)
        Me.gbxClimaticCondition3.TabIndex = 124
        Me.gbxClimaticCondition3.TabStop = False
        Me.gbxClimaticCondition3.Text = "Localisation du projet"
        '
        'txtAltitude
        '
        Me.txtAltitude.Location = New System.Drawing.Point(127, 18)
        Me.txtAltitude.Name = "txtAltitude"
        Me.txtAltitude.Size = New System.Drawing.Size(171, 20)
        Me.txtAltitude.TabIndex = 17
        Me.txtAltitude.Text = "90"
        '
        'lblAltitude
        '
        Me.lblAltitude.AutoSize = True
        Me.lblAltitude.Location = New System.Drawing.Point(10, 23)
        Me.lblAltitude.Name = "lblAltitude"
        Me.lblAltitude.Size = New System.Drawing.Size(59, 13)
        Me.lblAltitude.TabIndex = 8
        Me.lblAltitude.Text = "Altitude (m)"
        '
        'lblHauteur
        '
        Me.lblHauteur.AutoSize = True
        Me.lblHauteur.Location = New System.Drawing.Point(10, 53)
        Me.lblHauteur.Name = "lblHauteur"
        Me.lblHauteur.Size = New System.Drawing.Size(45, 13)
        Me.lblHauteur.TabIndex = 9
        Me.lblHauteur.Text = "Hauteur"
        '
        'txtHauteur
        '
        Me.txtHauteur.Location = New System.Drawing.Point(127, 48)
        Me.txtHauteur.Name = "txtHauteur"
        Me.txtHauteur.Size = New System.Drawing.Size(171, 20)
        Me.txtHauteur.TabIndex = 18
        Me.txtHauteur.Text = "1"
        '
        'frmSelectValue
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(711, 272)
        Me.Controls.Add(Me.gbxClimaticCondition3)
        Me.Controls.Add(Me.gbxClimaticCondition2)
        Me.Controls.Add(Me.gbxClimaticCondition1)
        Me.Controls.Add(Me.dgvTempSelectValue)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblNameTitre)
        Me.Controls.Add(Me.lblTitre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 100)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectValue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSelectValue"
        CType(Me.dgvTempSelectValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxClimaticCondition1.ResumeLayout(False)
        Me.gbxClimaticCondition1.PerformLayout()
        Me.gbxClimaticCondition2.ResumeLayout(False)
        Me.gbxClimaticCondition2.PerformLayout()
        Me.gbxClimaticCondition3.ResumeLayout(False)
        Me.gbxClimaticCondition3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitre As System.Windows.Forms.Label
    Friend WithEvents lblLatitude As System.Windows.Forms.Label
    Friend WithEvents lblLongitude As System.Windows.Forms.Label
    Friend WithEvents lblClimat As System.Windows.Forms.Label
    Friend WithEvents lblZoneUrbaine As System.Windows.Forms.Label
    Friend WithEvents lblTmax As System.Windows.Forms.Label
    Friend WithEvents lblTmin As System.Windows.Forms.Label
    Friend WithEvents lblInclin As System.Windows.Forms.Label
    Friend WithEvents lblAlbedo As System.Windows.Forms.Label
    Friend WithEvents lblAmplitude As System.Windows.Forms.Label
    Friend WithEvents txtLatitude As System.Windows.Forms.TextBox
    Friend WithEvents txtLongitude As System.Windows.Forms.TextBox
    Friend WithEvents cboClimate As System.Windows.Forms.ComboBox
    Friend WithEvents cboZoneUrbaine As System.Windows.Forms.ComboBox
    Friend WithEvents txtTmax As System.Windows.Forms.TextBox
    Friend WithEvents txtTmin As System.Windows.Forms.TextBox
    Friend WithEvents txtInclin As System.Windows.Forms.TextBox
    Friend WithEvents txtAlbedo As System.Windows.Forms.TextBox
    Friend WithEvents txtAmplitude As System.Windows.Forms.TextBox
    Friend WithEvents lblNameTitre As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Public WithEvents dgvTempSelectValue As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnValidate As System.Windows.Forms.Button
    Friend WithEvents gbxClimaticCondition1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbxClimaticCondition2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents gbxClimaticCondition3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAltitude As System.Windows.Forms.TextBox
    Friend WithEvents lblAltitude As System.Windows.Forms.Label
    Friend WithEvents lblHauteur As System.Windows.Forms.Label
    Friend WithEvents txtHauteur As System.Windows.Forms.TextBox
End Class
