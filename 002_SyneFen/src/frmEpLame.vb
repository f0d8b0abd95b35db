' Dialog for entering a thickness into one of three cboEpaisseurDeLame combos on FrmPrincipale.
' The caller picks the combo through SaisieEpLame. OK validates txtLame, writes the value to that
' combo through MiseAJourEpLame, refreshes the project info and totals, and closes the dialog.
' Leaving the box reduces its text to a number and warns on bad input; closing with non-numeric
' text puts 16 back into the combo.
Imports SyneFen.MdlTranduction
Imports SyneFen.Declarations

Friend Class frmEpLame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Position set by SaisieEpLame: 0, 1 or 2. Any other value means MiseAJourEpLame writes to no
    ''' combo.
    ''' </summary>
    Dim InfoIndex As Short

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Dim Rep As Short

        ' The accepted range is above 0 up to 1500 inclusive. For example, 1500 is accepted; 1501
        ' clears the box without a message and keeps the dialog open; 0 or non-numeric text shows
        ' TradText042.
        If Not IsNumeric(getNum(txtLame.Text)) Then
            Rep = MsgBox(TradText042, MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, TradText034)
            txtLame.Text = ""
            txtLame.Focus()
            Exit Sub
        Else
            If getNum(txtLame.Text) > 0 Then
                If getNum(txtLame.Text) > 1500 Then
                    txtLame.Text = ""
                    txtLame.Focus()
                Else
                    MiseAJourEpLame(InfoIndex)
                    Me.Close()
                End If
            Else
                Rep = MsgBox(TradText042, MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, TradText034)
                txtLame.Text = ""
                txtLame.Focus()
                Exit Sub
            End If

        End If

        ' Both the accepted path, after Me.Close, and the over-1500 path reach this line, so the
        ' glazing drawing is redrawn in either case.
        FrmPrincipale.Draw_frmCompositionVitrage_Virtage()

    End Sub

    Private Sub frmEpLame_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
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


ErrorHandler: 'Sub general error handler.
        MsgBox(Err.Number & " - " & Err.Description, , textVersion)

    End Sub

    Private Sub imgOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cmdOk_Click(cmdOk, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Stores the target position that OK and FormClosing use later; until this is called, it stays
    ''' 0.
    ''' </summary>
    Public Function SaisieEpLame(ByVal iIndex As Short)

        InfoIndex = iIndex

    End Function

    Public Function MiseAJourEpLame(ByVal iIndex As Short)

        Select Case iIndex
            Case 0 'Gauche
                FrmPrincipale.cboEpaisseurDeLame00.Text = txtLame.Text
            Case 1 'Centre 01
                FrmPrincipale.cboEpaisseurDeLame01.Text = txtLame.Text
            Case 2 'Droit
                FrmPrincipale.cboEpaisseurDeLame02.Text = txtLame.Text
        End Select

        ' These refreshes run after the combo text has been written.
        With FrmPrincipale
            .txtProjet_Infos()
        End With

        Call Affiche_EpT()

    End Function

    Private Sub frmEpLame_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any close with non-numeric text, including an empty box, resets the targeted combo to
        ' 16.
        If Not IsNumeric(txtLame.Text) Then
            If InfoIndex = 0 Then
                FrmPrincipale.cboEpaisseurDeLame00.Text = "16"
            ElseIf InfoIndex = 1 Then
                FrmPrincipale.cboEpaisseurDeLame01.Text = "16"
            ElseIf InfoIndex = 2 Then
                FrmPrincipale.cboEpaisseurDeLame02.Text = "16"
            End If
        End If
    End Sub

    Private Sub txtLame_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLame.Leave

        txtLame.Text = getNum(txtLame.Text)
        txtLame.SelectionStart = Len(txtLame.Text)

        ' Dots are replaced with commas before the numeric test, so 2.5 is tested as 2,5. An empty
        ' box passes without a message; values over 1500 show TradText433 and take focus back.
        If Not IsNumeric(Replace(txtLame.Text, ".", ",")) Then
            If txtLame.Text <> "" Then
                MsgBox(TradText007, , TradText008)
                txtLame.Focus()
            End If
        Else
            If Val(getNum(txtLame.Text)) > 1500 Then
                MsgBox(TradText433, , TradText008)
                txtLame.Focus()
            End If
        End If

    End Sub
End Class
