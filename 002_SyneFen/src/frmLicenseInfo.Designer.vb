<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicenseInfo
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicenseInfo))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.gridLicense = New System.Windows.Forms.DataGridView()
        Me.Version = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LicenceKey = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ptbxLogo = New System.Windows.Forms.PictureBox()
        CType(Me.gridLicense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ptbxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(405, 13)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(140, 20)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Your license key"
        '
        'gridLicense
        '
        Me.gridLicense.AllowUserToAddRows = False
        Me.gridLicense.AllowUserToDeleteRows = False
        Me.gridLicense.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridLicense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridLicense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridLicense.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Version, Me.LicenceKey})
        Me.gridLicense.EnableHeadersVisualStyles = False
        Me.gridLicense.Location = New System.Drawing.Point(229, 46)
        Me.gridLicense.MultiSelect = False
        Me.gridLicense.Name = "gridLicense"
        Me.gridLicense.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridLicense.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.gridLicense.RowHeadersVisible = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.gridLicense.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.gridLicense.Size = New System.Drawing.Size(493, 112)
        Me.gridLicense.TabIndex = 2
        '
        'Version
        '
        Me.Version.FillWeight = 150.0!
        Me.Version.HeaderText = "Version"
        Me.Version.Name = "Version"
        Me.Version.ReadOnly = True
        Me.Version.Width = 150
        '
        'LicenceKey
        '
        Me.LicenceKey.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LicenceKey.HeaderText = "License Key"
        Me.LicenceKey.Name = "LicenceKey"
        Me.LicenceKey.ReadOnly = True
        '
        'ptbxLogo
        '
        Me.ptbxLogo.Image = My.Resources.Resources.logo
        Me.ptbxLogo.Location = New System.Drawing.Point(13, 13)
        Me.ptbxLogo.Name = "ptbxLogo"
        Me.ptbxLogo.Size = New System.Drawing.Size(200, 145)
        Me.ptbxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ptbxLogo.TabIndex = 0
        Me.ptbxLogo.TabStop = False
        '
        'frmLicenseInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(734, 168)
        Me.Controls.Add(Me.gridLicense)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.ptbxLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicenseInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License SyneFen"
        CType(Me.gridLicense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ptbxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ptbxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents gridLicense As System.Windows.Forms.DataGridView
    Friend WithEvents Version As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LicenceKey As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
