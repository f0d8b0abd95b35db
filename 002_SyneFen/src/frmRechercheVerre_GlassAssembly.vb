Option Strict Off
Option Explicit On

''' <summary>
''' Catalogue chooser of the glass assembly workshop: the catalogue control of frmChooseVerre,
''' sending the glass to slot cboVerreFilm of frmGlassAssembly (MdlRetourVerre.EcrireAssemblage).
''' Tag names the maker file, as for frmChooseVerre.
''' </summary>
Public Class frmRechercheVerre_GlassAssembly

    Public Property TypeOfSeach() As TypeOfSeachEnum
        Get
            Return ControlVerre.TypeOfSeach
        End Get
        Set(ByVal value As TypeOfSeachEnum)
            ControlVerre.TypeOfSeach = value
        End Set
    End Property

    Public Property StringPath() As String
        Get
            Return ControlVerre.StringPath
        End Get
        Set(ByVal value As String)
            ControlVerre.StringPath = value
        End Set
    End Property

    Public Property Flag_Spectral() As Boolean
        Get
            Return ControlVerre.Flag_Spectral
        End Get
        Set(ByVal value As Boolean)
            ControlVerre.Flag_Spectral = value
        End Set
    End Property

    Private Sub frmRechercheVerre_GlassAssembly_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ControlVerre.CallForm = frmGlassAssembly
    End Sub

    Private Sub frmRechercheVerre_GlassAssembly_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmGlassAssembly.Activate()
    End Sub
End Class
