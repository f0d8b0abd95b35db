' Checks the calculation inputs on the main form before a run, then drives a progress bar while
' results are cleared, tabulated, computed and loaded into the grid. Button_Run_Click runs its
' checks in a fixed order: image info, disposition, spectral glass IDs, spectral store and thermal
' grid. On the first failure it shows a message, selects the matching toolbox tree node, calls
' that node's click handler and exits. The bar is advanced both by explicit steps and by Timer1,
' which hides it at Maximum. Check_Graphic, Check_DAT and Check_Disposition disable each other so
' only one can be ticked at a time.
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports Microsoft.VisualBasic
Imports System.Threading
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class FrmPrincipale

    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Read before saving the composition image: saveImage runs only while this is 0.
    ''' </summary>
    Dim nFlag As Integer

    ''' <summary>
    ''' Shown during a run; its Step is set to 1 and Value reset to 0 at each start.
    ''' </summary>
    Friend WithEvents prgLongProcess As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Keeps stepping the progress bar after a run starts and hides it once Maximum is reached.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Gates the whole calculation block in Button_Run_Click.
    ''' </summary>
    Friend WithEvents Check_Table As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Its Enabled state is part of the spectral store check before a run.
    ''' </summary>
    Friend WithEvents cmdViewSpectraStore As DevComponents.DotNetBar.ButtonX

   'BUYTTON START 
    Private Sub Button_Run_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Run.Click

        ' Short loop counters over the rows and columns of the condition grid.
        Dim nRow As Short, nCol As Short

        'test for info image
        If Not (Check_Info_Image()) Then
            ' Without image info the run stops and the coordinates dialog opens modally so the
            ' user can supply it.
            MsgBox(TradText436, , textVersion)
            frmCoordonnees.ShowDialog()
            Exit Sub
        End If

        'Check if disposition is filled if availible
        If (no_Disposition_Dimensiondelafacedecollage.Enabled = True) Then
            ' When disposition is available and nothing is chosen, index 1 is picked by default;
            ' the combo must hold at least two items or setting the index throws.
            If cboDisposition05.SelectedIndex < 0 Then
                cboDisposition05.SelectedIndex = 1
            End If

        End If

        'check if spectral glass 
        If (chkTypesDeCalculs13.CheckState = CheckState.Checked) Then
            'for one glass only
            If Val(cboNbVerre.Text) = 1 Then
                ' Glasses are checked from index 03 downward: one glass needs 03, two need 03 and
                ' 02, three add 01, four add 00. The first ID equal to 0 names that glass in the
                ' message and opens the glazing node. Any other count, including 0 from Val on
                ' non-numeric text, skips the check.
                If (glassID_Spectral03 = 0) Then
                    MsgBox(TradText432 + """" & lblDesignation03.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                End If

                'for two glasses only
            ElseIf Val(cboNbVerre.Text) = 2 Then
                If (glassID_Spectral03 = 0) Then
                    MsgBox(TradText432 + """" & lblDesignation03.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                ElseIf (glassID_Spectral02 = 0) Then
                    ' Four quote marks in a row produce one literal double quote, so the glass
                    ' designation appears quoted in the message.
                    MsgBox(TradText432 + """" & lblDesignation02.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                End If
            ElseIf Val(cboNbVerre.Text) = 3 Then
                ' if 3
                If (glassID_Spectral03 = 0) Then
                    MsgBox(TradText432 + """" & lblDesignation03.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                ElseIf (glassID_Spectral02 = 0) Then
                    MsgBox(TradText432 + """" & lblDesignation02.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                ElseIf (glassID_Spectral01 = 0) Then
                    MsgBox(TradText432 + """" & lblDesignation01.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                End If
            ElseIf Val(cboNbVerre.Text) = 4 Then
                ' if 4
                If (glassID_Spectral03 = 0) Then
                    MsgBox(TradText432 + """" & lblDesignation03.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                ElseIf (glassID_Spectral02 = 0) Then
                    MsgBox(TradText432 + """" & lblDesignation02.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                ElseIf (glassID_Spectral01 = 0) Then
                    MsgBox(TradText432 + """" & lblDesignation01.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                ElseIf (glassID_Spectral00 = 0) Then
                    MsgBox(TradText432 + """" & lblDesignation00.Text & """" + TradText426, , textVersion)
                    AdvTree_Select_Toolbox.SelectedNode = No_Vitrage
                    No_Vitrage_NodeClick(sender, e)
                    Exit Sub
                End If
            End If
        End If


        'check if spectral store is checked
        If (chkSpectralStore.Enabled And chkSpectralStore.Checked) Then
            'Is there a filled store code ?
            If ((cmdViewSpectraStore.Enabled = False) Or (id_spectral_store < 1)) Then
                'ERRORMSG
                MsgBox(TradText203 + """" & txtStore10.Text & " " & txtStore04.Text & """" & TradText426, , textVersion)

                ' The store check fails when the view button is disabled or no store ID is set;
                ' the flag is reset to 0 so no stale 1 survives the aborted run.
                AdvTree_Select_Toolbox.SelectedNode = No_Store
                No_Store_NodeClick(sender, e)
                spectral_store_index = 0
                Exit Sub
            Else
                ' A value of 1 marks the spectral store as included in this run.
                If ((cmdViewSpectraStore.Enabled And id_spectral_store > 0)) Then
                    'set flag
                    spectral_store_index = 1
                End If
            End If

        Else
            'reset flag value
            spectral_store_index = 0
        End If

        'Check if essai thermique values are filled
        If (optThermique01.CheckState = CheckState.Checked) Then
            'First case : check if acoustique is filled
            'check if all datas are filled for test thermique
            For nRow = 41 To 76
                ' Every cell in rows 41 to 76, columns 3 to 8 must be filled; a cell holding a
                ' single space counts as empty. For example, a space in row 50, column 4 stops the
                ' run and opens the thermal node.
                For nCol = 3 To 8
                    If (T_MSFlexGridCondition.Rows(nRow).Cells(nCol).Value = " ") Then
                        MsgBox(TradText430, , textVersion)
                        AdvTree_Select_Toolbox.SelectedNode = No_Thermique
                        No_Thermique_NodeClick_1(sender, e)
                        Exit Sub
                    End If
                Next nCol
            Next nRow

            'Second case : check if coefs thermiques are filled
            If (chkTypesDeCalculs00.Checked Or chkTypesDeCalculs01.Checked Or chkTypesDeCalculs02.Checked) Then
                ' Rows 0 to 4, columns 3 to 7, hold the thermal coefficients. They are checked
                ' only when calculation type 00, 01 or 02 is selected.
                For nRow = 0 To 4
                    For nCol = 3 To 7
                        If (T_MSFlexGridCondition.Rows(nRow).Cells(nCol).Value = " ") Then
                            MsgBox(TradText430, , textVersion)
                            AdvTree_Select_Toolbox.SelectedNode = No_Thermique
                            No_Thermique_NodeClick_1(sender, e)
                            Exit Sub
                        End If
                    Next nCol
                Next nRow
            End If
        End If

        'show the treatment bar

        prgLongProcess.Visible = True
        ' With Step at 1, each PerformStep adds one; resetting Value keeps a previous run's bar
        ' from starting full.
        prgLongProcess.Step = 1
        prgLongProcess.Value = 0

        ' Timer1 is a Windows Forms timer, so it ticks on the UI thread only when messages are
        ' processed, not during the synchronous steps below.
        Timer1.Enabled = True
        ' The bar is widened to match the results tab control.
        prgLongProcess.Size = New Size(TabControl_Resultats.Width, prgLongProcess.Height)

        'show the glass image 
        Check_Graphic.Checked = True

        'save glass composition image
        If (nFlag = 0 And nFlag_CompositioonVitrage = False) Then
            ' The composition image is saved only when both flags are clear.
            saveImage()
        End If

        'if data to eval exist
        If (Check_Table.Checked) Then
            'check if there is sub choix
            If (chkTypesDeCalculs00.Checked = False And chkTypesDeCalculs01.Checked = False And chkTypesDeCalculs02.Checked = False And chkTypesDeCalculs03.Checked = False And chkTypesDeCalculs05.Checked = False And chkTypesDeCalculs07.Checked = False And chkTypesDeCalculs08.Checked = False And chkTypesDeCalculs09.Checked = False And chkTypesDeCalculs10.Checked = False And chkTypesDeCalculs11.Checked = False And chkTypesDeCalculs12.Checked = False) Then
                ' No listed calculation type is ticked (types 04, 06 and 13 are not in this list),
                ' so the bar is hidden and the definition node opened; the spectral-global flags
                ' below are still set if type 13 is checked.
                prgLongProcess.Visible = False
                MsgBox(TradText431)
                AdvTree_Select_Toolbox.SelectedNode = No_definition
                No_definition_NodeClick(sender, e)
            Else

                ' The Check_PDF handler reads this counter and shows the PDF view only while it is
                ' still 0.
                count_run = count_run + 1

                ' The order is clear, show tab, Run_pdf1, TableDATA_show, then Get_Data_Table,
                ' with the bar advanced between steps.
                prgLongProcess.PerformStep()
                'clear datas
                Check_ShowTab.clear_data()


                prgLongProcess.PerformStep()
                'show tabulated results
                Check_ShowTab.show_Tab_Data()
                prgLongProcess.PerformStep()

                'launch treatment
                Run_pdf1()

                'validate and show datas
                Check_ShowTab.TableDATA_show()
                ' Adds three stepped iterations with 50 ms pauses; the later performStepbar(0)
                ' does nothing because a loop from 1 to 0 runs zero times.
                performStepbar(3)

                'Get datas into datgridview
                Check_ShowTab.Get_Data_Table()
                performStepbar(0)
                ' Label6 becomes visible only after the full sequence has run.
                Label6.Visible = True
            End If

        End If

        'check if spectral_global calculation is activated
        If (chkTypesDeCalculs13.CheckState = CheckState.Checked) Then
            ' These flags are set whenever type 13 is checked, even if Check_Table is unchecked or
            ' no sub-type was chosen.
            flagSpectraGlobal = True
            flagButtonSpectraGlobal = True
            Check_SpectralGlobal.Visible = True
            Check_SpectralGlobal.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Each iteration blocks the calling thread for 50 ms, adds 1 to Value, then PerformStep adds
    ''' Step again. With Step at 1, Value rises by 2 per iteration, so a call with 3 from Value 3
    ''' ends at 9 after about 150 ms. Setting Value above Maximum throws, and the empty Catch then
    ''' ends the remaining iterations silently.
    ''' </summary>
    Public Sub performStepbar(ByVal percentStep As Integer)
        Dim i As Short
        Try
            For i = 1 To percentStep
                Threading.Thread.Sleep(50)
                prgLongProcess.Value = prgLongProcess.Value + 1
                prgLongProcess.PerformStep()
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' PerformStep never moves Value past Maximum, so the bar is hidden as soon as it fills,
    ''' whichever code filled it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        prgLongProcess.PerformStep()

        If prgLongProcess.Value >= prgLongProcess.Maximum Then
            Timer1.Enabled = False
            prgLongProcess.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' While this box is checked, DAT and Disposition are disabled; unchecking it re-enables both.
    ''' </summary>
    Private Sub Check_Graphic_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_Graphic.CheckValueChanged

        If Check_Graphic.Checked Then
            Check_DAT.Enabled = False
            Check_Disposition.Enabled = False
        Else
            Check_DAT.Enabled = True
            Check_Disposition.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The PDF tab is built only if results were clicked at least once and no run has happened yet;
    ''' otherwise the data tab is shown.
    ''' </summary>
    Private Sub Check_PDF_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_PDF.CheckedChanged
        'If pdf reporting is checked and data already get then data disapear

        If (count_click_result <> 0 And count_run = 0) Then
            Check_ShowTab.Show_Tab_PDF()

            Tab_PDF.Visible = False

            'Set default tabitem to show 
            TabControl_Resultats.SelectedTab = Tab_PDF
        Else
            Check_ShowTab.show_Tab_Data()
        End If
    End Sub

    Private Sub Check_Disposition_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_Disposition.CheckedChanged
        ' Same exclusion as Check_Graphic and Check_DAT.
        If Check_Disposition.Checked Then
            Check_Graphic.Enabled = False
            Check_DAT.Enabled = False
        Else
            Check_Graphic.Enabled = True
            Check_DAT.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the other two handlers: while DAT is checked, Graphic and Disposition cannot be
    ''' changed.
    ''' </summary>
    Private Sub Check_DAT_CheckValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_DAT.CheckValueChanged
        If Check_DAT.Checked Then
            Check_Graphic.Enabled = False
            Check_Disposition.Enabled = False
        Else
            Check_Graphic.Enabled = True
            Check_Disposition.Enabled = True
        End If
    End Sub

End Class
