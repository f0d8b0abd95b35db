' Fills in the obstacle rows of this form when a material is picked, and hands a total back to the
' main XP P50 form. Each material combo box drives only its own row: picking a material clears
' that row's thickness and copies the material's conductivity from the shared conduc array into
' the row's lambda box. The TradText091 entry instead unlocks lambda for manual input. OK refuses
' to close while the txtRTotale value reads as zero, and otherwise copies txtUpTotale into
' frmXPP50 before closing, while Cancel closes without copying anything.
Partial Friend Class frmPanComplexe_XPP50
	Inherits System.Windows.Forms.Form

	Public WithEvents txtNbCouches As System.Windows.Forms.TextBox
	''' <summary>
	''' cmdOk_Click copies this text into frmXPP50 only when it is not empty.
	''' </summary>
	Public WithEvents txtUpTotale As System.Windows.Forms.TextBox
	Public WithEvents Label17 As System.Windows.Forms.Label

    ''' <summary>
    ''' This handles row 00, and rows 01 to 04 repeat it with their own controls, so a change here
    ''' usually belongs in all five.
    ''' </summary>
    Private Sub cboNatureObstacle00_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle00.SelectedIndexChanged
        ' A new material makes the thickness typed for the old one meaningless, so it is cleared
        ' on every change.
        txtEpaisseur00.Text = ""
        Dim i As Integer

        ' Combo index i maps to conduc(i), and the loop stops at UBound(conduc) - 1. With conduc
        ' bounds 0 to 5, indexes 0 to 4 fill lambda, while index 5, or -1 for no selection, leaves
        ' lambda as it was.
        For i = 0 To UBound(conduc) - 1
            If CboNatureObstacle00.SelectedIndex = i Then
                txtLambda00.Text = conduc(i)
            End If
        Next i


        ' This test runs after the lookup so that the manual choice wins: lambda is enabled,
        ' highlighted with an OLE colour and emptied for the user to type a value.
        If CboNatureObstacle00.Text = TradText091 Then
            txtLambda00.Enabled = True
            txtLambda00.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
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
    ''' This follows the same rules as row 00, using the 01 controls.
    ''' </summary>
    Private Sub cboNatureObstacle01_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle01.SelectedIndexChanged
        txtEpaisseur01.Text = ""
        Dim i As Integer

        For i = 0 To UBound(conduc) - 1
            If CboNatureObstacle01.SelectedIndex = i Then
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
    ''' This follows the same rules as row 00, using the 02 controls.
    ''' </summary>
    Private Sub cboNatureObstacle02_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle02.SelectedIndexChanged
        txtEpaisseur02.Text = ""
        Dim i As Integer

        For i = 0 To UBound(conduc) - 1
            If CboNatureObstacle02.SelectedIndex = i Then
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
    ''' This follows the same rules as row 00, using the 03 controls.
    ''' </summary>
    Private Sub cboNatureObstacle03_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle03.SelectedIndexChanged
        txtEpaisseur03.Text = ""
        Dim i As Integer

        For i = 0 To UBound(conduc) - 1
            If CboNatureObstacle03.SelectedIndex = i Then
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
    ''' This follows the same rules as row 00, using the 04 controls.
    ''' </summary>
    Private Sub cboNatureObstacle04_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboNatureObstacle04.SelectedIndexChanged
        txtEpaisseur04.Text = ""
        Dim i As Integer

        For i = 0 To UBound(conduc) - 1
            If CboNatureObstacle04.SelectedIndex = i Then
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
    ''' This closes without writing anything back to frmXPP50.
    ''' </summary>
    Private Sub cmdAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnnuler.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        ' Val yields 0 when the text from getNum has no leading number, so empty or non-numeric
        ' input is rejected as well as an explicit zero, and the form stays open.
        If Val(Récup_Enregistrement_Params.getNum(txtRTotale.Text)) = 0 Then
            MessageBox.Show(TradText070 & ": " & TradText_ValueCantBeSmallOrEqualToZero, "XP P50-777")
            Exit Sub
        End If
        ' An empty Up leaves whatever frmXPP50 already holds instead of blanking it.
        If txtUpTotale.Text <> "" Then
            frmXPP50.txt_ParoiOpaque_SaisisUpUtile.Text = txtUpTotale.Text
        End If
        Me.Close()
    End Sub
End Class
