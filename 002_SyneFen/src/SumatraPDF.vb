Imports System.Runtime.InteropServices
Public Class SumatraPDF
    Private Declare Function FindWindow Lib "user32.dll" Alias "FindWindowW" ( _
 ByVal lpClassName As String, _
 ByVal lpWindowName As String) As IntPtr

    Private Declare Function FindWindowEx Lib "user32.dll" Alias "FindWindowExW" ( _
 ByVal hWndParent As IntPtr, _
 ByVal hWndChildAfter As Integer, _
 ByVal lpClassName As String, _
 ByVal lpWindowName As String) As IntPtr

    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageW" ( _
 ByVal hWnd As IntPtr, _
 ByVal wMsg As Integer, _
 ByVal wParam As Integer, _
 ByVal lParam As IntPtr) As IntPtr

    Private Declare Function PostMessage Lib "user32.dll" Alias "PostMessageW" ( _
 ByVal hwnd As IntPtr, _
 ByVal wMsg As Integer, _
 ByVal wParam As Integer, _
 ByVal lParam As IntPtr) As IntPtr

    Public Const MAX_PATH = 260
    Public Const LB_SETTABSTOPS = &H192
    Declare Function SendMessageLong Lib "user32" Alias "SendMessageW" ( _
    ByVal hwnd As Integer, _
    ByVal wMsg As Integer, _
    ByVal wParam As Integer, _
    ByVal lParam As Integer) As Long




    Declare Function SendMessage Lib "user32" Alias "SendMessageW" ( _
ByVal hWnd As Integer, _
ByVal wMsg As Integer, _
ByVal wParam As Integer, _
ByVal lParam As Integer) As Integer


    Public Delegate Function EnumWindowProcCallback( _
ByVal hWnd As Integer, _
ByVal lParam As Integer) As Integer

    Structure HandleData
        Dim process_id As ULong
        Dim best_handle As Integer
    End Structure
    ' Variable pour stocker le PID de SumatraPDF
    Public sumatraPID As Integer = 0
    Public filePath As String = ""
    ''' <summary>
    ''' Written by EnumWindowProc and read by Resize; 0 means no frame handle has been found yet.
    ''' </summary>
    Public sumatraHWND As Integer = 0

    ''' <summary>
    ''' Callback for EnumChildWindows that prints only frames of class SUMATRA_PDF_FRAME but stores
    ''' every visited handle in sumatraHWND. Returning 0 ends the enumeration, so only the first
    ''' child of the host control is ever recorded.
    ''' </summary>
    Function EnumWindowProc(ByVal hWnd As Integer, ByVal lParam As Integer) As Integer
        ' Get the window text and class name
        Dim windowTextLength As Integer = GetWindowTextLength(hWnd)
        Dim windowText As String = Space(windowTextLength)
        GetWindowText(hWnd, windowText, windowTextLength)

        Dim windowClass As String = Space(255)
        GetClassName(hWnd, windowClass, 255)

        If windowClass.Trim.Equals("SUMATRA_PDF_FRAME") Then
            Debug.Print(windowText)
            Debug.Print(windowClass)
            Debug.Print(hWnd)
        End If
        sumatraHWND = hWnd
        Return 0
    End Function

    ''' <summary>
    ''' Replaces any running viewer with a new SumatraPDF process embedded in the pdfSumatra
    ''' control.
    ''' </summary>
    Public Sub DisplayPDF(ByVal path As String)
        filePath = path
        CloseSumatraPDF()
        ' shell to SumatraPDF with the -plugin parameter
        Dim retval As String = """" + My.Application.Info.DirectoryPath + "\SumatraPDF.exe"" -plugin " _
           + FrmPrincipale.pdfSumatra.Handle.ToInt64.ToString + " """ + path + """"
        ' The command line is the quoted exe path from the application folder, then -plugin with
        ' the host handle in decimal (handle &H1A2B gives 6699), then the quoted PDF path. Shell
        ' returns the process ID, which is kept for CloseSumatraPDF.
        sumatraPID = Shell(retval, AppWinStyle.NormalFocus)

    End Sub
 
    ''' <summary>
    ''' Fits the embedded frame to the host control. EnumWindowProc supplies the handle, then
    ''' MoveWindow sizes the frame to the control's client rectangle, whose X and Y are 0.
    ''' </summary>
    Public Sub Resize()
        Dim windowSearchName = "SUMATRA_PDF_FRAME"
        ' Convert title to pointer:
        Dim windowSearchNamePtr = Marshal.StringToHGlobalAuto(windowSearchName)

        ' Find handle
        Dim p1 = New EnumWindowProcCallback(AddressOf EnumWindowProc)

        EnumChildWindows(FrmPrincipale.pdfSumatra.Handle, p1, 1)
        Dim WindowID As IntPtr
        ' sumatraHWND is not reset, so if no child is found, the handle from an earlier call is
        ' used.
        WindowID = sumatraHWND
        If WindowID <> 0 Then
            MoveWindow(WindowID, FrmPrincipale.pdfSumatra.ClientRectangle.X, FrmPrincipale.pdfSumatra.ClientRectangle.Y, FrmPrincipale.pdfSumatra.ClientRectangle.Width, FrmPrincipale.pdfSumatra.ClientRectangle.Height, True)
        End If
    End Sub

    Public Sub CloseSumatraPDF()
        ' Zero means no viewer has been started. The PID is kept after the kill, so later calls
        ' retry it and land in the empty Catch.
        If sumatraPID <> 0 Then
            ' As taskkill did, a viewer that has already ended is passed over.
            Try
                Process.GetProcessById(sumatraPID).Kill()
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
