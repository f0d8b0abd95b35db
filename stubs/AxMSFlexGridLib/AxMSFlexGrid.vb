' Stand-in for the MSFlexGrid ActiveX control (AxMSFlexGridLib), which is not available here. The program only
' names the type in code that nothing calls (ConditionSpecifique.AutosizeCol, MdlEnCours.Charger); the grid holds
' its cells in memory.
Namespace AxMSFlexGridLib

    Public Class AxMSFlexGrid
        Inherits System.Windows.Forms.Control

        Private cells As New System.Collections.Generic.Dictionary(Of String, String)
        Private widths As New System.Collections.Generic.Dictionary(Of Integer, Integer)

        Public Property Rows As Integer
        Public Property Cols As Integer

        Public Property TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Get
                Dim value As String = ""
                cells.TryGetValue(row & "," & col, value)
                Return value
            End Get
            Set(ByVal value As String)
                cells(row & "," & col) = value
            End Set
        End Property

        Public Property ColWidth(ByVal col As Integer) As Integer
            Get
                Dim value As Integer
                widths.TryGetValue(col, value)
                Return value
            End Get
            Set(ByVal value As Integer)
                widths(col) = value
            End Set
        End Property

    End Class

End Namespace
