' Sets up the XP P50 form when it opens and keeps its glazed-wall surfaces and glazing description
' consistent. Loading applies the translation, fills extra list entries, sets defaults, then runs
' the checkbox handlers by hand so tabs and fields match the starting check states.
' txtProjet_Infos builds a one-line description of the glass build-up from the per-pane labels and
' gap lists, and the checkbox handlers call it again when their state changes. The three
' Calculate_ procedures each derive one of the joinery, glazed or opaque surface as height × width
' minus the other surfaces, rounded to two decimals. The two Check_ functions parse the wall
' fields and, on a bad value, show a translated error and return to the glazed-wall tab.
Imports System.Resources
Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form

    'Chargement de la form
    Private Sub frmXPP50_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        isXPP50Showing = True

        FrmPrincipale.chkSolarFactorXP50.CheckState = CheckState.Checked

        ' Translation runs before the extra list entries are added and before the defaults are
        ' set, so those later steps work on already translated controls.
        Call LoadTanslation(Me, culture)
        ' The gap lists get their entry 12 (custom width) as the main window's do in ComboTranslation.
        cboEpaisseurDeLame00.Items.Add(TradText159) : cboEpaisseurDeLame01.Items.Add(TradText159) : cboEpaisseurDeLame02.Items.Add(TradText159)
        ' The glass lists hold the two fixed entries from the resources, then the makers' catalogues.
        CheckSpectralFile.checkSpectralFile(cboFabricant00, cboFabricant01, cboFabricant02, cboFabricant03)

        ' Defaults are set before the handlers below run, so the handlers read the default check
        ' states.
        SetDefaultValue()

        Call Tranlate_Ug()

        ' The three handlers are called directly because CheckedChanged only fires on a change,
        ' and the default states would otherwise leave tabs and fields unsynchronised.
        chk_AvecPartieOpaque_CheckedChanged(sender, e)

        chk_ExistenceDunStore_CheckedChanged(sender, e)

        chk_ParoiVitree_AvecCoffreVoletRoulant_CheckedChanged(sender, e)

        ' Runs after chk_AvecPartieOpaque_CheckedChanged has recalculated the glazed surface, so
        ' the glazing tab starts with that recalculated value.
        txt_Vitrage_SurfaceDeVitrage.Text = txt_ParoiVitree_SurfaceDeVitrage.Text

        ' Only Unchecked hides the opaque surface label, box and unit; Checked and Indeterminate
        ' both show them.
        If chk_ParoiVitree_AvecPartieOpaque.CheckState = CheckState.Unchecked Then
            lbl_ParoiVitree_SurfaceOpaque.Visible = False
            txt_ParoiVitree_SurfaceOpaque.Visible = False
            lbl_ParoiVitree_SurfaceOpaque_Unit.Visible = False
        Else
            lbl_ParoiVitree_SurfaceOpaque.Visible = True
            txt_ParoiVitree_SurfaceOpaque.Visible = True
            lbl_ParoiVitree_SurfaceOpaque_Unit.Visible = True
        End If

        ' Same rule for the roller-shutter box: every state but Unchecked shows its surface
        ' fields.
        If chk_ParoiVitree_AvecCoffreVoletRoulant.CheckState = CheckState.Unchecked Then
            lbl_ParoiVitree_SurfaceCoffre.Visible = False
            txt_ParoiVitree_SurfaceCoffre.Visible = False
            lbl_ParoiVitree_SurfaceCoffre_Unit.Visible = False
        Else
            lbl_ParoiVitree_SurfaceCoffre.Visible = True
            txt_ParoiVitree_SurfaceCoffre.Visible = True
            lbl_ParoiVitree_SurfaceCoffre_Unit.Visible = True
        End If

        ' The description is built after every handler and default above, so it reflects the final
        ' pane, gas and blind choices.
        Call txtProjet_Infos()

        lblEpaisseurTotal.Text = "16"

        ' One font object is shared by the header, row and default cell styles of all four grids.
        Dim fnt As New Font("Tahoma", 11, FontStyle.Regular, GraphicsUnit.World, 1, False)

        T_grdCarEnerg_Store.ColumnHeadersDefaultCellStyle.Font = fnt
        T_grdCarEnerg_Store.RowsDefaultCellStyle.Font = fnt
        T_grdCarEnerg_Store.DefaultCellStyle.Font = fnt

        T_grdCarLum_Store.ColumnHeadersDefaultCellStyle.Font = fnt
        T_grdCarLum_Store.RowsDefaultCellStyle.Font = fnt
        T_grdCarLum_Store.DefaultCellStyle.Font = fnt

        T_grdCarEnergVenitVert.ColumnHeadersDefaultCellStyle.Font = fnt
        T_grdCarEnergVenitVert.RowsDefaultCellStyle.Font = fnt
        T_grdCarEnergVenitVert.DefaultCellStyle.Font = fnt

        T_grdCarLumiVenitVert.ColumnHeadersDefaultCellStyle.Font = fnt
        T_grdCarLumiVenitVert.RowsDefaultCellStyle.Font = fnt
        T_grdCarLumiVenitVert.DefaultCellStyle.Font = fnt

        ' CInt rounds half to even, so with ratioDPI 1.25 the size is 1082 × 688 (1082.5 and 687.5
        ' both round to the even neighbour).
        Me.Size = New Size(CInt(866 * ratioDPI), CInt(550 * ratioDPI))

        ' Set only after every handler replay and the description build above have finished.
        isLoadedXPP50 = True

        btn_Resultats_GenererLeRapportPDF.Enabled = False

    End Sub

    ''' <summary>
    ''' Builds Vitrage_txtInformations from the outer pane (03) inward: each further pane adds " +
    ''' ", its gap and its designation and thickness, with 02, 01 and 00 taken in that order as the
    ''' pane count rises.
    ''' </summary>
    Public Sub txtProjet_Infos()
        Dim Pourcentage As String
        Dim posMin As Short

        Dim vNombreDeVerres As Integer


        ' The empty Catch swallows any exception, leaving Vitrage_txtInformations partly built and
        ' txtInformations01 unchanged.
        Try

            'récupération du nombre de vitre
            vNombreDeVerres = cbo_Vitrage_NombreDeVerres.SelectedIndex + 1

            If vNombreDeVerres >= 1 Then

                ' This assignment is the only place the string is restarted; every later step
                ' appends to it.
                Vitrage_txtInformations = lblDesignation03.Text & " " & lblEpaisseurDeVerre03.Text

            End If

            ' Gas index 0 writes the gap width alone, 1 puts trimText of the percentage label
            ' before it, and 2 puts the percentage cut at its first comma; any other index adds
            ' nothing for this pane. With two panes and gas 0 the result is "designation03
            ' thickness03 + gap02 + designation02 thickness02".
            If vNombreDeVerres >= 2 Then

                Pourcentage = lblPourcentageDAire02.Text
                If cboGaz02.SelectedIndex = 0 Then

                    Vitrage_txtInformations = Vitrage_txtInformations & " + " & cboEpaisseurDeLame02.Text & " + " & lblDesignation02.Text & " " & lblEpaisseurDeVerre02.Text

                ElseIf cboGaz02.SelectedIndex = 1 Then 'VIDE

                    Vitrage_txtInformations = Vitrage_txtInformations & " + " & trimText(lblPourcentageDAire02.Text) & " " & cboEpaisseurDeLame02.Text & " + " & lblDesignation02.Text & " " & lblEpaisseurDeVerre02.Text & " "

                ElseIf cboGaz02.SelectedIndex = 2 Then

                    ' InStr is 1-based and returns 0 when there is no comma, so Substring keeps
                    ' only the text before the first comma ("90,5" gives posMin 3 and "90").
                    ' Without a comma the whole percentage text is kept.
                    posMin = InStr(Pourcentage, ",")
                    If posMin > 0 Then Pourcentage = Pourcentage.Substring(0, posMin - 1)
                    Vitrage_txtInformations = Vitrage_txtInformations & " + " & Pourcentage & " " & cboEpaisseurDeLame02.Text & " + " & lblDesignation02.Text & " " & lblEpaisseurDeVerre02.Text

                End If

            End If

            ' Same three gas cases as pane 02, using the pane 01 controls.
            If vNombreDeVerres >= 3 Then

                Pourcentage = lblPourcentageDAire01.Text
                If cboGaz01.SelectedIndex = 0 Then

                    Vitrage_txtInformations = Vitrage_txtInformations & " + " & cboEpaisseurDeLame01.Text & " + " & lblDesignation01.Text & " " & lblEpaisseurDeVerre01.Text

                ElseIf cboGaz01.SelectedIndex = 1 Then 'VIDE

                    Vitrage_txtInformations = Vitrage_txtInformations & " + " & trimText(lblPourcentageDAire01.Text) & " " & cboEpaisseurDeLame01.Text & " + " & lblDesignation01.Text & " " & lblEpaisseurDeVerre01.Text & " "

                ElseIf cboGaz01.SelectedIndex = 2 Then

                    posMin = InStr(Pourcentage, ",")
                    If posMin > 0 Then Pourcentage = Pourcentage.Substring(0, posMin - 1)
                    Vitrage_txtInformations = Vitrage_txtInformations & " + " & Pourcentage & " " & cboEpaisseurDeLame01.Text & " + " & lblDesignation01.Text & " " & lblEpaisseurDeVerre01.Text

                End If
            End If

            ' Same three gas cases, using the pane 00 controls for the fourth pane.
            If vNombreDeVerres >= 4 Then

                Pourcentage = lblPourcentageDAire00.Text
                If cboGaz00.SelectedIndex = 0 Then

                    Vitrage_txtInformations = Vitrage_txtInformations & " + " & cboEpaisseurDeLame00.Text & " + " & lblDesignation00.Text & " " & lblEpaisseurDeVerre00.Text

                ElseIf cboGaz00.SelectedIndex = 1 Then 'VIDE

                    Vitrage_txtInformations = Vitrage_txtInformations & " + " & trimText(lblPourcentageDAire00.Text) & " " & cboEpaisseurDeLame00.Text & " + " & lblDesignation00.Text & " " & lblEpaisseurDeVerre00.Text & " "

                ElseIf cboGaz00.SelectedIndex = 2 Then

                    posMin = InStr(Pourcentage, ",")
                    If posMin > 0 Then Pourcentage = Pourcentage.Substring(0, posMin - 1)
                    Vitrage_txtInformations = Vitrage_txtInformations & " + " & Pourcentage & " " & cboEpaisseurDeLame00.Text & " + " & lblDesignation00.Text & " " & lblEpaisseurDeVerre00.Text

                End If
            End If

            ' The blind suffix is chosen by Langage; a value other than the four names tested adds
            ' no suffix.
            If chk_ParoiVitree_ExistenceDunStore.CheckState = CheckState.Checked Then
                If Langage = "Français" Then
                    Vitrage_txtInformations = Vitrage_txtInformations & " + Store"
                ElseIf Langage = "Anglais" Then
                    Vitrage_txtInformations = Vitrage_txtInformations & " + Blind"
                ElseIf Langage = "Allemand" Then
                    Vitrage_txtInformations = Vitrage_txtInformations & " + Blende"
                ElseIf Langage = "Espagnol" Then
                    Vitrage_txtInformations = Vitrage_txtInformations & " + Store"
                End If
            End If

            ' Vitrage_txtInformations is always updated, but the visible box is overwritten only
            ' while Auto_txtInfos_Projet is False.
            If Auto_txtInfos_Projet = False Then
                txtInformations01.Text = Vitrage_txtInformations
            End If


        Catch ex As Exception
        End Try



    End Sub


    ''' <summary>
    ''' Splits on "-", keeps every piece except the last, drops "%" and prefixes each kept piece
    ''' with a space, then strips language-specific endings that are followed by a space. A
    ''' hypothetical "90% Argon -10% Air" gives " 90 Argon " and then " 90 Ar"; text without "-"
    ''' gives "".
    ''' </summary>
    Private Function trimText(ByVal strInputValue As String) As String
        Dim i As Int16
        Dim words As Object = Split(strInputValue, "-")

        trimText = ""
        For i = 0 To UBound(words) - 1
            trimText = trimText & " " & Replace(words(i), "%", "")
        Next i

        ' The English/French and German branches remove the same three endings; only Spanish uses
        ' accented ones ("Argón " and "Kriptón " reduce to "Ar" and "Kr").
        If Langage = "Anglais" Or Langage = "Français" Then
            trimText = Replace(trimText, "gon ", "")
            trimText = Replace(trimText, "ypton ", "")
            trimText = Replace(trimText, "non ", "")
        ElseIf Langage = "Allemand" Then
            trimText = Replace(trimText, "gon ", "")
            trimText = Replace(trimText, "ypton ", "")
            trimText = Replace(trimText, "non ", "")
        ElseIf Langage = "Espagnol" Then
            trimText = Replace(trimText, "gón ", "")
            trimText = Replace(trimText, "iptón ", "")
            trimText = Replace(trimText, "non ", "")
        End If

    End Function
    ''' <summary>
    ''' Shows or hides the opaque-part tab and fields, recomputes the glazed surface so it takes
    ''' back or gives up the opaque share, then redraws the result panel in frmAssistant.
    ''' </summary>
    Private Sub chk_AvecPartieOpaque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ParoiVitree_AvecPartieOpaque.CheckedChanged

        ' CheckState converts to Boolean: Unchecked (0) hides the tab, Checked and Indeterminate
        ' show it.
        Tab_ParoiOpaque.Visible = chk_ParoiVitree_AvecPartieOpaque.CheckState
        Call Set_ParoiVitreeSurfaceOpaque_Visible(chk_ParoiVitree_AvecPartieOpaque.CheckState)
        ' For a 2 × 1.5 wall with joinery 0.6 and opaque 0.4, the glazed surface becomes 3 − 1.0 =
        ' 2 when checked and 3 − 0.6 = 2.4 when unchecked.
        Call Calculate_SurfaceDeVitrage()

        If chk_ParoiVitree_AvecPartieOpaque.CheckState = CheckState.Unchecked Then
            lbl_ParoiVitree_SurfaceOpaque.Visible = False
            txt_ParoiVitree_SurfaceOpaque.Visible = False
            lbl_ParoiVitree_SurfaceOpaque_Unit.Visible = False
        Else
            lbl_ParoiVitree_SurfaceOpaque.Visible = True
            txt_ParoiVitree_SurfaceOpaque.Visible = True
            lbl_ParoiVitree_SurfaceOpaque_Unit.Visible = True
        End If

        frmAssistant.ReDraw_Panel_Result()

    End Sub 'chk_AvecPartieOpaque_CheckedChanged

    ''' <summary>
    ''' Shows the mobile protection tab only with a blind, and picks the characteristics source,
    ''' then refreshes the description because its blind suffix depends on this box.
    ''' </summary>
    Private Sub chk_ExistenceDunStore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ParoiVitree_ExistenceDunStore.CheckedChanged

        Tab_ProtectionMobile.Visible = chk_ParoiVitree_ExistenceDunStore.CheckState

        If chk_ParoiVitree_ExistenceDunStore.CheckState = CheckState.Checked Then
            chk_ProtectionMobile_CaracteristiquesMatrices.CheckState = CheckState.Checked
            ' The Donne handler is run directly in both branches so it re-evaluates even when its
            ' own box raises no CheckedChanged.
            chk_ProtectionMobile_CaracteristiquesDonne_CheckedChanged(chk_ProtectionMobile_CaracteristiquesDonne, e)
        Else
            chk_ProtectionMobile_CaracteristiquesDonne.CheckState = CheckState.Checked
            chk_ProtectionMobile_CaracteristiquesDonne_CheckedChanged(chk_ProtectionMobile_CaracteristiquesDonne, e)
        End If

        txtProjet_Infos()
    End Sub

    ''' <summary>
    ''' Joinery surface = height × width − glazed − opaque, where the opaque surface counts only
    ''' while its box is checked.
    ''' </summary>
    Private Sub Calculate_SurfaceMenuiserie()
        Dim vHauteurParoiVitree As Double
        Dim vSurfaceOppaque As Double = 0
        Dim vLargeurParoiVitree As Double
        Dim vSurfaceVitree As Double = 0

        ' Val gives 0 when the text from getNum has no leading number, so an empty field counts as
        ' 0.
        vHauteurParoiVitree = Val(getNum(txt_ParoiVitree_Hauteur.Text))
        vLargeurParoiVitree = Val(getNum(txt_ParoiVitree_Largeur.Text))
        vSurfaceVitree = Val(getNum(txt_ParoiVitree_SurfaceDeVitrage.Text))

        If chk_ParoiVitree_AvecPartieOpaque.Checked = True Then
            vSurfaceOppaque = Val(getNum(txt_ParoiVitree_SurfaceOpaque.Text))
        Else
            vSurfaceOppaque = 0
        End If


        ' Example: 2 × 1.5 − (0.4 + 2.1) = 0.5; no lower bound is applied here, and a negative
        ' result is written as it comes.
        txt_ParoiVitree_SurfaceMenuiserie.Text = getNum(Math.Round(vHauteurParoiVitree * vLargeurParoiVitree - (vSurfaceOppaque + vSurfaceVitree), 2))
    End Sub 'Calculate_SurfaceMenuiserie

    ''' <summary>
    ''' Glazed surface = height × width − joinery − opaque, the opaque part again counting only
    ''' while its box is checked.
    ''' </summary>
    Private Sub Calculate_SurfaceDeVitrage()

        Dim vHauteurParoiVitree As Double
        Dim vSurfaceOppaque As Double = 0
        Dim vLargeurParoiVitree As Double
        Dim vSurfaceMenuiserie As Double = 0


        vHauteurParoiVitree = Val(getNum(txt_ParoiVitree_Hauteur.Text))

        vLargeurParoiVitree = Val(getNum(txt_ParoiVitree_Largeur.Text))

        vSurfaceMenuiserie = Val(getNum(txt_ParoiVitree_SurfaceMenuiserie.Text))

        If chk_ParoiVitree_AvecPartieOpaque.Checked = True Then
            vSurfaceOppaque = Val(getNum(txt_ParoiVitree_SurfaceOpaque.Text))
        Else
            vSurfaceOppaque = 0
        End If

        txt_ParoiVitree_SurfaceDeVitrage.Text = getNum(Math.Round(vHauteurParoiVitree * vLargeurParoiVitree - (vSurfaceOppaque + vSurfaceMenuiserie), 2))

    End Sub 'Calculate_SurfaceDeVitrage

    ''' <summary>
    ''' Unlike the other two, reads no checkbox: the opaque surface is always the remainder after
    ''' joinery and glazed surfaces.
    ''' </summary>
    Private Sub Calculate_SurfaceOpaque()

        Dim vHauteurParoiVitree As Double
        Dim vSurfaceVitree As Double = 0
        Dim vLargeurParoiVitree As Double
        Dim vSurfaceMenuiserie As Double = 0


        vHauteurParoiVitree = Val(getNum(txt_ParoiVitree_Hauteur.Text))

        vLargeurParoiVitree = Val(getNum(txt_ParoiVitree_Largeur.Text))

        vSurfaceVitree = Val(getNum(txt_ParoiVitree_SurfaceDeVitrage.Text))

        vSurfaceMenuiserie = Val(getNum(txt_ParoiVitree_SurfaceMenuiserie.Text))

        txt_ParoiVitree_SurfaceOpaque.Text = getNum(Math.Round(vHauteurParoiVitree * vLargeurParoiVitree - (vSurfaceMenuiserie + vSurfaceVitree), 2))

    End Sub 'Calculate_SurfaceOpaque

    ''' <summary>
    ''' Parses the passed box into vSurfaceMenuiserie whatever field it is, then height, width,
    ''' glazed and (if checked) opaque surfaces. Rejects a negative passed value, or glazed plus
    ''' opaque above height × width; e.g. 2 × 1.5 with glazed 2.5 and opaque 0.6 gives −0.1 and
    ''' fails.
    ''' </summary>
    Private Function Check_SurfaceParoiVitrage_TextBoxValue(ByRef textbox As Windows.Forms.TextBox) As Boolean

        Dim vHauteurParoiVitree As Double
        Dim vLargeurParoiVitree As Double
        Dim vSurfaceVitree As Double = 0
        Dim vSurfaceMenuiserie As Double = 0
        Dim vSurfaceOppaque As Double = 0
        Dim compareValueFlag As Boolean

        ' Only this first parse switches the tab here; later parse failures return False with the
        ' tab handling left to ConvertToDouble, which receives Tab_ParoiVitree.
        If ConvertToDouble(textbox, vSurfaceMenuiserie, Tab_ParoiVitree) = False Then
            TabControlXPP50.SelectedTab = Tab_ParoiVitree
            Return False
        End If

        Try
            If ConvertToDouble(txt_ParoiVitree_Hauteur, vHauteurParoiVitree, Tab_ParoiVitree) = False Then
                Return False
            End If

            If ConvertToDouble(txt_ParoiVitree_Largeur, vLargeurParoiVitree, Tab_ParoiVitree) = False Then
                Return False
            End If

            If ConvertToDouble(txt_ParoiVitree_SurfaceDeVitrage, vSurfaceVitree, Tab_ParoiVitree) = False Then
                Return False
            End If

            If chk_ParoiVitree_AvecPartieOpaque.Checked = True Then
                If ConvertToDouble(txt_ParoiVitree_SurfaceOpaque, vSurfaceOppaque, Tab_ParoiVitree) = False Then
                    Return False
                End If
            Else
                vSurfaceOppaque = 0
            End If

            ' The rules are tested in order and only the first failing one shows its message.
            compareValueFlag = True

            If vSurfaceMenuiserie < 0 Then
                MessageBox.Show(TradText_ValueCantBeSmallThanZero, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                compareValueFlag = False
            ElseIf vHauteurParoiVitree * vLargeurParoiVitree - (vSurfaceVitree + vSurfaceOppaque) < 0 Then
                MessageBox.Show(TradText_LaSurfaceDeLaBaieNe, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                compareValueFlag = False
            End If

            If compareValueFlag = False Then
                TabControlXPP50.SelectedTab = Tab_ParoiVitree
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Reached only for an exception raised inside the Try; failures reported through
            ' ConvertToDouble's False return do not get this message.
            MessageBox.Show(TradText_NumberFormatIncorrect, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_ParoiVitree
            Return False
        End Try

    End Function 'Check_SurfaceParoiVitrage_TextBoxValue


    ''' <summary>
    ''' Same checks as Check_SurfaceParoiVitrage_TextBoxValue except that zero is also rejected,
    ''' with the width-or-height message, so 0 passes the first function but fails here.
    ''' </summary>
    Private Function Check_SurfaceParoiVitrage_TextBoxValue_LessOrEqualThanZero(ByRef textbox As Windows.Forms.TextBox) As Boolean

        Dim vHauteurParoiVitree As Double
        Dim vLargeurParoiVitree As Double
        Dim vSurfaceVitree As Double = 0
        Dim vSurfaceMenuiserie As Double = 0
        Dim vSurfaceOppaque As Double = 0
        Dim compareValueFlag As Boolean

        If ConvertToDouble(textbox, vSurfaceMenuiserie, Tab_ParoiVitree) = False Then
            TabControlXPP50.SelectedTab = Tab_ParoiVitree
            Return False
        End If

        Try
            If ConvertToDouble(txt_ParoiVitree_Hauteur, vHauteurParoiVitree, Tab_ParoiVitree) = False Then
                Return False
            End If

            If ConvertToDouble(txt_ParoiVitree_Largeur, vLargeurParoiVitree, Tab_ParoiVitree) = False Then
                Return False
            End If

            If ConvertToDouble(txt_ParoiVitree_SurfaceDeVitrage, vSurfaceVitree, Tab_ParoiVitree) = False Then
                Return False
            End If

            If chk_ParoiVitree_AvecPartieOpaque.Checked = True Then
                If ConvertToDouble(txt_ParoiVitree_SurfaceOpaque, vSurfaceOppaque, Tab_ParoiVitree) = False Then
                    Return False
                End If
            Else
                vSurfaceOppaque = 0
            End If

            compareValueFlag = True

            ' The test is <= 0 here against < 0 in the other function; the area rule that follows
            ' is identical.
            If vSurfaceMenuiserie <= 0 Then
                MessageBox.Show(TradText_ValueWidthOrHeightCantBeSmallOrEqualToZero, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                compareValueFlag = False
            ElseIf vHauteurParoiVitree * vLargeurParoiVitree - (vSurfaceVitree + vSurfaceOppaque) < 0 Then
                MessageBox.Show(TradText_LaSurfaceDeLaBaieNe, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
                compareValueFlag = False
            End If

            If compareValueFlag = False Then
                TabControlXPP50.SelectedTab = Tab_ParoiVitree
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(TradText_NumberFormatIncorrect, "XP P50-777", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TabControlXPP50.SelectedTab = Tab_ParoiVitree
            Return False
        End Try

    End Function 'Check_SurfaceParoiVitrage_TextBoxValue_LessOrEqualThanZero

End Class 'frmXPP50
