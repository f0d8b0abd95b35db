Option Strict Off
Option Explicit On

''' <summary>
''' The user glass search of the glass assembly workshop: frmRechercheVerre filled by
''' Recherche_Dans_Base_Vitrages_GlassAssembly, writing slot cboVerreFilm of frmGlassAssembly.
''' </summary>
Public Class frmRechercheVerre_GlassAssemblyUtil
    Inherits frmRechercheVerre

    Public Sub New()
        MyBase.New()
        Me.Name = "frmRechercheVerre_GlassAssemblyUtil"
    End Sub

    Protected Overrides Sub Remplir(ByVal fic As String, ByVal niveau As Short)
        RemplirTable_frmGlassAssembly(fic, niveau)
    End Sub

    Protected Overrides Sub Retour(ByVal r As DataGridViewRow)
        EcrireAssemblage(r)
    End Sub

End Class
