' Handles the mobile-protection tab of frmXPP50: picking a store or shutter model, choosing
' whether the resistance value is typed or taken from a list, checking numeric boxes as they are
' typed and when they are left, and moving on to the next tab or the report. Numeric boxes follow
' one pattern: KeyDown copies the text into the shared Save_Local, KeyUp puts it back when the new
' text is not a number, and Leave runs a range check. The boxes txt_ProtectionMobile_Haut,
' _Lateraux and _Bas are capped by txt_ProtectionMobile_DistanceStoreVitrage, and lblStore26 shows
' the warning when a cap applies.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

    Private Sub cboStore03_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStore03.SelectedIndexChanged

        ' Skips exactly one event, the one raised when this handler clears its own selection
        ' below, and resets the flag so the next real choice is handled.
        If (flagTextChange = True) Then
            flagTextChange = False
            Exit Sub
        End If

        ' Every form this handler can open is closed first, so the new choice replaces whatever
        ' the previous choice left open.
        frmSaisieDuStore_XPP50.Close()
        frmSaisieDuStoreVolet_XPP50.Close()
        frmSaisieDuStoreToile_XPP50.Close()
        frmSaisieStoVolet_XPP50.Close()
        frmRechercheStore_XPP50.Close()
        frmChooseStore.Close()

        frmChooseStore.ControlStore.TypeOfStore = typeStore

        ' The choice is identified by its displayed text, compared with translated strings, not by
        ' its index. The AUTRE entry opens the manual entry form for the protection kind in
        ' cboStore02 (index 0, 1 or 2); any other index opens nothing.
        If cboStore03.Text = TradText009 Then 'AUTRE
            If cboStore02.SelectedIndex = 1 Then 'STORE
                frmSaisieDuStore_XPP50.Show()
                ' The choice is cleared, by index as well as by text (Mono keeps the index when only the
                ' text is cleared), so it is not left showing once its entry form is open and picking it
                ' again is a change; flagTextChange skips that clearing's event.
                flagTextChange = True : cboStore03.SelectedIndex = -1
                cboStore03.Text = ""
            ElseIf cboStore02.SelectedIndex = 2 Then 'Volet_Roulant
                frmSaisieDuStoreVolet_XPP50.Show()
                flagTextChange = True : cboStore03.SelectedIndex = -1
                cboStore03.Text = ""
            ElseIf cboStore02.SelectedIndex = 0 Then 'Rideau_Toile
                frmSaisieDuStoreToile_XPP50.Show()
                flagTextChange = True : cboStore03.SelectedIndex = -1
                cboStore03.Text = ""
            End If
        ElseIf cboStore03.Text = TradText010 Then 'RECHERCHER
            ' Unlike the AUTRE branch, the selection is not cleared here, so it stays displayed
            ' while the search form is open.
            frmRechercheStore_XPP50.Tag = 0
            frmRechercheStore_XPP50.Show()
            frmRechercheStore_XPP50.Activate()

        ElseIf cboStore03.Text = TradText480 Then 'Constructeur Store Volet Roulant'
            ' The constructor entry acts only for index 2 of cboStore02; for the other kinds
            ' nothing opens and the text stays selected.
            If cboStore02.SelectedIndex = 2 Then 'Volet_Roulant
                frmSaisieStoVolet_XPP50.Show()
                frmSaisieStoVolet_XPP50.Activate()
            End If
        Else
            ' Any other text is taken as a catalogue entry: frmChooseStore gets this form as
            ' caller, search type 0 and a folder under the application directory. For example, an
            ' application in C:\App gives C:\App\Base VD_Stores\. Its Tag then holds the chosen
            ' text.
            frmChooseStore.ControlStore.CallForm = Me
            frmChooseStore.ControlStore.TypeOfSeach = 0
            frmChooseStore.ControlStore.StringPath = My.Application.Info.DirectoryPath & "\Base VD_Stores\"
            frmChooseStore.Show()
            frmChooseStore.Activate()
            frmChooseStore.Tag = cboStore03.Text
            frmChooseStore.Text = TradText108
            frmChooseStore.ControlStore.Flag_Spectral = False
        End If

    End Sub

    ''' <summary>
    ''' Index 0 means a typed value: the box is white, editable and focused. Index 1 means a list
    ''' value: the box is locked, yellow and filled from the list. Any other index changes no box,
    ''' but the permeability list is still left disabled.
    ''' </summary>
    Private Sub cboTypeSaisie_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTypeSaisie.SelectedIndexChanged

        ' The permeability class list is disabled first and only enabled again in list mode for
        ' non-roller protections.
        cboClassePermeabilite.Enabled = False

        ' cboStore02 index 2 uses cboTypeFermetures as the source list. Every other kind uses
        ' cboClassePermeabilite, which therefore stays disabled for index 2.
        If cboStore02.SelectedIndex <> 2 Then
            Select Case cboTypeSaisie.SelectedIndex
                Case 0
                    txt_ProtectionMobile_LaResistance.Enabled = True
                    txt_ProtectionMobile_LaResistance.BackColor = Color.White
                    txt_ProtectionMobile_LaResistance.Focus()
                Case 1
                    txt_ProtectionMobile_LaResistance.Enabled = False
                    txt_ProtectionMobile_LaResistance.BackColor = Color.FromArgb(255, 255, 128)
                    cboClassePermeabilite.Enabled = True
                    ' Filled at once so the locked box shows the list value straight away instead
                    ' of keeping the last typed number until the list changes.
                    Select_Value_LaResistance(cboClassePermeabilite, txt_ProtectionMobile_LaResistance)
            End Select
        Else
            Select Case cboTypeSaisie.SelectedIndex
                Case 0
                    ' In typed mode the closure-type list is disabled, so it cannot overwrite the
                    ' typed value.
                    cboTypeFermetures.Enabled = False
                    txt_ProtectionMobile_LaResistance.Enabled = True
                    txt_ProtectionMobile_LaResistance.BackColor = Color.White
                    txt_ProtectionMobile_LaResistance.Focus()
                Case 1
                    cboTypeFermetures.Enabled = True
                    txt_ProtectionMobile_LaResistance.Enabled = False
                    txt_ProtectionMobile_LaResistance.BackColor = Color.FromArgb(255, 255, 128)
                    Select_Value_LaResistance_Fermetures(cboTypeFermetures, txt_ProtectionMobile_LaResistance)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same typed/list switch for the frame value. List mode only locks the box; no value is filled
    ''' in here.
    ''' </summary>
    Private Sub cbo_Cadre_TypeSaisie_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbo_Cadre_TypeSaisie.SelectedIndexChanged
        Select Case cbo_Cadre_TypeSaisie.SelectedIndex
            Case 0
                txt_Cadre_UfmoyenCadre.Enabled = True
                txt_Cadre_UfmoyenCadre.BackColor = Color.White
                txt_Cadre_UfmoyenCadre.Focus()
            Case 1
                txt_Cadre_UfmoyenCadre.Enabled = False
                txt_Cadre_UfmoyenCadre.BackColor = Color.FromArgb(255, 255, 128)
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the resistance box in step with the class list. Code that changes the selection also
    ''' rewrites the box, even while the list is disabled.
    ''' </summary>
    Private Sub cboClassePermeabilite_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboClassePermeabilite.SelectedIndexChanged
        Select_Value_LaResistance(cboClassePermeabilite, txt_ProtectionMobile_LaResistance)
    End Sub

    ''' <summary>
    ''' Nothing moves on until the tab passes Check_TabProtectionMobile. When Tab_Coffre is hidden,
    ''' the next step is report generation, started by calling that button's click handler directly.
    ''' </summary>
    Private Sub btn_ProtectionMobile_Suite_Click(sender As System.Object, e As System.EventArgs) Handles btn_ProtectionMobile_Suite.Click

        If Check_TabProtectionMobile() = False Then
            Exit Sub
        End If

        If Tab_Coffre.Visible = True Then
            TabControlXPP50.SelectedTab = Tab_Coffre
        Else
            btn_Resultats_GenererLeRapportPDF_Click(btn_Resultats_GenererLeRapportPDF, e)
        End If
    End Sub

    ''' <summary>
    ''' Save_Local is one field shared by all numeric boxes. Restoring it is correct only because
    ''' each KeyUp follows the KeyDown of the same box.
    ''' </summary>
    Private Sub txt_ProtectionMobile_LargeurLame_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_LargeurLame.KeyDown
        Save_Local = txt_ProtectionMobile_LargeurLame.Text
    End Sub

    ''' <summary>
    ''' An empty box is accepted. A single character must be a digit, so typing "-" into an empty
    ''' box restores "". Longer text is filtered by getNum, then "12.5" is tested as "12,5", which
    ''' IsNumeric accepts under a comma-decimal culture. Text that still fails and is not empty
    ''' brings up a message and is put back.
    ''' </summary>
    Private Sub txt_ProtectionMobile_LargeurLame_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_LargeurLame.KeyUp
        Select Case Len(txt_ProtectionMobile_LargeurLame.Text)
            Case 0
            Case 1
                If txt_ProtectionMobile_LargeurLame.Text Like "[0-9]" Then
                Else
                    txt_ProtectionMobile_LargeurLame.Text = Save_Local
                End If
            Case Else
                txt_ProtectionMobile_LargeurLame.Text = getNum(txt_ProtectionMobile_LargeurLame.Text)

                If Not IsNumeric(Replace(txt_ProtectionMobile_LargeurLame.Text, ".", ",")) Then
                    If txt_ProtectionMobile_LargeurLame.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txt_ProtectionMobile_LargeurLame.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only the range check runs on leaving; a zero or negative value is handled inside
    ''' Check_TextBoxValue_LessThanOrEqualToZero.
    ''' </summary>
    Private Sub txt_ProtectionMobile_LargeurLame_Leave(sender As System.Object, e As System.EventArgs) Handles txt_ProtectionMobile_LargeurLame.Leave

        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_ProtectionMobile_LargeurLame, Tab_ProtectionMobile) Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same snapshot for txt_ProtectionMobile_DistanceAxes as for the slat width box.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceAxes_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_DistanceAxes.KeyDown
        Save_Local = txt_ProtectionMobile_DistanceAxes.Text
    End Sub

    ''' <summary>
    ''' Same digit, getNum and IsNumeric steps as the slat width box, applied to
    ''' txt_ProtectionMobile_DistanceAxes.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceAxes_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_DistanceAxes.KeyUp
        Select Case Len(txt_ProtectionMobile_DistanceAxes.Text)
            Case 0
            Case 1
                If txt_ProtectionMobile_DistanceAxes.Text Like "[0-9]" Then
                Else
                    txt_ProtectionMobile_DistanceAxes.Text = Save_Local
                End If
            Case Else
                txt_ProtectionMobile_DistanceAxes.Text = getNum(txt_ProtectionMobile_DistanceAxes.Text)

                If Not IsNumeric(Replace(txt_ProtectionMobile_DistanceAxes.Text, ".", ",")) Then
                    If txt_ProtectionMobile_DistanceAxes.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txt_ProtectionMobile_DistanceAxes.Text = Save_Local
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only the positive-value check runs when this box is left.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceAxes_Leave(sender As System.Object, e As System.EventArgs) Handles txt_ProtectionMobile_DistanceAxes.Leave

        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_ProtectionMobile_DistanceAxes, Tab_ProtectionMobile) Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same snapshot for txt_ProtectionMobile_DistanceStoreVitrage.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceStoreVitrage_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_DistanceStoreVitrage.KeyDown
        Save_Local = txt_ProtectionMobile_DistanceStoreVitrage.Text
    End Sub

    ''' <summary>
    ''' Same typing check as the other numeric boxes, applied to
    ''' txt_ProtectionMobile_DistanceStoreVitrage.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceStoreVitrage_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_DistanceStoreVitrage.KeyUp
        Select Case Len(txt_ProtectionMobile_DistanceStoreVitrage.Text)
            Case 0
            Case 1
                If txt_ProtectionMobile_DistanceStoreVitrage.Text Like "[0-9]" Then
                Else
                    txt_ProtectionMobile_DistanceStoreVitrage.Text = Save_Local
                End If
            Case Else
                txt_ProtectionMobile_DistanceStoreVitrage.Text = getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)

                If Not IsNumeric(Replace(txt_ProtectionMobile_DistanceStoreVitrage.Text, ".", ",")) Then
                    If txt_ProtectionMobile_DistanceStoreVitrage.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txt_ProtectionMobile_DistanceStoreVitrage.Text = Save_Local
                    End If
                End If
        End Select
    End Sub


    ''' <summary>
    ''' This distance is the upper bound for the three boxes enabled below, so those boxes become
    ''' editable only once it passes the positive-value check.
    ''' </summary>
    Private Sub txt_ProtectionMobile_DistanceStoreVitrage_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_DistanceStoreVitrage.Leave


        Dim s As String

        s = TradText221
        If Not Check_TextBoxValue_LessThanOrEqualToZero(txt_ProtectionMobile_DistanceStoreVitrage, Tab_ProtectionMobile) Then
            Exit Sub
        End If

        txt_ProtectionMobile_Haut.Enabled = True
        txt_ProtectionMobile_Lateraux.Enabled = True
        txt_ProtectionMobile_Bas.Enabled = True

        checkInputTextbox(txt_ProtectionMobile_DistanceStoreVitrage)

        ' Capping runs only for a nonzero value whose raw text is numeric. The And evaluates both
        ' sides.
        If Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) <> 0 And IsNumeric(txt_ProtectionMobile_DistanceStoreVitrage.Text) Then
            ' The warning shows when the distance is below any of the three boxes. For example, a
            ' distance of 30 with Haut 50 and Lateraux 20 shows it, sets Haut to 30 and leaves
            ' Lateraux at 20.
            If Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(getNum(txt_ProtectionMobile_Haut.Text)) Or
                Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(getNum(txt_ProtectionMobile_Lateraux.Text)) Or
                Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(getNum(txt_ProtectionMobile_Bas.Text)) Then
                lblStore26.Visible = True
                lblStore26.Text = s
            Else
                lblStore26.Visible = False
                lblStore26.Text = ""
            End If

            If Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(getNum(txt_ProtectionMobile_Haut.Text)) Then
                txt_ProtectionMobile_Haut.Text = getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)
            End If

            ' Lateraux and Bas are each capped separately, with the same rule that was applied to
            ' Haut.
            If Val(txt_ProtectionMobile_DistanceStoreVitrage.Text) < Val(txt_ProtectionMobile_Lateraux.Text) Then
                txt_ProtectionMobile_Lateraux.Text = getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)
            End If

            If Val(txt_ProtectionMobile_DistanceStoreVitrage.Text) < Val(txt_ProtectionMobile_Bas.Text) Then
                txt_ProtectionMobile_Bas.Text = getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same snapshot for txt_ProtectionMobile_Haut.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Haut_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_Haut.KeyDown
        Save_Local = txt_ProtectionMobile_Haut.Text
    End Sub

    ''' <summary>
    ''' Same typing check as the other numeric boxes, applied to txt_ProtectionMobile_Haut.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Haut_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_Haut.KeyUp
        Select Case Len(txt_ProtectionMobile_Haut.Text)
            Case 0
            Case 1
                If txt_ProtectionMobile_Haut.Text Like "[0-9]" Then
                Else
                    txt_ProtectionMobile_Haut.Text = Save_Local
                End If
            Case Else
                txt_ProtectionMobile_Haut.Text = getNum(txt_ProtectionMobile_Haut.Text)

                If Not IsNumeric(Replace(txt_ProtectionMobile_Haut.Text, ".", ",")) Then
                    If txt_ProtectionMobile_Haut.Text <> "" Then
                        MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
                        txt_ProtectionMobile_Haut.Text = Save_Local
                    End If
                End If
        End Select
    End Sub


    Private Sub txt_ProtectionMobile_Haut_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_ProtectionMobile_Haut.Leave

        Dim s As String

        s = TradText221
        ' This box uses the less-than-zero check, so 0 is accepted here, while the distance box
        ' rejects it.
        If Not Check_TextBoxValue_LessThanZero(txt_ProtectionMobile_Haut, Tab_ProtectionMobile) Then
            Exit Sub
        End If

        checkInputTextbox(txt_ProtectionMobile_Haut)
        ' Capping applies only when a positive distance exists. For example, a distance of 30 with
        ' Haut 45 sets Haut to 30 and shows the warning. Otherwise the warning is cleared, even if
        ' Lateraux or Bas still exceed the distance.
        If Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) > 0 AndAlso Val(getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)) < Val(getNum(txt_ProtectionMobile_Haut.Text)) Then
            txt_ProtectionMobile_Haut.Text = getNum(txt_ProtectionMobile_DistanceStoreVitrage.Text)
            lblStore26.Visible = True
            lblStore26.Text = s
        Else
            lblStore26.Visible = False
            lblStore26.Text = ""
        End If

        ' Runs after capping, so Calculate_DeltaR sees the corrected value of Haut.
        Calculate_DeltaR()
    End Sub

    ''' <summary>
    ''' Same snapshot for txt_ProtectionMobile_Lateraux, used by its KeyUp check.
    ''' </summary>
    Private Sub txt_ProtectionMobile_Lateraux_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt_ProtectionMobile_Lateraux.KeyDown
        Save_Local = txt_ProtectionMobile_Lateraux.Text
    End Sub

End Class
