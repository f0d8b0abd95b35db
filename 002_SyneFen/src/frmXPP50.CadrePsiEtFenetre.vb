#Region "Imports"
Imports VB = Microsoft.VisualBasic
#End Region

Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

#Region "InitializeComponentPart8"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmXPP50))
        '
        'lbl_Cadre_DimensionPsi
        '
        Me.lbl_Cadre_DimensionPsi.TabIndex = 19
        Me.lbl_Cadre_DimensionPsi.Text = "W/m.K"
        '
        'txt_Cadre_Psi
        '
        Me.txt_Cadre_Psi.Border.Class = "TextBoxBorder"
        Me.txt_Cadre_Psi.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_Cadre_Psi.Location = New System.Drawing.Point(167, 126)
        Me.txt_Cadre_Psi.MaxLength = 10
        Me.txt_Cadre_Psi.Name = "txt_Cadre_Psi"
        Me.txt_Cadre_Psi.Size = New System.Drawing.Size(62, 20)
        Me.txt_Cadre_Psi.TabIndex = 18
        Me.txt_Cadre_Psi.Text = "0"
        Me.txt_Cadre_Psi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Cadre_PsiDeLiaison
        '
        Me.lbl_Cadre_PsiDeLiaison.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cadre_PsiDeLiaison.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_PsiDeLiaison.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_PsiDeLiaison.Location = New System.Drawing.Point(27, 126)
        Me.lbl_Cadre_PsiDeLiaison.Name = "lbl_Cadre_PsiDeLiaison"
        Me.lbl_Cadre_PsiDeLiaison.Size = New System.Drawing.Size(136, 20)
        Me.lbl_Cadre_PsiDeLiaison.TabIndex = 17
        Me.lbl_Cadre_PsiDeLiaison.Text = "Ψg de liaison"
        '
        'lbl_Cadre_TypeIntercalaire
        '
        Me.lbl_Cadre_TypeIntercalaire.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cadre_TypeIntercalaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_TypeIntercalaire.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_TypeIntercalaire.Location = New System.Drawing.Point(27, 90)
        Me.lbl_Cadre_TypeIntercalaire.Name = "lbl_Cadre_TypeIntercalaire"
        Me.lbl_Cadre_TypeIntercalaire.Size = New System.Drawing.Size(138, 20)
        Me.lbl_Cadre_TypeIntercalaire.TabIndex = 16
        Me.lbl_Cadre_TypeIntercalaire.Text = "Type  d'intercalaire"
        '
        'lbl_Cadre_LiaisonVitrage
        '
        Me.lbl_Cadre_LiaisonVitrage.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cadre_LiaisonVitrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_LiaisonVitrage.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_LiaisonVitrage.Location = New System.Drawing.Point(458, 52)
        Me.lbl_Cadre_LiaisonVitrage.Name = "lbl_Cadre_LiaisonVitrage"
        Me.lbl_Cadre_LiaisonVitrage.Size = New System.Drawing.Size(155, 20)
        Me.lbl_Cadre_LiaisonVitrage.TabIndex = 14
        Me.lbl_Cadre_LiaisonVitrage.Text = "Liaison avec le vitrage"
        '
        'lbl_Cadre_TypeDeMateriau
        '
        Me.lbl_Cadre_TypeDeMateriau.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cadre_TypeDeMateriau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_TypeDeMateriau.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_TypeDeMateriau.Location = New System.Drawing.Point(27, 52)
        Me.lbl_Cadre_TypeDeMateriau.Name = "lbl_Cadre_TypeDeMateriau"
        Me.lbl_Cadre_TypeDeMateriau.Size = New System.Drawing.Size(138, 20)
        Me.lbl_Cadre_TypeDeMateriau.TabIndex = 12
        Me.lbl_Cadre_TypeDeMateriau.Text = "Type de matériau"
        '
        'lbl_Cadre_DimensionUfMoyen
        '
        Me.lbl_Cadre_DimensionUfMoyen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lbl_Cadre_DimensionUfMoyen.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbl_Cadre_DimensionUfMoyen.Location = New System.Drawing.Point(681, 14)
        Me.lbl_Cadre_DimensionUfMoyen.Name = "lbl_Cadre_DimensionUfMoyen"
        Me.lbl_Cadre_DimensionUfMoyen.Size = New System.Drawing.Size(69, 20)
        Me.lbl_Cadre_DimensionUfMoyen.TabIndex = 8
        Me.lbl_Cadre_DimensionUfMoyen.Text = "W/m².K"
        '
        'txt_Cadre_UfmoyenCadre
        '
        Me.txt_Cadre_UfmoyenCadre.Border.Class = "TextBoxBorder"
        Me.txt_Cadre_UfmoyenCadre.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txt_Cadre_UfmoyenCadre.Location = New System.Drawing.Point(613, 14)
        Me.txt_Cadre_UfmoyenCadre.MaxLength = 10
        Me.txt_Cadre_UfmoyenCadre.Name = "txt_Cadre_UfmoyenCadre"
        Me.txt_Cadre_UfmoyenCadre.Size = New System.Drawing.Size(62, 20)
        Me.txt_Cadre_UfmoyenCadre.TabIndex = 4
        Me.txt_Cadre_UfmoyenCadre.Text = "2"
        Me.txt_Cadre_UfmoyenCadre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tab_Cadre
        '
        Me.Tab_Cadre.AttachedControl = Me.TabControlPanel2
        Me.Tab_Cadre.Name = "Tab_Cadre"
        Me.Tab_Cadre.Text = "Cadre"
        '
        'Tbar02
        '
        Me.Tbar02.AccessibleDescription = "DotNetBar Bar (Tbar02)"
        Me.Tbar02.AccessibleName = "DotNetBar Bar"
        Me.Tbar02.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Tbar02.BarType = DevComponents.DotNetBar.eBarType.Toolbar
        Me.Tbar02.CanHide = True
        Me.Tbar02.ColorScheme.PredefinedColorScheme = DevComponents.DotNetBar.ePredefinedColorScheme.Blue2003
        Me.Tbar02.DockLine = 1
        Me.Tbar02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbar02.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Office2003SingleDot
        Me.Tbar02.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tbar02_Nouveau, Me.Tbar02_Ouvrir, Me.Tbar02_Enregistrer, Me.Tbar02_Enregistrersous})
        Me.Tbar02.Location = New System.Drawing.Point(747, 1)
        Me.Tbar02.Name = "Tbar02"
        Me.Tbar02.Size = New System.Drawing.Size(111, 25)
        Me.Tbar02.Stretch = True
        Me.Tbar02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Tbar02.TabIndex = 7
        Me.Tbar02.TabStop = False
        Me.Tbar02.Text = "D"
        '
        'Tbar02_Nouveau
        '
        Me.Tbar02_Nouveau.Icon = CType(resources.GetObject("Tbar02_Nouveau.Icon"), System.Drawing.Icon)
        Me.Tbar02_Nouveau.ImagePaddingHorizontal = 8
        Me.Tbar02_Nouveau.Name = "Tbar02_Nouveau"
        Me.Tbar02_Nouveau.Text = "Nouveau"
        Me.Tbar02_Nouveau.Tooltip = "Nouveau"
        '
        'Tbar02_Ouvrir
        '
        Me.Tbar02_Ouvrir.Icon = CType(resources.GetObject("Tbar02_Ouvrir.Icon"), System.Drawing.Icon)
        Me.Tbar02_Ouvrir.ImagePaddingHorizontal = 8
        Me.Tbar02_Ouvrir.Name = "Tbar02_Ouvrir"
        Me.Tbar02_Ouvrir.Text = "Ouvrir"
        Me.Tbar02_Ouvrir.Tooltip = "Ouvrir"
        '
        'Tbar02_Enregistrer
        '
        Me.Tbar02_Enregistrer.Image = CType(resources.GetObject("Tbar02_Enregistrer.Image"), System.Drawing.Image)
        Me.Tbar02_Enregistrer.ImagePaddingHorizontal = 8
        Me.Tbar02_Enregistrer.Name = "Tbar02_Enregistrer"
        Me.Tbar02_Enregistrer.SplitButton = True
        Me.Tbar02_Enregistrer.Text = "Enregistrer"
        Me.Tbar02_Enregistrer.Tooltip = "Enregistrer"
        '
        'Tbar02_Enregistrersous
        '
        Me.Tbar02_Enregistrersous.Icon = CType(resources.GetObject("Tbar02_Enregistrersous.Icon"), System.Drawing.Icon)
        Me.Tbar02_Enregistrersous.ImagePaddingHorizontal = 8
        Me.Tbar02_Enregistrersous.Name = "Tbar02_Enregistrersous"
        Me.Tbar02_Enregistrersous.Text = "Enregistrer sous"
        Me.Tbar02_Enregistrersous.Tooltip = "Enregistrer sous"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'frmXPP50
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(860, 662)
        Me.Controls.Add(Me.Tbar02)
        Me.Controls.Add(Me.TabControlXPP50)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmXPP50"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Facteur solaire XP P50-777"
        CType(Me.TabControlXPP50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlXPP50.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        CType(Me.T_grdCarEne_Vitrages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLum_Vitrages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel_Vitrage.ResumeLayout(False)
        Me.GroupPanel_Vitrage.PerformLayout()
        Me.TabControlPanel7.ResumeLayout(False)
        Me.gbr_Coffre.ResumeLayout(False)
        Me.gbr_Coffre_AbsorptionEnergetique.ResumeLayout(False)
        Me.gbr_CoefficientUc.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.gbr_ProtectionMobile_TypeDeProtection.ResumeLayout(False)
        Me.grp_ProtectionMobile_DeltaR.ResumeLayout(False)
        Me.CaracteristiquesDuStore_Closed.ResumeLayout(False)
        CType(Me.T_grdCarEnergVenitVert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarLumiVenitVert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CaracteristiquesDuStore.ResumeLayout(False)
        CType(Me.T_grdCarLum_Store, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_grdCarEnerg_Store, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbr_ProtectionMobile_Lame.ResumeLayout(False)
        Me.gbr_ProtectionMobile_Espaces.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.GroupPanel_ParoiOpaque_Opaque.ResumeLayout(False)
        Me.GroupPanel_ParoiOpaque_AbsorptionEnergetique.ResumeLayout(False)
        Me.GroupPanel_ParoiOpaque_CoefficientUp.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.fraProjet00.ResumeLayout(False)
        Me.GroupPanel_SurfaceParoiVitrage.ResumeLayout(False)
        Me.GroupPanel_Inclination.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.GroupPanel_AbsorptionEnergy.ResumeLayout(False)
        Me.GroupPanel_CoefficientUfDuCadre.ResumeLayout(False)
        CType(Me.Tbar02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
