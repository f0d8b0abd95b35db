' Collects a blade thickness for one of three thickness combo boxes on frmXPP50. The caller first
' passes 0, 1 or 2 to SaisieEpLame, which is stored in InfoIndex. The OK button validates the
' entry, copies it into the matching combo through MiseAJourEpLame and closes the form. If the
' text is not numeric at closing, that combo is set to "16" instead. Leaving the text box rewrites
' its text and warns about non-numeric or oversized values.
Partial Public Class frmEpLame_XPP50
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the target combo box, shared by the OK, update and closing handlers. Values other
    ''' than 0, 1 and 2 leave every combo unchanged.
    ''' </summary>
    Dim InfoIndex As Short
    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Dim Reponse As Short
        If IsNumeric(Récup_Enregistrement_Params.getNum(CStr(txtLame.Text))) = False Then
            Reponse = MsgBox(TradText042, MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, TradText034)
            txtLame.Text = ""
            txtLame.Focus()
        Else
            ' Only values above 0 and up to 1500 are written. For example, 2000 clears the box and
            ' keeps focus with no message, while 0 shows TradText042.
            If Récup_Enregistrement_Params.getNum(txtLame.Text) > 0 Then
                If Récup_Enregistrement_Params.getNum(txtLame.Text) > 1500 Then
                    txtLame.Text = ""
                    txtLame.Focus()
                Else
                    MiseAJourEpLame(InfoIndex)
                    Me.Close()
                End If
            Else
                Reponse = MsgBox(TradText042, MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, TradText034)
                txtLame.Text = ""
                txtLame.Focus()
            End If
        End If
    End Sub

    Private Sub frmEpLame_XPP50_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any error while loading the translation is shown as its number and description and does
        ' not propagate.
        On Error GoTo Erreur
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        Else
            LoadTanslation(Me, culture)
        End If
        Exit Sub
Erreur:
        MsgBox(CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.OkOnly, "XP P50-777")
    End Sub

    Private Sub imgOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cmdOk_Click(cmdOk, New System.EventArgs())
    End Sub

    Public Sub SaisieEpLame(ByVal iIndex As Short)
        InfoIndex = iIndex
    End Sub

    Public Sub MiseAJourEpLame(ByVal iIndex As Short)
        If iIndex = 0 Then
            frmXPP50.cboEpaisseurDeLame00.Text = txtLame.Text
        ElseIf iIndex = 1 Then
            frmXPP50.cboEpaisseurDeLame01.Text = txtLame.Text
        ElseIf iIndex = 2 Then
            frmXPP50.cboEpaisseurDeLame02.Text = txtLame.Text
        End If
    End Sub

    Private Sub frmEpLame_XPP50_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing with an empty or non-numeric box puts "16" into the chosen combo, overwriting
        ' what it held.
        If IsNumeric(txtLame.Text) = False Then
            If InfoIndex = 0 Then
                frmXPP50.cboEpaisseurDeLame00.Text = "16"
            ElseIf InfoIndex = 1 Then
                frmXPP50.cboEpaisseurDeLame01.Text = "16"
            ElseIf InfoIndex = 2 Then
                frmXPP50.cboEpaisseurDeLame02.Text = "16"
            End If
        End If
    End Sub

    Private Sub txtLame_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLame.Leave
        ' The box is replaced by getNum's result, and the caret moves to its end.
        txtLame.Text = Récup_Enregistrement_Params.getNum(txtLame.Text)
        txtLame.SelectionStart = Len(txtLame.Text)
        ' Dots become commas before the numeric test, so "12.5" is tested as "12,5". An empty box
        ' raises no message.
        If IsNumeric(Replace(txtLame.Text, ".", ",")) = False Then
            If txtLame.Text <> "" Then
                MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                txtLame.Focus()
            End If
        Else
            If Val(Récup_Enregistrement_Params.getNum(txtLame.Text)) > 1500 Then
                MsgBox(TradText433, MsgBoxStyle.OkOnly, TradText008)
                txtLame.Focus()
            End If
        End If
    End Sub

End Class
