Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lbl_ProtectionMobile_Lateraux As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_ProtectionMobile_Haut As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_ProtectionMobile_Haut As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_ProtectionMobile_Possition As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_ParoiOpaque_Lp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_ParoiOpaque_Lp As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbo_ParoiOpaque_Lamda As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbo_ParoiOpaque_TypePanneau As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_ParoiOpaque_Psi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_ParoiOpaque_Psi As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_ParoiOpaque_Lamda As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_ParoiOpaque_TypePanneau As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_ParoiOpaque_SaisisUpUtile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_Coffre_Coefficient As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_ParoiVitree_SurfaceCoffre_Unit As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_ParoiVitree_SurfaceOpaque_Unit As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_ParoiVitree_SurfaceCoffre As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_ParoiVitree_SurfaceOpaque As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_ParoiVitree_SurfaceCoffre As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_ParoiVitree_SurfaceOpaque As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboStore04 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblStore26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblStore25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboTypeFermetures As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lbl_ProtectionMobile_TypeFermetures As DevComponents.DotNetBar.LabelX

    '=========================================================
    '= Déclaration des variables propre à la vérification XPP50-10
    '=========================================================
    ''' <summary>
    ''' Both resistances stay 0 until they are assigned, so any thermal sum taken before then leaves
    ''' out the surface terms. They are Public so code outside this form can set or read them.
    ''' </summary>
    Public Rsi As Double ' Résistance thermique superficielle intérieure m² !/W
    Public Rse As Double ' Résistance thermique superficielle extérieure m² !/W
    'Vitrage Retirer du combobox - type d'un système vitré
    ''' <summary>
    ''' This starts at 0, so the shade counts as inside, by the mapping given at the end of this
    ''' line, until a value is assigned.
    ''' </summary>
    Dim short_InverseStoreFace As Short 'entier permettant d'identifier la position du store sur le projet 0:interieur 1:exterieur
    Dim Vitrage_txtInformations As String 'contient le texte avec example d'aide sur le champ: txtInformations02 lié au systeme vitré
    Dim path_ProgressXPP50 As String
    'exige reference 673 mesure energetique 612 Methode precise
    Public typeWindow As Short 'Permet d'identifier le type de Systeme  0:Fenetre coulissante  1: Fenetre Battante
    ''' <summary>
    ''' Both values stay 0 until a calculation assigns them. Because they are Public, another form
    ''' that reads them before that gets 0, not an error, and cannot tell an unset value from a real
    ''' zero.
    ''' </summary>
    Public Coeff_U_vit As Double
    Public Coeff_U_vit_673 As Double
    Dim Save_Local As String
    ''' <summary>
    ''' This starts at 0, the same value a zero-based first entry would have, so an unset index and
    ''' the first manufacturer look alike. As a Short it cannot go above 32767.
    ''' </summary>
    Public IndexFabricant_XPP50 As Short 'Index permetyant d'identifier le fabricant du store

End Class
