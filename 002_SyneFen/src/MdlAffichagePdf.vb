' Opens a file with its associated program through the Windows shell and can later end that
' program's process. OpenProgram fills a SHELLEXECUTEINFO, calls ShellExecuteEx and returns the
' launched process handle, or 0 after reporting the failure. CloseProgram expects that handle: it
' terminates the process and then closes the handle, so each successful OpenProgram result should
' reach CloseProgram once.
Option Explicit On 

Module MdlAffichagePdf

    ''' <summary>
    ''' NOCLOSEPROCESS makes the shell return the process handle in hProcess; FLAG_NO_UI suppresses
    ''' the shell's own error dialogs, so the Select Case below reports errors instead.
    ''' </summary>
    Private Const SEE_MASK_NOCLOSEPROCESS As Short = &H40
    Private Const SEE_MASK_FLAG_NO_UI As Short = &H400

    ''' <summary>
    ''' Codes the shell puts in hInstApp when a launch fails.
    ''' </summary>
    Private Const SE_ERR_FNF As Byte = 2
    Private Const SE_ERR_PNF As Byte = 3
    Private Const SE_ERR_ACCESSDENIED As Byte = 5
    Private Const SE_ERR_OOM As Byte = 8
    Private Const SE_ERR_SHARE As Byte = 26
    Private Const SE_ERR_ASSOCINCOMPLETE As Byte = 27
    Private Const SE_ERR_DDETIMEOUT As Byte = 28
    Private Const SE_ERR_DDEFAIL As Byte = 29
    Private Const SE_ERR_DDEBUSY As Byte = 30
    Private Const SE_ERR_NOASSOC As Byte = 31
    Private Const SE_ERR_DLLNOTFOUND As Byte = 32

    Public Const SW_SHOWNORMAL As Short = 1
    Private Const SW_SHOW As Short = 5
    Private Const SW_SHOWDEFAULT As Short = 10

    ''' <summary>
    ''' Field order follows the Win32 SHELLEXECUTEINFO structure, with the handle fields held as
    ''' 32-bit Integers.
    ''' </summary>
    Private Structure SHELLEXECUTEINFO
        Public cbSize As Integer
        Public fMask As Integer
        Public hWnd As Integer
        Public lpVerb As String
        Public lpFile As String
        Public lpParameters As String
        Public lpDirectory As String
        Public nShow As Integer
        Public hInstApp As Integer
        Public lpIDList As Integer
        Public lpClass As String
        Public hkeyClass As Integer
        Public dwHotKey As Integer
        Public hIcon As Integer
        Public hProcess As Integer
    End Structure



    'Fonction ouvrant/activant un programme, passe en paramètre le
    'nom et le chemin du fichier à lancer, ainsi que le handle
    'de la fenètre demandant l'ouverture (retourne le handle de
    'l'instance du programme lancé ou 0 si échec)
    Public Function OpenProgram(ByRef Filename As String, ByRef OwnerhWnd As Integer) As Integer

        Dim Info As SHELLEXECUTEINFO
        Dim RetVal As Integer

        On Error GoTo ProgNotFound

        ' The API reads cbSize to recognise the structure, so it must equal the marshalled size.
        Info.cbSize = System.Runtime.InteropServices.Marshal.SizeOf(Info)
        Info.fMask = SEE_MASK_FLAG_NO_UI Or SEE_MASK_NOCLOSEPROCESS
        Info.hWnd = OwnerhWnd
        Info.lpVerb = "open"
        Info.lpFile = Filename
        Info.lpParameters = Chr(0)
        Info.lpDirectory = Chr(0)
        Info.nShow = SW_SHOW
        Info.hInstApp = 0

        RetVal = ShellExecuteEx(Info)

        ' A hInstApp of 32 or less means failure; for example, 31 opens the Open With dialog
        ' below.
        If Info.hInstApp <= 32 Then

            ' False converts to 0 in this Integer function, so callers receive 0 on failure.
            OpenProgram = False

            Select Case Info.hInstApp

                Case SE_ERR_FNF

                Case SE_ERR_PNF
                    MsgBox(TradText304, MsgBoxStyle.Exclamation)

                Case SE_ERR_ACCESSDENIED
                    MsgBox("Accès au fichier refusé.", MsgBoxStyle.Exclamation)

                Case SE_ERR_OOM
                    MsgBox("Mémoire insuffisante.", MsgBoxStyle.Exclamation)

                Case SE_ERR_DLLNOTFOUND
                    MsgBox("Dynamic-link library non trouvée.", MsgBoxStyle.Exclamation)

                Case SE_ERR_SHARE
                    MsgBox("Le fichier est déjà ouvert.", MsgBoxStyle.Exclamation)

                Case SE_ERR_ASSOCINCOMPLETE
                    MsgBox("Information d'association du fichier incomplète.", MsgBoxStyle.Exclamation)

                Case SE_ERR_DDETIMEOUT
                    MsgBox("Opération DDE dépassée.", MsgBoxStyle.Exclamation)

                Case SE_ERR_DDEFAIL
                    MsgBox("Opération DDE echouée.", MsgBoxStyle.Exclamation)

                Case SE_ERR_DDEBUSY
                    MsgBox("Opération DDE occupée.", MsgBoxStyle.Exclamation)

                Case SE_ERR_NOASSOC
                    ' When no association exists, the user picks a program in the shell's Open
                    ' With dialog; the function still returns 0.
                    Call Shell("rundll32.exe shell32.dll,OpenAs_RunDLL " & Filename, SW_SHOWNORMAL)

            End Select

        Else

            ' The handle stays open until CloseProgram closes it.
            OpenProgram = Info.hProcess

        End If

        Exit Function

ProgNotFound:

        ' Any runtime error during the launch also yields 0.
        OpenProgram = False
    End Function

    'Fonction fermant une instance d'un programme, passe en paramètre
    'le handle de la fenètre de l'instance dont il faut arrèter
    'le processus. Retourne le vrai ou le faux si problèmes.
    Public Function CloseProgram(ByRef hWnd As Integer) As Boolean

        Dim TermVal As Integer, RetClose As Boolean

        ' A zero handle skips everything, and the function returns its default, False.
        If hWnd Then

            ' TermVal is still 0 here and becomes the exit code; it then receives the success
            ' result.
            TermVal = TerminateProcess(hWnd, TermVal)

            RetClose = CBool(TermVal)

            ' The handle is closed whether or not termination succeeded.
            CloseHandle(hWnd)

            ' Pending messages are processed and a 100 ms pause follows, giving the process time
            ' to end before the caller continues.
            System.Windows.Forms.Application.DoEvents()

            Sleep(100)

            CloseProgram = RetClose

        End If

    End Function

End Module
