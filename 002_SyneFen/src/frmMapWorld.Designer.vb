<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMapWorld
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
        Me.crobPictureBox = New System.Windows.Forms.PictureBox
        Me.lblContinent = New System.Windows.Forms.Label
        Me.lstContinent = New System.Windows.Forms.ListBox
        Me.lblCountry = New System.Windows.Forms.Label
        Me.lstCountry = New System.Windows.Forms.ListBox
        Me.lblSearchState = New System.Windows.Forms.Label
        Me.cboSearchState = New System.Windows.Forms.ComboBox
        Me.lblSearchCity = New System.Windows.Forms.Label
        Me.cboSearchCity = New System.Windows.Forms.ComboBox
        Me.btnOk = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        CType(Me.crobPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'crobPictureBox
        '
        Me.crobPictureBox.BackColor = System.Drawing.Color.White
        Me.crobPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.crobPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.crobPictureBox.Location = New System.Drawing.Point(8, 8)
        Me.crobPictureBox.Name = "crobPictureBox"
        Me.crobPictureBox.Size = New System.Drawing.Size(544, 276)
        Me.crobPictureBox.TabIndex = 0
        Me.crobPictureBox.TabStop = False
        '
        'lblContinent
        '
        Me.lblContinent.Location = New System.Drawing.Point(564, 8)
        Me.lblContinent.Name = "lblContinent"
        Me.lblContinent.Size = New System.Drawing.Size(200, 16)
        Me.lblContinent.TabIndex = 1
        Me.lblContinent.Text = "Continent"
        '
        'lstContinent
        '
        Me.lstContinent.Location = New System.Drawing.Point(564, 26)
        Me.lstContinent.Name = "lstContinent"
        Me.lstContinent.Size = New System.Drawing.Size(200, 82)
        Me.lstContinent.TabIndex = 2
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(564, 114)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(200, 16)
        Me.lblCountry.TabIndex = 3
        Me.lblCountry.Text = "Pays"
        '
        'lstCountry
        '
        Me.lstCountry.Location = New System.Drawing.Point(564, 132)
        Me.lstCountry.Name = "lstCountry"
        Me.lstCountry.Size = New System.Drawing.Size(200, 82)
        Me.lstCountry.TabIndex = 4
        '
        'lblSearchState
        '
        Me.lblSearchState.Location = New System.Drawing.Point(564, 220)
        Me.lblSearchState.Name = "lblSearchState"
        Me.lblSearchState.Size = New System.Drawing.Size(200, 16)
        Me.lblSearchState.TabIndex = 5
        Me.lblSearchState.Text = "Région"
        '
        'cboSearchState
        '
        Me.cboSearchState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchState.Location = New System.Drawing.Point(564, 238)
        Me.cboSearchState.Name = "cboSearchState"
        Me.cboSearchState.Size = New System.Drawing.Size(200, 21)
        Me.cboSearchState.TabIndex = 6
        '
        'lblSearchCity
        '
        Me.lblSearchCity.Location = New System.Drawing.Point(564, 266)
        Me.lblSearchCity.Name = "lblSearchCity"
        Me.lblSearchCity.Size = New System.Drawing.Size(200, 16)
        Me.lblSearchCity.TabIndex = 7
        Me.lblSearchCity.Text = "Ville"
        '
        'cboSearchCity
        '
        Me.cboSearchCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchCity.Location = New System.Drawing.Point(564, 284)
        Me.cboSearchCity.Name = "cboSearchCity"
        Me.cboSearchCity.Size = New System.Drawing.Size(200, 21)
        Me.cboSearchCity.TabIndex = 8
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Location = New System.Drawing.Point(592, 318)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 26)
        Me.btnOk.TabIndex = 9
        Me.btnOk.Text = "&Ok"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(684, 318)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "&Annuler"
        '
        'frmMapWorld
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(774, 354)
        Me.Controls.Add(Me.crobPictureBox)
        Me.Controls.Add(Me.lblContinent)
        Me.Controls.Add(Me.lstContinent)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.lstCountry)
        Me.Controls.Add(Me.lblSearchState)
        Me.Controls.Add(Me.cboSearchState)
        Me.Controls.Add(Me.lblSearchCity)
        Me.Controls.Add(Me.cboSearchCity)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMapWorld"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conditions climatiques : choix de la ville"
        CType(Me.crobPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents crobPictureBox As System.Windows.Forms.PictureBox
    Public WithEvents lblContinent As System.Windows.Forms.Label
    Public WithEvents lstContinent As System.Windows.Forms.ListBox
    Public WithEvents lblCountry As System.Windows.Forms.Label
    Public WithEvents lstCountry As System.Windows.Forms.ListBox
    Public WithEvents lblSearchState As System.Windows.Forms.Label
    Public WithEvents cboSearchState As System.Windows.Forms.ComboBox
    Public WithEvents lblSearchCity As System.Windows.Forms.Label
    Public WithEvents cboSearchCity As System.Windows.Forms.ComboBox
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
End Class
