' Handles the glass and film composition steps of the glass assembly form. One button adds up the
' entered glass thicknesses and joins the per-row composition codes. It then copies the computed
' energy and light values from the results grids into a glazing entry form and closes this form; a
' check box on the main form chooses between the spectral and the plain entry form. Helper
' functions turn a combo name into its index, build a dotted thickness string, and reject two
' neighbouring glass rows. Add_cboVerre_Array fills the ten row combos, and the other helpers rely
' on its item 0 meaning glass.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Drawing2D

Partial Public Class frmGlassAssembly
    Inherits System.Windows.Forms.Form

#Region "Dimention des Labels :: Verre et Epaisseur"
#End Region

    ''' <summary>
    ''' Only the first row of each results grid is read. Energy cells 2 to 8 go to boxes 00 to 06,
    ''' and light cells 0 to 4 go to boxes 07 to 11, so both target forms must keep that box order.
    ''' Any exception is shown in a message box, and this form then stays open.
    ''' </summary>
    Private Sub cmdVerreFilm05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerreFilm05.Click
        Try

            Dim Epaisseur_Verre_Film As Double
            Dim Index_LBL As Integer
            Dim Tabl_Tempo3 As Array

            'récupéreation de l'épaisseur totale du vitrage sasie
            If (CShort(cboNbVerre.Value) > 0) Then
                comp_Module66 = ""
                For Index_LBL = 0 To (CShort(cboNbVerre.Value) - 1)
                    Epaisseur_Verre_Film = Epaisseur_Verre_Film + CDbl(lblEpaisseurDeVerre(Index_LBL).Text)


                    If (comp_Module6(Index_LBL) <> "") Then
                        If (comp_Module66 = "") Then
                            comp_Module66 = comp_Module66 & comp_Module6(Index_LBL)
                        Else
                            comp_Module66 = comp_Module66 & "." & comp_Module6(Index_LBL)
                        End If
                    End If

                Next Index_LBL
            End If

            ' While cell 4 of the energy grid's first row is empty, the button does nothing and
            ' this form stays open.
            If (T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value <> "") Then
                If FrmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then

                    ' Splitting an empty string yields one element, so zero or one code both fall
                    ' into the Length = 1 case and show TradText081. Six or more codes stop with a
                    ' message before any form is opened.
                    Tabl_Tempo3 = comp_Module66.Split(".")

                    If Tabl_Tempo3.Length > 5 Then
                        MsgBox(TradText452, MsgBoxStyle.OkOnly, textVersion)
                        Exit Sub
                    ElseIf Tabl_Tempo3.Length = 1 Then
                        frmSaisieDuVitrageSpectral.txtComposition.Text = TradText081
                    Else
                        frmSaisieDuVitrageSpectral.txtComposition.Text = comp_Module66
                    End If

                    frmSaisieDuVitrageSpectral.Flag_Module_Call = True
                    frmSaisieDuVitrageSpectral.Show()

                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value 'récup du T en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value 'récup du Ref Ext en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value 'récup du Ref Int en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value 'récup du Tdir en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value 'récup du Tdif en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value 'récup du Réf Ext en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value 'récup du Réf Int en %

                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value 'récup du Tvlum en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value 'récup du Rvlum Ext en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value 'récup du Rvlum Int en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value 'récup du Tviuv en %
                    frmSaisieDuVitrageSpectral.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value 'récup du Reflux ext en %

                    frmSaisieDuVitrageSpectral.cboDesignation.Text = TXTVerreFilm00.Text 'récup de la designation du verre
                    frmSaisieDuVitrageSpectral.cboEpaisseur.Text = Epaisseur_Verre_Film 'récup de l'épaisseur
                    Fenetre_Ver_Film = False

                    ' The spectral source defaults to the final assembly output under PATHTEMP's
                    ' Temp folder. A single-glass assembly reads Energy_1.out instead.
                    pathCalculSpectral = PATHTEMP & "\Temp\Final_Energy_Glass_assembly.out"

                    If (CShort(cboNbVerre.Value) = 1) Then
                        pathCalculSpectral = PATHTEMP & "\Temp\Energy_1.out"
                    End If

                    ' Thickness is locked to the summed value and the unit is fixed to nanometres
                    ' before LoadDataSpectral1 reads the chosen file; this form then closes.
                    frmSaisieDuVitrageSpectral.cboEpaisseur.Enabled = False
                    frmSaisieDuVitrageSpectral.rbnMicromet.Enabled = False
                    frmSaisieDuVitrageSpectral.rbnNanomet.Checked = True
                    LoadDataSpectral1(pathCalculSpectral)

                    Me.Close()
                Else
                    frmSaisieDuVitrage.Flag_Module_Call = True
                    frmSaisieDuVitrage.Show()

                    'récupération, valeurs de ces derniers.
                    frmSaisieDuVitrage.txtSaisie_Vitrage00.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(2).Value 'récup du T en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage01.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(3).Value 'récup du Ref Ext en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage02.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(4).Value 'récup du Ref Int en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage03.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(5).Value 'récup du Tdir en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage04.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(6).Value 'récup du Tdif en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage05.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(7).Value 'récup du Réf Ext en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage06.Text = T_grdCarEne_Vitrages03.Rows(0).Cells(8).Value 'récup du Réf Int en %

                    frmSaisieDuVitrage.txtSaisie_Vitrage07.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(0).Value 'récup du Tvlum en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage08.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(1).Value 'récup du Rvlum Ext en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage09.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(2).Value 'récup du Rvlum Int en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage10.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(3).Value 'récup du Tviuv en %
                    frmSaisieDuVitrage.txtSaisie_Vitrage11.Text = T_grdCarLum_Vitrages03.Rows(0).Cells(4).Value 'récup du Reflux ext en %

                    frmSaisieDuVitrage.cboDesignation.Text = TXTVerreFilm00.Text 'récup de la designation du verre
                    frmSaisieDuVitrage.cboEpaisseur.Text = Epaisseur_Verre_Film 'récup de l'épaisseur
                    frmSaisieDuVitrage.txtComposition.Text = TradText081

                    ' Test_saisie_du_vitrage picks which of buttons 04 and 05 the plain entry form
                    ' shows, and exactly one of them is visible.
                    If Test_saisie_du_vitrage Then
                        frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = True
                        frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = False
                    Else
                        frmSaisieDuVitrage.cmdSaisieDuVitrage04.Visible = False
                        frmSaisieDuVitrage.cmdSaisieDuVitrage05.Visible = True
                    End If

                    Fenetre_Ver_Film = False

                    ' In this plain branch pathCalculSpectral is only assigned, not loaded. The
                    ' thickness box is locked just as in the spectral branch.
                    pathCalculSpectral = PATHTEMP & "\Temp\Final_Energy_Glass_assembly.out"
                    frmSaisieDuVitrage.cboEpaisseur.Enabled = False
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, textVersion)

        End Try
    End Sub

    ''' <summary>
    ''' Maps a control name of the form cboVerre_FilmN to N, for N from 0 to 9. Any other name
    ''' matches no case, so the function returns Integer's default 0, the same as cboVerre_Film0.
    ''' </summary>
    Private Function get_cboVerreFim(ByVal strCboVerre As String) As Integer
        Select Case strCboVerre
            Case "cboVerre_Film0"
                Return 0
            Case "cboVerre_Film1"
                Return 1
            Case "cboVerre_Film2"
                Return 2
            Case "cboVerre_Film3"
                Return 3
            Case "cboVerre_Film4"
                Return 4
            Case "cboVerre_Film5"
                Return 5
            Case "cboVerre_Film6"
                Return 6
            Case "cboVerre_Film7"
                Return 7
            Case "cboVerre_Film8"
                Return 8
            Case "cboVerre_Film9"
                Return 9
        End Select
    End Function

    Private Sub cmdVerreFilm02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerreFilm02.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds a dotted thickness string from rows whose combo is on item 0 (glass) and not blank;
    ''' interlayer rows are skipped. For example, three rows of glass 4, interlayer and glass 6 give
    ''' "4.6".
    ''' </summary>
    Private Function Get_Value_CboVerre() As String
        Dim Compose_All_String As String = ""
        Dim Compose_Vitrage As String
        Dim IndexVitade As Integer
        For IndexVitade = 0 To (cboNbVerre.Value - 1)
            If cboVerre(IndexVitade).SelectedIndex = 0 And cboVerre(IndexVitade).Text <> "" Then 'Verre seul
                Compose_Vitrage = lblEpaisseurDeVerre(IndexVitade).Text

                ' A thickness containing a dot goes through getNum, and half of its numeric
                ' result, rounded by CInt, is written twice: a result of 8 gives "4.4". CInt
                ' rounds halves to even, so 5 gives "2.2" and 7 gives "4.4".
                If Compose_Vitrage.Contains(".") Then
                    Dim valNumEpp As Object = Compose_Vitrage
                    Dim ValEpti As Object = getNum(valNumEpp)
                    Compose_Vitrage = valNumEpp
                    Compose_Vitrage = CInt(Val(ValEpti) / 2)
                    Compose_Vitrage = Compose_Vitrage & "." & Compose_Vitrage
                End If


                ' A separator dot follows each appended row except the one at the last index. When
                ' that last row is glass, the string therefore ends without a dot.
                If IndexVitade < (cboNbVerre.Value - 1) Then
                    Compose_All_String = Compose_All_String + Compose_Vitrage + "."
                ElseIf IndexVitade = (cboNbVerre.Value - 1) Then
                    Compose_All_String += Compose_Vitrage
                End If
            End If
        Next IndexVitade

        Return Compose_All_String
    End Function
    '****************Pour bloquer la saisie par le user, de 2 verres "" de suite
    Private Function CheckTwoGlassNearChoose(ByVal cbxVerre_Index As Short) As Boolean
        ' Returns False when the row at the given index and one neighbour both have item 0 (glass)
        ' selected, and True otherwise. The first row checks only the next row, the last row only
        ' the previous one, and inner rows check both. With one row it always returns True. For
        ' example, with three rows where rows 1 and 2 are glass, index 1 gives False.
        Dim NBV As Short = cboNbVerre.Value

        If (NBV = 1) Then Return True


        If (cbxVerre_Index = 0) Then
            If cboVerre(cbxVerre_Index).SelectedIndex = 0 And (cboVerre(cbxVerre_Index + 1).SelectedIndex = 0) Then
                Return False
            Else
                Return True
            End If
        ElseIf (cbxVerre_Index = NBV - 1) Then
            If cboVerre(cbxVerre_Index).SelectedIndex = 0 And (cboVerre(cbxVerre_Index - 1).SelectedIndex = 0) Then
                Return False
            Else
                Return True
            End If
        Else
            If (cboVerre(cbxVerre_Index).SelectedIndex = 0 And (cboVerre(cbxVerre_Index - 1).SelectedIndex = 0)) Or
               (cboVerre(cbxVerre_Index).SelectedIndex = 0 And (cboVerre(cbxVerre_Index + 1).SelectedIndex = 0)) Then
                Return False
            Else
                Return True
            End If
        End If


    End Function

    ''' <summary>
    ''' Refills all ten row combos whatever valueVerre is. Index 0 and index valueVerre - 1 get only
    ''' the glass item; every other index gets glass plus interlayer. For example, valueVerre 3
    ''' gives glass, interlayer, glass, then interlayer on rows 3 to 9. With valueVerre 1, only row
    ''' 0 is glass-only.
    ''' </summary>
    Private Sub Add_cboVerre_Array(ByVal valueVerre As Short)

        Dim cboVerreIndex As Short = 0

        Do
            If (cboVerreIndex = 0 Or cboVerreIndex = valueVerre - 1) Then
                With cboVerre(cboVerreIndex)
                    .Items.Clear()

                    ' Item text depends on Langage exactly matching one of the four names. For any
                    ' other value nothing is added, and setting SelectedIndex on the empty list
                    ' raises ArgumentOutOfRangeException.
                    If Langage = "Français" Then
                        .Items.Add("Verre")
                    ElseIf Langage = "Anglais" Then
                        .Items.Add("Glass")
                    ElseIf Langage = "Allemand" Then
                        .Items.Add("Scheibe")
                    ElseIf Langage = "Espagnol" Then
                        .Items.Add("Vidrio")
                    End If

                    .SelectedIndex = 0
                End With
            Else
                With cboVerre(cboVerreIndex)
                    .Items.Clear()

                    If Langage = "Français" Then
                        .Items.Add("Verre") : .Items.Add("Intercalaire")
                    ElseIf Langage = "Anglais" Then
                        .Items.Add("Glass") : .Items.Add("Inter-layer")
                    ElseIf Langage = "Allemand" Then
                        .Items.Add("Scheibe") : .Items.Add("Inter-Schicht")
                    ElseIf Langage = "Espagnol" Then
                        .Items.Add("Vidrio") : .Items.Add("entre capas")
                    End If

                    ' Index 1 is the interlayer item, so CheckTwoGlassNearChoose and
                    ' Get_Value_CboVerre treat these rows as non-glass until the user picks glass.
                    .SelectedIndex = 1
                End With
            End If

            cboVerreIndex = cboVerreIndex + 1
        Loop While cboVerreIndex <= 9

    End Sub

End Class
