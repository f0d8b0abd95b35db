<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRechercheVerre_GlassAssembly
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
        Me.ControlVerre = New SyneFen.uctlFormVerreTemplate
        Me.SuspendLayout()
        '
        'ControlVerre
        '
        Me.ControlVerre.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ControlVerre.CallForm = Nothing
        Me.ControlVerre.Location = New System.Drawing.Point(0, 0)
        Me.ControlVerre.Name = "ControlVerre"
        Me.ControlVerre.Size = New System.Drawing.Size(960, 565)
        Me.ControlVerre.TabIndex = 0
        '
        'frmRechercheVerre_GlassAssembly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(974, 572)
        Me.Controls.Add(Me.ControlVerre)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRechercheVerre_GlassAssembly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmRechercheVerre_GlassAssembly"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ControlVerre As SyneFen.uctlFormVerreTemplate
End Class
