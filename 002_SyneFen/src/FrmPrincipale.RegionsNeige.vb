Option Strict On
Option Explicit On

Imports SyneFen.GestionLangue
Imports System.Deployment.Application

Partial Public Class FrmPrincipale

#Region "Initialisation Variables"

#End Region

    ''' <summary>
    ''' Starts the updater in the current interface language, or signals an updater that is already
    ''' running. Shell returns without waiting, so this menu click never blocks on the update.
    ''' </summary>
    Public Sub mnuMiseajour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMiseaJour.Click, Tbar05_MiseaJour.Click

        ' Holds the complete command line handed to Shell: the quoted updater path followed by the
        ' arguments. Exactly one of the four language branches below fills it.
        Dim sCmdLine As String
        ' Receives the path of the Coordonnees.INI file under PATHTEMP\Init. It is inserted into
        ' every command line between single quotes.
        Dim Fichier As String
        ' A pid file from the updater in the temp folder is taken to mean an updater is already
        ' running. Instead of starting a second instance, an empty raise file is created and the
        ' method returns. Dispose closes the handle at once, so the file is not left open by this
        ' process.
        If System.IO.File.Exists(System.IO.Path.GetTempPath() + "\vd-updater-f1.pid") Then
            ' File.Create truncates an existing raise file to zero length instead of failing.
            ' Repeated clicks while the pid file is present therefore leave a single empty raise
            ' file behind.
            System.IO.File.Create(System.IO.Path.GetTempPath() + "\vd-updater-raise.txt").Dispose()
            ' Leaving here skips building the command line, so the running updater receives no
            ' language or ini arguments from this click.
            Exit Sub
        End If

        ' The path is only built here and passed on. Whether the ini file exists is not checked
        ' before the updater starts.
        Fichier = PATHTEMP + "\Init\Coordonnees.INI"

        ' Langage is compared against the French language names. Any other value, including an
        ' empty one, falls through to the English arguments. The arguments are, in order: a short
        ' language code, the constant 1, the language name, the ini path, and "force".
        If (Langage = "Français") Then
            ' Chr(34) wraps the executable path in double quotes, so spaces in the install
            ' directory do not split it into several arguments. The ini path is wrapped in single
            ' quotes instead, so the updater's own argument parsing has to match that convention.
            sCmdLine = Chr(34) + My.Application.Info.DirectoryPath + "\updater.exe" + Chr(34) + " fr 1 Français " + "'" + Fichier + "'" + " force"
        ElseIf Langage = "Allemand" Then
            ' The German branch. Compared with the French line, only the short code "de" and the
            ' language name change; the executable path, the constant 1, the quoted ini path and
            ' "force" are identical.
            sCmdLine = Chr(34) + My.Application.Info.DirectoryPath + "\updater.exe" + Chr(34) + " de 1 Allemand " + "'" + Fichier + "'" + " force"
        ElseIf Langage = "Espagnol" Then
            ' The Spanish branch, with code "es" and name "Espagnol". It keeps the same argument
            ' order as the other branches.
            sCmdLine = Chr(34) + My.Application.Info.DirectoryPath + "\updater.exe" + Chr(34) + " es 1 Espagnol " + "'" + Fichier + "'" + " force"
        Else
            ' For example, Langage = "Anglais" or an empty string gives the quoted updater path
            ' followed by " us 1 Anglais 'PATHTEMP\Init\Coordonnees.INI' force". Note that the
            ' code is "us", not "en".
            sCmdLine = Chr(34) + My.Application.Info.DirectoryPath + "\updater.exe" + Chr(34) + " us 1 Anglais " + "'" + Fichier + "'" + " force"
        End If

        ' Any failure to start the process, for example a missing updater.exe, ends in this
        ' information box rather than propagating out of the menu click.
        Try
            ' Call discards the process ID that Shell returns. Nothing here keeps track of the
            ' updater after it starts, so the pid file check above is the only thing that prevents
            ' a second launch.
            Call Shell(sCmdLine, AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' The message text comes from TradText512 and the caption from textVersion. The user
            ' therefore sees the same translated text whatever exception was raised.
            MsgBox(TradText512, MsgBoxStyle.Information, textVersion)
        End Try


    End Sub
    ''' <summary>
    ''' Wired through Handles to both the menu entry and the toolbar button, so either one opens the
    ''' same print options dialog.
    ''' </summary>
    Public Sub mnuOptionImpression_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptionsImpression.Click, Tbar05_OptionImpression.Click
        ' Uses the form's default instance and shows it modeless. While it is open, further clicks
        ' act on that same instance instead of creating a new one.
        frmOptionsImpression.Show()

    End Sub
    ''' <summary>
    ''' Wired only to the menu entry. The doubled quotes inside the literal put the file name in
    ''' double quotes on the command line, the same quoting the updater launch gets from Chr(34).
    ''' </summary>
    Public Sub mnuPlancherdeverre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPlancherdeVerre.Click
        Dim RetourRuninOrder As Integer

        ' Only the file name is given, so Windows resolves PlancherVerre.exe through its normal
        ' executable search order, not through My.Application.Info.DirectoryPath as the updater
        ' launch does. AppWinStyle.NormalFocus shows the tool's window with focus. Shell returns
        ' the new process ID without waiting for it to exit.
        RetourRuninOrder = Shell("""PlancherVerre.exe""", AppWinStyle.NormalFocus)


    End Sub

    ''' <summary>
    ''' Location 0 handler. Opt_Neige_Clique runs first so that the check handlers called afterwards
    ''' work from the snow load for the newly chosen location. The handlers are called directly,
    ''' with the checkbox as sender and an empty EventArgs. Only boxes that are currently checked
    ''' are re-applied; unchecked ones are left untouched.
    ''' </summary>
    Public Sub OptLocalisation1_00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation1_00.Click

        ' The index passed here is the only thing that sets this handler apart from
        ' OptLocalisation1_01 to OptLocalisation1_06. It has to match the position of this option
        ' button among the locations.
        Opt_Neige_Clique(0)

        ' Across this method, each checked handler runs in this order: 06, 07, 08, 09, 00, 18, 19,
        ' then 00, 06, 07, 08, 09, 10, 18, 19, 20. Boxes 00, 06 to 09, 18 and 19 are therefore
        ' re-applied twice, and 10 and 20 once. Every handler reached here must give the same
        ' result when run more than once.
        For i = 6 To 9
            ' Each pass of the loop reaches exactly one Case, so the loop simply visits boxes 06,
            ' 07, 08 and 09 in that order.
            Select Case i
                Case 6
                    ' Only CheckState.Checked triggers the handler. A box in the Indeterminate
                    ' state is skipped, just like an unchecked one.
                    If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                Case 7
                    If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                Case 8
                    If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                Case 9
                    If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
            End Select
        Next i

        ' Boxes 00, 18 and 19 are re-applied after 06 to 09 in the first pass. Boxes 10 and 20 are
        ' not in this pass at all.
        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())

        ' The filter keeps only the nine indices that have a checkbox (00, 06 to 10, 18 to 20), so
        ' values 1 to 5 and 11 to 17 do nothing. A new chkMecanique box has to be added both to
        ' this filter and as a Case, or it is never re-applied. This last pass runs in ascending
        ' order, so chkMecanique20 is always the final check applied.
        For i = 0 To 20
            ' The VB Or operator evaluates all nine comparisons, with no short-circuit. The Select
            ' Case below has no Case Else, so this filter and the Case list must name the same
            ' indices.
            If i = 0 Or i = 6 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Or i = 18 Or i = 19 Or i = 20 Then
                Select Case i
                    ' Box 00 runs here for the second time in this handler. The first time was in
                    ' the group of three direct calls above.
                    Case 0
                        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
                    Case 6
                        If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    Case 7
                        If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    Case 8
                        If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    Case 9
                        If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                    ' Box 10 is reached only in this second pass. Its handler therefore runs once,
                    ' after 00 and 06 to 09 have already been applied twice.
                    Case 10
                        If chkMecanique10.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                    Case 18
                        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
                    Case 19
                        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
                    ' Box 20 also appears only in this pass, and it is always the last handler
                    ' run.
                    Case 20
                        If chkMecanique20.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                End Select
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Same sequence as OptLocalisation1_00_Click, with location index 1. The six location handlers
    ''' repeat identical steps and only the index passed to Opt_Neige_Clique differs, so a change to
    ''' the re-applied checks or their order must be made in all of them.
    ''' </summary>
    Public Sub OptLocalisation1_01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation1_01.Click

        ' The location index is 1. Everything after this call repeats the order used by
        ' OptLocalisation1_00_Click.
        Opt_Neige_Clique(1)

        ' Like the 00 handler, this loop uses the undeclared form field i. When the loop ends,
        ' that field holds 10.
        For i = 6 To 9
            Select Case i
                Case 6
                    If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                Case 7
                    If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                Case 8
                    If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                Case 9
                    If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
            End Select
        Next i

        ' Re-applies boxes 00, 18 and 19 after 06 to 09, in the same position as in the location 0
        ' handler.
        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())

        ' The final ascending pass over the shared field i. It leaves i at 21 and applies
        ' chkMecanique20 last.
        For i = 0 To 20
            If i = 0 Or i = 6 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Or i = 18 Or i = 19 Or i = 20 Then
                Select Case i
                    Case 0
                        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
                    Case 6
                        If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    Case 7
                        If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    Case 8
                        If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    Case 9
                        If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                    ' As in every location handler, chkMecanique10 is re-applied only here, once.
                    Case 10
                        If chkMecanique10.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                    Case 18
                        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
                    Case 19
                        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
                    Case 20
                        If chkMecanique20.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                End Select
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Location 2 handler. It has the same body as the handlers for locations 0 and 1, apart from
    ''' the index given to Opt_Neige_Clique.
    ''' </summary>
    Public Sub OptLocalisation1_02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation1_02.Click

        ' The snow selection for location 2 has to be made before the checks below are re-applied,
        ' because they run after it.
        Opt_Neige_Clique(2)

        ' The first pass over boxes 06 to 09, again using the shared form field i.
        For i = 6 To 9
            Select Case i
                Case 6
                    If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                Case 7
                    If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                Case 8
                    If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                Case 9
                    If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
            End Select
        Next i

        ' The three direct calls keep 00, 18 and 19 between the first loop and the final pass, as
        ' in the other handlers.
        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())

        ' The final pass covers the nine checkbox indices in ascending order and leaves the shared
        ' i at 21.
        For i = 0 To 20
            If i = 0 Or i = 6 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Or i = 18 Or i = 19 Or i = 20 Then
                Select Case i
                    Case 0
                        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
                    Case 6
                        If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    Case 7
                        If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    Case 8
                        If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    Case 9
                        If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                    Case 10
                        If chkMecanique10.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                    Case 18
                        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
                    Case 19
                        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
                    Case 20
                        If chkMecanique20.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                End Select
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Location 3 handler. It repeats the same three-stage sequence with index 3.
    ''' </summary>
    Public Sub OptLocalisation1_03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation1_03.Click

        ' Runs before any check handler, so the re-applied checks see the state set for location
        ' 3.
        Opt_Neige_Clique(3)

        ' The first pass over 06 to 09, with the form field i as its counter.
        For i = 6 To 9
            Select Case i
                Case 6
                    If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                Case 7
                    If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                Case 8
                    If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                Case 9
                    If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
            End Select
        Next i

        ' Box 00 runs before 18 and 19 here, the same order as in every location handler.
        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())

        ' The final ascending pass. Boxes 10 and 20 get their only re-application in this loop.
        For i = 0 To 20
            If i = 0 Or i = 6 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Or i = 18 Or i = 19 Or i = 20 Then
                Select Case i
                    Case 0
                        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
                    Case 6
                        If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    Case 7
                        If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    Case 8
                        If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    Case 9
                        If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                    Case 10
                        If chkMecanique10.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                    Case 18
                        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
                    Case 19
                        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
                    Case 20
                        If chkMecanique20.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                End Select
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Location 4 handler. Apart from passing index 4, it is the same as the other location
    ''' handlers.
    ''' </summary>
    Public Sub OptLocalisation1_04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation1_04.Click

        ' Sets the snow state for location 4 before anything else runs.
        Opt_Neige_Clique(4)

        ' The first pass over 06 to 09, using the shared form field i as the counter.
        For i = 6 To 9
            Select Case i
                Case 6
                    If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                Case 7
                    If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                Case 8
                    If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                Case 9
                    If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
            End Select
        Next i

        ' The direct calls for 00, 18 and 19. Their order must stay the same as in the other
        ' handlers.
        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())

        ' The final pass leaves the shared i at 21 when it ends, as in the other handlers.
        For i = 0 To 20
            If i = 0 Or i = 6 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Or i = 18 Or i = 19 Or i = 20 Then
                Select Case i
                    Case 0
                        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
                    Case 6
                        If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    Case 7
                        If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    Case 8
                        If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    Case 9
                        If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                    Case 10
                        If chkMecanique10.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                    Case 18
                        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
                    Case 19
                        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
                    Case 20
                        If chkMecanique20.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                End Select
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Location 5 handler. It performs the same sequence, with index 5.
    ''' </summary>
    Public Sub OptLocalisation1_05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation1_05.Click

        ' The snow state for location 5 is set first, so every re-applied check runs after it.
        Opt_Neige_Clique(5)

        ' The first pass over 06 to 09. Its counter is the undeclared form field i.
        For i = 6 To 9
            Select Case i
                Case 6
                    If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                Case 7
                    If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                Case 8
                    If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                Case 9
                    If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
            End Select
        Next i

        ' Boxes 00, 18 and 19 are applied between the two passes, matching the other location
        ' handlers.
        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())

        ' The final ascending pass over the nine checkbox indices, ending with chkMecanique20.
        For i = 0 To 20
            If i = 0 Or i = 6 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Or i = 18 Or i = 19 Or i = 20 Then
                Select Case i
                    Case 0
                        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
                    Case 6
                        If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    Case 7
                        If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    Case 8
                        If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    Case 9
                        If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                    Case 10
                        If chkMecanique10.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                    Case 18
                        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
                    Case 19
                        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
                    Case 20
                        If chkMecanique20.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())
                End Select
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Location 6 handler. It follows the same order of steps as the other location handlers; only
    ''' the loop variable of the first loop differs.
    ''' </summary>
    Public Sub OptLocalisation1_06_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLocalisation1_06.Click
        ' The index is 6, the last of the location buttons handled in this class.
        Opt_Neige_Clique(6)

        ' This loop declares its own Integer i, which hides the form field only inside this loop.
        ' The later "For i = 0 To 20" in this handler is outside that scope, so it uses the shared
        ' form field again, as the other five handlers do.
        For i As Integer = 6 To 9
            ' Here i is the loop-local Integer declared on the For line. Each pass still reaches
            ' exactly one of the four Cases.
            Select Case i
                Case 6
                    If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                Case 7
                    If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                Case 8
                    If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                Case 9
                    If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
            End Select
        Next i

        ' Once the local loop has ended, these direct calls for 00, 18 and 19 run in the same
        ' order as elsewhere.
        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())


        ' This i is the form field again. The For statement sets it to 0 first, so any value it
        ' held before does not matter, and it ends at 21.
        For i = 0 To 20
            ' The line continuation only splits the same nine-index filter used in the other
            ' handlers. It must stay in step with the Case list below.
            If i = 0 Or i = 6 Or i = 7 Or i = 8 Or i = 9 Or i = 10 Or i = 18 Or i = 19 Or _
  i = 20 Then

                ' There is no Case Else, so an index that passes the filter without a matching
                ' Case would do nothing.
                Select Case i

                    Case 0
                        If chkMecanique00.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique00_CheckValueChanged(chkMecanique00, New System.EventArgs())
                    Case 6
                        If chkMecanique06.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique06_CheckValueChanged(chkMecanique06, New System.EventArgs())
                    Case 7
                        If chkMecanique07.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique07_CheckValueChanged(chkMecanique07, New System.EventArgs())
                    Case 8
                        If chkMecanique08.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique08_CheckValueChanged(chkMecanique08, New System.EventArgs())
                    Case 9
                        If chkMecanique09.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique09_CheckValueChanged(chkMecanique09, New System.EventArgs())
                    Case 10
                        If chkMecanique10.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique10_CheckValueChanged(chkMecanique10, New System.EventArgs())
                    Case 18
                        If chkMecanique18.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique18_CheckValueChanged(chkMecanique18, New System.EventArgs())
                    Case 19
                        If chkMecanique19.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique19_CheckValueChanged(chkMecanique19, New System.EventArgs())
                    Case 20
                        If chkMecanique20.CheckState = Windows.Forms.CheckState.Checked Then chkMecanique20_CheckValueChanged(chkMecanique20, New System.EventArgs())

                End Select

            End If

        Next i

    End Sub

End Class
