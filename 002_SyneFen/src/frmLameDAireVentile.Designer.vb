<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmLameDAireVentile
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLameDAireVentile))
        Me.TxtLameDaire02 = New System.Windows.Forms.TextBox
        Me.TxtLameDaire01 = New System.Windows.Forms.TextBox
        Me.TxtLameDaire00 = New System.Windows.Forms.TextBox
        Me.cmdOk = New DevComponents.DotNetBar.ButtonX
        Me.cmbLameDaire00 = New System.Windows.Forms.ComboBox
        Me.lblLameDaire04 = New System.Windows.Forms.Label
        Me.lblLameDaire03 = New System.Windows.Forms.Label
        Me.lblLameDaire02 = New System.Windows.Forms.Label
        Me.lblLameDaire05 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FraLameDaire02 = New System.Windows.Forms.GroupBox
        Me.cmbLameDaire02 = New System.Windows.Forms.ComboBox
        Me.TxtLameDaire04 = New System.Windows.Forms.TextBox
        Me.TxtLameDaire03 = New System.Windows.Forms.TextBox
        Me.lblLameDaire08 = New System.Windows.Forms.Label
        Me.lblLameDaire07 = New System.Windows.Forms.Label
        Me.lblLameDaire06 = New System.Windows.Forms.Label
        Me.lblLameDaire01 = New System.Windows.Forms.Label
        Me.FraLameDaire00 = New System.Windows.Forms.GroupBox
        Me.optLameDaire02 = New System.Windows.Forms.RadioButton
        Me.optLameDaire01 = New System.Windows.Forms.RadioButton
        Me.optLameDaire00 = New System.Windows.Forms.RadioButton
        Me.lblLameDaire00 = New System.Windows.Forms.Label
        Me.cmbLameDaire01 = New System.Windows.Forms.ComboBox
        Me.FraLameDaire01 = New System.Windows.Forms.GroupBox
        Me.FraLameDaire02.SuspendLayout()
        Me.FraLameDaire00.SuspendLayout()
        Me.FraLameDaire01.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtLameDaire02
        '
        Me.TxtLameDaire02.AcceptsReturn = True
        Me.TxtLameDaire02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtLameDaire02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLameDaire02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLameDaire02.Location = New System.Drawing.Point(264, 104)
        Me.TxtLameDaire02.MaxLength = 0
        Me.TxtLameDaire02.Name = "TxtLameDaire02"
        Me.TxtLameDaire02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLameDaire02.Size = New System.Drawing.Size(41, 20)
        Me.TxtLameDaire02.TabIndex = 5
        '
        'TxtLameDaire01
        '
        Me.TxtLameDaire01.AcceptsReturn = True
        Me.TxtLameDaire01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtLameDaire01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLameDaire01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLameDaire01.Location = New System.Drawing.Point(56, 104)
        Me.TxtLameDaire01.MaxLength = 0
        Me.TxtLameDaire01.Name = "TxtLameDaire01"
        Me.TxtLameDaire01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLameDaire01.Size = New System.Drawing.Size(41, 20)
        Me.TxtLameDaire01.TabIndex = 4
        '
        'TxtLameDaire00
        '
        Me.TxtLameDaire00.AcceptsReturn = True
        Me.TxtLameDaire00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtLameDaire00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLameDaire00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLameDaire00.Location = New System.Drawing.Point(151, 104)
        Me.TxtLameDaire00.MaxLength = 0
        Me.TxtLameDaire00.Name = "TxtLameDaire00"
        Me.TxtLameDaire00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLameDaire00.Size = New System.Drawing.Size(41, 20)
        Me.TxtLameDaire00.TabIndex = 3
        '
        'cmdOk
        '
        Me.cmdOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdOk.Location = New System.Drawing.Point(518, 315)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(89, 25)
        Me.cmdOk.TabIndex = 112
        Me.cmdOk.Text = "&Ok"
        '
        'cmbLameDaire00
        '
        Me.cmbLameDaire00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbLameDaire00.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbLameDaire00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLameDaire00.Location = New System.Drawing.Point(144, 32)
        Me.cmbLameDaire00.Name = "cmbLameDaire00"
        Me.cmbLameDaire00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbLameDaire00.Size = New System.Drawing.Size(97, 21)
        Me.cmbLameDaire00.TabIndex = 2
        Me.cmbLameDaire00.Text = "intérieur"
        '
        'lblLameDaire04
        '
        Me.lblLameDaire04.BackColor = System.Drawing.Color.Transparent
        Me.lblLameDaire04.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDaire04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDaire04.Location = New System.Drawing.Point(200, 104)
        Me.lblLameDaire04.Name = "lblLameDaire04"
        Me.lblLameDaire04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDaire04.Size = New System.Drawing.Size(57, 25)
        Me.lblLameDaire04.TabIndex = 20
        Me.lblLameDaire04.Text = "Latéraux"
        '
        'lblLameDaire03
        '
        Me.lblLameDaire03.BackColor = System.Drawing.Color.Transparent
        Me.lblLameDaire03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDaire03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDaire03.Location = New System.Drawing.Point(8, 104)
        Me.lblLameDaire03.Name = "lblLameDaire03"
        Me.lblLameDaire03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDaire03.Size = New System.Drawing.Size(49, 25)
        Me.lblLameDaire03.TabIndex = 19
        Me.lblLameDaire03.Text = "Haut"
        '
        'lblLameDaire02
        '
        Me.lblLameDaire02.BackColor = System.Drawing.Color.Transparent
        Me.lblLameDaire02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDaire02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDaire02.Location = New System.Drawing.Point(103, 104)
        Me.lblLameDaire02.Name = "lblLameDaire02"
        Me.lblLameDaire02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDaire02.Size = New System.Drawing.Size(42, 25)
        Me.lblLameDaire02.TabIndex = 18
        Me.lblLameDaire02.Text = "Bas"
        '
        'lblLameDaire05
        '
        Me.lblLameDaire05.BackColor = System.Drawing.Color.Transparent
        Me.lblLameDaire05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDaire05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDaire05.Location = New System.Drawing.Point(6, 160)
        Me.lblLameDaire05.Name = "lblLameDaire05"
        Me.lblLameDaire05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDaire05.Size = New System.Drawing.Size(131, 25)
        Me.lblLameDaire05.TabIndex = 17
        Me.lblLameDaire05.Text = "Débit rejeté sur :"
        Me.lblLameDaire05.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraLameDaire02
        '
        Me.FraLameDaire02.BackColor = System.Drawing.Color.Transparent
        Me.FraLameDaire02.Controls.Add(Me.cmbLameDaire02)
        Me.FraLameDaire02.Controls.Add(Me.TxtLameDaire04)
        Me.FraLameDaire02.Controls.Add(Me.TxtLameDaire03)
        Me.FraLameDaire02.Controls.Add(Me.lblLameDaire08)
        Me.FraLameDaire02.Controls.Add(Me.lblLameDaire07)
        Me.FraLameDaire02.Controls.Add(Me.lblLameDaire06)
        Me.FraLameDaire02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraLameDaire02.Location = New System.Drawing.Point(326, 105)
        Me.FraLameDaire02.Name = "FraLameDaire02"
        Me.FraLameDaire02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraLameDaire02.Size = New System.Drawing.Size(281, 201)
        Me.FraLameDaire02.TabIndex = 110
        Me.FraLameDaire02.TabStop = False
        Me.FraLameDaire02.Text = "Ventilation forcée"
        '
        'cmbLameDaire02
        '
        Me.cmbLameDaire02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbLameDaire02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbLameDaire02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLameDaire02.Location = New System.Drawing.Point(168, 128)
        Me.cmbLameDaire02.Name = "cmbLameDaire02"
        Me.cmbLameDaire02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbLameDaire02.Size = New System.Drawing.Size(97, 21)
        Me.cmbLameDaire02.TabIndex = 9
        Me.cmbLameDaire02.Text = "intérieur"
        '
        'TxtLameDaire04
        '
        Me.TxtLameDaire04.AcceptsReturn = True
        Me.TxtLameDaire04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtLameDaire04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLameDaire04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLameDaire04.Location = New System.Drawing.Point(168, 72)
        Me.TxtLameDaire04.MaxLength = 0
        Me.TxtLameDaire04.Name = "TxtLameDaire04"
        Me.TxtLameDaire04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLameDaire04.Size = New System.Drawing.Size(41, 20)
        Me.TxtLameDaire04.TabIndex = 8
        '
        'TxtLameDaire03
        '
        Me.TxtLameDaire03.AcceptsReturn = True
        Me.TxtLameDaire03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtLameDaire03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLameDaire03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLameDaire03.Location = New System.Drawing.Point(168, 24)
        Me.TxtLameDaire03.MaxLength = 0
        Me.TxtLameDaire03.Name = "TxtLameDaire03"
        Me.TxtLameDaire03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLameDaire03.Size = New System.Drawing.Size(41, 20)
        Me.TxtLameDaire03.TabIndex = 7
        '
        'lblLameDaire08
        '
        Me.lblLameDaire08.BackColor = System.Drawing.Color.Transparent
        Me.lblLameDaire08.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDaire08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDaire08.Location = New System.Drawing.Point(6, 131)
        Me.lblLameDaire08.Name = "lblLameDaire08"
        Me.lblLameDaire08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDaire08.Size = New System.Drawing.Size(163, 25)
        Me.lblLameDaire08.TabIndex = 23
        Me.lblLameDaire08.Text = "Débit rejeté sur :"
        Me.lblLameDaire08.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLameDaire07
        '
        Me.lblLameDaire07.BackColor = System.Drawing.Color.Transparent
        Me.lblLameDaire07.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDaire07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDaire07.Location = New System.Drawing.Point(32, 75)
        Me.lblLameDaire07.Name = "lblLameDaire07"
        Me.lblLameDaire07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDaire07.Size = New System.Drawing.Size(137, 25)
        Me.lblLameDaire07.TabIndex = 22
        Me.lblLameDaire07.Text = "Température d'air (°C) :"
        Me.lblLameDaire07.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLameDaire06
        '
        Me.lblLameDaire06.BackColor = System.Drawing.Color.Transparent
        Me.lblLameDaire06.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDaire06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDaire06.Location = New System.Drawing.Point(41, 27)
        Me.lblLameDaire06.Name = "lblLameDaire06"
        Me.lblLameDaire06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDaire06.Size = New System.Drawing.Size(121, 25)
        Me.lblLameDaire06.TabIndex = 21
        Me.lblLameDaire06.Text = "Débit (m³/h) :"
        Me.lblLameDaire06.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLameDaire01
        '
        Me.lblLameDaire01.BackColor = System.Drawing.Color.Transparent
        Me.lblLameDaire01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDaire01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDaire01.Location = New System.Drawing.Point(80, 72)
        Me.lblLameDaire01.Name = "lblLameDaire01"
        Me.lblLameDaire01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDaire01.Size = New System.Drawing.Size(185, 25)
        Me.lblLameDaire01.TabIndex = 16
        Me.lblLameDaire01.Text = "Espaces périphériques (mm) :"
        '
        'FraLameDaire00
        '
        Me.FraLameDaire00.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraLameDaire00.Controls.Add(Me.optLameDaire02)
        Me.FraLameDaire00.Controls.Add(Me.optLameDaire01)
        Me.FraLameDaire00.Controls.Add(Me.optLameDaire00)
        Me.FraLameDaire00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraLameDaire00.Location = New System.Drawing.Point(6, 9)
        Me.FraLameDaire00.Name = "FraLameDaire00"
        Me.FraLameDaire00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraLameDaire00.Size = New System.Drawing.Size(601, 89)
        Me.FraLameDaire00.TabIndex = 111
        Me.FraLameDaire00.TabStop = False
        Me.FraLameDaire00.Text = "Nature de la ventilation"
        '
        'optLameDaire02
        '
        Me.optLameDaire02.BackColor = System.Drawing.Color.Transparent
        Me.optLameDaire02.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLameDaire02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLameDaire02.Location = New System.Drawing.Point(320, 50)
        Me.optLameDaire02.Name = "optLameDaire02"
        Me.optLameDaire02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLameDaire02.Size = New System.Drawing.Size(209, 33)
        Me.optLameDaire02.TabIndex = 3
        Me.optLameDaire02.TabStop = True
        Me.optLameDaire02.Text = "Respirant"
        Me.optLameDaire02.UseVisualStyleBackColor = False
        '
        'optLameDaire01
        '
        Me.optLameDaire01.BackColor = System.Drawing.Color.Transparent
        Me.optLameDaire01.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLameDaire01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLameDaire01.Location = New System.Drawing.Point(88, 50)
        Me.optLameDaire01.Name = "optLameDaire01"
        Me.optLameDaire01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLameDaire01.Size = New System.Drawing.Size(249, 33)
        Me.optLameDaire01.TabIndex = 1
        Me.optLameDaire01.TabStop = True
        Me.optLameDaire01.Text = "Naturelle"
        Me.optLameDaire01.UseVisualStyleBackColor = False
        '
        'optLameDaire00
        '
        Me.optLameDaire00.BackColor = System.Drawing.Color.Transparent
        Me.optLameDaire00.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLameDaire00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLameDaire00.Location = New System.Drawing.Point(88, 16)
        Me.optLameDaire00.Name = "optLameDaire00"
        Me.optLameDaire00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLameDaire00.Size = New System.Drawing.Size(249, 33)
        Me.optLameDaire00.TabIndex = 0
        Me.optLameDaire00.TabStop = True
        Me.optLameDaire00.Text = "forcée"
        Me.optLameDaire00.UseVisualStyleBackColor = False
        '
        'lblLameDaire00
        '
        Me.lblLameDaire00.BackColor = System.Drawing.Color.Transparent
        Me.lblLameDaire00.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLameDaire00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLameDaire00.Location = New System.Drawing.Point(40, 32)
        Me.lblLameDaire00.Name = "lblLameDaire00"
        Me.lblLameDaire00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLameDaire00.Size = New System.Drawing.Size(97, 25)
        Me.lblLameDaire00.TabIndex = 14
        Me.lblLameDaire00.Text = "Ventilation sur :"
        '
        'cmbLameDaire01
        '
        Me.cmbLameDaire01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbLameDaire01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbLameDaire01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLameDaire01.Location = New System.Drawing.Point(144, 160)
        Me.cmbLameDaire01.Name = "cmbLameDaire01"
        Me.cmbLameDaire01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbLameDaire01.Size = New System.Drawing.Size(97, 21)
        Me.cmbLameDaire01.TabIndex = 6
        Me.cmbLameDaire01.Text = "intérieur"
        '
        'FraLameDaire01
        '
        Me.FraLameDaire01.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.FraLameDaire01.Controls.Add(Me.cmbLameDaire01)
        Me.FraLameDaire01.Controls.Add(Me.TxtLameDaire02)
        Me.FraLameDaire01.Controls.Add(Me.TxtLameDaire01)
        Me.FraLameDaire01.Controls.Add(Me.TxtLameDaire00)
        Me.FraLameDaire01.Controls.Add(Me.cmbLameDaire00)
        Me.FraLameDaire01.Controls.Add(Me.lblLameDaire04)
        Me.FraLameDaire01.Controls.Add(Me.lblLameDaire03)
        Me.FraLameDaire01.Controls.Add(Me.lblLameDaire02)
        Me.FraLameDaire01.Controls.Add(Me.lblLameDaire05)
        Me.FraLameDaire01.Controls.Add(Me.lblLameDaire01)
        Me.FraLameDaire01.Controls.Add(Me.lblLameDaire00)
        Me.FraLameDaire01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraLameDaire01.Location = New System.Drawing.Point(6, 105)
        Me.FraLameDaire01.Name = "FraLameDaire01"
        Me.FraLameDaire01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraLameDaire01.Size = New System.Drawing.Size(313, 201)
        Me.FraLameDaire01.TabIndex = 109
        Me.FraLameDaire01.TabStop = False
        Me.FraLameDaire01.Text = "Ventilation naturelle"
        '
        'frmLameDAireVentile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(613, 348)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.FraLameDaire02)
        Me.Controls.Add(Me.FraLameDaire00)
        Me.Controls.Add(Me.FraLameDaire01)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLameDAireVentile"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmLameDAireVentile"
        Me.FraLameDaire02.ResumeLayout(False)
        Me.FraLameDaire02.PerformLayout()
        Me.FraLameDaire00.ResumeLayout(False)
        Me.FraLameDaire01.ResumeLayout(False)
        Me.FraLameDaire01.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents TxtLameDaire02 As System.Windows.Forms.TextBox
    Public WithEvents TxtLameDaire01 As System.Windows.Forms.TextBox
    Public WithEvents TxtLameDaire00 As System.Windows.Forms.TextBox
    Friend WithEvents cmdOk As DevComponents.DotNetBar.ButtonX
    Public WithEvents cmbLameDaire00 As System.Windows.Forms.ComboBox
    Public WithEvents lblLameDaire04 As System.Windows.Forms.Label
    Public WithEvents lblLameDaire03 As System.Windows.Forms.Label
    Public WithEvents lblLameDaire02 As System.Windows.Forms.Label
    Public WithEvents lblLameDaire05 As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents FraLameDaire02 As System.Windows.Forms.GroupBox
    Public WithEvents cmbLameDaire02 As System.Windows.Forms.ComboBox
    Public WithEvents TxtLameDaire04 As System.Windows.Forms.TextBox
    Public WithEvents TxtLameDaire03 As System.Windows.Forms.TextBox
    Public WithEvents lblLameDaire08 As System.Windows.Forms.Label
    Public WithEvents lblLameDaire07 As System.Windows.Forms.Label
    Public WithEvents lblLameDaire06 As System.Windows.Forms.Label
    Public WithEvents lblLameDaire01 As System.Windows.Forms.Label
    Public WithEvents FraLameDaire00 As System.Windows.Forms.GroupBox
    Public WithEvents optLameDaire02 As System.Windows.Forms.RadioButton
    Public WithEvents optLameDaire01 As System.Windows.Forms.RadioButton
    Public WithEvents optLameDaire00 As System.Windows.Forms.RadioButton
    Public WithEvents lblLameDaire00 As System.Windows.Forms.Label
    Public WithEvents cmbLameDaire01 As System.Windows.Forms.ComboBox
    Public WithEvents FraLameDaire01 As System.Windows.Forms.GroupBox
End Class
