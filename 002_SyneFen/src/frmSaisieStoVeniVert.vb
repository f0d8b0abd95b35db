' Runs a dialog for entering two sets of values, the Te/Re/Abe/Emn group and the Tl/Rl/Abl group,
' and hands them back to frmPrincipale. Key-up handlers pass a field's text through getNum, put
' the caret at the end and warn if the result is not numeric. Text-changed handlers on Te, Re1, Tl
' and Rl1 copy each first R value into its second R field and recompute the Abe and Abl fields as
' 100 minus T minus R. Leave handlers pass some fields to checkInputTextbox. Command1 writes the
' texts into row 0 of two grids and into shared variables, calls Calc_Carac_Store_Venitien, then
' closes the form.
Option Strict Off
Option Explicit On
Friend Class frmSaisieStoVeniVert
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Rewrites the field with getNum's result on every key release and then moves the caret to the
	''' end of the text, because assigning Text would otherwise leave the caret at the start and the
	''' next keystroke would land in the wrong place.
	''' </summary>
	Private Sub Abe1_Sto_Veni_Vert_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Abe1_Sto_Veni_Vert.KeyUp
        Abe1_Sto_Veni_Vert.Text = Récup_Enregistrement_Params.getNum(Me.Abe1_Sto_Veni_Vert.Text)
        Me.Abe1_Sto_Veni_Vert.SelectionStart = Len(Abe1_Sto_Veni_Vert.Text)
        ' The numeric test runs on a copy in which periods become commas, so a period typed as the
        ' decimal mark is judged as a comma decimal. An empty field is accepted without a warning.
        If IsNumeric(Replace(Abe1_Sto_Veni_Vert.Text, ".", ",")) = False And Abe1_Sto_Veni_Vert.Text <> "" Then
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
        End If
	End Sub
	
	''' <summary>
	''' Same rewrite, caret move and numeric warning as the Abe1 handler, applied to Abe2.
	''' </summary>
	Private Sub Abe2_Sto_Veni_Vert_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Abe2_Sto_Veni_Vert.KeyUp
        Abe2_Sto_Veni_Vert.Text = Récup_Enregistrement_Params.getNum(Me.Abe2_Sto_Veni_Vert.Text)
        Me.Abe2_Sto_Veni_Vert.SelectionStart = Len(Abe2_Sto_Veni_Vert.Text)
        If IsNumeric(Replace(Abe2_Sto_Veni_Vert.Text, ".", ",")) = False And Abe2_Sto_Veni_Vert.Text <> "" Then
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
        End If
	End Sub

    ''' <summary>
    ''' Same rewrite, caret move and numeric warning as the Abe1 handler, applied to the first light
    ''' field Abl1.
    ''' </summary>
    Private Sub Abl1_Sto_Veni_Vert_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Abl1_Sto_Veni_Vert.KeyUp
        Abl1_Sto_Veni_Vert.Text = Récup_Enregistrement_Params.getNum(Me.Abl1_Sto_Veni_Vert.Text)
        Me.Abl1_Sto_Veni_Vert.SelectionStart = Len(Abl1_Sto_Veni_Vert.Text)
        If IsNumeric(Replace(Abl1_Sto_Veni_Vert.Text, ".", ",")) = False And Abl1_Sto_Veni_Vert.Text <> "" Then
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
        End If
	End Sub
	
	''' <summary>
	''' Same rewrite, caret move and numeric warning as the other key-up handlers, applied to Abl2.
	''' </summary>
	Private Sub Abl2_Sto_Veni_Vert_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Abl2_Sto_Veni_Vert.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Abl2_Sto_Veni_Vert.Text = Récup_Enregistrement_Params.getNum(Me.Abl2_Sto_Veni_Vert.Text)
        Me.Abl2_Sto_Veni_Vert.SelectionStart = Len(Abl2_Sto_Veni_Vert.Text)
        If IsNumeric(Replace(Abl2_Sto_Veni_Vert.Text, ".", ",")) = False And Abl2_Sto_Veni_Vert.Text <> "" Then
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
        End If
	End Sub
	''' <summary>
	''' The grid cells receive the raw text of each field. Cell order is fixed: energy is Te, Re1,
	''' Abe1, Emn1, Re2, Abe2, Emn2 in cells 0 to 6, and light is Tl, Rl1, Abl1, Rl2, Abl2 in cells
	''' 0 to 4. Only row 0 is written, so each grid must already have that row.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        frmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(0).Value = Te_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(1).Value = Re1_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(2).Value = Abe1_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(3).Value = Emn1_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(4).Value = Re2_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(5).Value = Abe2_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(6).Value = Emn2_Sto_Veni_Vert.Text

        frmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(0).Value = Tl_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(1).Value = Rl1_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(2).Value = Abl1_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(3).Value = Rl2_Sto_Veni_Vert.Text
        frmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(4).Value = Abl2_Sto_Veni_Vert.Text

        ' The shared variables get numbers rather than text. Val reads getNum's output up to the
        ' first character it cannot parse and gives 0 for an empty string. For example, a blank
        ' Emn1 stores 0.
        Te_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Te_Sto_Veni_Vert.Text))
        Re1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Re1_Sto_Veni_Vert.Text))
        Abe1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Abe1_Sto_Veni_Vert.Text))
        Emn1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Emn1_Sto_Veni_Vert.Text))
        Re2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Re2_Sto_Veni_Vert.Text))
        Abe2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Abe2_Sto_Veni_Vert.Text))
        Emn2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Emn2_Sto_Veni_Vert.Text))
        Tl_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Tl_Sto_Veni_Vert.Text))
        Rl1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Rl1_Sto_Veni_Vert.Text))
        Abl1_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Abl1_Sto_Veni_Vert.Text))
        Rl2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Rl2_Sto_Veni_Vert.Text))
        Abl2_Lame_Store_venitien = Val(Récup_Enregistrement_Params.getNum(Abl2_Sto_Veni_Vert.Text))
        ' All twelve variables are assigned before Calc_Carac_Store_Venitien runs, and the form
        ' closes only after that call returns.
        Calc_Carac_Store_Venitien()
        Me.Close()
	End Sub
	
	''' <summary>
	''' Same rewrite, caret move and numeric warning as the other key-up handlers, applied to Re2.
	''' </summary>
	Private Sub Re2_Sto_Veni_Vert_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Re2_Sto_Veni_Vert.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Re2_Sto_Veni_Vert.Text = Récup_Enregistrement_Params.getNum(Me.Re2_Sto_Veni_Vert.Text)
        Me.Re2_Sto_Veni_Vert.SelectionStart = Len(Re2_Sto_Veni_Vert.Text)
        If IsNumeric(Replace(Re2_Sto_Veni_Vert.Text, ".", ",")) = False And Re2_Sto_Veni_Vert.Text <> "" Then
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
        End If
	End Sub
	
	''' <summary>
	''' Same rewrite, caret move and numeric warning as the other key-up handlers, applied to Rl2.
	''' </summary>
	Private Sub Rl2_Sto_Veni_Vert_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Rl2_Sto_Veni_Vert.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Rl2_Sto_Veni_Vert.Text = Récup_Enregistrement_Params.getNum(Me.Rl2_Sto_Veni_Vert.Text)
        Me.Rl2_Sto_Veni_Vert.SelectionStart = Len(Rl2_Sto_Veni_Vert.Text)
        If IsNumeric(Replace(Rl2_Sto_Veni_Vert.Text, ".", ",")) = False And Rl2_Sto_Veni_Vert.Text <> "" Then
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
        End If
	End Sub
	
	''' <summary>
	''' Recomputes both Abe fields from the new Te value. For example, Te 30 and Re1 20 give Abe1
	''' "50". The "###" format shows no decimals and turns a result of 0 into an empty field, so Te
	''' 60 with Re1 40 blanks Abe1.
	''' </summary>
	Private Sub Te_Sto_Veni_Vert_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Te_Sto_Veni_Vert.TextChanged
        Abe1_Sto_Veni_Vert.Text = Format(100 - Val(Récup_Enregistrement_Params.getNum(Te_Sto_Veni_Vert.Text)) - Val(Récup_Enregistrement_Params.getNum(Re1_Sto_Veni_Vert.Text)), "###")
        Abe2_Sto_Veni_Vert.Text = Format(100 - Val(Récup_Enregistrement_Params.getNum(Te_Sto_Veni_Vert.Text)) - Val(Récup_Enregistrement_Params.getNum(Re2_Sto_Veni_Vert.Text)), "###")
	End Sub
	
    ''' <summary>
    ''' Re2 is overwritten with Re1 first, so by the time Abe2 is computed it uses the same R value
    ''' as Abe1. Any value typed into Re2 is therefore lost whenever Re1 changes.
    ''' </summary>
    Private Sub Re1_Sto_Veni_Vert_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Re1_Sto_Veni_Vert.TextChanged
        Re2_Sto_Veni_Vert.Text = Re1_Sto_Veni_Vert.Text
        Abe1_Sto_Veni_Vert.Text = Format(100 - Val(Récup_Enregistrement_Params.getNum(Te_Sto_Veni_Vert.Text)) - Val(Récup_Enregistrement_Params.getNum(Re1_Sto_Veni_Vert.Text)), "###")
        Abe2_Sto_Veni_Vert.Text = Format(100 - Val(Récup_Enregistrement_Params.getNum(Te_Sto_Veni_Vert.Text)) - Val(Récup_Enregistrement_Params.getNum(Re2_Sto_Veni_Vert.Text)), "###")
    End Sub
	
	''' <summary>
	''' Light counterpart of the Te handler. Abl1 and Abl2 become 100 minus Tl minus Rl1 or Rl2. For
	''' example, Tl 10 and Rl1 15 give "75".
	''' </summary>
	Private Sub Tl_Sto_Veni_Vert_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Tl_Sto_Veni_Vert.TextChanged
        Abl1_Sto_Veni_Vert.Text = Format(100 - Val(Récup_Enregistrement_Params.getNum(Tl_Sto_Veni_Vert.Text)) - Val(Récup_Enregistrement_Params.getNum(Rl1_Sto_Veni_Vert.Text)), "###")
        Abl2_Sto_Veni_Vert.Text = Format(100 - Val(Récup_Enregistrement_Params.getNum(Tl_Sto_Veni_Vert.Text)) - Val(Récup_Enregistrement_Params.getNum(Rl2_Sto_Veni_Vert.Text)), "###")
	End Sub
	
	''' <summary>
	''' Rl2 is overwritten with Rl1 before Abl2 is computed, which mirrors the Re1 handler.
	''' </summary>
	Private Sub Rl1_Sto_Veni_Vert_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Rl1_Sto_Veni_Vert.TextChanged
        Rl2_Sto_Veni_Vert.Text = Rl1_Sto_Veni_Vert.Text
        Abl1_Sto_Veni_Vert.Text = Format(100 - Val(Récup_Enregistrement_Params.getNum(Tl_Sto_Veni_Vert.Text)) - Val(Récup_Enregistrement_Params.getNum(Rl1_Sto_Veni_Vert.Text)), "###")
        Abl2_Sto_Veni_Vert.Text = Format(100 - Val(Récup_Enregistrement_Params.getNum(Tl_Sto_Veni_Vert.Text)) - Val(Récup_Enregistrement_Params.getNum(Rl2_Sto_Veni_Vert.Text)), "###")
	End Sub
	
    ''' <summary>
    ''' Passes the form and Declarations.culture to LoadTanslation when the form loads.
    ''' </summary>
    Private Sub frmSaisieStoVeniVert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTanslation(Me, Declarations.culture)
    End Sub

    ''' <summary>
    ''' Only Te, Re1, Emn1, Emn2, Tl and Rl1 get a leave check. The Abe, Abl, Re2 and Rl2 fields
    ''' rely on their key-up handlers instead.
    ''' </summary>
    Private Sub Te_Sto_Veni_Vert_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Te_Sto_Veni_Vert.Leave
        Récup_Enregistrement_Params.checkInputTextbox(Te_Sto_Veni_Vert)
    End Sub


    ''' <summary>
    ''' Leave check for Re1, which also feeds Re2, Abe1 and Abe2 through its text-changed handler.
    ''' </summary>
    Private Sub Re1_Sto_Veni_Vert_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Re1_Sto_Veni_Vert.Leave
        Récup_Enregistrement_Params.checkInputTextbox(Re1_Sto_Veni_Vert)
    End Sub

    ''' <summary>
    ''' Leave check for Emn1, which has no key-up or text-changed handler in this form.
    ''' </summary>
    Private Sub Emn1_Sto_Veni_Vert_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Emn1_Sto_Veni_Vert.Leave
        Récup_Enregistrement_Params.checkInputTextbox(Emn1_Sto_Veni_Vert)
    End Sub

    ''' <summary>
    ''' Leave check for Emn2, which, like Emn1, is checked only here.
    ''' </summary>
    Private Sub Emn2_Sto_Veni_Vert_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Emn2_Sto_Veni_Vert.Leave
        Récup_Enregistrement_Params.checkInputTextbox(Emn2_Sto_Veni_Vert)
    End Sub

    ''' <summary>
    ''' Leave check for Tl, whose text also drives Abl1 and Abl2.
    ''' </summary>
    Private Sub Tl_Sto_Veni_Vert_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tl_Sto_Veni_Vert.Leave
        Récup_Enregistrement_Params.checkInputTextbox(Tl_Sto_Veni_Vert)
    End Sub

    ''' <summary>
    ''' Leave check for Rl1, whose text is copied into Rl2 and drives both Abl fields.
    ''' </summary>
    Private Sub Rl1_Sto_Veni_Vert_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rl1_Sto_Veni_Vert.Leave
        Récup_Enregistrement_Params.checkInputTextbox(Rl1_Sto_Veni_Vert)
    End Sub
End Class
