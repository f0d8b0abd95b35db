<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOptionsImpression
    Inherits System.Windows.Forms.Form

    'Form reremplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Chk_Choix_Impression02 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Choix_Impression01 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Choix_Impression00 As System.Windows.Forms.CheckBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptionsImpression))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Chk_Choix_Impression02 = New System.Windows.Forms.CheckBox
        Me.Chk_Choix_Impression01 = New System.Windows.Forms.CheckBox
        Me.Chk_Choix_Impression00 = New System.Windows.Forms.CheckBox
        Me.Cmd_ValidationOption = New DevComponents.DotNetBar.ButtonX
        Me.Cmd_Retour = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'Chk_Choix_Impression02
        '
        Me.Chk_Choix_Impression02.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Choix_Impression02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Choix_Impression02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Choix_Impression02.Location = New System.Drawing.Point(16, 104)
        Me.Chk_Choix_Impression02.Name = "Chk_Choix_Impression02"
        Me.Chk_Choix_Impression02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Choix_Impression02.Size = New System.Drawing.Size(295, 25)
        Me.Chk_Choix_Impression02.TabIndex = 2
        Me.Chk_Choix_Impression02.Text = "Résultats simples"
        Me.Chk_Choix_Impression02.UseVisualStyleBackColor = False
        '
        'Chk_Choix_Impression01
        '
        Me.Chk_Choix_Impression01.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Choix_Impression01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Choix_Impression01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Choix_Impression01.Location = New System.Drawing.Point(16, 64)
        Me.Chk_Choix_Impression01.Name = "Chk_Choix_Impression01"
        Me.Chk_Choix_Impression01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Choix_Impression01.Size = New System.Drawing.Size(289, 25)
        Me.Chk_Choix_Impression01.TabIndex = 1
        Me.Chk_Choix_Impression01.Text = "Note de Calcul  (Synthèse)"
        Me.Chk_Choix_Impression01.UseVisualStyleBackColor = False
        '
        'Chk_Choix_Impression00
        '
        Me.Chk_Choix_Impression00.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Choix_Impression00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Choix_Impression00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Choix_Impression00.Location = New System.Drawing.Point(16, 24)
        Me.Chk_Choix_Impression00.Name = "Chk_Choix_Impression00"
        Me.Chk_Choix_Impression00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Choix_Impression00.Size = New System.Drawing.Size(289, 25)
        Me.Chk_Choix_Impression00.TabIndex = 0
        Me.Chk_Choix_Impression00.Text = "Impression détaillée"
        Me.Chk_Choix_Impression00.UseVisualStyleBackColor = False
        '
        'Cmd_ValidationOption
        '
        Me.Cmd_ValidationOption.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cmd_ValidationOption.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.Cmd_ValidationOption.Location = New System.Drawing.Point(96, 145)
        Me.Cmd_ValidationOption.Name = "Cmd_ValidationOption"
        Me.Cmd_ValidationOption.Size = New System.Drawing.Size(129, 25)
        Me.Cmd_ValidationOption.TabIndex = 115
        Me.Cmd_ValidationOption.Text = "Validation du choix"
        '
        'Cmd_Retour
        '
        Me.Cmd_Retour.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cmd_Retour.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.Cmd_Retour.Location = New System.Drawing.Point(96, 176)
        Me.Cmd_Retour.Name = "Cmd_Retour"
        Me.Cmd_Retour.Size = New System.Drawing.Size(129, 25)
        Me.Cmd_Retour.TabIndex = 116
        Me.Cmd_Retour.Text = "Retour"
        '
        'frmOptionsImpression
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(319, 213)
        Me.Controls.Add(Me.Cmd_Retour)
        Me.Controls.Add(Me.Cmd_ValidationOption)
        Me.Controls.Add(Me.Chk_Choix_Impression02)
        Me.Controls.Add(Me.Chk_Choix_Impression01)
        Me.Controls.Add(Me.Chk_Choix_Impression00)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.Name = "frmOptionsImpression"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Options d'impression des résultats"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cmd_ValidationOption As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Cmd_Retour As DevComponents.DotNetBar.ButtonX
End Class
