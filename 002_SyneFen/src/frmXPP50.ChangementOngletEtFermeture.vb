' Resizes and reconfigures this form whenever the user switches tabs, and clears up related forms
' when it closes. On each tab change, the project information is refreshed first. The window is
' then sized for the selected tab, scaled by the DPI ratio. The tab's "next" button becomes either
' a PDF-generation label or a "next" label, depending on which later sections (opaque part, blind,
' roller-shutter box) are checked. When the form closes, it shuts the associated dialogs, deletes
' the temporary Assistant.ini file and resets the main form's checkbox and showing flag.
Partial Public Class frmXPP50
  Inherits System.Windows.Forms.Form

  'Store Coté Vue interieur ou exterieur
  Public Property InverseStoreFace As Short
    Get

      Return short_InverseStoreFace

    End Get
    Set(ByVal value As Short)

      short_InverseStoreFace = value

    End Set
  End Property

  ' Private Funcs
  '=====================================================================================
  Private Function MaxLength(ByVal inputString() As String, ByVal obj As Object) As SizeF

    Dim sz As SizeF
    Dim longestString As String, currentString As String
    ' Seeding from element 0 requires a non-empty array; an empty one throws before the loop runs.
    longestString = inputString(0)

    For Each currentString In inputString
      ' Strict greater-than keeps the first of equally long strings; length counts characters, so
      ' a shorter string of wide glyphs may still render wider.
      If (currentString.Length > longestString.Length) Then
        longestString = currentString
      End If
    Next

    ' The 1x1 bitmap exists only to supply a Graphics object for text measurement.
    Using bmp As New Bitmap(1, 1), gr As Graphics = Graphics.FromImage(bmp)

      ' Font is resolved at run time on the untyped obj, so passing an object without a Font
      ' member fails here.
      sz = gr.MeasureString(longestString, obj.Font)

    End Using

    Return sz

  End Function

#Region "MDI"
  '====================================================================================
  ' MDI
  '====================================================================================
  Private Sub TabControlXPP50_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabControlXPP50.SelectedTabChanged

    txtProjet_Infos()

    If TabControlXPP50.SelectedTab.Name = [Tab_Cadre].Name Then
      Me.Size = New Size(866 * Declarations.ratioDPI, 480 * Declarations.ratioDPI)

      ' When none of the later sections applies, this tab is the last one, so its button shows the
      ' PDF text and is disabled.
      If chk_ParoiVitree_AvecPartieOpaque.Checked = False And _
         chk_ParoiVitree_ExistenceDunStore.Checked = False And _
         chk_ParoiVitree_AvecCoffreVoletRoulant.Checked = False Then

        btn_Cadre_Suite.Text = Declarations.TradText_ButtonText_GeneratePDF
        btn_Cadre_Suite.Enabled = False

      Else

        btn_Cadre_Suite.Text = Declarations.TradText_ButtonText_Next
        btn_Cadre_Suite.Enabled = True


      End If
    ElseIf TabControlXPP50.SelectedTab.Name = [Tab_ParoiOpaque].Name Then
      Me.Size = New Size(866 * Declarations.ratioDPI, 455 * Declarations.ratioDPI)


      If chk_ParoiVitree_ExistenceDunStore.Checked = False And _
         chk_ParoiVitree_AvecCoffreVoletRoulant.Checked = False Then

        btn_ParoiOpaque_Suite.Text = Declarations.TradText_ButtonText_GeneratePDF
        btn_ParoiOpaque_Suite.Enabled = False

        ' Leaving an earlier tab enabled lets the user move back through it.
        btn_Cadre_Suite.Enabled = True

      Else

        btn_ParoiOpaque_Suite.Text = Declarations.TradText_ButtonText_Next
        btn_ParoiOpaque_Suite.Enabled = True
        btn_Cadre_Suite.Enabled = True

      End If

    ElseIf TabControlXPP50.SelectedTab.Name = [Tab_ProtectionMobile].Name Then

      ' Selection index 1 needs the taller 690 layout; only the height changes, so the width stays
      ' as it was.
      If cboStore02.SelectedIndex = 1 Then
        Me.Height = 690 * Declarations.ratioDPI
      Else
        Me.Height = 530 * Declarations.ratioDPI
      End If

      If chk_ParoiVitree_AvecCoffreVoletRoulant.Checked = False Then
        btn_ProtectionMobile_Suite.Text = Declarations.TradText_ButtonText_GeneratePDF
        btn_ProtectionMobile_Suite.Enabled = False

      Else
        btn_ProtectionMobile_Suite.Text = Declarations.TradText_ButtonText_Next
        btn_ProtectionMobile_Suite.Enabled = True
        btn_Cadre_Suite.Enabled = True
        btn_ParoiOpaque_Suite.Enabled = True

      End If

      ' Centres the form horizontally at the top of the working area, e.g. width 1920 and form 866
      ' gives x = 960 - 433 = 527.
      Me.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width / 2) - (Me.Width / 2), Screen.PrimaryScreen.WorkingArea.Top)

    ElseIf TabControlXPP50.SelectedTab.Name = [Tab_ParoiVitree].Name Then
      Me.Size = New Size(866 * Declarations.ratioDPI, 550 * Declarations.ratioDPI)

    ElseIf TabControlXPP50.SelectedTab.Name = [Tab_Vitrage].Name Then
      Me.Size = New Size(866 * Declarations.ratioDPI, 580 * Declarations.ratioDPI)

    Else

      ' Any tab not matched above, including the box tab, gets the default size and a disabled
      ' button.
      Me.Size = New Size(866 * Declarations.ratioDPI, 455 * Declarations.ratioDPI)
      btn_Coffre_Suite.Enabled = False

    End If

#Region "AutoScroll"
    ' Measured against the primary screen only, so the form scrolls whenever either dimension
    ' overflows that screen.
    If (Me.Size.Width > Screen.PrimaryScreen.WorkingArea.Width) Or (Me.Size.Height > Screen.PrimaryScreen.WorkingArea.Height) Then
      Me.AutoScroll = True
    Else
      Me.AutoScroll = False
    End If
#End Region

  End Sub

#End Region

  Private Sub frmXPP50_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    My.Forms.frmAssistant.Close()
    My.Forms.frmChooseVerre.Close()
    My.Forms.frmChooseStore.Close()
    My.Forms.frmDefinitionFeuillete_XPP50.Close()
    My.Forms.frmEpLame_XPP50.Close()
    My.Forms.frmLameDAireVentile_XPP50.Close()
    My.Forms.frmPanComplexe_XPP50.Close()
    My.Forms.frmRemplissageLameDAir_XPP50.Close()
    My.Forms.frmSaisieStoVolet_XPP50.Close()
    My.Forms.frmSaisieDuStore_XPP50.Close()
    My.Forms.frmSaisieDuStoreToile_XPP50.Close()
    My.Forms.frmSaisieDuStoreVolet_XPP50.Close()
    My.Forms.frmSaisieDuVitrage_XPP50.Close()
    My.Forms.frmStoreDetail_XPP50.Close()
    ' The statements after Dispose touch only files, shared flags and the main form, not this
    ' form's controls.
    Me.Dispose()

    ' The existence check keeps Kill from raising an error when the file is already gone.
    If System.IO.File.Exists(Declarations.PATHTEMP & "\Assistant.ini") Then
      Kill(Declarations.PATHTEMP & "\Assistant.ini")
    End If

    My.Forms.FrmPrincipale.chkSolarFactorXP50.CheckState = CheckState.Unchecked
    Declarations.isXPP50Showing = False

  End Sub

End Class
