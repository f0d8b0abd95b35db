' Stores and restores program settings in INI files and checks whether a glass entry exists in a
' product file. SaveMessage, ReadIniFile, ReadIniFile1 and WriteIniFile wrap the Windows
' private-profile functions. Charger uses ReadIniFile to restore a form's controls from a file,
' with one section per form. CheckGlassExist and CheckUserGlassExist search two different folders
' the same way: they list the folder's files, make sure the product file is there, then scan its
' tab-separated lines for the glass ID.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports Declarations

Partial Module MdlEnCours

    ''' <summary>
    ''' Writes each entry of translation under section MSG with numbered keys, so three entries
    ''' become msg1, msg2 and msg3 in that order.
    ''' </summary>
    Public Sub SaveMessage(ByVal Filename As String)
		Dim msg_no As Integer
		Dim msg_text As Object
		
		msg_no = 1
		For Each msg_text In translation
			WriteIniFile(Filename, "MSG", "msg" & CStr(msg_no), CStr(msg_text))
			msg_no = msg_no + 1
		Next msg_text
    End Sub
    Function ReadIniFile(ByVal strIniFile As String, ByVal strSection As String, ByVal strKey As String, Optional ByVal strDefault As String = "") As String
        Dim intSize As Short

        ' The buffer must be allocated before the call, because the API fills it in place; 255
        ' characters is the longest value that can be read.
        Dim lpReturned As String = New String(Chr(10), 255)
        ' The return value is the number of characters copied, so it is used to cut off the unused
        ' part of the buffer; a missing key yields strDefault.
        intSize = GetPrivateProfileString(strSection, strKey, strDefault, lpReturned, 255, strIniFile)
        ReadIniFile = Microsoft.VisualBasic.Left(lpReturned, intSize)
    End Function

    ''' <summary>
    ''' Works like ReadIniFile but takes a required default, and maps the French boolean words to
    ''' the English ones.
    ''' </summary>
    Function ReadIniFile1(ByVal strIniFile As String, ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String
        Dim intSize As Short
        Dim strReturned As String
        strReturned = Space(255)
        intSize = GetPrivateProfileString(strSection, strKey, strDefault, strReturned, 255, strIniFile)
        strReturned = Microsoft.VisualBasic.Left(strReturned, intSize)
        ' Only an exact match is mapped: "Vrai" becomes "True" and "Faux" becomes "False", while
        ' "vrai" or any other value is returned unchanged.
        If strReturned = "Vrai" Then
            strReturned = "True"
        ElseIf strReturned = "Faux" Then
            strReturned = "False"
        End If
        ReadIniFile1 = strReturned
    End Function

    ''' <summary>
    ''' Returns the API result, which is nonzero when the write succeeded; the section and key are
    ''' created if they do not exist yet.
    ''' </summary>
    Function WriteIniFile(ByVal strIniFile As String, ByRef strSection As String, ByRef strKey As String, ByRef v As String) As Integer

        Dim lngResult As Integer

        lngResult = WritePrivateProfileString(strSection, strKey, v, strIniFile)

        WriteIniFile = lngResult

    End Function

    Public Sub Charger(ByRef aForm As System.Windows.Forms.Form, ByVal MyFichierSV As String, ByVal VuePatienterVisible As Boolean)
        'Cette procedure permet de restaurer le texte, la visibilite et l'etat de chaque controle(Object), suivant la configuration
        'de la machine de chaque utilisateur et de chaque form
        On Error GoTo GestError

        Dim SD As System.Windows.Forms.Control
        ' Only the form's own Controls collection is walked, so controls placed inside a GroupBox
        ' or another container are not restored.
        For Each SD In aForm.Controls
            ' Keys are built as Name_TabIndex_Property inside the section named after the form;
            ' for example, a ComboBox cbo with TabIndex 4 reads cbo_4_Text, cbo_4_Visible and
            ' cbo_4_Enabled.
            If TypeOf SD Is System.Windows.Forms.ComboBox Then
                SD.Text = ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Text", "")
                ' A control is visible or enabled only when the stored value is exactly "Vrai"; a
                ' missing key gives "", so the control is hidden or disabled.
                SD.Visible = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Visible", "") = "Vrai", True, False)
                SD.Enabled = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Enabled", "") = "Vrai", True, False)
            End If

            If TypeOf SD Is System.Windows.Forms.TextBox Then
                SD.Text = ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Text", "")
                SD.Visible = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Visible", "") = "Vrai", True, False)
                SD.Enabled = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Enabled", "") = "Vrai", True, False)
            End If

            If TypeOf SD Is System.Windows.Forms.Label Then
                ' Labels, Buttons and GroupBoxes store their text under the _Caption suffix
                ' instead of _Text.
                SD.Text = ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Caption", "")
                SD.Visible = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Visible", "") = "Vrai", True, False)
                SD.Enabled = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Enabled", "") = "Vrai", True, False)
            End If

            ' CheckBoxes, RadioButtons and ListBoxes get back only their visibility and enabled
            ' state, not their text or checked state.
            If TypeOf SD Is System.Windows.Forms.CheckBox Then
                SD.Visible = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Visible", "") = "Vrai", True, False)
                SD.Enabled = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Enabled", "") = "Vrai", True, False)
            End If

            If TypeOf SD Is System.Windows.Forms.RadioButton Then
                SD.Visible = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Visible", "") = "Vrai", True, False)
                SD.Enabled = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Enabled", "") = "Vrai", True, False)
            End If

            If TypeOf SD Is System.Windows.Forms.ListBox Then
                SD.Visible = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Visible", "") = "Vrai", True, False)
                SD.Enabled = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Enabled", "") = "Vrai", True, False)
            End If

            If TypeOf SD Is System.Windows.Forms.Button Then
                SD.Text = ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Caption", "")
                SD.Visible = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Visible", "") = "Vrai", True, False)
                SD.Enabled = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Enabled", "") = "Vrai", True, False)
            End If

            If TypeOf SD Is System.Windows.Forms.GroupBox Then
                SD.Text = ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Caption", "")
                SD.Visible = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Visible", "") = "Vrai", True, False)
                SD.Enabled = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Enabled", "") = "Vrai", True, False)
            End If


            If TypeOf SD Is AxMSFlexGridLib.AxMSFlexGrid Then
                Dim nbCol As Object
                Dim i As Short
                Dim j As Object

                For j = 0 To nbCol - 1
                    Dim Cmax As Short
                    For i = 0 To Cmax - 1
                    Next i
                Next j


                SD.Visible = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Visible", "") = "Vrai", True, False)
                SD.Enabled = IIf(ReadIniFile(MyFichierSV, aForm.Name, SD.Name & "_" & CStr(SD.TabIndex) & "_Enabled", "") = "Vrai", True, False)
            End If
        Next SD
        ' The message is shown after the loop, and only when every control was processed without
        ' an error.
        MsgBox(TradText309)

        Exit Sub

GestError: Stop
    End Sub
    Public Sub Sauvegarder(ByVal aForm As System.Windows.Forms.Form, ByVal MyFichierSV As String, ByVal VuePatienterVisible As Boolean)

    End Sub

    Function CheckGlassExist(glassProduct As String, glassName As String, glassID As Integer) As Boolean
        Dim colFiles As New ArrayList
        Dim fileName, name As String
        Dim nb As Short = 0

        ' Dir with a folder path returns the first file name, and each call to Dir() without
        ' arguments returns the next one, until an empty string marks the end.
        fileName = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal)
        While fileName <> ""
            ' Replace removes every ".vdd" in the name, not only the extension, so the list holds
            ' product names to compare with glassProduct.
            name = Replace(fileName, ".vdd", "")
            colFiles.Add(name)
            fileName = Dir()
        End While

        ' If the product has no file, the method returns False without opening anything.
        If Not colFiles.Contains(glassProduct) Then
            Return False
        End If


        Dim strTempLine As String
        Dim intFileNo As Short = FreeFile()


        ' The file is opened read-only with shared access, so other readers can keep it open while
        ' it is scanned.
        FileOpen(intFileNo, My.Application.Info.DirectoryPath & "\Base VD_Vitrages\" & glassProduct & ".vdd", OpenMode.Input, OpenAccess.Read, OpenShare.Shared, -1)

        Try
            While Not EOF(intFileNo)
                strTempLine = LineInput(intFileNo)

                Dim split() As String = strTempLine.Split(New [Char]() {Microsoft.VisualBasic.ChrW(9)}) ' 1 tabulation ASCII


                ' Only lines with exactly 21 tab-separated fields are examined. The first line
                ' whose last field equals glassID decides the result: True if its first field
                ' matches glassName, False otherwise.
                If split.Length = 21 AndAlso glassID = CInt(split(20)) Then
                    ' The name in the file is trimmed here before comparing, so padding around it
                    ' does not prevent a match.
                    If split(0).Trim() = glassName Then
                        Return True
                    End If

                    Return False
                End If

            End While
        Finally
            ' The Finally block closes the file number even when a Return leaves the loop early.
            FileClose(intFileNo)
        End Try

        Return False

    End Function

    Function CheckUserGlassExist(glassProduct As String, glassName As String, glassID As Integer) As Boolean
        Dim colFiles As New ArrayList
        Dim fileName, name As String
        Dim nb As Short = 0
        ' Looks in the user's own glass folder under the roaming application-data path; the folder
        ' name includes numberVersion, so each version has its own folder.
        Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SyneFen\v" & numberVersion & "\Profile\Base Utilisateur\Vitrages\"

        fileName = Dir(path, FileAttribute.Normal)
        While fileName <> ""
            name = Replace(fileName, ".vdd", "")
            colFiles.Add(name)
            fileName = Dir()
        End While

        If Not colFiles.Contains(glassProduct) Then
            Return False
        End If


        Dim strTempLine As String
        Dim intFileNo As Short = FreeFile()

        FileOpen(intFileNo, path & glassProduct & ".vdd", OpenMode.Input, OpenAccess.Read, OpenShare.Shared, -1)

        Try
            While Not EOF(intFileNo)
                strTempLine = LineInput(intFileNo)

                Dim split() As String = strTempLine.Split(New [Char]() {Microsoft.VisualBasic.ChrW(9)}) ' 1 tabulation ASCII

                If split.Length = 21 AndAlso glassID = CInt(split(20)) Then
                    ' Unlike CheckGlassExist, the name is not trimmed here, so spaces around the
                    ' stored name make the comparison fail.
                    If split(0) = glassName Then
                        Return True
                    End If

                    Return False
                End If

            End While
        Finally
            FileClose(intFileNo)
        End Try

        Return False
    End Function
End Module
