' Edits a user-defined glazing entry from this form. The click handler reads the form into a
' Vitrages record and inserts it as a new column of TabVerre_FicUtil, which is kept in Gamme order
' on row 2. When the required fields are filled, it rewrites the matching tab-separated line of
' the chosen .vdd file. Check_Glass_Exist must run first: it finds that line and stores its spec
' and id in spec_Glass_Edit and id_Glass_Edit, which the rewrite appends as fields 19 and 20. When
' no line matches, the user may go on to the cmdSaisieDuVitrage01 handler instead.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports System.IO
Imports System.Text
Imports DevComponents.DotNetBar
Imports System.Collections.Generic
Imports VB = Microsoft.VisualBasic

Imports SyneFen.Récup_Enregistrement_Params
Imports SyneFen.MdlCalculate_XPP50
Imports SyneFen.Declarations
Imports SyneFen.frmXPP50
Partial Friend Class frmSaisieDuVitrage_XPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one entry's typed values as numbers before they are copied as strings into rows 1-16
    ''' and 19 of a TabVerre_FicUtil column.
    ''' </summary>
    Private Structure Vitrages
        Dim Gamme As String
        Dim Designation As String
        Dim Epaisseur As Double
        Dim Ep0 As Double
        Dim Ep1 As Double
        Dim Ep2 As Double
        Dim Ep3 As Double
        Dim Ep4 As Double
        Dim TrEn As Double
        Dim Re1En As Double
        Dim Ab1En As Double
        Dim Emn1 As Double
        Dim Re2En As Double
        Dim Ab2En As Double
        Dim Emn2 As Double
        Dim TrL As Double
        Dim Re1L As Double
        Dim Ab1L As Double
        Dim Re2L As Double
        Dim Ab2L As Double
        Dim NbVerre As Short
    End Structure
    Private Sub cmdSaisieDuVitrage06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaisieDuVitrage06.Click
        ' A thickness that is empty or not numeric gives 0 through Val, so nothing is built or
        ' saved and only the message shows.
        If Val(getNum(Trim(cboEpaisseur.Text))) = 0 Then
            MsgBox(TradText454, MsgBoxStyle.OkOnly, "XP P50-777")
        Else

            ' A fresh local structure, so every Ep field left unset stays 0.
            Dim new_Vitrage As Vitrages
            Dim i, posSrc, posDest, n As Short
            Dim Epaisseurglass As Short = 0
            Dim tab1, tab2 As Object
            Dim tabEp(5) As Double

            Try
                IndexFabriquant = frmXPP50.IndexFabricant_XPP50
                With new_Vitrage
                    .Gamme = cboGamme.Text
                    .Designation = cboDesignation.Text
                    .Epaisseur = Val(getNum(cboEpaisseur.Text))
                    ' Unless the composition holds the placeholder text, it is read as layer
                    ' thicknesses separated by dots.
                    If Trim(txtComposition.Text) <> TradText081 Then
                        ' Two separate Split results are made so that tab1 can be filled in
                        ' reverse from tab2 without overwriting values still to be read.
                        tab1 = Split(txtComposition.Text, ".")
                        tab2 = Split(txtComposition.Text, ".")
                        posSrc = UBound(tab1)
                        posDest = 0
                        'permet de mettre les verres dans le même ordre que celui donnée par baies vitrées
                        Do While posSrc >= 0
                            tab1(posDest) = tab2(posSrc)
                            posSrc = posSrc - 1
                            posDest = posDest + 1
                        Loop
                        ' Example: "4.16.6" gives tab2 = [4,16,6], which is reversed into tab1 =
                        ' [6,16,4], so Ep0=6, Ep1=16 and Ep2=4. At most five parts are accepted. A
                        ' non-numeric part among five or fewer is skipped and leaves its Ep at 0.
                        For i = 0 To UBound(tab1)
                            If IsNumeric(tab1(i)) And UBound(tab1) < 5 Then
                                tabEp(i) = tab1(i)
                                If i = 0 Then
                                    .Ep0 = tabEp(i)
                                ElseIf i = 1 Then
                                    .Ep1 = tabEp(i)
                                ElseIf i = 2 Then
                                    .Ep2 = tabEp(i)
                                ElseIf i = 3 Then
                                    .Ep3 = tabEp(i)
                                ElseIf i = 4 Then
                                    .Ep4 = tabEp(i)
                                End If
                            ElseIf UBound(tab1) > 4 Then
                                MsgBox(TradText451, MsgBoxStyle.OkOnly, "XP P50-777")
                                Exit Sub
                            End If
                        Next i
                    Else
                        ' With no composition, the whole thickness is treated as a single layer in
                        ' Ep0.
                        .Ep0 = Val(getNum((cboEpaisseur.Text)))
                        .Ep2 = 0
                        .Ep3 = 0
                        .Ep4 = 0
                    End If
                    ' Each property is read through getNum and Val, so an empty or non-numeric box
                    ' gives 0 rather than an error.
                    .TrEn = Val(getNum(txtSaisie_Vitrage00.Text))
                    .Re1En = Val(getNum(txtSaisie_Vitrage01.Text))
                    .Ab1En = Val(getNum(txtSaisie_Vitrage02.Text))
                    .Emn1 = Val(getNum(txtSaisie_Vitrage03.Text))
                    .Re2En = Val(getNum(txtSaisie_Vitrage04.Text))
                    .Ab2En = Val(getNum(txtSaisie_Vitrage05.Text))
                    .Emn2 = Val(getNum(txtSaisie_Vitrage06.Text))
                    .TrL = Val(getNum(txtSaisie_Vitrage07.Text))
                    .Re1L = Val(getNum(txtSaisie_Vitrage08.Text))
                    .Ab1L = Val(getNum(txtSaisie_Vitrage09.Text))
                    .Re2L = Val(getNum(txtSaisie_Vitrage10.Text))
                    .Ab2L = Val(getNum(txtSaisie_Vitrage11.Text))
                    ' Column m = l + 1 is added by growing the second bound with Preserve. Rows
                    ' 1-19 of the existing columns are kept.
                    m = l + 1
                    ReDim Preserve TabVerre_FicUtil(19, m)

                    If m > 1 Then
                        ' Insertion step: while the new Gamme sorts before the previous column's,
                        ' that column is shifted one place right and m moves left. The loop stops
                        ' at m = 2, so column 1 is checked separately below and column 0 is never
                        ' used. Example: with columns A,C,E and new B, m goes 4→3→2 and B lands in
                        ' column 2.
                        Do While m > 2 And .Gamme < TabVerre_FicUtil(2, m - 1)
                            For n = 1 To 19
                                TabVerre_FicUtil(n, m) = TabVerre_FicUtil(n, m - 1)
                            Next n
                            m = m - 1
                        Loop
                        ' This final comparison lets the new entry reach column 1 when it sorts
                        ' before every existing Gamme.
                        If m = 2 And .Gamme < TabVerre_FicUtil(2, m - 1) Then
                            For n = 1 To 19
                                TabVerre_FicUtil(n, m) = TabVerre_FicUtil(n, m - 1)
                            Next n
                            m = m - 1
                        End If

                        TabVerre_FicUtil(1, m) = .Designation
                        TabVerre_FicUtil(2, m) = .Gamme
                        TabVerre_FicUtil(3, m) = CStr(.Epaisseur)
                        TabVerre_FicUtil(4, m) = CStr(.Ep0)
                        TabVerre_FicUtil(5, m) = CStr(.Ep1)
                        TabVerre_FicUtil(6, m) = CStr(.Ep2)
                        TabVerre_FicUtil(7, m) = CStr(.Ep3)
                        TabVerre_FicUtil(8, m) = CStr(.Ep4)
                        TabVerre_FicUtil(9, m) = CStr(.TrL)
                        TabVerre_FicUtil(10, m) = CStr(.Re1L)
                        TabVerre_FicUtil(11, m) = CStr(.Re2L)
                        TabVerre_FicUtil(12, m) = CStr(.TrEn)
                        TabVerre_FicUtil(13, m) = CStr(.Re1En)
                        TabVerre_FicUtil(14, m) = CStr(.Emn1)
                        TabVerre_FicUtil(15, m) = CStr(.Re2En)
                        TabVerre_FicUtil(16, m) = CStr(.Emn2)
                        TabVerre_FicUtil(17, m) = ""
                        TabVerre_FicUtil(18, m) = ""
                        TabVerre_FicUtil(19, m) = cboFabricant.Text

                        ' Empty cells, which are always rows 17 and 18 and any empty combo text,
                        ' are stored as "0".
                        For n = 1 To 19
                            If TabVerre_FicUtil(n, m) = "" Then TabVerre_FicUtil(n, m) = "0"
                        Next
                    Else
                        TabVerre_FicUtil(1, m) = .Designation
                        TabVerre_FicUtil(2, m) = .Gamme
                        TabVerre_FicUtil(3, m) = CStr(.Epaisseur)
                        TabVerre_FicUtil(4, m) = CStr(.Ep0)
                        TabVerre_FicUtil(5, m) = CStr(.Ep1)
                        TabVerre_FicUtil(6, m) = CStr(.Ep2)
                        TabVerre_FicUtil(7, m) = CStr(.Ep3)
                        TabVerre_FicUtil(8, m) = CStr(.Ep4)
                        TabVerre_FicUtil(9, m) = CStr(.TrL)
                        TabVerre_FicUtil(10, m) = CStr(.Re1L)
                        TabVerre_FicUtil(11, m) = CStr(.Re2L)
                        TabVerre_FicUtil(12, m) = CStr(.TrEn)
                        TabVerre_FicUtil(13, m) = CStr(.Re1En)
                        TabVerre_FicUtil(14, m) = CStr(.Emn1)
                        TabVerre_FicUtil(15, m) = CStr(.Re2En)
                        TabVerre_FicUtil(16, m) = CStr(.Emn2)
                        TabVerre_FicUtil(17, m) = ""
                        TabVerre_FicUtil(18, m) = ""
                        TabVerre_FicUtil(19, m) = cboFabricant.Text
                        For n = 1 To 19
                            If TabVerre_FicUtil(n, m) = "" Then TabVerre_FicUtil(n, m) = "0"
                        Next
                    End If
                End With

                ' The target file is named by cboFilename under PATHTEMP\Base Utilisateur\Vitrages
                ' with the .vdd extension.
                Dim fileName As String = PATHTEMP & "\Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd"

                ' All required inputs are checked here, after the table column has already been
                ' filled. If any is empty, only the TradText428 message appears.
                If cboFabricant.Text <> "" And _
                     cboGamme.Text <> "" And _
                     txtSaisie_Vitrage00.Text <> "" And _
                     txtSaisie_Vitrage01.Text <> "" And _
                     txtSaisie_Vitrage02.Text <> "" And _
                     txtSaisie_Vitrage03.Text <> "" And _
                     txtSaisie_Vitrage04.Text <> "" And _
                     txtSaisie_Vitrage05.Text <> "" And _
                     txtSaisie_Vitrage06.Text <> "" And _
                     txtSaisie_Vitrage07.Text <> "" And _
                     txtSaisie_Vitrage08.Text <> "" And _
                     txtSaisie_Vitrage09.Text <> "" And _
                     txtSaisie_Vitrage10.Text <> "" Then
                    'verifier si le vitrage exist
                    If Check_Glass_Exist(fileName) Then

                        Dim fab_Edit As String = cboFabricant.Text
                        Dim des_Edit As String = cboDesignation.Text
                        Dim ep_Edit As String = cboEpaisseur.Text
                        Try
                            ' The whole file is loaded so that one line can be replaced and
                            ' everything written back in the same order with the same encoding.
                            Dim lines As List(Of String) = New List(Of String)(File.ReadAllLines(fileName, Encoding.Default))
                            Dim valueList() As Object
                            Dim intLoop As Integer
                            For intLoop = 0 To lines.Count - 1
                                'on modifie le vitrage réecrire le fichier vitrage(.vdd) 
                                ReDim valueList(22)
                                ' Lines are not padded here as in Check_Glass_Exist. A line with
                                ' fewer than 19 fields raises before any match, and the Catch
                                ' then ends the update without writing, with a message.
                                valueList = Split(lines(intLoop), vbTab)
                                ' The same key as in Check_Glass_Exist: field 18 is the
                                ' manufacturer, field 0 the designation and field 2 the thickness,
                                ' each compared with the trimmed combo text. Only the first match
                                ' is replaced.
                                If fab_Edit.Trim() = valueList(18) And des_Edit.Trim() = valueList(0) And ep_Edit.Trim() = valueList(2) Then
                                    ' Fields 0-15 come from rows 1-16 of column m, the edited glazing,
                                    ' 16-17 are "0", 18 is the manufacturer, and 19-20 keep the
                                    ' spec and id read by Check_Glass_Exist.
                                    lines(intLoop) = Trim(TabVerre_FicUtil(1, m)) & vbTab & Trim(TabVerre_FicUtil(2, m)) & vbTab & Trim(TabVerre_FicUtil(3, m)) & vbTab & Trim(TabVerre_FicUtil(4, m)) & vbTab & Trim(TabVerre_FicUtil(5, m)) & vbTab & Trim(TabVerre_FicUtil(6, m)) & vbTab & Trim(TabVerre_FicUtil(7, m)) & vbTab & Trim(TabVerre_FicUtil(8, m)) & vbTab & Trim(TabVerre_FicUtil(9, m)) & vbTab & Trim(TabVerre_FicUtil(10, m)) & vbTab & Trim(TabVerre_FicUtil(11, m)) & vbTab & Trim(TabVerre_FicUtil(12, m)) & vbTab & Trim(TabVerre_FicUtil(13, m)) & vbTab & Trim(TabVerre_FicUtil(14, m)) & vbTab & Trim(TabVerre_FicUtil(15, m)) & vbTab & Trim(TabVerre_FicUtil(16, m)) & vbTab & "0" & vbTab & "0" & vbTab & Trim(TabVerre_FicUtil(19, m)) & vbTab & spec_Glass_Edit & vbTab & id_Glass_Edit
                                    'Write fichier
                                    File.WriteAllLines(fileName, lines.ToArray, Encoding.Default)
                                    MsgBox(TradText154, MsgBoxStyle.OkOnly, "XP P50-777")
                                    Exit For
                                End If
                            Next intLoop
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "XP P50-777")
                        End Try
                    Else
                        ' When the entry is not found, answering Yes hands over to the
                        ' cmdSaisieDuVitrage01 handler with the same sender and arguments.
                        Dim dr As Integer = MessageBox.Show(TradText463, "XP P50-777", MessageBoxButtons.YesNo)
                        If dr = DialogResult.Yes Then
                            Me.cmdSaisieDuVitrage01.Focus()
                            cmdSaisieDuVitrage01_Click(sender, e)
                        End If
                    End If
                Else
                    MsgBox(TradText428, MsgBoxStyle.OkOnly, "XP P50-777")
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the file exists and a line matches the current manufacturer,
    ''' designation and thickness. As a side effect, it stores that line's fields 19 and 20. A read
    ''' error returns False, and a full pass with no match ends the function with the default False.
    ''' </summary>
    Private Function Check_Glass_Exist(ByVal fileName As String) As Boolean
        'verifier si le vitrage existe ou non
        If GetFileExist(fileName) Then
            Dim nFile As Single

            'read glass
            Dim fab_Edit As String = cboFabricant.Text
            Dim des_Edit As String = cboDesignation.Text
            Dim ep_Edit As String = cboEpaisseur.Text
            Try

                ' FreeFile gives an unused file number, which the legacy FileOpen, LineInput and
                ' EOF calls need for the Shared read-only handle.
                nFile = FreeFile()
                FileOpen(nFile, fileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                Dim valueList() As Object
                Dim strLine As String

                Do Until EOF(nFile)
                    ReDim valueList(22)
                    strLine = LineInput(nFile)
                    valueList = Split(strLine, vbTab)
                    ' Padding or cutting the fields to indexes 0-20 lets short lines be read
                    ' without an index error: their missing fields are Nothing, which compares as
                    ' an empty string.
                    ReDim Preserve valueList(20)

                    ' Keys are compared exactly, without trimming the file's fields. Leading or
                    ' trailing spaces on a stored field would prevent a match.
                    If fab_Edit.Trim() = valueList(18) And des_Edit.Trim() = valueList(0) And ep_Edit.Trim() = valueList(2) Then
                        id_Glass_Edit = valueList(20)
                        spec_Glass_Edit = valueList(19)
                        ' The file is closed before the early return so the click handler can then
                        ' read and rewrite it.
                        FileClose(nFile)
                        Return True
                    End If
                Loop
                FileClose(nFile)
            Catch ex As Exception
                Return False
            End Try
        Else
            Return False
        End If
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
