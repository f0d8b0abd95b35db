<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAssistant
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
        Me.FraAssistant00 = New System.Windows.Forms.GroupBox
        Me.lblAssistant00 = New System.Windows.Forms.Label
        Me.lblAssistant01 = New System.Windows.Forms.Label
        Me.lblAssistant02 = New System.Windows.Forms.Label
        Me.txtNbVantaux = New System.Windows.Forms.TextBox
        Me.txtLargeurCadre = New System.Windows.Forms.TextBox
        Me.txtLargeurMontant = New System.Windows.Forms.TextBox
        Me.lblAssistant03 = New System.Windows.Forms.Label
        Me.lblAssistant04 = New System.Windows.Forms.Label
        Me.txtHauteurBaie = New System.Windows.Forms.TextBox
        Me.txtLargeurBaie = New System.Windows.Forms.TextBox
        Me.lblAssistant05 = New System.Windows.Forms.Label
        Me.lblAssistant06 = New System.Windows.Forms.Label
        Me.txtHauteurOpaque = New System.Windows.Forms.TextBox
        Me.txtHauteurCoffre = New System.Windows.Forms.TextBox
        Me.Panel_Result = New System.Windows.Forms.Panel
        Me.lblResultLg = New System.Windows.Forms.Label
        Me.lblResultAg = New System.Windows.Forms.Label
        Me.cmdOk = New DevComponents.DotNetBar.ButtonX
        Me.cmdAnnuler = New DevComponents.DotNetBar.ButtonX
        Me.FraAssistant00.SuspendLayout()
        Me.SuspendLayout()
        '
        'FraAssistant00
        '
        Me.FraAssistant00.Controls.Add(Me.lblAssistant00)
        Me.FraAssistant00.Controls.Add(Me.lblAssistant01)
        Me.FraAssistant00.Controls.Add(Me.lblAssistant02)
        Me.FraAssistant00.Controls.Add(Me.txtNbVantaux)
        Me.FraAssistant00.Controls.Add(Me.txtLargeurCadre)
        Me.FraAssistant00.Controls.Add(Me.txtLargeurMontant)
        Me.FraAssistant00.Controls.Add(Me.lblAssistant03)
        Me.FraAssistant00.Controls.Add(Me.lblAssistant04)
        Me.FraAssistant00.Controls.Add(Me.txtHauteurBaie)
        Me.FraAssistant00.Controls.Add(Me.txtLargeurBaie)
        Me.FraAssistant00.Controls.Add(Me.lblAssistant05)
        Me.FraAssistant00.Controls.Add(Me.lblAssistant06)
        Me.FraAssistant00.Controls.Add(Me.txtHauteurOpaque)
        Me.FraAssistant00.Controls.Add(Me.txtHauteurCoffre)
        Me.FraAssistant00.Location = New System.Drawing.Point(8, 8)
        Me.FraAssistant00.Name = "FraAssistant00"
        Me.FraAssistant00.Size = New System.Drawing.Size(300, 232)
        Me.FraAssistant00.TabIndex = 0
        Me.FraAssistant00.TabStop = False
        Me.FraAssistant00.Text = "Menuiserie"
        '
        'lblAssistant00
        '
        Me.lblAssistant00.Location = New System.Drawing.Point(8, 22)
        Me.lblAssistant00.Name = "lblAssistant00"
        Me.lblAssistant00.Size = New System.Drawing.Size(220, 20)
        Me.lblAssistant00.TabIndex = 0
        Me.lblAssistant00.Text = "Nombre de vantaux :"
        '
        'lblAssistant01
        '
        Me.lblAssistant01.Location = New System.Drawing.Point(8, 52)
        Me.lblAssistant01.Name = "lblAssistant01"
        Me.lblAssistant01.Size = New System.Drawing.Size(220, 20)
        Me.lblAssistant01.TabIndex = 2
        Me.lblAssistant01.Text = "Largeur vue du cadre (mm) :"
        '
        'lblAssistant02
        '
        Me.lblAssistant02.Location = New System.Drawing.Point(8, 82)
        Me.lblAssistant02.Name = "lblAssistant02"
        Me.lblAssistant02.Size = New System.Drawing.Size(220, 20)
        Me.lblAssistant02.TabIndex = 4
        Me.lblAssistant02.Text = "Largeur vue du montant central (mm) :"
        '
        'txtNbVantaux
        '
        Me.txtNbVantaux.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNbVantaux.Location = New System.Drawing.Point(232, 20)
        Me.txtNbVantaux.Name = "txtNbVantaux"
        Me.txtNbVantaux.Size = New System.Drawing.Size(56, 20)
        Me.txtNbVantaux.TabIndex = 1
        '
        'txtLargeurCadre
        '
        Me.txtLargeurCadre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLargeurCadre.Location = New System.Drawing.Point(232, 50)
        Me.txtLargeurCadre.Name = "txtLargeurCadre"
        Me.txtLargeurCadre.Size = New System.Drawing.Size(56, 20)
        Me.txtLargeurCadre.TabIndex = 3
        '
        'txtLargeurMontant
        '
        Me.txtLargeurMontant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLargeurMontant.Location = New System.Drawing.Point(232, 80)
        Me.txtLargeurMontant.Name = "txtLargeurMontant"
        Me.txtLargeurMontant.Size = New System.Drawing.Size(56, 20)
        Me.txtLargeurMontant.TabIndex = 5
        '
        'lblAssistant03
        '
        Me.lblAssistant03.Location = New System.Drawing.Point(8, 112)
        Me.lblAssistant03.Name = "lblAssistant03"
        Me.lblAssistant03.Size = New System.Drawing.Size(220, 20)
        Me.lblAssistant03.TabIndex = 6
        Me.lblAssistant03.Text = "Hauteur de la baie (m) :"
        '
        'lblAssistant04
        '
        Me.lblAssistant04.Location = New System.Drawing.Point(8, 142)
        Me.lblAssistant04.Name = "lblAssistant04"
        Me.lblAssistant04.Size = New System.Drawing.Size(220, 20)
        Me.lblAssistant04.TabIndex = 8
        Me.lblAssistant04.Text = "Largeur de la baie (m) :"
        '
        'txtHauteurBaie
        '
        Me.txtHauteurBaie.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHauteurBaie.Location = New System.Drawing.Point(232, 110)
        Me.txtHauteurBaie.Name = "txtHauteurBaie"
        Me.txtHauteurBaie.Size = New System.Drawing.Size(56, 20)
        Me.txtHauteurBaie.TabIndex = 7
        '
        'txtLargeurBaie
        '
        Me.txtLargeurBaie.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLargeurBaie.Location = New System.Drawing.Point(232, 140)
        Me.txtLargeurBaie.Name = "txtLargeurBaie"
        Me.txtLargeurBaie.Size = New System.Drawing.Size(56, 20)
        Me.txtLargeurBaie.TabIndex = 9
        '
        'lblAssistant05
        '
        Me.lblAssistant05.Location = New System.Drawing.Point(8, 172)
        Me.lblAssistant05.Name = "lblAssistant05"
        Me.lblAssistant05.Size = New System.Drawing.Size(220, 20)
        Me.lblAssistant05.TabIndex = 10
        Me.lblAssistant05.Text = "Hauteur de la partie opaque (mm) :"
        '
        'lblAssistant06
        '
        Me.lblAssistant06.Location = New System.Drawing.Point(8, 202)
        Me.lblAssistant06.Name = "lblAssistant06"
        Me.lblAssistant06.Size = New System.Drawing.Size(220, 20)
        Me.lblAssistant06.TabIndex = 12
        Me.lblAssistant06.Text = "Hauteur du coffre (mm) :"
        '
        'txtHauteurOpaque
        '
        Me.txtHauteurOpaque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHauteurOpaque.Location = New System.Drawing.Point(232, 170)
        Me.txtHauteurOpaque.Name = "txtHauteurOpaque"
        Me.txtHauteurOpaque.Size = New System.Drawing.Size(56, 20)
        Me.txtHauteurOpaque.TabIndex = 11
        '
        'txtHauteurCoffre
        '
        Me.txtHauteurCoffre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHauteurCoffre.Location = New System.Drawing.Point(232, 200)
        Me.txtHauteurCoffre.Name = "txtHauteurCoffre"
        Me.txtHauteurCoffre.Size = New System.Drawing.Size(56, 20)
        Me.txtHauteurCoffre.TabIndex = 13
        '
        'Panel_Result
        '
        Me.Panel_Result.BackColor = System.Drawing.Color.White
        Me.Panel_Result.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_Result.Location = New System.Drawing.Point(320, 14)
        Me.Panel_Result.Name = "Panel_Result"
        Me.Panel_Result.Size = New System.Drawing.Size(240, 330)
        Me.Panel_Result.TabIndex = 1
        '
        'lblResultLg
        '
        Me.lblResultLg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblResultLg.Location = New System.Drawing.Point(8, 256)
        Me.lblResultLg.Name = "lblResultLg"
        Me.lblResultLg.Size = New System.Drawing.Size(300, 20)
        Me.lblResultLg.TabIndex = 2
        Me.lblResultLg.Text = "Lg = 0 m"
        '
        'lblResultAg
        '
        Me.lblResultAg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblResultAg.Location = New System.Drawing.Point(8, 282)
        Me.lblResultAg.Name = "lblResultAg"
        Me.lblResultAg.Size = New System.Drawing.Size(300, 20)
        Me.lblResultAg.TabIndex = 3
        Me.lblResultAg.Text = "Ag = 0 m²"
        '
        'cmdOk
        '
        Me.cmdOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdOk.Location = New System.Drawing.Point(128, 318)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(80, 26)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "&Ok"
        '
        'cmdAnnuler
        '
        Me.cmdAnnuler.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAnnuler.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdAnnuler.Location = New System.Drawing.Point(220, 318)
        Me.cmdAnnuler.Name = "cmdAnnuler"
        Me.cmdAnnuler.Size = New System.Drawing.Size(80, 26)
        Me.cmdAnnuler.TabIndex = 5
        Me.cmdAnnuler.Text = "&Annuler"
        '
        'frmAssistant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(570, 356)
        Me.Controls.Add(Me.FraAssistant00)
        Me.Controls.Add(Me.Panel_Result)
        Me.Controls.Add(Me.lblResultLg)
        Me.Controls.Add(Me.lblResultAg)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdAnnuler)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssistant"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assistant : linéaire des bords de vitrage Lg"
        Me.FraAssistant00.ResumeLayout(False)
        Me.FraAssistant00.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents FraAssistant00 As System.Windows.Forms.GroupBox
    Public WithEvents lblAssistant00 As System.Windows.Forms.Label
    Public WithEvents lblAssistant01 As System.Windows.Forms.Label
    Public WithEvents lblAssistant02 As System.Windows.Forms.Label
    Public WithEvents txtNbVantaux As System.Windows.Forms.TextBox
    Public WithEvents txtLargeurCadre As System.Windows.Forms.TextBox
    Public WithEvents txtLargeurMontant As System.Windows.Forms.TextBox
    Public WithEvents lblAssistant03 As System.Windows.Forms.Label
    Public WithEvents lblAssistant04 As System.Windows.Forms.Label
    Public WithEvents txtHauteurBaie As System.Windows.Forms.TextBox
    Public WithEvents txtLargeurBaie As System.Windows.Forms.TextBox
    Public WithEvents lblAssistant05 As System.Windows.Forms.Label
    Public WithEvents lblAssistant06 As System.Windows.Forms.Label
    Public WithEvents txtHauteurOpaque As System.Windows.Forms.TextBox
    Public WithEvents txtHauteurCoffre As System.Windows.Forms.TextBox
    Public WithEvents Panel_Result As System.Windows.Forms.Panel
    Public WithEvents lblResultLg As System.Windows.Forms.Label
    Public WithEvents lblResultAg As System.Windows.Forms.Label
    Friend WithEvents cmdOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdAnnuler As DevComponents.DotNetBar.ButtonX
End Class
