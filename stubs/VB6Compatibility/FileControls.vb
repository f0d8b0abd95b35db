' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.DirListBox, FileListBox and DriveListBox (VB6 file controls): they list the real folders, files and drives.
Imports System.IO
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Friend Module Folders
        ' Full path of an existing folder, without a trailing separator except for a root; a missing folder raises "Path not found".
        Function FullFolder(ByVal p As String) As String
            Dim full As String = New DirectoryInfo(p).FullName
            If Not Directory.Exists(full) Then Throw New DirectoryNotFoundException("Path not found: " & p)
            If full = Path.GetPathRoot(full) Then Return full
            Return full.TrimEnd(Path.DirectorySeparatorChar)
        End Function

        ' The caller's own spelling of the folder, without trailing separators, so that paths built
        ' from it equal the caller's strings (Mono gives "/" where the caller wrote "\"). A spelling
        ' that differs from the full path by more than its separators gives the full path.
        Function CallerForm(ByVal p As String) As String
            Dim full As String = FullFolder(p)
            Dim g As String = p.TrimEnd("\"c, "/"c)
            If g.Replace("\"c, "/"c) = full.Replace("\"c, "/"c) Then Return g
            Return full
        End Function
    End Module

    ' As in VB6, the list shows the folders from the root down to Path, then Path's subfolders.
    ' DirList(-1) is Path, DirList(-2) its parent and so on; DirList(0...) are the subfolders.
    Public Class DirListBox
        Inherits ListBox

        Public Event Change As EventHandler

        Private ReadOnly dirs As New List(Of String)
        Private top As Integer
        Private curPath As String

        Public Sub New()
            Path = Directory.GetCurrentDirectory()
        End Sub

        ' Setting Path lists that folder and raises Change; a missing folder raises an error.
        Public Property Path() As String
            Get
                Return curPath
            End Get
            Set(ByVal value As String)
                Dim g As String = CallerForm(value)
                Dim d As New DirectoryInfo(FullFolder(value))
                dirs.Clear()
                Items.Clear()
                Dim p As DirectoryInfo = d
                Do While p IsNot Nothing
                    ' An ancestor is the start of the caller's spelling, as long as its full path.
                    Dim f As String = FullFolder(p.FullName)
                    dirs.Insert(0, g.Substring(0, f.Length))
                    Items.Insert(0, If(p.Parent Is Nothing, f, p.Name))
                    p = p.Parent
                Loop
                top = dirs.Count
                Dim sep As String = If(g.EndsWith("\") OrElse g.EndsWith("/"), "", If(g.Contains("\"), "\", IO.Path.DirectorySeparatorChar))
                For Each s As DirectoryInfo In d.GetDirectories().OrderBy(Function(x) x.Name, StringComparer.OrdinalIgnoreCase)
                    dirs.Add(g & sep & s.Name)
                    Items.Add(s.Name)
                Next
                curPath = dirs(top - 1)
                SelectedIndex = top - 1
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        ' Index of the highlighted folder in DirList numbering (-1 when Path itself is highlighted).
        Public ReadOnly Property DirListIndex() As Integer
            Get
                If SelectedIndex < 0 Then Return -1
                Return SelectedIndex - top
            End Get
        End Property

        Public Function DirList(ByVal Index As Integer) As String
            Return dirs(Index + top)
        End Function

        Public Function get_DirList(ByVal Index As Integer) As String
            Return DirList(Index)
        End Function

        ' A double-click opens the highlighted folder.
        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If SelectedIndex >= 0 Then Path = dirs(SelectedIndex)
        End Sub
    End Class

    ' Lists the files of Path that match Pattern (several patterns may be separated by ";").
    Public Class FileListBox
        Inherits ListBox

        Private curPath As String
        Private curPattern As String = "*.*"

        Public Sub New()
            Path = Directory.GetCurrentDirectory()
        End Sub

        Public Property Path() As String
            Get
                Return curPath
            End Get
            Set(ByVal value As String)
                curPath = CallerForm(value)
                Refill()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return curPattern
            End Get
            Set(ByVal value As String)
                curPattern = value
                Refill()
            End Set
        End Property

        ' The highlighted file's name ("" when none). Setting a folder moves Path there;
        ' setting a file name highlights that file.
        Public Property FileName() As String
            Get
                If SelectedIndex < 0 Then Return ""
                Return CStr(Items(SelectedIndex))
            End Get
            Set(ByVal value As String)
                If Directory.Exists(value) Then
                    Path = value
                Else
                    SelectedIndex = Items.IndexOf(value)
                End If
            End Set
        End Property

        Public Function get_Items(ByVal Index As Integer) As String
            Return CStr(Items(Index))
        End Function

        Private Sub Refill()
            If curPath Is Nothing Then Return
            Dim names As New List(Of String)
            For Each p As String In curPattern.Split(";"c)
                For Each f As String In Directory.GetFiles(curPath, p.Trim())
                    Dim n As String = IO.Path.GetFileName(f)
                    If Not names.Contains(n) Then names.Add(n)
                Next
            Next
            names.Sort(StringComparer.OrdinalIgnoreCase)
            Items.Clear()
            For Each n As String In names
                Items.Add(n)
            Next
        End Sub
    End Class

    ' Lists the machine's drives; Drive is the root folder of the chosen one (e.g. "C:\" or "/").
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each d As DriveInfo In DriveInfo.GetDrives()
                Items.Add(d.Name)
            Next
            SelectedIndex = Items.IndexOf(IO.Path.GetPathRoot(Directory.GetCurrentDirectory()))
        End Sub

        Public Property Drive() As String
            Get
                Return CStr(SelectedItem)
            End Get
            Set(ByVal value As String)
                SelectedIndex = Items.IndexOf(IO.Path.GetPathRoot(value))
            End Set
        End Property
    End Class

End Namespace
