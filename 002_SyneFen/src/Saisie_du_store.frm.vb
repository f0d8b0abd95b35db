Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmSaisieDuStore
    Inherits System.Windows.Forms.Form


    Private Sub cboFabricant_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant.SelectedIndexChanged

        Dim ligne_string As String
        Dim champs As Object
        Dim premier_champ As String


        ' pour verifier si la marque  peut etre  utilisee comme parois du store


        cboGamme.Items.Clear()

        If file_Name <> "" AndAlso cboFabricant.SelectedIndex >= 0 Then
            ' The file number is kept in a form field and reopened on every selection. Each
            ' handler closes it before finishing normally.
            NumFic_util = FreeFile()
            FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)


            While Not EOF(NumFic_util)


                ligne_string = LineInput(NumFic_util)
                champs = Split(ligne_string, vbTab)
                ' Pads or cuts each line to exactly 20 fields so that fields 14, 17 and 18 can be
                ' indexed on short lines. Padded fields are Nothing.
                ReDim Preserve champs(19)

                If champs(0) = cboFabricant.SelectedItem.ToString Then
                    premier_champ = champs(18)
                    ' Only rows whose field 18 is "1" or "0" can serve as a blind. Other rows
                    ' never add a range.
                    If premier_champ = "1" Or premier_champ = "0" Then
                        ' on examine si la marque existe deja dans la combo my box

                        If Not Trouver(cboGamme, champs(1)) Then
                            ' la marque choisie ne figure pas encore dasn la combo on la rajoute
                            cboGamme.Items.Add(champs(1))
                        End If
                    End If
                End If
            End While
            FileClose(NumFic_util)

        End If
    End Sub

    Private Sub cboGamme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGamme.SelectedIndexChanged

        Dim ligne_string As String
        Dim champs As Object
        Dim premier_champ As String

        ' Cleared first so that only products of the newly chosen range are listed.
        cboDesignation.Items.Clear()
        If cboGamme.SelectedItem Is Nothing Then Exit Sub

        Try


            ' pour verifier si la marque  peut etre  utilisee comme parois du store


            If file_Name <> "" Then

                NumFic_util = FreeFile()
                FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)


                While Not EOF(NumFic_util)

                    ligne_string = LineInput(NumFic_util)
                    champs = Split(ligne_string, vbTab)
                    ReDim Preserve champs(19)

                    premier_champ = champs(18)
                    ' modif du 25/11/2010
                    ' on prend le produit dvrtl et le produit 2 faces pour faire les store (le 18 eme champ vaut 1 ou 0)
                    If premier_champ = "0" Or premier_champ = "1" Then
                        If champs(0) = cboFabricant.SelectedItem.ToString Then
                            If champs(1) = cboGamme.SelectedItem.ToString Then
                                If Not Trouver(cboDesignation, champs(2)) Then
                                    ' la marque choisie ne figure pas encore dasn la combo on la rajoute
                                    cboDesignation.Items.Add(champs(2))
                                End If
                            End If
                        End If
                    End If
                End While

                FileClose(NumFic_util)
            End If
        Catch excep As Exception
            FileClose(NumFic_util)
        End Try

    End Sub

    Private Sub cboDesignation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDesignation.SelectedIndexChanged

        Dim ligne_string As String
        Dim champs As Object
        Dim premier_champ As String

        If cboDesignation.SelectedItem Is Nothing Then Exit Sub

        Try


            ' pour verifier si la marque  peut etre  utilisee comme parois du store


            If file_Name <> "" Then

                NumFic_util = FreeFile()
                FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)


                While Not EOF(NumFic_util)

                    ligne_string = LineInput(NumFic_util)
                    champs = Split(ligne_string, vbTab)
                    ReDim Preserve champs(19)

                    premier_champ = champs(18)
                    ' modif du 25/11/2010
                    ' on prend le produit dvrtl et le produit 2 faces pour faire les store (le 18 eme champ vaut 1 ou 0)
                    If premier_champ = "0" Or premier_champ = "1" Then
                        If champs(0) = cboFabricant.SelectedItem.ToString Then
                            If champs(1) = cboGamme.SelectedItem.ToString Then
                                ' A row matches only when maker, range and product all equal the
                                ' current selections.
                                If champs(2) = cboDesignation.SelectedItem.ToString Then

                                    txtStore02.Text = champs(14).Trim ' encombrement max
                                    txtStore03.Text = champs(4).Trim ' trée face avant
                                    txtStore04.Text = champs(5).Trim ' réExt face avant
                                    ' Absorption is whatever is neither transmitted nor reflected,
                                    ' in percent. For example, transmission 20 and front
                                    ' reflection 35 give 45. Val yields 0 for non-numeric text, so
                                    ' a blank entry counts as 0.
                                    txtStore05.Text = 100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore04.Text)) ' absorbé face avant

                                    txtStore06.Text = champs(6).Trim ' émmission sensible face avant
                                    txtStore07.Text = champs(7).Trim ' réExt face arrière
                                    ' The rear face shares the front transmission (txtStore03).
                                    ' Only the reflection changes, so transmission 20 and rear
                                    ' reflection 50 give 30.
                                    txtStore08.Text = 100 - Val(getNum(txtStore03.Text)) - Val(getNum(txtStore07.Text)) ' absorbé face arrière

                                    txtStore09.Text = champs(8).Trim ' émmission sensible face arrière
                                    txtStore10.Text = champs(9).Trim ' trée assemblé dvrtl
                                    txtStore11.Text = champs(10).Trim ' réExt assemblé dvrtl
                                    txtStore12.Text = 100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore11.Text)) ' absorbé assemblé dvrtl

                                    txtStore13.Text = champs(11).Trim ' réInt assemblé dvrtl
                                    ' The inner face of the assembly uses the assembly
                                    ' transmission with the inner reflection (field 11), not the
                                    ' outer one.
                                    txtStore14.Text = 100 - Val(getNum(txtStore10.Text)) - Val(getNum(txtStore13.Text)) ' absorbé face intérieure assemblé dvrtl

                                    ' modif du 25/11/2010
                                    ' recherche du code de larray_ColorVene dans la collection de couleur possibles:
                                    ' enregistrement dans le champ 17
                                    Dim temp As String
                                    ' The tint combo is selected by position, so its items must be
                                    ' in the same order as array_ColorVene. If no entry matches
                                    ' field 17, the previous selection stays.
                                    For j As Integer = 0 To array_ColorVene.Length - 1
                                        temp = array_ColorVene(j)
                                        If temp = champs(17).Trim Then
                                            CboStore05.SelectedIndex = j
                                            Exit For
                                        End If
                                    Next

                                    ' Exit Sub skips the later FileClose, so the file is closed
                                    ' here first. Only the first matching row is used.
                                    FileClose(NumFic_util)
                                    Exit Sub
                                End If

                            End If
                        End If
                    End If
                End While

                FileClose(NumFic_util)
            End If

        Catch excep As Exception
            FileClose(NumFic_util)
        End Try
    End Sub

    ''' <summary>
    ''' The absorption boxes (05, 08, 12, 14) are not checked because they are computed from the
    ''' others.
    ''' </summary>
    Private Sub cmdSaisieDuStore01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore01.Click

        ' MODIF DU 05/11/2007 PAS D INFOS SUR LA TEINTE DE LA VENEZIANE


        If cboFabricant.Text = "" _
           Or cboGamme.Text = "" _
           Or cboDesignation.Text = "" _
           Or CboStore05.Text = "" _
           Or txtStore02.Text = "" _
           Or txtStore03.Text = "" _
           Or txtStore04.Text = "" _
           Or txtStore06.Text = "" _
           Or txtStore07.Text = "" _
           Or txtStore09.Text = "" _
           Or txtStore10.Text = "" _
           Or txtStore11.Text = "" _
           Or txtStore13.Text = "" Then

            MsgBox(TradText428, MsgBoxStyle.OkOnly, textVersion)
            Exit Sub
        End If

        ' recupration des data saisis dans save variable

        SV_fab = cboFabricant.Text
        SV_gamme = cboGamme.Text
        SV_designation = cboDesignation.Text
        ' The maximum size from catalogue field 14 is stored as the opening value.
        SV_Ouv = Val(getNum(txtStore02.Text))

        SV_Teinte = CboStore05.Text

        ' recupration des data propre au verre composite

        SV_Poids = "0"
        SV_Epaisseur = "0"
        SV_RAF = "0"
        SV_Certif = "0"

        ' vitrage oque face avnt 

        SV_TrE = Val(getNum(txtStore03.Text))
        SV_ReE_1 = Val(getNum(txtStore04.Text))
        SV_AbE_1 = Val(getNum(txtStore05.Text))
        SV_EmnE_1 = Val(getNum(txtStore06.Text))

        ' vitrage oques face arriere 

        SV_ReE_2 = Val(getNum(txtStore07.Text))
        SV_AbE_2 = Val(getNum(txtStore08.Text))
        SV_EmnE_2 = Val(getNum(txtStore09.Text))

        ' vitrage assembl avec  oque 

        SV_TrL = Val(getNum(txtStore10.Text))
        SV_ReL_1 = Val(getNum(txtStore11.Text))
        SV_AbL_1 = Val(getNum(txtStore12.Text))

        SV_ReL_2 = Val(getNum(txtStore13.Text))
        SV_AbL_2 = Val(getNum(txtStore14.Text))

        ' pour recopie des carcateristique du store dans le form des objectifs 


        FrmPrincipale.cboStore03.Text = SV_fab
        FrmPrincipale.txtStore10.Text = SV_gamme
        FrmPrincipale.txtStore04.Text = SV_designation
        FrmPrincipale.txtStore05.Text = SV_Ouv
        FrmPrincipale.cboStore05.Text = SV_Teinte

        ' Energy grid cell order is transmission, then front reflection, absorption and emission,
        ' then rear reflection, absorption and emission.
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(0).Value = SV_TrE
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(1).Value = SV_ReE_1
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(2).Value = SV_AbE_1
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(3).Value = SV_EmnE_1
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(4).Value = SV_ReE_2
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(5).Value = SV_AbE_2
        FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(6).Value = SV_EmnE_2

        ' Light grid cell order is transmission, outer reflection, outer absorption, inner
        ' reflection, inner absorption.
        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(0).Value = SV_TrL
        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(1).Value = SV_ReL_1
        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(2).Value = SV_AbL_1
        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(3).Value = SV_ReL_2
        FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(4).Value = SV_AbL_2

        ' Closes the chooser form as well, so confirming returns straight to the main window.
        Me.Close()
        frmChooseStore.Close()

    End Sub

    Private Sub cmdSaisieDuStore03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuStore03.Click
        Me.Close()
    End Sub

End Class
