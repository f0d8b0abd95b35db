' Provides two translation paths for the user interface. SaveTranslation walks a form's top-level
' controls and writes each non-empty caption to an INI file, keyed by form name and control name.
' LoadTanslation reads localized strings for a given culture from the embedded "SyneFen.language"
' resources and applies them to the store or glass chooser controls. The module-level fields tempo
' and Obj are shared scratch state used by SaveTranslation, so they are overwritten on every
' control visited.
Partial Module MdlTranduction
    Private tempo As String
    Private Obj As System.Windows.Forms.Control
    Private ObjIndex, ObjRows, ObjCols As Integer
    Private ObjName As String
    Private i, j As Integer

    ''' <summary>
    ''' Only the direct children in aForm.Controls are visited, so controls nested inside containers
    ''' get no entry. On Error Resume Next means that if reading a control's Text or writing the INI
    ''' entry fails, the error is silently passed over and the loop goes on with the next control.
    ''' </summary>
    Public Sub SaveTranslation(ByVal aForm As System.Windows.Forms.Form, ByVal Filename As String)
        ' Saves Translation of Properties - used for Translation stuff
        On Error Resume Next

        ' Loop Through All Object and Set Regarding Properties
        For Each Obj In aForm.Controls
            ' Need to Skip Some of the Controls
            If Obj.Name <> "SSTab1" Then
                ' Lets pending window messages run between controls, so the form stays responsive
                ' while the loop works.
                System.Windows.Forms.Application.DoEvents()

                tempo = ""
                Err.Clear()
                ' Err has just been cleared, so this test always succeeds and the first branch
                ' does all the writing.
                If Err.Number = 0 Then
                    tempo = ""
                    tempo = Obj.Text
                    If tempo <> "" Then
                        ' Passes aForm.Name as the section and the control name plus ".Caption" as
                        ' the key. For example, a control cmdOk with text "OK" on form frmMain is
                        ' written under section "frmMain" with key "cmdOk.Caption" and value "OK".
                        WriteIniFileTranslation(Filename, aForm.Name, Obj.Name & ".Caption", Obj.Text)
                    End If
                    tempo = ""
                    If tempo <> "" Then
                    End If
                    If tempo = "" Then
                    End If
                Else
                    tempo = ""
                    tempo = Obj.Text
                    If tempo <> "" Then
                    End If
                    tempo = ""
                    If tempo <> "" Then
                    End If
                    If tempo = "" Then
                    End If
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' aUserControl is only used to pick a branch by its Name; the captions are written to the
    ''' default instances frmChooseStore and frmChooseVerre, not to the object passed in. Any other
    ''' name leaves everything unchanged.
    ''' </summary>
    Public Sub LoadTanslation(ByRef aUserControl As UserControl, ByVal culture As System.Globalization.CultureInfo)
        Dim aResourceManager As New System.Resources.ResourceManager("SyneFen.language", GetType(MdlTranduction).Assembly)
        ' Any exception, such as a missing resource set, stops the remaining assignments and is
        ' swallowed. Captions already set keep their new text.
        Try
            If (aUserControl.Name = "ControlStore") Then
                frmChooseStore.ControlStore.fraRechercheStore.Text = aResourceManager.GetString("FrmRechercheStore_fraRechercheStore", culture)
                frmChooseStore.ControlStore.chkRechercheStore00.Text = aResourceManager.GetString("FrmRechercheStore_chkRechercheStore00", culture)
                frmChooseStore.ControlStore.lblRechercheStore00.Text = aResourceManager.GetString("FrmRechercheStore_lblRechercheStore00", culture)
                ' Several store captions reuse keys from the glass and glazing screens, so both
                ' chooser controls show the same wording for these buttons.
                frmChooseStore.ControlStore.cmdInverserlesfaces.Text = aResourceManager.GetString("FrmRechercheVerre_cmdInverserlesfaces", culture)
                frmChooseStore.ControlStore.cmdRechercheStoreAnnuler.Text = aResourceManager.GetString("FrmRechercheVerre_cmdRechercheVerreAnnuler", culture)
                frmChooseStore.ControlStore.cmdOkRecherche.Text = aResourceManager.GetString("FrmRechercheStore_cmdOkRecherche", culture)
                frmChooseStore.ControlStore.cmdViewSpectraStore.Text = aResourceManager.GetString("FrmRechercheVerre_cmdViewSpectra", culture)
                frmChooseStore.ControlStore.btnDeleteStore.Text = aResourceManager.GetString("FrmSaisieDuVitrage_cmdSaisieDuVitrage03", culture)
                frmChooseStore.ControlStore.btnAddToUserBase.Text = aResourceManager.GetString("FrmCoupleVerreFilmCoucheConnue_cmdVerreFilm05", culture)
                ' This caption and the window title come from TradText variables rather than the
                ' resource manager, so they reflect whatever those variables hold at call time.
                frmChooseStore.ControlStore.btnViewSpectralGrid.Text = TradText493
                frmChooseStore.ControlStore.Titles_Store()
                frmChooseStore.Text = TradText337
            End If

            If (aUserControl.Name = "ControlVerre") Then
                frmChooseVerre.ControlVerre.fraRechercheVerre.Text = aResourceManager.GetString("FrmRechercheVerre_fraRechercheVerre", culture)
                frmChooseVerre.ControlVerre.chkRechercheVerre00.Text = aResourceManager.GetString("FrmRechercheVerrel_chkRechercheVerre00", culture)
                frmChooseVerre.ControlVerre.lblRechercheVerre00.Text = aResourceManager.GetString("FrmRechercheVerre_lblRechercheVerre00", culture)
                frmChooseVerre.ControlVerre.cmdInverserlesfaces.Text = aResourceManager.GetString("FrmRechercheVerre_cmdInverserlesfaces", culture)
                frmChooseVerre.ControlVerre.cmdRechercheVerreAnnuler.Text = aResourceManager.GetString("FrmRechercheVerre_cmdRechercheVerreAnnuler", culture)
                frmChooseVerre.ControlVerre.cmdOkRecherche.Text = aResourceManager.GetString("FrmRechercheVerre_cmdOkRecherche", culture)
                frmChooseVerre.ControlVerre.cmdViewSpectra.Text = aResourceManager.GetString("FrmRechercheVerre_cmdViewSpectra", culture)
                frmChooseVerre.ControlVerre.btnDelete.Text = aResourceManager.GetString("FrmSaisieDuVitrage_cmdSaisieDuVitrage03", culture)
                frmChooseVerre.ControlVerre.btnAddToUserBase.Text = aResourceManager.GetString("FrmCoupleVerreFilmCoucheConnue_cmdVerreFilm05", culture)
                frmChooseVerre.ControlVerre.btnViewSpectralGrid.Text = TradText493
                frmChooseVerre.ControlVerre.Titles()
                frmChooseVerre.Text = TradText339
            End If

        Catch excep As Exception
        End Try
    End Sub
End Module
