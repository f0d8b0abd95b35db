' FrmPrincipale.ListeFabricant03.vb:55 checks rbnEvteno when it opens this form; the form shows no such choice,
' so the button is kept off screen and only holds the Checked state.
Partial Public Class frmSaisieDuVitrageSpectral
    Friend rbnEvteno As New System.Windows.Forms.RadioButton
End Class
