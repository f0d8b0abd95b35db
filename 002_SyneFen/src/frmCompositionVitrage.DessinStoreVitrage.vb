' Draws a window blind on the paint surface of the glazing composition view. It draws vertical
' dashes for a roller blind or tilted slats for a venetian blind, chosen by
' FrmPrincipale.cboStore02. DessinStore first settles the pen colour from Flag_Store_Color,
' str_StoreColor or SelectionColor_Store, then derives a pixel scale from the form size and
' PicCompScale_zoom_in. Next it marks in TypeVerre which of four glass slots gets the blind and on
' which side, using cboStore00, cboStore04, Nb_Verres() and chkDisposition04. One pass over slots
' 1 to 4 then walks LastX across the glass values in Verre_Renamed and the air gaps in Ep_Air,
' drawing eight marks at each marked slot.
Option Strict Off
Option Explicit On
Partial Public Class frmCompositionVitrage
	Inherits DevComponents.DotNetBar.Office2007Form
#Region "Code généré par le Concepteur Windows Form "

    ''' <summary>
    ''' Must be called with the PaintEventArgs of a paint event. It reads FrmPrincipale controls,
    ''' Ep_Air, Verre_Renamed and Store_color, and writes back Store_color, Flag_Store_Color, LastX
    ''' and i. The result therefore depends on those shared values at paint time, and LastX is left
    ''' at the start of slot 4 afterwards.
    ''' </summary>
    Private Sub DessinStore(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Angle first holds the zoom factor and is later reused for the slat tilt in degrees.
        ' Longeur is the multiplier that turns logical units into pixels for every DrawLine call.
        Dim Angle, Longeur, Facteur_hauteur, Facteur_largeur As Double

        ' Indexes 1 to 4 match the slots walked by the loop. A value of 0 draws nothing, 1 draws
        ' 100 units before the slot start, 2 draws just past the slot's glass, and 3 draws in the
        ' middle of the following air gap.
        Dim TypeVerre(4) As Short
        ' ListDecalageX, Décalage and Largeur_Air are Object, so arithmetic on them is late-bound,
        ' which Option Strict Off permits.
        Dim ListDecalageX As Object
        Dim Décalage As Object
        Dim Largeur_Air As Object
        ' Declared Short, so the Double sum assigned to it is rounded to a whole logical unit
        ' before drawing.
        Dim Largeur_Air_pour_ep_sup_50 As Short
        Dim EpaisseurVerre As Short

        ' Each unit of a glass or air value is drawn 30 logical units wide. For example, a value
        ' of 4 becomes 120 units before scaling by Longeur.
        Dim Décalage_Store As Short = 30

        Dim penColor As Pen
        Dim str_Store As String
        Dim Index As Integer


        ' When Flag_Store_Color is set, the colour already in Store_color is used for this paint
        ' only. The flag is then cleared so the next paint returns to the combo-driven choice.
        If Flag_Store_Color = False Then
            ' For the first cboStore02 choice, Store_color is not changed here; only the local
            ' str_Store text is prepared.
            If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
                ' With an empty str_StoreColor nothing is done, and Store_color keeps its previous
                ' value.
                If str_StoreColor = "" Then
                Else
                    str_Store = str_StoreColor
                    str_Store = str_Store.ToLower
                    ' Replaces at most two hyphens, counting from the first character, so
                    ' "a-b-c-d" becomes "a b c-d".
                    str_Store = Replace(str_Store, "-", " ", 1, 2)
                End If
            ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then
                Index = FrmPrincipale.cboStore05.SelectedIndex
                ' For the second cboStore02 choice, the colour is taken from SelectionColor_Store
                ' at the position selected in cboStore05.
                Store_color = SelectionColor_Store(Index)
            End If
        Else
            Store_color = Store_color
            Flag_Store_Color = False
        End If

        ' Width 3 before any scaling; the pen is released by the Dispose call after the loop.
        penColor = New Pen(Store_color, 3.0F)

        'gestion de la géometrie
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        'hauteur et largeur de la fenetre
        Facteur_hauteur = Me.Height
        Facteur_largeur = Me.Width

        ' Longeur follows the smaller form side and the zoom. With PicCompScale_zoom_in at 0 and
        ' an 800 by 600 form, Longeur = 1.5 * 600 / 2400 * 0.4 = 0.15, so the starting LastX of
        ' 800 lands at 120 pixels.
        Angle = PicCompScale_zoom_in + 1.5
        'longueur de la ligne
        Longeur = Angle * Math.Min(Facteur_hauteur, Facteur_largeur) / 2400 * 0.4

        'Estimation du nbre de verre et du nbre total de rideau
        i = CShort(FrmPrincipale.cboStore00.SelectedIndex)

        ' i takes the cboStore00 index and names the slot. For indexes 1 to 3, cboStore04 decides
        ' the side: choice 0 marks slot i + 1 as before, choice 1 marks slot i as after the glass,
        ' and any other choice marks slot i as in the air gap.
        Select Case i
            Case 1, 2, 3
                If FrmPrincipale.cboStore04.SelectedIndex = 0 Then
                    TypeVerre(i + 1) = 1
                ElseIf FrmPrincipale.cboStore04.SelectedIndex = 1 Then
                    TypeVerre(i) = 2
                Else
                    TypeVerre(i) = 3
                End If
        End Select


        ' Index 0 marks slot 1 as before, whatever cboStore04 holds.
        Select Case i
            Case 0
                TypeVerre(i + 1) = 1
        End Select


        ' When i equals Nb_Verres(), slot i is set to after the glass, overriding the step above
        ' for that slot. For example, with i = 3, Nb_Verres() = 3 and cboStore04 at 2,
        ' TypeVerre(3) ends at 2 instead of 3.
        Select Case i
            Case Nb_Verres()
                TypeVerre(i) = 2
        End Select

        ' With i = 1 and chkDisposition04 checked, slot 1 is cleared and slot 2 becomes after the
        ' glass, whatever the earlier steps set. And does not short-circuit, so both operands are
        ' evaluated.
        If i = 1 And FrmPrincipale.chkDisposition04.Checked = True Then
            TypeVerre(i) = 0
            TypeVerre(i + 1) = 2
        End If

       
        With Me
            ' LastX is the running start of the current slot in logical units. It must restart at
            ' 800 here because the loop below advances it on every paint.
            LastX = 800
            ' Dessin du rideau
            For i = 1 To 4

                ' The style is checked again for each slot: choice 0 draws roller dashes and
                ' choice 1 draws venetian slats. Roller dashes are eight vertical segments, each
                ' 200 units long with 200-unit gaps, from y 500 to 3500; for the before case they
                ' sit at LastX - 100.
                If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
                    'ligne verticale
                    If TypeVerre(i) = 1 Then
                        'une ligne
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (LastX - 100)), CSng(Longeur * 500), CSng(Longeur * (LastX - 100)), CSng(Longeur * 700))
                        'deuxie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (LastX - 100)), CSng(Longeur * 900), CSng(Longeur * (LastX - 100)), CSng(Longeur * 1100))
                        'troisie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (LastX - 100)), CSng(Longeur * 1300), CSng(Longeur * (LastX - 100)), CSng(Longeur * 1500))
                        'quatri
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (LastX - 100)), CSng(Longeur * 1700), CSng(Longeur * (LastX - 100)), CSng(Longeur * 1900))
                        'cinqui
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (LastX - 100)), CSng(Longeur * 2100), CSng(Longeur * (LastX - 100)), CSng(Longeur * 2300))
                        'sixie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (LastX - 100)), CSng(Longeur * 2500), CSng(Longeur * (LastX - 100)), CSng(Longeur * 2700))
                        'septi
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (LastX - 100)), CSng(Longeur * 2900), CSng(Longeur * (LastX - 100)), CSng(Longeur * 3100))
                        'huiti
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (LastX - 100)), CSng(Longeur * 3300), CSng(Longeur * (LastX - 100)), CSng(Longeur * 3500))
                    ElseIf TypeVerre(i) = 2 Then
                        ' After the glass, the dashes sit 100 units past the glass end. With LastX
                        ' 800 and Verre_Renamed(i, 1) of 4, they run at x = 800 + 120 + 100 = 1020
                        ' before scaling.
                        EpaisseurVerre = CShort(LastX + (Décalage_Store * Verre_Renamed(i, 1)))
                        'une ligne
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 500), CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 700))
                        'deuxie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 900), CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 1100))
                        'troisie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 1300), CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 1500))
                        'quatri
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 1700), CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 1900))
                        'cinqui
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 2100), CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 2300))
                        'sixie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 2500), CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 2700))
                        'septi
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 2900), CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 3100))
                        'huiti
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 3300), CSng(Longeur * (EpaisseurVerre + 100)), CSng(Longeur * 3500))
                    ElseIf TypeVerre(i) = 3 Then

                        'Début ajout.
                        'Dans le cas ou l'épaisseur est supérieur à 5 cm,
                        'Gestion de l'espace .
                        If Ep_Air(i) > 50 Then
                            ' Air values above 50 are drawn as 50, so a wide gap takes no more
                            ' room than a gap of 50. The same cap is used when LastX advances
                            ' below.
                            Largeur_Air = Décalage_Store * 50
                        Else
                            Largeur_Air = Décalage_Store * Ep_Air(i)
                        End If

                        ' The dashes sit mid-gap: LastX 800, glass value 4 and air 16 give 800 +
                        ' 120 + 480 / 2 = 1160.
                        Largeur_Air_pour_ep_sup_50 = LastX + (Décalage_Store * Verre_Renamed(i, 1)) + (Largeur_Air / 2)

                        'Fin ajout .

                        'une ligne
                        e.Graphics.DrawLine(penColor, CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 500), CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 700))
                        'deuxie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 900), CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 1100))
                        'troisie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 1300), CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 1500))
                        'quatri
                        e.Graphics.DrawLine(penColor, CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 1700), CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 1900))
                        'cinqui
                        e.Graphics.DrawLine(penColor, CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 2100), CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 2300))
                        'sixie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 2500), CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 2700))
                        'septi
                        e.Graphics.DrawLine(penColor, CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 2900), CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 3100))
                        'huiti
                        e.Graphics.DrawLine(penColor, CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 3300), CSng(Longeur * Largeur_Air_pour_ep_sup_50), CSng(Longeur * 3500))
                    End If
                    ' After each of the first three slots, LastX moves past that slot's glass and
                    ' its capped air gap, so slot i + 1 starts where the gap ends. For example,
                    ' 800 + 30 * 16 + 30 * 4 = 1400. Slot 4 is the last one walked, so nothing
                    ' advances after it.
                    If i < 4 Then
                        If Ep_Air(i) > 50 Then
                            LastX = LastX + (Décalage_Store * 50) + (Décalage_Store * Verre_Renamed(i, 1))
                        Else
                            LastX = LastX + (Décalage_Store * Ep_Air(i)) + (Décalage_Store * Verre_Renamed(i, 1))
                        End If
                    End If
                ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then

                    'calcul du décalage de l'air pour décalage du store vénitien
                    Décalage = 150
                    ' Décalage is half the slat length, 150 by default. cboStore06 picks the tilt,
                    ' and the 5-degree cases (index 0 or any unmatched index) also lengthen it to
                    ' 200. Overwriting Angle here is harmless because Longeur was already computed
                    ' from the zoom value.
                    If FrmPrincipale.cboStore06.SelectedIndex() = 0 Then
                        'valeur de l'angle par rapport a l'horizontale en degrée
                        Angle = 5
                        Décalage = 200
                    ElseIf FrmPrincipale.cboStore06.SelectedIndex() = 1 Then
                        Angle = 20
                    ElseIf FrmPrincipale.cboStore06.SelectedIndex() = 2 Then
                        Angle = 45
                    ElseIf FrmPrincipale.cboStore06.SelectedIndex() = 3 Then
                        Angle = 60
                    ElseIf FrmPrincipale.cboStore06.SelectedIndex() = 4 Then
                        Angle = 90
                    Else
                        Angle = 5
                        Décalage = 200
                    End If
                    ' p is the horizontal half-span and ListDecalageX the vertical half-span of a
                    ' slat with half-length Décalage tilted by Angle degrees; p is rounded to a
                    ' Short. At 90 degrees p = 150 and the vertical span is near 0, so slats lie
                    ' flat. At 45, p = 106 and ListDecalageX is about 106.07. At 5 degrees with
                    ' Décalage 200, p = 17 and ListDecalageX is about 199.2, so slats stand almost
                    ' upright.
                    Dim p As Short
                    'gestion des projections
                    p = CShort(Décalage * Math.Sin(Angle * 3.14159 / 180))
                    ' Slats are centred at y 600, 1000 and so on up to 3400, 400 apart, each
                    ' running from (x + p, y - ListDecalageX) to (x - p, y + ListDecalageX). For
                    ' the before case the centre x is LastX - Décalage. Because p never exceeds
                    ' Décalage, no slat point passes LastX.
                    ListDecalageX = Décalage * Math.Cos(Angle * 3.14159 / 180)
                    'décalage du a l'inclinaisonde la lame
                    If TypeVerre(i) = 1 Then
                        'une ligne
                        e.Graphics.DrawLine(penColor, CSng(Longeur * ((LastX - Décalage) + p)), CSng(Longeur * (600 - ListDecalageX)), CSng(Longeur * ((LastX - Décalage) - p)), CSng(Longeur * (600 + ListDecalageX)))
                        'deuxie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * ((LastX - Décalage) + p)), CSng(Longeur * (1000 - ListDecalageX)), CSng(Longeur * ((LastX - Décalage) - p)), CSng(Longeur * (1000 + ListDecalageX)))
                        'troisie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * ((LastX - Décalage) + p)), CSng(Longeur * (1400 - ListDecalageX)), CSng(Longeur * ((LastX - Décalage) - p)), CSng(Longeur * (1400 + ListDecalageX)))
                        'quatri
                        e.Graphics.DrawLine(penColor, CSng(Longeur * ((LastX - Décalage) + p)), CSng(Longeur * (1800 - ListDecalageX)), CSng(Longeur * ((LastX - Décalage) - p)), CSng(Longeur * (1800 + ListDecalageX)))
                        'cinqui
                        e.Graphics.DrawLine(penColor, CSng(Longeur * ((LastX - Décalage) + p)), CSng(Longeur * (2200 - ListDecalageX)), CSng(Longeur * ((LastX - Décalage) - p)), CSng(Longeur * (2200 + ListDecalageX)))
                        'sixie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * ((LastX - Décalage) + p)), CSng(Longeur * (2600 - ListDecalageX)), CSng(Longeur * ((LastX - Décalage) - p)), CSng(Longeur * (2600 + ListDecalageX)))
                        'septi
                        e.Graphics.DrawLine(penColor, CSng(Longeur * ((LastX - Décalage) + p)), CSng(Longeur * (3000 - ListDecalageX)), CSng(Longeur * ((LastX - Décalage) - p)), CSng(Longeur * (3000 + ListDecalageX)))
                        'huiti
                        e.Graphics.DrawLine(penColor, CSng(Longeur * ((LastX - Décalage) + p)), CSng(Longeur * (3400 - ListDecalageX)), CSng(Longeur * ((LastX - Décalage) - p)), CSng(Longeur * (3400 + ListDecalageX)))
                    ElseIf TypeVerre(i) = 2 Then
                        'gestion des projections
                        Dim n As Short

                        ' n - 1 is the index of the last cboStore00 entry, which picks the branch
                        ' below. In both branches slats are centred at EpaisseurVerre + Décalage,
                        ' so their nearest point is never before the glass end.
                        n = CShort(FrmPrincipale.cboStore00.Items.Count)

                        If FrmPrincipale.cboStore00.SelectedIndex = n - 1 Then
                            'donnees pour une baie vitree
                            EpaisseurVerre = CShort(LastX + (Décalage_Store * Verre_Renamed(i, 1)))
                            ' Same eight slat centres and spans as the before case, shifted to the
                            ' after-glass position.
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (600 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (600 + ListDecalageX)))
                            'deuxie
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (1000 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (1000 + ListDecalageX)))
                            'troisie
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (1400 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (1400 + ListDecalageX)))
                            'quatri
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (1800 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (1800 + ListDecalageX)))
                            'cinqui
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (2200 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (2200 + ListDecalageX)))
                            'sixie
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (2600 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (2600 + ListDecalageX)))
                            'septi
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (3000 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (3000 + ListDecalageX)))
                            'huiti
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (3400 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (3400 + ListDecalageX)))
                        Else
                            ' une ligne pour une Baie Coulissante.
                            EpaisseurVerre = CShort(LastX + (Décalage_Store * Verre_Renamed(i, 1)))
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (600 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (600 + ListDecalageX)))
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (1000 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (1000 + ListDecalageX)))
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (1400 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (1400 + ListDecalageX)))
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (1800 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (1800 + ListDecalageX)))
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (2200 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (2200 + ListDecalageX)))
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (2600 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (2600 + ListDecalageX)))
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (3000 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (3000 + ListDecalageX)))
                            e.Graphics.DrawLine(penColor, CSng(Longeur * ((EpaisseurVerre + Décalage) + p)), CSng(Longeur * (3400 - ListDecalageX)), CSng(Longeur * ((EpaisseurVerre + Décalage) - p)), CSng(Longeur * (3400 + ListDecalageX)))
                        End If


                    ElseIf TypeVerre(i) = 3 Then
                        'Début ajout.
                        'Dans le cas ou l'épaisseur est supérieur à 5 cm,
                        'Gestion de l'espace .
                        If Ep_Air(i) > 50 Then
                            ' Same 50 cap on the air value as in the roller branch, so both styles
                            ' find the same gap centre.
                            Largeur_Air = Décalage_Store * 50
                        Else
                            Largeur_Air = Décalage_Store * Ep_Air(i)
                        End If

                        ' Slats here are centred mid-gap with no Décalage shift, so each spans the
                        ' centre plus and minus p horizontally. For example, at 90 degrees with a
                        ' centre of 1160, a slat runs from 1010 to 1310.
                        Largeur_Air_pour_ep_sup_50 = LastX + (Décalage_Store * Verre_Renamed(i, 1)) + (Largeur_Air / 2)

                        'Fin ajout .

                        'gestion des projections
                        'une ligne
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (Largeur_Air_pour_ep_sup_50 + p)), CSng(Longeur * (600 - ListDecalageX)), CSng(Longeur * (Largeur_Air_pour_ep_sup_50 - p)), CSng(Longeur * (600 + ListDecalageX)))
                        'deuxie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (Largeur_Air_pour_ep_sup_50 + p)), CSng(Longeur * (1000 - ListDecalageX)), CSng(Longeur * (Largeur_Air_pour_ep_sup_50 - p)), CSng(Longeur * (1000 + ListDecalageX)))
                        'troisie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (Largeur_Air_pour_ep_sup_50 + p)), CSng(Longeur * (1400 - ListDecalageX)), CSng(Longeur * (Largeur_Air_pour_ep_sup_50 - p)), CSng(Longeur * (1400 + ListDecalageX)))
                        'quatri
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (Largeur_Air_pour_ep_sup_50 + p)), CSng(Longeur * (1800 - ListDecalageX)), CSng(Longeur * (Largeur_Air_pour_ep_sup_50 - p)), CSng(Longeur * (1800 + ListDecalageX)))
                        'cinqui
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (Largeur_Air_pour_ep_sup_50 + p)), CSng(Longeur * (2200 - ListDecalageX)), CSng(Longeur * (Largeur_Air_pour_ep_sup_50 - p)), CSng(Longeur * (2200 + ListDecalageX)))
                        'sixie
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (Largeur_Air_pour_ep_sup_50 + p)), CSng(Longeur * (2600 - ListDecalageX)), CSng(Longeur * (Largeur_Air_pour_ep_sup_50 - p)), CSng(Longeur * (2600 + ListDecalageX)))
                        'septi
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (Largeur_Air_pour_ep_sup_50 + p)), CSng(Longeur * (3000 - ListDecalageX)), CSng(Longeur * (Largeur_Air_pour_ep_sup_50 - p)), CSng(Longeur * (3000 + ListDecalageX)))
                        'huiti
                        e.Graphics.DrawLine(penColor, CSng(Longeur * (Largeur_Air_pour_ep_sup_50 + p)), CSng(Longeur * (3400 - ListDecalageX)), CSng(Longeur * (Largeur_Air_pour_ep_sup_50 - p)), CSng(Longeur * (3400 + ListDecalageX)))
                    End If
                    ' Same LastX advance as in the roller branch. The two copies must stay
                    ' identical for both styles to place a given slot at the same x.
                    If i < 4 Then
                        If Ep_Air(i) > 50 Then
                            LastX = LastX + (Décalage_Store * 50) + (Décalage_Store * Verre_Renamed(i, 1))
                        Else
                            LastX = LastX + (Décalage_Store * Ep_Air(i)) + (Décalage_Store * Verre_Renamed(i, 1))
                        End If
                    End If
                End If

            Next i

        End With

        ' Releases the pen's GDI+ resources; the Graphics belongs to the paint event and is not
        ' disposed here.
        penColor.Dispose()

    End Sub

#End Region
End Class
