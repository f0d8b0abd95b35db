' Reacts to the protection type chosen in cboStore02 by storing a type string in typeStore,
' switching the slat-related inputs on or off, refilling cboStore03 and the position list, and
' moving and resizing controls and the form for that type. For the first two indices, the
' cboStore03 entries come from the files found in a folder under the application directory that is
' named after the type. The third index uses a fixed entry instead. Every coordinate is multiplied
' by ratioDPI so the layout scales with display density. Each branch ends with a DeltaR
' calculation, which runs only once the lists and layout are set.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class frmXPP50
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Wired to both SelectedIndexChanged and TextChanged, so it also runs again when text is typed
    ''' into the combo. An index of -1 or above 2 matches no Case and leaves the form as it is.
    ''' </summary>
    Private Sub cboStore02_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStore02.SelectedIndexChanged, cboStore02.TextChanged

        ' Holds each file name returned by Dir$ while the folder is enumerated.
        Dim nomdir As String = ""

        ''========================Choix de la protection Toile=====================================
        Select Case cboStore02.SelectedIndex

            ' Toile mode disables the slat inputs, fills cboStore03 from the Toile folder and lets
            ' the DeltaR group take over the slat group's space.
            Case 0

                ' typeStore keeps the chosen mode as a string on the form, where code outside this
                ' handler can read it.
                typeStore = "Toile"

                ' In all three cases, txtStore10 and txtStore04 are locked, given the same fixed
                ' background colour and emptied.
                cboStore03.Visible = True
                txtStore10.Enabled = False
                txtStore10.BackColor = ColorTranslator.FromOle(&HC0FFC0)
                txtStore10.Text = ""

                txtStore04.Enabled = False
                txtStore04.BackColor = ColorTranslator.FromOle(&HC0FFC0)
                txtStore04.Text = ""

                ' Dir$ with a folder path ending in a backslash starts enumerating that folder's
                ' files and returns the first name, or an empty string when nothing matches. Each
                ' later Dir$() call with no arguments continues the same enumeration.
                nomdir = Dir$(My.Application.Info.DirectoryPath & "\Base VD_Stores\Toile\", FileAttribute.Normal)

                ' Replace removes ".vdd" wherever it occurs in the name, so a file named
                ' Standard.vdd is listed as Standard.
                nomdir = Replace(nomdir, ".vdd", "")
                chk_ProtectionMobile_CaracteristiquesDonne.Enabled = False
                chk_ProtectionMobile_CaracteristiquesMatrices.Enabled = False
                cbo_ProtectionMobile_AngleDeProfilreel.Enabled = False
                cbo_ProtectionMobile_InclinaisonDesLames.Enabled = False
                txt_ProtectionMobile_DistanceAxes.Enabled = False
                txt_ProtectionMobile_LargeurLame.Enabled = False
                CaracteristiquesDuStore_Closed.Visible = False
                cbo_ProtectionMobile_TeinteDesLames.Enabled = False
                ' Resets the grid defaults shared with the Venitien case; the Volet case calls a
                ' different reset routine.
                SetDefaultValue_ProtectionMobile_DataGridView()
                txtStore05.Text = String.Empty
                btn_ProtectionMobile_StoreDetail.Visible = False
                ' cboStore03 always starts with TradText009 and TradText010, followed by the first
                ' file name and then the rest in enumeration order.
                cboStore03.Items.Clear()
                cboStore03.Items.Add(TradText009)
                cboStore03.Items.Add(TradText010)
                cboStore03.Items.Add(nomdir)

                Dim i As Int16 = 1


                ' Continues the enumeration started by the Dir$ call with a path; the loop ends
                ' when Dir$ returns an empty string.
                nomdir = Dir$()

                Do Until nomdir = ""
                    i = i + 1
                    nomdir = Replace(nomdir, ".vdd", "")
                    cboStore03.Items.Add(nomdir)
                    nomdir = Dir$()
                Loop
                ' Clearing Text leaves no store chosen, so a new pick is needed after every type
                ' change.
                cboStore03.Text = ""
                cboStore03.Enabled = True

                ' With the slat group hidden, the DeltaR group takes its location, width and
                ' height and fills the vacated space.
                gbr_ProtectionMobile_Lame.Visible = False
                grp_ProtectionMobile_DeltaR.Location = gbr_ProtectionMobile_Lame.Location
                grp_ProtectionMobile_DeltaR.Width = gbr_ProtectionMobile_Lame.Width
                grp_ProtectionMobile_DeltaR.Height = gbr_ProtectionMobile_Lame.Height

                ' The type, class and resistance rows stack at y 4, 35 and 66 with their inputs at
                ' x 156. With ratioDPI 1.5, for example, x 156 becomes 234.
                lbl_ProtectionMobile_TypeSaisie.Location = New System.Drawing.Point(15 * ratioDPI, 4 * ratioDPI)
                cboTypeSaisie.Location = New System.Drawing.Point(156 * ratioDPI, 4 * ratioDPI)

                lbl_ProtectionMobile_Classe.Location = New System.Drawing.Point(15 * ratioDPI, 35 * ratioDPI)
                cboClassePermeabilite.Location = New System.Drawing.Point(156 * ratioDPI, 35 * ratioDPI)

                lbl_ProtectionMobile_LaResistance.Location = New System.Drawing.Point(15 * ratioDPI, 66 * ratioDPI)
                txt_ProtectionMobile_LaResistance.Location = New System.Drawing.Point(156 * ratioDPI, 66 * ratioDPI)

                lbl_ProtectionMobile_TypeFermetures.Visible = False
                cboTypeFermetures.Visible = False

                lbl_ProtectionMobile_Classe.Visible = True
                cboClassePermeabilite.Visible = True

                gbr_ProtectionMobile_Espaces.Visible = True
                lbl_ProtectionMobile_CoefficientDouverture.Visible = True
                txtStore05.Visible = True
                LabelX5.Visible = True

                CaracteristiquesDuStore.Location = New System.Drawing.Point(13 * ratioDPI, 218 * ratioDPI)

                gbr_ProtectionMobile_TypeDeProtection.Height = 377 * ratioDPI

                lblStore25.Location = New System.Drawing.Point(14 * ratioDPI, 388 * ratioDPI)
                lblStore26.Location = New System.Drawing.Point(14 * ratioDPI, 411 * ratioDPI)
                btn_ProtectionMobile_Suite.Location = New System.Drawing.Point(326 * ratioDPI, 437 * ratioDPI)

                ' The form drops to 530 scaled pixels here and in the Volet case, compared with
                ' 690 for Venitien, which also shows the slat group.
                Me.Height = 530 * ratioDPI

                ' The upper bound is the glass-count index plus one, giving index+2 slots: slots 0
                ' and 1 hold the two fixed texts and slots 2 onward hold the per-glass texts. With
                ' index 2, four slots hold TradText114, TradText115, TradText150 and TradText151,
                ' while the combo lists them in the order 114, 150, 151, 115.
                Dim Possition(cbo_Vitrage_NombreDeVerres.SelectedIndex + 1) As String

                cbo_ProtectionMobile_Possition.Items.Clear()

                cbo_ProtectionMobile_Possition.Items.Add(TradText114)
                Possition(0) = TradText114
                ' A glass-count index of 1, 2 or 3 adds one, two or three intermediate positions;
                ' any other index adds none.
                If cboStore02.SelectedIndex <> 2 Then
                    If cbo_Vitrage_NombreDeVerres.SelectedIndex = 1 Then
                        cbo_ProtectionMobile_Possition.Items.Add(TradText150)
                        Possition(2) = TradText150
                    ElseIf cbo_Vitrage_NombreDeVerres.SelectedIndex = 2 Then
                        cbo_ProtectionMobile_Possition.Items.Add(TradText150)
                        cbo_ProtectionMobile_Possition.Items.Add(TradText151)
                        Possition(2) = TradText150
                        Possition(3) = TradText151
                    ElseIf cbo_Vitrage_NombreDeVerres.SelectedIndex = 3 Then
                        cbo_ProtectionMobile_Possition.Items.Add(TradText150)
                        cbo_ProtectionMobile_Possition.Items.Add(TradText151)
                        cbo_ProtectionMobile_Possition.Items.Add(TradText152)
                        Possition(2) = TradText150
                        Possition(3) = TradText151
                        Possition(4) = TradText152
                    End If
                End If
                ' TradText115 is added last to the combo but stored in slot 1, because the array
                ' only feeds the width measurement and its order has no effect there.
                cbo_ProtectionMobile_Possition.Items.Add(TradText115)
                Possition(1) = TradText115

                ' MaxLength receives the texts and the combo, and its Width result plus 5 becomes
                ' the drop-down width. A width of 120.6 rounds to 121, giving 126.
                Dim MaLargeur1 As Single = MaxLength(Possition, cbo_ProtectionMobile_Possition).Width

                cbo_ProtectionMobile_Possition.SelectedIndex = 0
                cbo_ProtectionMobile_Possition.DropDownWidth = (Convert.ToInt32(MaLargeur1)) + 5

                ' DeltaR is recalculated only after the position list has been rebuilt and its
                ' first entry selected.
                Calculate_DeltaR()

            ' Venitien follows the Toile steps but enables the slat inputs, shows the slat group,
            ' lays out the DeltaR fields in two columns and makes the form taller.
            Case 1
                '========================Venitien=====================================
                typeStore = "Venitien"

                cboStore03.Visible = True
                txtStore10.Enabled = False
                txtStore10.BackColor = ColorTranslator.FromOle(&HC0FFC0)
                txtStore10.Text = ""

                txtStore04.Enabled = False
                txtStore04.BackColor = ColorTranslator.FromOle(&HC0FFC0)
                txtStore04.Text = ""

                nomdir = Dir$(My.Application.Info.DirectoryPath & "\Base VD_Stores\Venitien\", FileAttribute.Normal)

                nomdir = Replace(nomdir, ".vdd", "")
                chk_ProtectionMobile_CaracteristiquesDonne.Enabled = True
                chk_ProtectionMobile_CaracteristiquesMatrices.Enabled = True
                cbo_ProtectionMobile_AngleDeProfilreel.Enabled = True
                cbo_ProtectionMobile_InclinaisonDesLames.Enabled = True
                txt_ProtectionMobile_DistanceAxes.Enabled = True
                txt_ProtectionMobile_LargeurLame.Enabled = True
                CaracteristiquesDuStore_Closed.Visible = True
                cbo_ProtectionMobile_TeinteDesLames.Enabled = True
                ' Calls the check box's handler directly, with Nothing as the event arguments, so
                ' its change logic runs now that the slat inputs are enabled again.
                chk_ProtectionMobile_CaracteristiquesDonne_CheckedChanged(chk_ProtectionMobile_CaracteristiquesDonne, Nothing)
                SetDefaultValue_ProtectionMobile_DataGridView()

                ' Stepping through index 1 before 0 forces an actual change, so the tint combo's
                ' SelectedIndexChanged fires even if 0 was already selected. This needs at least
                ' two items in the combo.
                cbo_ProtectionMobile_TeinteDesLames.SelectedIndex = 1
                cbo_ProtectionMobile_TeinteDesLames.SelectedIndex = 0

                btn_ProtectionMobile_StoreDetail.Visible = True

                cboStore03.Items.Clear()
                cboStore03.Items.Add(TradText009)
                cboStore03.Items.Add(TradText010)
                cboStore03.Items.Add(nomdir)

                Dim i As Int16 = 1


                nomdir = Dir$()

                Do Until nomdir = ""
                    i = i + 1
                    nomdir = Replace(nomdir, ".vdd", "")
                    cboStore03.Items.Add(nomdir)
                    nomdir = Dir$()
                Loop
                cboStore03.Text = ""
                cboStore03.Enabled = True

                gbr_ProtectionMobile_Lame.Visible = True
                ' DeltaR gets a fixed band from y 218 across the full 806 width; its height of 72
                ' ends at 290, just above CaracteristiquesDuStore at 293.
                grp_ProtectionMobile_DeltaR.Location = New System.Drawing.Point(13 * ratioDPI, 218 * ratioDPI)
                grp_ProtectionMobile_DeltaR.Width = 806 * ratioDPI
                grp_ProtectionMobile_DeltaR.Height = 72 * ratioDPI

                lbl_ProtectionMobile_TypeSaisie.Location = New System.Drawing.Point(15 * ratioDPI, 4 * ratioDPI)
                cboTypeSaisie.Location = New System.Drawing.Point(143 * ratioDPI, 4 * ratioDPI)

                ' Class label and combo move to a second column on the first row, at x 368 and
                ' 505, instead of taking a third row.
                lbl_ProtectionMobile_Classe.Location = New System.Drawing.Point(368 * ratioDPI, 4 * ratioDPI)
                cboClassePermeabilite.Location = New System.Drawing.Point(505 * ratioDPI, 4 * ratioDPI)

                lbl_ProtectionMobile_LaResistance.Location = New System.Drawing.Point(15 * ratioDPI, 27 * ratioDPI)
                txt_ProtectionMobile_LaResistance.Location = New System.Drawing.Point(143 * ratioDPI, 27 * ratioDPI)

                lbl_ProtectionMobile_TypeFermetures.Visible = False
                cboTypeFermetures.Visible = False

                lbl_ProtectionMobile_Classe.Visible = True
                cboClassePermeabilite.Visible = True

                gbr_ProtectionMobile_Espaces.Visible = True
                lbl_ProtectionMobile_CoefficientDouverture.Visible = True
                txtStore05.Visible = True
                LabelX5.Visible = True

                CaracteristiquesDuStore.Location = New System.Drawing.Point(13 * ratioDPI, 293 * ratioDPI)

                ' Each vertical value is shifted to match the taller layout: the group height goes
                ' from 377 to 539, and the labels and button move about 160 pixels lower.
                gbr_ProtectionMobile_TypeDeProtection.Height = 539 * ratioDPI

                lblStore25.Location = New System.Drawing.Point(14 * ratioDPI, 547 * ratioDPI)
                lblStore26.Location = New System.Drawing.Point(14 * ratioDPI, 570 * ratioDPI)
                btn_ProtectionMobile_Suite.Location = New System.Drawing.Point(326 * ratioDPI, 596 * ratioDPI)

                Me.Height = 690 * ratioDPI

                Dim Possition(cbo_Vitrage_NombreDeVerres.SelectedIndex + 1) As String

                cbo_ProtectionMobile_Possition.Items.Clear()

                cbo_ProtectionMobile_Possition.Items.Add(TradText114)
                Possition(0) = TradText114
                If cboStore02.SelectedIndex <> 2 Then
                    If cbo_Vitrage_NombreDeVerres.SelectedIndex = 1 Then
                        cbo_ProtectionMobile_Possition.Items.Add(TradText150)
                        Possition(2) = TradText150
                    ElseIf cbo_Vitrage_NombreDeVerres.SelectedIndex = 2 Then
                        cbo_ProtectionMobile_Possition.Items.Add(TradText150)
                        cbo_ProtectionMobile_Possition.Items.Add(TradText151)
                        Possition(2) = TradText150
                        Possition(3) = TradText151
                    ElseIf cbo_Vitrage_NombreDeVerres.SelectedIndex = 3 Then
                        cbo_ProtectionMobile_Possition.Items.Add(TradText150)
                        cbo_ProtectionMobile_Possition.Items.Add(TradText151)
                        cbo_ProtectionMobile_Possition.Items.Add(TradText152)
                        Possition(2) = TradText150
                        Possition(3) = TradText151
                        Possition(4) = TradText152
                    End If
                End If
                cbo_ProtectionMobile_Possition.Items.Add(TradText115)
                Possition(1) = TradText115

                Dim MaLargeur1 As Single = MaxLength(Possition, cbo_ProtectionMobile_Possition).Width

                cbo_ProtectionMobile_Possition.SelectedIndex = 0
                cbo_ProtectionMobile_Possition.DropDownWidth = (Convert.ToInt32(MaLargeur1)) + 5
                Calculate_DeltaR()
            ' Volet hides the slat group and the Espaces inputs, swaps the permeability class for
            ' the closure type and gives cboStore03 a fixed list instead of a folder listing.
            Case 2

                typeStore = "Volet"

                cboStore03.Visible = True
                txtStore10.Enabled = False
                txtStore10.BackColor = ColorTranslator.FromOle(&HC0FFC0)
                txtStore10.Text = ""

                txtStore04.Enabled = False
                txtStore04.BackColor = ColorTranslator.FromOle(&HC0FFC0)
                txtStore04.Text = ""
                chk_ProtectionMobile_CaracteristiquesDonne.Enabled = False
                chk_ProtectionMobile_CaracteristiquesMatrices.Enabled = False
                cbo_ProtectionMobile_AngleDeProfilreel.Enabled = False
                cbo_ProtectionMobile_InclinaisonDesLames.Enabled = False
                txt_ProtectionMobile_DistanceAxes.Enabled = False
                txt_ProtectionMobile_LargeurLame.Enabled = False
                CaracteristiquesDuStore_Closed.Visible = False
                cbo_ProtectionMobile_TeinteDesLames.Enabled = False
                gbr_ProtectionMobile_Lame.Visible = False
                ' Takes the slat group's location and height, but uses the fixed 806 width rather
                ' than the group's width.
                grp_ProtectionMobile_DeltaR.Location = gbr_ProtectionMobile_Lame.Location
                grp_ProtectionMobile_DeltaR.Width = 806 * ratioDPI
                grp_ProtectionMobile_DeltaR.Height = gbr_ProtectionMobile_Lame.Height

                lbl_ProtectionMobile_TypeSaisie.Location = New System.Drawing.Point(15 * ratioDPI, 4 * ratioDPI)
                cboTypeSaisie.Location = New System.Drawing.Point(156 * ratioDPI, 4 * ratioDPI)

                lbl_ProtectionMobile_LaResistance.Location = New System.Drawing.Point(15 * ratioDPI, 66 * ratioDPI)
                txt_ProtectionMobile_LaResistance.Location = New System.Drawing.Point(156 * ratioDPI, 66 * ratioDPI)

                lbl_ProtectionMobile_TypeFermetures.Visible = True
                cboTypeFermetures.Visible = True

                ' Closure type takes the middle row at y 35 that the permeability class uses in
                ' the Toile layout.
                lbl_ProtectionMobile_TypeFermetures.Location = New System.Drawing.Point(15 * ratioDPI, 35 * ratioDPI)
                cboTypeFermetures.Location = New System.Drawing.Point(156 * ratioDPI, 35 * ratioDPI)
                lbl_ProtectionMobile_Classe.Visible = False
                cboClassePermeabilite.Visible = False

                gbr_ProtectionMobile_Espaces.Visible = False
                lbl_ProtectionMobile_CoefficientDouverture.Visible = False
                txtStore05.Visible = False
                LabelX5.Visible = False

                CaracteristiquesDuStore.Location = New System.Drawing.Point(13 * ratioDPI, 218 * ratioDPI)

                gbr_ProtectionMobile_TypeDeProtection.Height = 377 * ratioDPI

                lblStore25.Location = New System.Drawing.Point(14 * ratioDPI, 388 * ratioDPI)

                lblStore26.Location = New System.Drawing.Point(14 * ratioDPI, 411 * ratioDPI)
                btn_ProtectionMobile_Suite.Location = New System.Drawing.Point(326 * ratioDPI, 437 * ratioDPI)

                Me.Height = 530 * ratioDPI
                ' Volet resets its own grid defaults instead of the ones used by the other two
                ' types.
                SetDefaultValue_ProtectionMobile_VoletRouland_DataGridView()

                txtStore05.Text = String.Empty
                btn_ProtectionMobile_StoreDetail.Visible = False
                ' The third entry is TradText480 rather than file names, so no folder is read in
                ' this case.
                cboStore03.Items.Clear()
                cboStore03.Items.Add(TradText009)
                cboStore03.Items.Add(TradText010)
                cboStore03.Items.Add(TradText480)
                cboStore03.Text = ""
                cboStore03.Enabled = True

                ' Only the two fixed positions exist here, so the array has upper bound 1 whatever
                ' the glass count.
                Dim Possition(1) As String

                cbo_ProtectionMobile_Possition.Items.Clear()

                cbo_ProtectionMobile_Possition.Items.Add(TradText114)
                Possition(0) = TradText114

                cbo_ProtectionMobile_Possition.Items.Add(TradText115)
                Possition(1) = TradText115

                Dim MaLargeur As Single = MaxLength(Possition, cbo_ProtectionMobile_Possition).Width
                cbo_ProtectionMobile_Possition.SelectedIndex = 0
                cbo_ProtectionMobile_Possition.DropDownWidth = (Convert.ToInt32(MaLargeur)) + 5

                ' Shutters use the closure-based DeltaR calculation, which runs after the
                ' closure-type combo has been shown and placed.
                Calculate_DeltaR_Fermetures()

        End Select

    End Sub

End Class
