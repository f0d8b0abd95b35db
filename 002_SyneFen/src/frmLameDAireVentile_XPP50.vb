' Edits the ventilation settings of one air gap in a glazing and writes them back to frmXPP50.
' Load finds the ventilated gap's slot, copies that slot of the LV_Tab_ arrays into the scalar LV_
' globals and fills the controls from them. cmdOk_Click reads the controls back into both the
' scalars and the slot 2 - Index_Lame_Ventile_XPP50, builds a short text summary, puts it on the
' frmXPP50 row chosen by Me.Tag and closes. The three option buttons switch between the forced
' frame and the natural frame, and the breathing option reuses the natural one.
Partial Public Class frmLameDAireVentile_XPP50

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Dim PourcentageDAireDuVitrage_XPP50 As String
        ' Only optLameDaire00 means forced ventilation; any other state, including the breathing
        ' option, is stored as natural. Every per-slot array here is indexed by 2 -
        ' Index_Lame_Ventile_XPP50, so an index of 0 writes slot 2 and an index of 2 writes slot
        ' 0.
        If optLameDaire00.Checked = False Then '-- Ventilation naturelle
            LV_Forcee_XPP50 = False : LV_Naturelle_XPP50 = True
            LV_Tab_Forcee_XPP50(2 - Index_Lame_Ventile_XPP50) = False
        Else
            LV_Forcee_XPP50 = True : LV_Naturelle_XPP50 = False
            LV_Tab_Forcee_XPP50(2 - Index_Lame_Ventile_XPP50) = True
        End If

        '-- Respirant
        If optLameDaire02.Checked = True Then
            LV_Respirant_XPP50 = True
        Else
            LV_Respirant_XPP50 = False
        End If
        ' The breathing flag is saved separately from the forced/natural choice, so Load can
        ' restore it through boolOptLameDaire02_XPP50.
        LV_Tab_Respirant_XPP50(2 - Index_Lame_Ventile_XPP50) = LV_Respirant_XPP50


        '-- Ventilation forcée
        If cmbLameDaire02.SelectedIndex = 0 Then 'intérieur
            LV_ForRej_XPP50 = 0 : LV_Tab_ForRej_XPP50(2 - Index_Lame_Ventile_XPP50) = 0
        Else 'extérieur
            LV_ForRej_XPP50 = 1 : LV_Tab_ForRej_XPP50(2 - Index_Lame_Ventile_XPP50) = 1
        End If

        '-- Ventilation naturelle
        If cmbLameDaire01.SelectedIndex = 0 Then 'intérieur
            LV_NatRej_XPP50 = 0 : LV_Tab_NatRej_XPP50(2 - Index_Lame_Ventile_XPP50) = 0
        Else 'extérieur
            LV_NatRej_XPP50 = 1 : LV_Tab_NatRej_XPP50(2 - Index_Lame_Ventile_XPP50) = 1
        End If


        If cmbLameDaire00.SelectedIndex = 0 Then 'intérieur
            LV_NatVent_XPP50 = 0 : LV_Tab_NatVent_XPP50(2 - Index_Lame_Ventile_XPP50) = 0
        Else 'extérieur
            LV_NatVent_XPP50 = 1 : LV_Tab_NatVent_XPP50(2 - Index_Lame_Ventile_XPP50) = 1
        End If

        ' An empty box stores 0; otherwise the text goes through getNum and then Val, which keeps
        ' only the leading numeric part, so text that starts with no number also yields 0. The
        ' same pattern repeats for the top, side, flow and temperature boxes.
        If TxtLameDaire00.Text = "" Then
            LV_Bas_XPP50 = 0
        Else
            LV_Bas_XPP50 = Val(getNum(TxtLameDaire00.Text))
        End If
        LV_Tab_Bas_XPP50(2 - Index_Lame_Ventile_XPP50) = LV_Bas_XPP50

        If TxtLameDaire01.Text = "" Then
            LV_Haut_XPP50 = 0
        Else
            LV_Haut_XPP50 = Val(getNum(TxtLameDaire01.Text))
        End If
        LV_Tab_Haut_XPP50(2 - Index_Lame_Ventile_XPP50) = LV_Haut_XPP50

        If TxtLameDaire02.Text = "" Then
            LV_Lat_XPP50 = 0
        Else
            LV_Lat_XPP50 = Val(getNum(TxtLameDaire02.Text))
        End If
        LV_Tab_Lat_XPP50(2 - Index_Lame_Ventile_XPP50) = LV_Lat_XPP50

        If TxtLameDaire03.Text = "" Then
            LV_ForDebit_XPP50 = 0
        Else
            LV_ForDebit_XPP50 = Val(getNum(TxtLameDaire03.Text))
        End If
        LV_Tab_ForDebit_XPP50(2 - Index_Lame_Ventile_XPP50) = LV_ForDebit_XPP50

        ' A temperature of 10000 or more is not taken: LV_ForTemp_XPP50 keeps whatever value it
        ' already had, and that value is written into the slot. For example 25 is stored, while
        ' 12000 leaves an earlier 20 in place.
        If TxtLameDaire04.Text = "" Then
            LV_ForTemp_XPP50 = 0
        Else
            If Not (TxtLameDaire04.Text = "") And Val(getNum(TxtLameDaire04.Text)) < 10000 Then
                LV_ForTemp_XPP50 = Val(getNum(TxtLameDaire04.Text))
            End If

        End If
        LV_Tab_ForTemp_XPP50(2 - Index_Lame_Ventile_XPP50) = LV_ForTemp_XPP50

        ' The summary is built from the scalars just saved. Forced example: flow 30, temperature
        ' 20 and outside rejection give the option text followed by ", 30 m³/h, 20°C,ext"; a
        ' breathing gap puts the breathing option's text in front instead.
        If LV_Forcee_XPP50 Then 'ventilation forcée
            If optLameDaire02.Checked Then
                PourcentageDAireDuVitrage_XPP50 = optLameDaire02.Text & ", " & LV_ForDebit_XPP50 & " m³/h, " & LV_ForTemp_XPP50 & "°C,"
            Else
                PourcentageDAireDuVitrage_XPP50 = optLameDaire00.Text & ", " & LV_ForDebit_XPP50 & " m³/h, " & LV_ForTemp_XPP50 & "°C,"
            End If
            If LV_ForRej_XPP50 = 0 Then
                PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "int"
            Else
                PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "ext"
            End If
        Else 'ventilation naturelle
            ' A breathing gap lists only the vent side, the bottom opening and the rejection side,
            ' e.g. "text, int, 10 mm, ext". The plain natural case also adds the top and side
            ' openings, e.g. "text, int, 10 mm, 5 mm, 5 mm, ext".
            If optLameDaire02.Checked Then
                PourcentageDAireDuVitrage_XPP50 = optLameDaire02.Text & ", "
                If LV_NatVent_XPP50 = 0 Then
                    PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "int"
                Else
                    PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "ext"
                End If
                PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & ", " & LV_Bas_XPP50 & " mm, "
                If LV_NatRej_XPP50 = 0 Then
                    PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "int"
                Else
                    PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "ext"
                End If
            Else
                PourcentageDAireDuVitrage_XPP50 = optLameDaire01.Text & ", "
                If LV_NatVent_XPP50 = 0 Then
                    PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "int"
                Else
                    PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "ext"
                End If
                PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & ", " & LV_Bas_XPP50 & " mm, " & LV_Haut_XPP50 & " mm, " & LV_Lat_XPP50 & " mm, "
                If LV_NatRej_XPP50 = 0 Then
                    PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "int"
                Else
                    PourcentageDAireDuVitrage_XPP50 = PourcentageDAireDuVitrage_XPP50 & "ext"
                End If
            End If
        End If
        ' Me.Tag selects which of frmXPP50's three gap rows receives the summary. A Tag other than
        ' 0, 1 or 2 updates no row but still runs Tranlate_Ug and closes the form. The chosen
        ' row's argon, krypton and xenon values are set to zero.
        If Me.Tag = 0 Then
            frmXPP50.lblPourcentageDAire00.Text = PourcentageDAireDuVitrage_XPP50

            frmXPP50.val00_Argon = 0
            frmXPP50.val00_Krypton = 0
            frmXPP50.val00_Xenon = 0

        ElseIf Me.Tag = 1 Then
            frmXPP50.lblPourcentageDAire01.Text = PourcentageDAireDuVitrage_XPP50

            frmXPP50.val01_Argon = 0
            frmXPP50.val01_Krypton = 0
            frmXPP50.val01_Xenon = 0

        ElseIf Me.Tag = 2 Then
            frmXPP50.lblPourcentageDAire02.Text = PourcentageDAireDuVitrage_XPP50

            frmXPP50.val02_Argon = 0
            frmXPP50.val02_Krypton = 0
            frmXPP50.val02_Xenon = 0

        End If
        ' Tranlate_Ug runs only after the label and gas values are set, so it sees the updated
        ' row.
        frmXPP50.Tranlate_Ug()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires on both checking and unchecking, and shows the forced frame in either case.
    ''' </summary>
    Private Sub optLameDaire00_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLameDaire00.CheckedChanged
        FraLameDaire02.Visible = True
        FraLameDaire01.Visible = False
    End Sub

    ''' <summary>
    ''' Re-enables the controls that the breathing option and Load disable, so going back to plain
    ''' natural ventilation makes the top, side and rejection inputs editable again.
    ''' </summary>
    Private Sub optLameDaire01_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLameDaire01.CheckedChanged
        FraLameDaire02.Visible = False
        FraLameDaire01.Visible = True
        cmbLameDaire00.Enabled = True
        TxtLameDaire01.Enabled = True
        TxtLameDaire02.Enabled = True
        cmbLameDaire01.Enabled = True

    End Sub

    Private Sub frmLameDAireVentile_XPP50_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim tmpint As Short

        Dim i As Short
        ' Each combo gets the same two entries, index 0 for intérieur and index 1 for extérieur as
        ' cmdOk_Click reads them, and starts at index 0.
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

        ' Finds the slot of the gap whose gas combo is at index 2 (frmXPP50 lets only one gap be
        ' ventilated, so it is the edited one). If none match, the globals keep their previous
        ' values.
        If frmXPP50.cboGaz00.SelectedIndex = 2 Or frmXPP50.cboGaz01.SelectedIndex = 2 Or frmXPP50.cboGaz02.SelectedIndex = 2 Then
            ' Slot = 2 - combo position: cboGaz00 maps to slot 2 and cboGaz02 to slot 0. If more
            ' than one combo matches, the later one wins.
            For i = 0 To 2
                If i = 0 Then
                    If frmXPP50.cboGaz00.SelectedIndex = 2 Then
                        tmpint = 2 - i
                    End If
                ElseIf i = 1 Then
                    If frmXPP50.cboGaz01.SelectedIndex = 2 Then
                        tmpint = 2 - i
                    End If
                ElseIf i = 2 Then
                    If frmXPP50.cboGaz02.SelectedIndex = 2 Then
                        tmpint = 2 - i
                    End If
                End If
            Next i
            LV_Forcee_XPP50 = LV_Tab_Forcee_XPP50(tmpint)
            LV_ForTemp_XPP50 = LV_Tab_ForTemp_XPP50(tmpint)
            LV_ForDebit_XPP50 = LV_Tab_ForDebit_XPP50(tmpint)
            LV_ForRej_XPP50 = LV_Tab_ForRej_XPP50(tmpint)
            LV_NatVent_XPP50 = LV_Tab_NatVent_XPP50(tmpint)
            LV_NatRej_XPP50 = LV_Tab_NatRej_XPP50(tmpint)
            LV_Bas_XPP50 = LV_Tab_Bas_XPP50(tmpint)
            LV_Haut_XPP50 = LV_Tab_Haut_XPP50(tmpint)
            LV_Lat_XPP50 = LV_Tab_Lat_XPP50(tmpint)
            ' The breathing flag is restored into boolOptLameDaire02_XPP50 rather than a LV_
            ' scalar, and it is applied to the option button only after the frames are set.
            boolOptLameDaire02_XPP50 = LV_Tab_Respirant_XPP50(tmpint)
        End If

        ' Checking an option here fires its CheckedChanged handler, so the matching frame is shown
        ' before its values are filled in.
        If LV_Forcee_XPP50 Then
            optLameDaire00.Checked = True
            TxtLameDaire03.Text = LV_ForDebit_XPP50
            TxtLameDaire04.Text = LV_ForTemp_XPP50
            If LV_ForRej_XPP50 = 0 Then
                cmbLameDaire02.SelectedIndex = 0
            Else
                cmbLameDaire02.SelectedIndex = 1
            End If
        Else
            optLameDaire01.Checked = True
            If LV_NatVent_XPP50 = 0 Then
                cmbLameDaire00.SelectedIndex = 0
            Else
                cmbLameDaire00.SelectedIndex = 1
            End If

            TxtLameDaire00.Text = LV_Bas_XPP50
            TxtLameDaire01.Text = LV_Haut_XPP50
            TxtLameDaire02.Text = LV_Lat_XPP50

            If LV_NatRej_XPP50 = 0 Then
                cmbLameDaire01.SelectedIndex = 0
            Else
                cmbLameDaire01.SelectedIndex = 1
            End If

        End If
        ' Whatever was restored, both rejection combos end on index 1 (extérieur) and disabled.
        ' cmdOk_Click therefore saves 1 for them unless the natural option is selected again,
        ' because that option's handler re-enables cmbLameDaire01.
        cmbLameDaire01.SelectedIndex = 1
        cmbLameDaire01.Enabled = False
        cmbLameDaire02.SelectedIndex = 1
        cmbLameDaire02.Enabled = False

        ' Set last so its handler greys the top and side boxes and disables them after the
        ' natural-option handler has enabled them.
        If boolOptLameDaire02_XPP50 = True Then
            optLameDaire02.Checked = True
        End If

        'Translation
        On Error GoTo HandleError

        ' The error handler is armed only from here, so it catches only translation errors. Each
        ' listed language calls LoadTanslation the same way, and any other value of Langage leaves
        ' the form untranslated.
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
        MsgBox(Err.Number & " - " & Err.Description, , "XP P50-777")
        ' After showing the error number and text, execution continues with the statement after
        ' the one that failed.
        Resume Next
    End Sub

    Private Sub imgOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Has no Handles clause; calling it runs the same save, summary and close path as the OK
        ' button.
        cmdOk_Click(cmdOk, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' A breathing gap reuses the natural frame, keeping only the bottom gap editable and greying
    ''' the top and side boxes. The flag goes into the study file; Load takes it from the gap's slot.
    ''' </summary>
    Private Sub optLameDaire02_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLameDaire02.CheckedChanged

        If optLameDaire02.Checked = True Then
            FraLameDaire01.Visible = True
            cmbLameDaire00.Enabled = False
            TxtLameDaire01.Enabled = False
            TxtLameDaire02.Enabled = False
            cmbLameDaire01.Enabled = False

            FraLameDaire02.Visible = False

            boolOptLameDaire02_XPP50 = True

            TxtLameDaire01.BackColor = Color.FromArgb(224, 224, 224)
            TxtLameDaire02.BackColor = Color.FromArgb(224, 224, 224)
        Else
            ' The else branch restores the pale yellow background but leaves the boxes' enabled
            ' state to the natural-option handler.
            boolOptLameDaire02_XPP50 = False
            TxtLameDaire01.BackColor = Color.FromArgb(255, 255, 192)
            TxtLameDaire02.BackColor = Color.FromArgb(255, 255, 192)
        End If


    End Sub

    Private Sub TxtLameDaire00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLameDaire00.Leave
        ' Each text box is passed to checkInputTextbox as focus leaves it; whatever that check
        ' does, cmdOk_Click still stores an empty box as 0.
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
