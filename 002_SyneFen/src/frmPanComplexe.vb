' Lets the user describe an obstacle built from up to five layer rows and stores those rows for
' the main form. Each row pairs a combo choice with three text values: lambda, thickness and
' resistance. Changing a row's combo clears that row's thickness and fills its lambda from the
' conduc array by list position. If the choice's text equals TradText091, the lambda box is
' instead emptied and enabled. Pressing OK checks the total, copies the first NbCouches(O_tag)
' rows into the shared table chosen by O_tag, sets the matching O_first flag and writes the total
' into the matching box on FrmPrincipale.
Imports VB = Microsoft.VisualBasic
Partial Class frmPanComplexe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid row n is made of CboNatureObstacle0n, txtLambda0n, txtEpaisseur0n and
    ''' txtResistObstacle0n. cmdOk_Click stores them as columns 0, 1, 2 and 3 of the saved row, in
    ''' that order.
    ''' </summary>
    Public WithEvents CboNatureObstacle04 As ComboBox
    Public WithEvents CboNatureObstacle03 As ComboBox
    Public WithEvents CboNatureObstacle02 As ComboBox
    Public WithEvents CboNatureObstacle01 As ComboBox
    Public WithEvents CboNatureObstacle00 As ComboBox
    ''' <summary>
    ''' Holds the total that cmdOk_Click checks before anything is stored and then copies to the
    ''' FrmPrincipale box chosen by O_tag.
    ''' </summary>
    Public WithEvents txtRTotale As TextBox
    Public WithEvents txtEpaisseur00 As TextBox
    Public WithEvents txtEpaisseur01 As TextBox
    Public WithEvents txtEpaisseur02 As TextBox
    Public WithEvents txtEpaisseur03 As TextBox
    Public WithEvents txtEpaisseur04 As TextBox
    Public WithEvents txtLambda00 As TextBox
    Public WithEvents txtLambda01 As TextBox
    Public WithEvents txtLambda02 As TextBox
    Public WithEvents txtLambda03 As TextBox
    Public WithEvents txtLambda04 As TextBox
    Public WithEvents txtResistObstacle00 As TextBox
    Public WithEvents txtResistObstacle01 As TextBox
    Public WithEvents txtResistObstacle02 As TextBox
    Public WithEvents txtResistObstacle03 As TextBox
    Public WithEvents txtResistObstacle04 As TextBox
    Friend WithEvents UpDown1 As System.Windows.Forms.NumericUpDown
    Public WithEvents txtNbCouches As System.Windows.Forms.TextBox
    Friend WithEvents cmdAnnuler As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdOk As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' Lambda values as text, indexed by combo list position. The change handlers read only entries
    ''' 0 to UBound(conduc) - 1. The array must be set before any combo selection changes, because
    ''' UBound on an unset array throws.
    ''' </summary>
    Dim conduc() As String
    ''' <summary>
    ''' Handles row 0. The handlers for rows 1 to 4 repeat this logic on their own controls, so any
    ''' change here has to be copied to all four. Clearing the thickness first means a value typed
    ''' for the previous choice does not stay beside the new one.
    ''' </summary>
    Private Sub cboNatureObstacle00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle00.SelectedIndexChanged
        Dim i As Integer
        txtEpaisseur00.Text = ""
        ' Writes at most one entry. With conduc holding 4 entries (UBound 3), selecting index 2
        ' writes conduc(2). Selecting index 3, a higher index, or -1 (no selection) leaves
        ' txtLambda00 unchanged by this loop.
        For i = 0 To UBound(conduc) - 1
            If Me.CboNatureObstacle00.SelectedIndex = i Then
                txtLambda00.Text = conduc(i)
            End If
        Next i
        ' Compares the displayed text, not the index, so this branch only runs when TradText091
        ' exactly matches the text of a list entry.
        If CboNatureObstacle00.Text = TradText091 Then
            txtLambda00.Enabled = True
            ' FromOle reads the integer in the OLE colour layout, which gives this box a
            ' background distinct from the other rows.
            txtLambda00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            ' Emptied so that a value the search above may have just written is not kept; the user
            ' types the lambda instead.
            txtLambda00.Text = ""

        Else
            If CboNatureObstacle00.SelectedIndex = i Then
                For i = 0 To UBound(conduc) - 1
                    txtLambda00.Text = conduc(i)
                Next i
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the row 0 handler, applied to the row 01 controls.
    ''' </summary>
    Private Sub cboNatureObstacle01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle01.SelectedIndexChanged
        Dim i As Integer
        txtEpaisseur01.Text = ""
        For i = 0 To UBound(conduc) - 1
            If Me.CboNatureObstacle01.SelectedIndex = i Then
                txtLambda01.Text = conduc(i)
            End If
        Next i
        If CboNatureObstacle01.Text = TradText091 Then
            txtLambda01.Enabled = True
            txtLambda01.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtLambda01.Text = ""

        Else
            If CboNatureObstacle01.SelectedIndex = i Then
                For i = 0 To UBound(conduc) - 1
                    txtLambda01.Text = conduc(i)
                Next i
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the row 0 handler, applied to the row 02 controls.
    ''' </summary>
    Private Sub cboNatureObstacle02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle02.SelectedIndexChanged
        Dim i As Integer
        txtEpaisseur02.Text = ""
        For i = 0 To UBound(conduc) - 1
            If Me.CboNatureObstacle02.SelectedIndex = i Then
                txtLambda02.Text = conduc(i)
            End If
        Next i
        If CboNatureObstacle02.Text = TradText091 Then
            txtLambda02.Enabled = True
            txtLambda02.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtLambda02.Text = ""
        Else
            If CboNatureObstacle02.SelectedIndex = i Then
                For i = 0 To UBound(conduc) - 1
                    txtLambda02.Text = conduc(i)
                Next i
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the row 0 handler, applied to the row 03 controls.
    ''' </summary>
    Private Sub cboNatureObstacle03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle03.SelectedIndexChanged
        Dim i As Integer
        txtEpaisseur03.Text = ""
        For i = 0 To UBound(conduc) - 1
            If Me.CboNatureObstacle03.SelectedIndex = i Then
                txtLambda03.Text = conduc(i)
            End If
        Next i
        If CboNatureObstacle03.Text = TradText091 Then
            txtLambda03.Enabled = True
            txtLambda03.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtLambda03.Text = ""

        Else
            If CboNatureObstacle03.SelectedIndex = i Then
                For i = 0 To UBound(conduc) - 1
                    txtLambda03.Text = conduc(i)
                Next i
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the row 0 handler, applied to the row 04 controls.
    ''' </summary>
    Private Sub cboNatureObstacle04_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle04.SelectedIndexChanged
        Dim i As Integer
        txtEpaisseur04.Text = ""
        For i = 0 To UBound(conduc) - 1
            If Me.CboNatureObstacle04.SelectedIndex = i Then
                txtLambda04.Text = conduc(i)
            End If
        Next i
        If CboNatureObstacle04.Text = TradText091 Then
            txtLambda04.Enabled = True
            txtLambda04.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            txtLambda04.Text = ""

        Else
            If CboNatureObstacle04.SelectedIndex = i Then
                For i = 0 To UBound(conduc) - 1
                    txtLambda04.Text = conduc(i)
                Next i
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closes without writing any O_ table, O_first flag or FrmPrincipale box, so anything stored
    ''' by an earlier OK stays as it was.
    ''' </summary>
    Private Sub cmdAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnnuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits the grid in four steps: check the total, copy rows into the table for the current
    ''' O_tag, write the total to the main form, then close. Every branch reads the same five row
    ''' controls; only the destination array and the O_first slot differ.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Dim i As Integer
        Dim K As Object
        With txtRTotale
            ' If Val of getNum's result is 0 (for example, text with no leading digits or a zero
            ' total), the user is warned and the handler stops. Nothing is stored and the form
            ' stays open for correction.
            If Val(Récup_Enregistrement_Params.getNum(.Text)) = 0 Then
                MessageBox.Show(TradText070 & ": " & TradText276, textversion)
                Exit Sub
            End If
        End With
        '---------------------------------d.BOUE-----------------------------------
        If O_tag = 0 Then
            ' ReDim without Preserve discards the previous O_allege contents. For NbCouches(0) = 3
            ' the array is 3 by 4, and rows 0 to 2 come from grid rows 00 to 02. For a count above
            ' 5, rows 5 and beyond stay Nothing, because only indices 0 to 4 match a branch. A
            ' count of 0 gives an empty first dimension and the loop does not run.
            ReDim O_allege(NbCouches(O_tag) - 1, 3)
            For i = 0 To NbCouches(O_tag) - 1
                If i = 0 Then
                    O_allege(i, 0) = CboNatureObstacle00.Text
                    O_allege(i, 1) = txtLambda00.Text
                    O_allege(i, 2) = txtEpaisseur00.Text
                    O_allege(i, 3) = txtResistObstacle00.Text
                ElseIf i = 1 Then
                    O_allege(i, 0) = CboNatureObstacle01.Text
                    O_allege(i, 1) = txtLambda01.Text
                    O_allege(i, 2) = txtEpaisseur01.Text
                    O_allege(i, 3) = txtResistObstacle01.Text
                ElseIf i = 2 Then
                    O_allege(i, 0) = CboNatureObstacle02.Text
                    O_allege(i, 1) = txtLambda02.Text
                    O_allege(i, 2) = txtEpaisseur02.Text
                    O_allege(i, 3) = txtResistObstacle02.Text
                ElseIf i = 3 Then
                    O_allege(i, 0) = CboNatureObstacle03.Text
                    O_allege(i, 1) = txtLambda03.Text
                    O_allege(i, 2) = txtEpaisseur03.Text
                    O_allege(i, 3) = txtResistObstacle03.Text
                ElseIf i = 4 Then
                    O_allege(i, 0) = CboNatureObstacle04.Text
                    O_allege(i, 1) = txtLambda04.Text
                    O_allege(i, 2) = txtEpaisseur04.Text
                    O_allege(i, 3) = txtResistObstacle04.Text
                End If
            Next i
            ' Set only on a completed OK for slot 0, after the copy, and never cleared in this
            ' form.
            O_first(0) = True
            '--------------------------------c.SUP-------------------------------------
        ElseIf O_tag = 1 Then
            ' Same copy as the O_tag 0 branch, with O_sup as the destination.
            ReDim O_sup(NbCouches(O_tag) - 1, 3)
            For i = 0 To NbCouches(O_tag) - 1
                If i = 0 Then
                    O_sup(i, 0) = CboNatureObstacle00.Text
                    O_sup(i, 1) = txtLambda00.Text
                    O_sup(i, 2) = txtEpaisseur00.Text
                    O_sup(i, 3) = txtResistObstacle00.Text
                ElseIf i = 1 Then
                    O_sup(i, 0) = CboNatureObstacle01.Text
                    O_sup(i, 1) = txtLambda01.Text
                    O_sup(i, 2) = txtEpaisseur01.Text
                    O_sup(i, 3) = txtResistObstacle01.Text
                ElseIf i = 2 Then
                    O_sup(i, 0) = CboNatureObstacle02.Text
                    O_sup(i, 1) = txtLambda02.Text
                    O_sup(i, 2) = txtEpaisseur02.Text
                    O_sup(i, 3) = txtResistObstacle02.Text
                ElseIf i = 3 Then
                    O_sup(i, 0) = CboNatureObstacle03.Text
                    O_sup(i, 1) = txtLambda03.Text
                    O_sup(i, 2) = txtEpaisseur03.Text
                    O_sup(i, 3) = txtResistObstacle03.Text
                ElseIf i = 4 Then
                    O_sup(i, 0) = CboNatureObstacle04.Text
                    O_sup(i, 1) = txtLambda04.Text
                    O_sup(i, 2) = txtEpaisseur04.Text
                    O_sup(i, 3) = txtResistObstacle04.Text
                End If
            Next i
            ' Marks slot 1 in the same way as slot 0.
            O_first(1) = True
            '----------------------------------b.INTER---------------------------------
        ElseIf O_tag = 2 Then
            ' Same copy as the O_tag 0 branch, with O_inter as the destination.
            ReDim O_inter(NbCouches(O_tag) - 1, 3)
            For i = 0 To NbCouches(O_tag) - 1
                If i = 0 Then
                    O_inter(i, 0) = CboNatureObstacle00.Text
                    O_inter(i, 1) = txtLambda00.Text
                    O_inter(i, 2) = txtEpaisseur00.Text
                    O_inter(i, 3) = txtResistObstacle00.Text
                ElseIf i = 1 Then
                    O_inter(i, 0) = CboNatureObstacle01.Text
                    O_inter(i, 1) = txtLambda01.Text
                    O_inter(i, 2) = txtEpaisseur01.Text
                    O_inter(i, 3) = txtResistObstacle01.Text
                ElseIf i = 2 Then
                    O_inter(i, 0) = CboNatureObstacle02.Text
                    O_inter(i, 1) = txtLambda02.Text
                    O_inter(i, 2) = txtEpaisseur02.Text
                    O_inter(i, 3) = txtResistObstacle02.Text
                ElseIf i = 3 Then
                    O_inter(i, 0) = CboNatureObstacle03.Text
                    O_inter(i, 1) = txtLambda03.Text
                    O_inter(i, 2) = txtEpaisseur03.Text
                    O_inter(i, 3) = txtResistObstacle03.Text
                ElseIf i = 4 Then
                    O_inter(i, 0) = CboNatureObstacle04.Text
                    O_inter(i, 1) = txtLambda04.Text
                    O_inter(i, 2) = txtEpaisseur04.Text
                    O_inter(i, 3) = txtResistObstacle04.Text
                End If
            Next i
            O_first(2) = True
            '--------------------------------a.INF-------------------------------------
        ElseIf O_tag = 3 Then
            ' Same copy as the O_tag 0 branch, with O_inf as the destination.
            ReDim O_inf(NbCouches(O_tag) - 1, 3)
            ' K is never assigned, so the Object converts from Nothing to 0. This loop and the two
            ' below therefore start at row 0, like the first three.
            For i = K To NbCouches(O_tag) - 1
                If i = 0 Then
                    O_inf(i, 0) = CboNatureObstacle00.Text
                    O_inf(i, 1) = txtLambda00.Text
                    O_inf(i, 2) = txtEpaisseur00.Text
                    O_inf(i, 3) = txtResistObstacle00.Text
                ElseIf i = 1 Then
                    O_inf(i, 0) = CboNatureObstacle01.Text
                    O_inf(i, 1) = txtLambda01.Text
                    O_inf(i, 2) = txtEpaisseur01.Text
                    O_inf(i, 3) = txtResistObstacle01.Text
                ElseIf i = 2 Then
                    O_inf(i, 0) = CboNatureObstacle02.Text
                    O_inf(i, 1) = txtLambda02.Text
                    O_inf(i, 2) = txtEpaisseur02.Text
                    O_inf(i, 3) = txtResistObstacle02.Text
                ElseIf i = 3 Then
                    O_inf(i, 0) = CboNatureObstacle03.Text
                    O_inf(i, 1) = txtLambda03.Text
                    O_inf(i, 2) = txtEpaisseur03.Text
                    O_inf(i, 3) = txtResistObstacle03.Text
                ElseIf i = 4 Then
                    O_inf(i, 0) = CboNatureObstacle04.Text
                    O_inf(i, 1) = txtLambda04.Text
                    O_inf(i, 2) = txtEpaisseur04.Text
                    O_inf(i, 3) = txtResistObstacle04.Text
                End If
            Next i
            O_first(3) = True
            '-------------------------------TABLEAU Poteau-----------------------------------
        ElseIf O_tag = 4 Then
            ' Same copy as the O_tag 0 branch, with O_Poteau as the destination; the loop start is
            ' K, as in the branch above.
            ReDim O_Poteau(NbCouches(O_tag) - 1, 3)

            For i = K To NbCouches(O_tag) - 1
                If i = 0 Then
                    O_Poteau(i, 0) = CboNatureObstacle00.Text
                    O_Poteau(i, 1) = txtLambda00.Text
                    O_Poteau(i, 2) = txtEpaisseur00.Text
                    O_Poteau(i, 3) = txtResistObstacle00.Text

                ElseIf i = 1 Then
                    O_Poteau(i, 0) = CboNatureObstacle01.Text
                    O_Poteau(i, 1) = txtLambda01.Text
                    O_Poteau(i, 2) = txtEpaisseur01.Text
                    O_Poteau(i, 3) = txtResistObstacle01.Text

                ElseIf i = 2 Then
                    O_Poteau(i, 0) = CboNatureObstacle02.Text
                    O_Poteau(i, 1) = txtLambda02.Text
                    O_Poteau(i, 2) = txtEpaisseur02.Text
                    O_Poteau(i, 3) = txtResistObstacle02.Text
                ElseIf i = 3 Then
                    O_Poteau(i, 0) = CboNatureObstacle03.Text
                    O_Poteau(i, 1) = txtLambda03.Text
                    O_Poteau(i, 2) = txtEpaisseur03.Text
                    O_Poteau(i, 3) = txtResistObstacle03.Text

                ElseIf i = 4 Then
                    O_Poteau(i, 0) = CboNatureObstacle04.Text
                    O_Poteau(i, 1) = txtLambda04.Text
                    O_Poteau(i, 2) = txtEpaisseur04.Text
                    O_Poteau(i, 3) = txtResistObstacle04.Text

                End If
            Next i
            O_first(4) = True
            '-------------------------------TABLEAU Cloison---------------------------------
        ElseIf O_tag = 5 Then
            ' Same copy as the O_tag 0 branch, with O_RefCloison as the destination; the loop
            ' start is K, as in the branch above.
            ReDim O_RefCloison(NbCouches(O_tag) - 1, 3)
            For i = K To NbCouches(O_tag) - 1
                If i = 0 Then
                    O_RefCloison(i, 0) = CboNatureObstacle00.Text
                    O_RefCloison(i, 1) = txtLambda00.Text
                    O_RefCloison(i, 2) = txtEpaisseur00.Text
                    O_RefCloison(i, 3) = txtResistObstacle00.Text
                ElseIf i = 1 Then
                    O_RefCloison(i, 0) = CboNatureObstacle01.Text
                    O_RefCloison(i, 1) = txtLambda01.Text
                    O_RefCloison(i, 2) = txtEpaisseur01.Text
                    O_RefCloison(i, 3) = txtResistObstacle01.Text
                ElseIf i = 2 Then
                    O_RefCloison(i, 0) = CboNatureObstacle02.Text
                    O_RefCloison(i, 1) = txtLambda02.Text
                    O_RefCloison(i, 2) = txtEpaisseur02.Text
                    O_RefCloison(i, 3) = txtResistObstacle02.Text
                ElseIf i = 3 Then
                    O_RefCloison(i, 0) = CboNatureObstacle03.Text
                    O_RefCloison(i, 1) = txtLambda03.Text
                    O_RefCloison(i, 2) = txtEpaisseur03.Text
                    O_RefCloison(i, 3) = txtResistObstacle03.Text
                ElseIf i = 4 Then
                    O_RefCloison(i, 0) = CboNatureObstacle04.Text
                    O_RefCloison(i, 1) = txtLambda04.Text
                    O_RefCloison(i, 2) = txtEpaisseur04.Text
                    O_RefCloison(i, 3) = txtResistObstacle04.Text
                End If
            Next i
            O_first(5) = True
        End If
        ' Tag n writes txtResist_ThermObstacle0n, one box per table. For an O_tag outside 0 to 5,
        ' neither a table nor a total is stored, but the form still closes.
        If txtRTotale.Text <> "" Then
            Select Case O_tag
                Case 0
                    FrmPrincipale.txtResist_ThermObstacle00.Text = txtRTotale.Text
                Case 1
                    FrmPrincipale.txtResist_ThermObstacle01.Text = txtRTotale.Text
                Case 2
                    FrmPrincipale.txtResist_ThermObstacle02.Text = txtRTotale.Text
                Case 3
                    FrmPrincipale.txtResist_ThermObstacle03.Text = txtRTotale.Text
                Case 4
                    FrmPrincipale.txtResist_ThermObstacle04.Text = txtRTotale.Text
                Case 5
                    FrmPrincipale.txtResist_ThermObstacle05.Text = txtRTotale.Text
            End Select
        End If
        ' Reached after the copy and the total write for whichever O_tag was set, so the new
        ' values are already in place when the form goes away.
        Me.Close()

    End Sub
End Class
