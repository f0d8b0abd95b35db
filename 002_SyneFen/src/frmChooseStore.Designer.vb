<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChooseStore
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChooseStore))
        Me.ControlStore = New SyneFen.uctlFormStoreTemplate
        Me.SuspendLayout()
        '
        'ControlStore
        '
        Me.ControlStore.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ControlStore.CallForm = Nothing
        Me.ControlStore.Flag_Spectral = False
        Me.ControlStore.Location = New System.Drawing.Point(0, 0)
        Me.ControlStore.Name = "ControlStore"
        Me.ControlStore.Size = New System.Drawing.Size(1010, 615)
        Me.ControlStore.StringPath = ""
        Me.ControlStore.TabIndex = 0
        Me.ControlStore.TypeOfSeach = 0
        Me.ControlStore.TypeOfStore = "Toile"
        '
        'frmChooseStore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 652)
        Me.Controls.Add(Me.ControlStore)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1040, 650)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1040, 650)
        Me.Name = "frmChooseStore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmChooseStore"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ControlStore As SyneFen.uctlFormStoreTemplate
End Class
