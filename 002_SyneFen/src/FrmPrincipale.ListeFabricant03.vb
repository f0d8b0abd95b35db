' Responds to a selection in the third manufacturer combo box by closing or hiding the other
' glazing forms and opening the form that matches the chosen entry. Index 0 opens manual glazing
' entry, spectral or standard depending on chkTypesDeCalculs13. Index 1 opens the client search
' form and scans the user's .vdd glazing files. Every other index opens frmChooseVerre on the
' application's glazing base folder. The selected index is stored in indexCboVerre first and in
' Declarations.indexFabricant03 last.
Option Strict Off
Option Explicit On

Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    Public IndexFabricant As Short
    Public indexCboVerre As Short

    ''' <summary>
    ''' Incremented each time the standard user-defined entry form is opened from this combo box.
    ''' </summary>
    Private count_cboFabricant03 As Short

    Private Sub cboFabricant03_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles cboFabricant03.SelectedIndexChanged

        Dim i As Short = cboFabricant03.SelectedIndex()
        Dim sFichier As String
        Dim sLigne As String
        Dim sTmp As String
        Dim j As Short
        Dim fExcel As String

        Dim counter As Short

        Dim NumFich As Short
        Dim strSplit As Object

        Dim varSplit() As String

        ' Recorded before any form opens, so the forms shown below can read the current selection.
        indexCboVerre = i

        Atelier_Vitrage = 0
        IndexFabricant_Spectra = 3
        ' Clears any glazing form still open from an earlier selection, so only the form chosen
        ' below remains visible.
        frmChooseVerre.Close()
        frmSaisieDuVitrage.Hide()
        frmSaisieDuVitrageSpectral.Hide()

        '******************************************************************************
        'BASE DE EVTENO
        '******************************************************************************
        IndexFabricant = 3

        Select Case i
            Case 0 '"DEFINI PAR L'UTILISATEUR"
                ' When spectral calculation is checked, the spectral entry form is used and its
                ' Evteno option is set after it is shown.
                If Me.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                    With frmSaisieDuVitrageSpectral
                        .Flag_Module_Call = False
                        .Show()
                        .rbnEvteno.Checked = True
                    End With
                Else
                    With frmSaisieDuVitrage
                        .Tag = Me.cboFabricant03.Text

                        count_cboFabricant03 += 1

                        .cboEpaisseur.Enabled = True

                        .Flag_Module_Call = False
                        .Show()

                    End With
                End If

            Case 2 'RECHERCHE AVANCEE 
                With frmChooseVerre

                    .ControlVerre.TypeOfSeach = 0
                    .ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"

                    .Text = TradText027
                    ' Index 2 tags the form with the number 3, while the Case Else branch tags it
                    ' with the combo box text.
                    .Tag = 3 ' IndexFabricant
                    .ControlVerre.Flag_Spectral = Me.chkTypesDeCalculs13.Checked
                    .ControlVerre.IndexFabriquant = 3
                    .ControlVerre.CallForm = Me ' on recupere les valeurs de e-value sur le form appellant
                    .Show()

                    .Activate()

                End With

            Case 1 'RECHERCHE CLIENT
                With frmRechercheVerre
                    .Tag = cboFabricant03.Text
                    .Show()

                    .Text = TradText025 'IDS_CLIENT
                    .lblRechercheVerreBase.Visible = True
                    .lblRechercheVerre.Text = TradText026 'IDS_NOMCLIENT
                    .ListRechercheBase.Visible = True

                    .lblRechercheVerre00.Text = TradText028 'IDS_VERREBASE
                End With

                IndexFabricant = 3

                '*****************************************************************
                '****  ONGLET SAISIE VITRAGE:
                Dim count As Short 'ANCIENNEMENT CIPT

                j = 0
                counter = 0
                count = 0

                frmRechercheVerre.ListRechercheBase.Items.Clear()
                ' Dir with a pattern returns the first matching file name, and Dir() at the end of
                ' the loop returns the next one, until "" ends the loop.
                sFichier = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")

                Do While sFichier <> ""
                    With frmRechercheVerre
                        ' Each file is listed by its name without the extension, even if none of
                        ' its lines are kept below.
                        .ListRechercheBase.Items.Add(System.IO.Path.GetFileNameWithoutExtension(sFichier))
                    End With

                    If InStr(sFichier, ".vdd", CompareMethod.Text) > 0 Then
                        NumFich = FreeFile()
                        fExcel = PATHTEMP & "\Base Utilisateur\Vitrages\" & sFichier

                        FileOpen(NumFich, fExcel, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                        ' parcourt le fichier ligne par ligne
                        Do Until EOF(NumFich)
                            sLigne = LineInput(NumFich)
                            strSplit = Split(sLigne, vbTab)
                            ' Pads every line to 21 fields so that indices 18 and 19 exist on
                            ' short lines. For example, a line with only 5 tab-separated fields
                            ' gets an empty field 19, matches no type code and is skipped.
                            ReDim Preserve strSplit(20)

                            If Me.chkTypesDeCalculs13.Checked Then 'CalculThermiqueOn_15
                                ' Field 19 is a type code and field 18 a glazing name. Spectral
                                ' mode keeps codes 1 and 2, while the other branch keeps 0 and 1.
                                If strSplit(19) = "1" Or strSplit(19) = "2" Then
                                    sTmp = strSplit(18)
                                Else
                                    sTmp = ""
                                End If
                            Else
                                If strSplit(19) = "0" Or strSplit(19) = "1" Then 'SIMPLE OU DOUBLE VITRAGE (JETTE LES 4 SAISONS)
                                    sTmp = strSplit(18)
                                Else
                                    sTmp = ""
                                End If
                            End If

                            If sTmp <> "" Then
                                ' j is not reset between files, so names from every file are
                                ' appended in order. Two kept lines end up in varSplit(0) and
                                ' varSplit(1).
                                j += 1
                                ReDim Preserve varSplit(j - 1)
                                varSplit(j - 1) = sTmp
                            End If
                        Loop
                        ' Releases the file number from FreeFile so that the next file can reuse
                        ' one.
                        FileClose(NumFich)
                    End If

                    sFichier = Dir()

                Loop

            Case Else
                With frmChooseVerre

                    .ControlVerre.TypeOfSeach = 0
                    .ControlVerre.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"

                    .Text = TradText027
                    .Tag = Me.cboFabricant03.Text
                    .ControlVerre.Flag_Spectral = Me.chkTypesDeCalculs13.Checked
                    .ControlVerre.IndexFabriquant = 3
                    .ControlVerre.CallForm = Me ' on recupere les valeurs de e-value sur le form appellant
                    .Show()

                    .Activate()

                    ' The base-glass label and list are made visible only after the form has been
                    ' shown.
                    .ControlVerre.lblRechercheVerre00.Visible = True
                    .ControlVerre.lblRechercheVerre00.Text = TradText028 'IDS_VERREBASE
                    .ControlVerre.ListRechercheVerre.Visible = True
                End With

                Me.lblEpaisseurTotal.Refresh()
        End Select

        ' Runs after every branch and stores the raw combo index, including 0 and 1.
        Declarations.indexFabricant03 = cboFabricant03.SelectedIndex
    End Sub

    Private Sub checkDataMapworld(PATHTEMP As String)



    End Sub

End Class
