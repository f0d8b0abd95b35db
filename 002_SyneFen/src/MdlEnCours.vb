Module MdlEnCours
    Private tempo As String
    Private Obj As TabControl
    Private ObjIndex As Integer
    Private ObjRows As Integer
    Private ObjCols As Integer
    Private ObjName As String
    Dim i, j As Integer

    'Chargement
    Public Encoursdechargement As Boolean

    Public kValeurTime As Integer

    Public MyFileName As String
    ''' <summary>
    ''' The caller must pass a string already padded to nSize characters; only the first
    ''' returned-count characters hold the value, the rest is padding.
    ''' </summary>
    ''' <summary>
    ''' Returns zero when the write fails.
    ''' </summary>
    'Emplacement du fichier de traduction

    Public translation As New Collection


End Module
