''' <summary>
''' Ventilated air gap of the main window, opened from cboGaz01/cboGaz02 with Tag = gap number.
''' A copy of frmLameDAireVentile_XPP50 that writes the main LV_ globals (saved by SaveAllName in
''' [VitVEntil]) and FrmPrincipale's gap label. The slot is 2 - Index_Lame_Ventile; the main
''' window sets Index_Lame_Ventile together with Tag, and SaveAllName/LoadAllName use that slot.
''' </summary>
Partial Public Class frmLameDAireVentile

    ''' <summary>
    ''' Stores the choices for one gap. Every table write uses slot 2 - Index_Lame_Ventile,
    ''' the same mirrored index that the Load handler reads back, so the two must stay in step.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        ' Receives the one-line summary that ends up on the main form's gap label; every branch of
        ' the mode test below assigns it before use.
        Dim PourcentageDAireDuVitrage As String
        ' Any state other than optLameDaire00 checked counts as natural ventilation, so LV_Forcee
        ' and LV_Naturelle are always set as opposites and the slot flag follows LV_Forcee.
        If optLameDaire00.Checked = False Then '-- Ventilation naturelle
            LV_Forcee = False : LV_Naturelle = True
            LV_Tab_Forcee(2 - Index_Lame_Ventile) = False
        Else
            LV_Forcee = True : LV_Naturelle = False
            LV_Tab_Forcee(2 - Index_Lame_Ventile) = True
        End If

        '-- Respirant
        If optLameDaire02.Checked = True Then
            LV_Respirant = True
        Else
            LV_Respirant = False
        End If
        ' SaveAllName writes LV_Tab_Respirant of the slot, so it is kept with the others.
        LV_Tab_Respirant(2 - Index_Lame_Ventile) = LV_Respirant


        '-- Ventilation forcée
        If cmbLameDaire02.SelectedIndex = 0 Then 'intérieur
            ' Load leaves this list on index 1 and disabled, and no handler in this form enables
            ' it again, so from here the stored value is 1 (exterior).
            LV_ForRej = 0 : LV_Tab_ForRej(2 - Index_Lame_Ventile) = 0
        Else 'extérieur
            LV_ForRej = 1 : LV_Tab_ForRej(2 - Index_Lame_Ventile) = 1
        End If

        '-- Ventilation naturelle
        If cmbLameDaire01.SelectedIndex = 0 Then 'intérieur
            ' Load also forces this list to index 1, but choosing natural ventilation
            ' (optLameDaire01) enables it again, so either value can be stored.
            LV_NatRej = 0 : LV_Tab_NatRej(2 - Index_Lame_Ventile) = 0
        Else 'extérieur
            LV_NatRej = 1 : LV_Tab_NatRej(2 - Index_Lame_Ventile) = 1
        End If


        ' Index 0 of each list is the first item Load adds (TradText079), stored as 0; the second
        ' item is stored as 1.
        If cmbLameDaire00.SelectedIndex = 0 Then 'intérieur
            LV_NatVent = 0 : LV_Tab_NatVent(2 - Index_Lame_Ventile) = 0
        Else 'extérieur
            LV_NatVent = 1 : LV_Tab_NatVent(2 - Index_Lame_Ventile) = 1
        End If

        ' Both modes' values are stored whatever mode is chosen, so the slot keeps them when the
        ' user switches mode later. An empty box gives 0, and Val also gives 0 when getNum returns
        ' text with no leading number.
        If TxtLameDaire00.Text = "" Then
            LV_Bas = 0
        Else
            LV_Bas = Val(getNum(TxtLameDaire00.Text))
        End If
        ' The slot is mirrored: Index_Lame_Ventile 0 writes slot 2, 1 writes slot 1, 2 writes slot
        ' 0.
        LV_Tab_Bas(2 - Index_Lame_Ventile) = LV_Bas

        If TxtLameDaire01.Text = "" Then
            LV_Haut = 0
        Else
            LV_Haut = Val(getNum(TxtLameDaire01.Text))
        End If
        LV_Tab_Haut(2 - Index_Lame_Ventile) = LV_Haut

        If TxtLameDaire02.Text = "" Then
            LV_Lat = 0
        Else
            LV_Lat = Val(getNum(TxtLameDaire02.Text))
        End If
        LV_Tab_Lat(2 - Index_Lame_Ventile) = LV_Lat

        If TxtLameDaire03.Text = "" Then
            LV_ForDebit = 0
        Else
            LV_ForDebit = Val(getNum(TxtLameDaire03.Text))
        End If
        LV_Tab_ForDebit(2 - Index_Lame_Ventile) = LV_ForDebit

        If TxtLameDaire04.Text = "" Then
            LV_ForTemp = 0
        Else
            ' A temperature of 10000 or more is ignored. LV_ForTemp then keeps its earlier
            ' value, and that value is what goes into the slot.
            If Not (TxtLameDaire04.Text = "") And Val(getNum(TxtLameDaire04.Text)) < 10000 Then
                LV_ForTemp = Val(getNum(TxtLameDaire04.Text))
            End If

        End If
        LV_Tab_ForTemp(2 - Index_Lame_Ventile) = LV_ForTemp

        ' Example: forced, 30 m³/h, 20 °C, exterior reject gives "<option text>, 30 m³/h,
        ' 20°C,ext", with no space before int/ext.
        If LV_Forcee Then 'ventilation forcée
            ' When the breathing option is also checked, its label text replaces the forced
            ' option's text; the rest of the line is the same.
            If optLameDaire02.Checked Then
                PourcentageDAireDuVitrage = optLameDaire02.Text & ", " & LV_ForDebit & " m³/h, " & LV_ForTemp & "°C,"
            Else
                PourcentageDAireDuVitrage = optLameDaire00.Text & ", " & LV_ForDebit & " m³/h, " & LV_ForTemp & "°C,"
            End If
            If LV_ForRej = 0 Then
                PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "int"
            Else
                PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "ext"
            End If
        Else 'ventilation naturelle
            ' A breathing gap shows only the bottom gap, matching the boxes that
            ' optLameDaire02_CheckedChanged leaves editable; e.g. "<text>, int, 10 mm, ext".
            If optLameDaire02.Checked Then
                PourcentageDAireDuVitrage = optLameDaire02.Text & ", "
                If LV_NatVent = 0 Then
                    PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "int"
                Else
                    PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "ext"
                End If
                PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & ", " & LV_Bas & " mm, "
                If LV_NatRej = 0 Then
                    PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "int"
                Else
                    PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "ext"
                End If
            Else
                PourcentageDAireDuVitrage = optLameDaire01.Text & ", "
                If LV_NatVent = 0 Then
                    PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "int"
                Else
                    PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "ext"
                End If
                ' Natural ventilation lists bottom, top and side gaps in that order, e.g. "<text>,
                ' ext, 10 mm, 20 mm, 5 mm, ext".
                PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & ", " & LV_Bas & " mm, " & LV_Haut & " mm, " & LV_Lat & " mm, "
                If LV_NatRej = 0 Then
                    PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "int"
                Else
                    PourcentageDAireDuVitrage = PourcentageDAireDuVitrage & "ext"
                End If
            End If
        End If
        ' Tag selects which gap row of the main form receives the summary.
        If Me.Tag = 0 Then
            FrmPrincipale.lblPourcentageDAire00.Text = PourcentageDAireDuVitrage
        ElseIf Me.Tag = 1 Then
            FrmPrincipale.lblPourcentageDAire01.Text = PourcentageDAireDuVitrage
        ElseIf Me.Tag = 2 Then
            FrmPrincipale.lblPourcentageDAire02.Text = PourcentageDAireDuVitrage
        End If
        ' The drawing of the composition shows the ventilation values just stored.
        FrmPrincipale.Draw_frmCompositionVitrage_Virtage()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every change of the option, unchecking included, and always shows the forced frame
    ''' and hides the natural one.
    ''' </summary>
    Private Sub optLameDaire00_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLameDaire00.CheckedChanged
        FraLameDaire02.Visible = True
        FraLameDaire01.Visible = False
    End Sub

    ''' <summary>
    ''' Re-enables the controls that the breathing option disables, but leaves their back colours as
    ''' they are; only unchecking optLameDaire02 restores the pale yellow.
    ''' </summary>
    Private Sub optLameDaire01_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLameDaire01.CheckedChanged
        FraLameDaire02.Visible = False
        FraLameDaire01.Visible = True
        cmbLameDaire00.Enabled = True
        TxtLameDaire01.Enabled = True
        TxtLameDaire02.Enabled = True
        cmbLameDaire01.Enabled = True

    End Sub

    ''' <summary>
    ''' Order matters: the lists are filled first, the slot values are copied into the LV_ globals,
    ''' the controls are set from them, and breathing is applied last.
    ''' </summary>
    Private Sub frmLameDAireVentile_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim tmpint As Short

        Dim i As Short
        ' Each list gets the same two items, so index 0 and 1 match the 0/1 codes that cmdOk_Click
        ' stores.
        For i = 0 To 2
            If i = 0 Then
                cmbLameDaire00.Items.Add(TradText079)
                cmbLameDaire00.Items.Add(TradText080)
                cmbLameDaire00.SelectedIndex = 0
            ElseIf i = 1 Then
                cmbLameDaire01.Items.Add(TradText079)
                cmbLameDaire01.Items.Add(TradText080)
                cmbLameDaire01.SelectedIndex = 0
            ElseIf i = 2 Then
                cmbLameDaire02.Items.Add(TradText079)
                cmbLameDaire02.Items.Add(TradText080)
                cmbLameDaire02.SelectedIndex = 0
            End If
        Next i

        ' Index 2 of a main gas list marks a ventilated gap. The loop keeps the last match, so
        ' tmpint ends as 2 minus the highest-numbered ventilated gap; e.g. cboGaz00 and cboGaz02
        ' both on 2 give slot 0.
        If FrmPrincipale.cboGaz00.SelectedIndex = 2 Or FrmPrincipale.cboGaz01.SelectedIndex = 2 Or FrmPrincipale.cboGaz02.SelectedIndex = 2 Then
            For i = 0 To 2
                If i = 0 Then
                    If FrmPrincipale.cboGaz00.SelectedIndex = 2 Then
                        tmpint = 2 - i
                    End If
                ElseIf i = 1 Then
                    If FrmPrincipale.cboGaz01.SelectedIndex = 2 Then
                        tmpint = 2 - i
                    End If
                ElseIf i = 2 Then
                    If FrmPrincipale.cboGaz02.SelectedIndex = 2 Then
                        tmpint = 2 - i
                    End If
                End If
            Next i
            ' With no ventilated gap this block is skipped, and the LV_ globals keep whatever
            ' values they already held.
            LV_Forcee = LV_Tab_Forcee(tmpint)
            LV_ForTemp = LV_Tab_ForTemp(tmpint)
            LV_ForDebit = LV_Tab_ForDebit(tmpint)
            LV_ForRej = LV_Tab_ForRej(tmpint)
            LV_NatVent = LV_Tab_NatVent(tmpint)
            LV_NatRej = LV_Tab_NatRej(tmpint)
            LV_Bas = LV_Tab_Bas(tmpint)
            LV_Haut = LV_Tab_Haut(tmpint)
            LV_Lat = LV_Tab_Lat(tmpint)
            boolOptLameDaire02 = LV_Tab_Respirant(tmpint)
        End If

        ' Setting Checked fires the option handlers, which show the frame for the mode.
        If LV_Forcee Then
            optLameDaire00.Checked = True
            TxtLameDaire03.Text = LV_ForDebit
            TxtLameDaire04.Text = LV_ForTemp
            If LV_ForRej = 0 Then
                cmbLameDaire02.SelectedIndex = 0
            Else
                cmbLameDaire02.SelectedIndex = 1
            End If
        Else
            optLameDaire01.Checked = True
            If LV_NatVent = 0 Then
                cmbLameDaire00.SelectedIndex = 0
            Else
                cmbLameDaire00.SelectedIndex = 1
            End If

            TxtLameDaire00.Text = LV_Bas
            TxtLameDaire01.Text = LV_Haut
            TxtLameDaire02.Text = LV_Lat

            If LV_NatRej = 0 Then
                cmbLameDaire01.SelectedIndex = 0
            Else
                cmbLameDaire01.SelectedIndex = 1
            End If

        End If
        ' Runs after the restore, so both reject lists always show exterior and are disabled,
        ' whatever LV_NatRej and LV_ForRej held.
        cmbLameDaire01.SelectedIndex = 1
        cmbLameDaire01.Enabled = False
        cmbLameDaire02.SelectedIndex = 1
        cmbLameDaire02.Enabled = False

        ' Checking the breathing option fires optLameDaire02_CheckedChanged. Because this comes
        ' after optLameDaire01 is set, the natural frame ends up with its top and side boxes
        ' disabled and greyed.
        If boolOptLameDaire02 = True Then
            optLameDaire02.Checked = True
        End If

        'Translation
        On Error GoTo HandleError

        ' All four languages make the same call; any other Langage value skips translation.
        If Langage = "Français" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        End If
        Exit Sub
HandleError:
        MsgBox(Err.Number & " - " & Err.Description, , "SyneFen-777")
        Resume Next
    End Sub

    ''' <summary>
    ''' Has no Handles clause; it only forwards to cmdOk_Click with cmdOk as sender.
    ''' </summary>
    Private Sub imgOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        cmdOk_Click(cmdOk, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' A breathing gap reuses the natural frame, keeping only the bottom gap editable and greying
    ''' the top and side boxes. The flag goes into the project file; Load takes it from the gap's slot.
    ''' </summary>
    Private Sub optLameDaire02_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLameDaire02.CheckedChanged

        If optLameDaire02.Checked = True Then
            FraLameDaire01.Visible = True
            cmbLameDaire00.Enabled = False
            TxtLameDaire01.Enabled = False
            TxtLameDaire02.Enabled = False
            cmbLameDaire01.Enabled = False

            FraLameDaire02.Visible = False

            ' Load sets this flag from LV_Tab_Respirant of the slot and reads it afterwards to
            ' restore the option.
            boolOptLameDaire02 = True

            ' Grey marks the boxes disabled in breathing mode; unchecking restores the pale yellow
            ' (255, 255, 192).
            TxtLameDaire01.BackColor = Color.FromArgb(224, 224, 224)
            TxtLameDaire02.BackColor = Color.FromArgb(224, 224, 224)
        Else
            boolOptLameDaire02 = False
            TxtLameDaire01.BackColor = Color.FromArgb(255, 255, 192)
            TxtLameDaire02.BackColor = Color.FromArgb(255, 255, 192)
        End If


    End Sub

    ''' <summary>
    ''' Each box is checked as it loses focus; cmdOk_Click still handles an empty box by storing 0.
    ''' </summary>
    Private Sub TxtLameDaire00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLameDaire00.Leave
        Call checkInputTextbox(TxtLameDaire00)
    End Sub

    Private Sub TxtLameDaire01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLameDaire01.Leave
        Call checkInputTextbox(TxtLameDaire01)
    End Sub

    Private Sub TxtLameDaire02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLameDaire02.Leave
        Call checkInputTextbox(TxtLameDaire02)
    End Sub

    Private Sub TxtLameDaire03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLameDaire03.Leave
        Call checkInputTextbox(TxtLameDaire03)
    End Sub

    Private Sub TxtLameDaire04_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLameDaire04.Leave
        Call checkInputTextbox(TxtLameDaire04)
    End Sub
End Class
