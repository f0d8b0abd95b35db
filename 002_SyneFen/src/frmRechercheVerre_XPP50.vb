Option Strict Off
Option Explicit On

''' <summary>
''' The user glass search of the XP P50 wizard: frmRechercheVerre filled by
''' Recherche_Dans_Base_Vitrages_XPP50, writing pane IndexFabricant_XPP50 of frmXPP50.
''' </summary>
Public Class frmRechercheVerre_XPP50
    Inherits frmRechercheVerre

    Public Sub New()
        MyBase.New()
        Me.Name = "frmRechercheVerre_XPP50"
    End Sub

    Protected Overrides Sub Remplir(ByVal fic As String, ByVal niveau As Short)
        RemplirTable_frmXPP50(fic, niveau)
    End Sub

    Protected Overrides Sub Retour(ByVal r As DataGridViewRow)
        EcrirePanneau(frmXPP50, frmXPP50.IndexFabricant_XPP50, r, "Util", inverse)
        frmXPP50.Activate()
    End Sub

End Class
