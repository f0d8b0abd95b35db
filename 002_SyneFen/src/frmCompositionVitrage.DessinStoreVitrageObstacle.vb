' Draws the store into the glazing composition preview during a paint event, as either a dashed
' vertical line or a column of tilted strokes, placed against one of up to four panes. The colour
' is kept or taken from the main form's colour combo. The chosen position is turned into a code
' per layer in verres_air. A loop then walks the layers left to right, moving the shared cursor
' LastX by each pane's thickness and its air gap, and draws at the marked layer. Coordinates are
' model units times a scale built from the form size and zoom, and the code reads and writes the
' form fields i, LastX, Store_color and Flag_Store_Color.
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class frmCompositionVitrage
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Dessin store type 1"

    ''' <summary>
    ''' Draws on e.Graphics with a pen it creates and disposes itself, so the only state carried
    ''' between calls is the shared fields it reads and writes (i, LastX, Store_color,
    ''' Flag_Store_Color).
    ''' </summary>
    Private Sub DessinStore1(ByVal e As System.Windows.Forms.PaintEventArgs) ' 27/04/2007

        ' Evol 18/02/2009
        Dim texte As String
        ' Angle_store is the tilt of each stroke in degrees from the vertical: 0 degrees would be
        ' vertical and 90 horizontal, because sin drives the horizontal extent below.
        Dim Angle_store As Double
        ' appui_S is the horizontal half-extent of a tilted stroke; being a Short, it is rounded
        ' to a whole number of model units.
        Dim appui_S As Short
        ' eau holds the air gap width in model units for code 3, at most EpNorm × 50 = 1500.
        Dim eau As Object
        ' eau_S is the vertical half-extent of a tilted stroke, kept unrounded.
        Dim eau_S As Object
        Dim LR_int_S As Double
        Dim LH_int_S As Double
        ' One code per layer 1 to 4 (index 0 is not read by the loop): 0 draws nothing, 1 draws
        ' before the pane, 2 after the pane, 3 inside the air gap. The array is all zeros at the
        ' start of every call.
        Dim verres_air(4) As Short
        ' appui is the distance in model units from the pane face to a tilted stroke's centre, 150
        ' or 200, and also half the stroke's length.
        Dim appui As Object
        ' echelle turns model units into pixels; every drawn coordinate is multiplied by it.
        Dim echelle As Double
        ' pt_Gauche_Droit is a Short, so each x computed into it is rounded to a whole number.
        Dim pt_Gauche_Droit As Short
        Dim RappEX As Double
        ' Fin Evol 18/02/2009

        ' Déclaration d'un epaisseur normalisée de verre ' Evol 18/02/2009
        Dim EpNorm As Short = 30

        ' Déclaration d'un stylo
        Dim Pen2 As Pen

        ' Evol 09/02/2009
        If Flag_Store_Color = False Then
            ' cboStore02 decides where the colour comes from. Index 1 reads the cboStore05 colour
            ' index through SelectionColor_Store. Index 0 and any other index leave Store_color as
            ' it already is.
            If FrmPrincipale.cboStore02.SelectedIndex = 0 Then
                ' Affectation de la couleur du store !!!

                ' étape 1
                If str_StoreColor <> "" Then
                    ' texte becomes a lower-case copy of str_StoreColor; Store_color itself is not
                    ' changed on this path.
                    texte = str_StoreColor
                    texte = texte.ToLower()
                    ' Starting at position 1 with a count of 2, Replace turns at most the first
                    ' two hyphens into spaces; any later hyphen stays.
                    texte = Replace(texte, "-", " ", 1, 2)

                End If
            ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then
                ' On récupère l'index de la liste déroulante de couleurs
                Dim n_index As Integer = FrmPrincipale.cboStore05.SelectedIndex

                ' On fait appel à la fonction SelectionColor_Store
                Store_color = SelectionColor_Store(n_index) ' 06/04/2009
            End If
        Else
            ' When the flag is set, the colour already in Store_color is used for this paint only;
            ' clearing the flag makes the next paint take the colour from the combos again.
            Store_color = Store_color
            ' Réinit
            Flag_Store_Color = False
        End If

        ' Fin Evol 09/02/2009

        ' Initialisation du stylo
        Pen2 = New Pen(Store_color, 3) ' Modif 06/02/2007

        ' Qualité Graphique
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' The whole form's height and width set the scale: echelle = (PicCompScale_zoom_in + 1.5)
        ' × min(height, width) / 2400 × 0.4. For zoom 0 on an 800 × 600 form, 1.5 × 600 / 2400 ×
        ' 0.4 = 0.15, so the lowest model y, 3200, lands at 480 pixels.
        LH_int_S = Me.Height
        LR_int_S = Me.Width

        ' On récupère la valeur maximale de l'echelle
        RappEX = PicCompScale_zoom_in + 1.5

        ' on calcule l'echelle
        echelle = (RappEX * Min(LH_int_S, LR_int_S)) / 2400 * 0.4 ' Evol 18/02/2009

        ' Evol 18/02/2009
        ' On récupère le choix de l'utilisateur concernant les appuis de porte-fenetre
        i = FrmPrincipale.cboStore00.SelectedIndex ' [0 à 4]

        ' Evol 18/02/2009
        ' Création d'une tableau pour stocker les elements de menu de type VERRE
        Select Case i

            ' i holds the position chosen in cboStore00. For positions 1 to 3, cboStore04 sets the
            ' code. Index 0 marks layer i + 1 with 1, index 1 marks layer i with 2, and any other
            ' index marks layer i with 3. Example: position 2 with index 0 sets verres_air(3) = 1.
            Case 1, 2, 3 ' Evol 18/02/2009
                ' On consolide une combo selection AIR
                If FrmPrincipale.cboStore04.SelectedIndex = 0 Then
                    ' Ceci signifie qu'un verre est a droite
                    verres_air(i + 1) = 1
                ElseIf FrmPrincipale.cboStore04.SelectedIndex = 1 Then
                    ' Ceci signifie qu'un verre est a gauche
                    verres_air(i) = 2
                Else
                    ' Ceci signifie qu'une lame d'air est a droite
                    verres_air(i) = 3
                End If

        End Select

        ' Evol 18/02/2009
        If i = 0 Then
            ' Position 0 marks the first layer with 1, so the store goes before the first pane.
            ' The check that follows gives layer i code 2 when the position equals Nb_Verres(),
            ' overriding a code 3 set above for that layer.
            verres_air(i + 1) = 1
        End If

        ' Evol 18/02/2009
        If i = Récup_Enregistrement_Params.Nb_Verres() Then
            ' Ceci signifie qu'un verre est a gauche
            verres_air(i) = 2
        End If

        ' LastX is a shared field; resetting it to 500 makes every paint start at the same left
        ' margin, with LastX as the left face of pane i on each pass.
        With Me
            ' Evol 18/02/2009
            LastX = 500

            ' The loop reuses the shared field i, so the chosen position is overwritten and i is 5
            ' afterwards. If no layer received a code, for example position 4 when Nb_Verres() is
            ' not 4, nothing is drawn.
            For i = 1 To 4

                ' Mode 0 draws a dashed vertical line of eight 200-unit strokes from y 200 to
                ' 3200, with 200-unit gaps. Its x depends on the layer code.
                If FrmPrincipale.cboStore02.SelectedIndex = 0 Then

                    If verres_air(i) = 1 Then
                        ' Evol 18/02/2009
                        ' On dessine les traits de stylo
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (LastX - 100)), CSng(echelle * (200)), CSng(echelle * (LastX - 100)), CSng(echelle * (400)))
                        ' Surlignage
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (LastX - 100)), CSng(echelle * (600)), CSng(echelle * (LastX - 100)), CSng(echelle * (800)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (LastX - 100)), CSng(echelle * (1000)), CSng(echelle * (LastX - 100)), CSng(echelle * (1200)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (LastX - 100)), CSng(echelle * (1400)), CSng(echelle * (LastX - 100)), CSng(echelle * (1600)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (LastX - 100)), CSng(echelle * (1800)), CSng(echelle * (LastX - 100)), CSng(echelle * (2000)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (LastX - 100)), CSng(echelle * (2200)), CSng(echelle * (LastX - 100)), CSng(echelle * (2400)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (LastX - 100)), CSng(echelle * (2600)), CSng(echelle * (LastX - 100)), CSng(echelle * (2800)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (LastX - 100)), CSng(echelle * (3000)), CSng(echelle * (LastX - 100)), CSng(echelle * (3200)))

                    ElseIf verres_air(i) = 2 Then
                        ' Evol 18/02/2009
                        pt_Gauche_Droit = LastX + EpNorm * Verre_Renamed(i, 1)
                        ' On dessine les traits de stylo
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (200)), CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (400)))
                        ' Surlignage
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (600)), CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (800)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (1000)), CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (1200)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (1400)), CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (1600)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (1800)), CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (2000)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (2200)), CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (2400)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (2600)), CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (2800)))
                        e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (3000)), CSng(echelle * (pt_Gauche_Droit + 100)), CSng(echelle * (3200)))

                    ElseIf verres_air(i) = 3 Then

                        ' Code 3 centres the line in the air gap after pane i. The gap is EpNorm ×
                        ' Ep_Air(i), but any Ep_Air above 50 counts as 50 (1500 units), the same
                        ' cap used when LastX advances.
                        If Ep_Air(i) > 50 Then
                            eau = EpNorm * 50

                            ' Example: LastX 500, Verre_Renamed(i, 1) = 4 and Ep_Air(i) = 16 give
                            ' 500 + 120 + 480 / 2 = 860.
                            pt_Gauche_Droit = LastX + EpNorm * Verre_Renamed(i, 1) + eau / 2
                            ' On dessine les traits de stylo
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (200)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (400)))
                            ' Surlignage
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (600)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (800)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1000)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1200)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1400)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1600)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1800)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2000)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2200)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2400)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2600)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2800)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (3000)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (3200)))


                        Else

                            ' Gaps of 50 or less use their real width, so Ep_Air(i) = 0 puts the
                            ' line on the pane's right face.
                            eau = EpNorm * Ep_Air(i)

                            pt_Gauche_Droit = LastX + EpNorm * Verre_Renamed(i, 1) + eau / 2
                            ' On dessine les traits de stylo
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (200)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (400)))
                            ' Surlignage
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (600)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (800)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1000)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1200)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1400)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1600)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (1800)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2000)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2200)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2400)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2600)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (2800)))
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (3000)), CSng(echelle * (pt_Gauche_Droit)), CSng(echelle * (3200)))
                        End If

                    End If

                    ' Moves LastX to the next pane's left face by adding this pane's width and its
                    ' capped gap; in the example above, LastX goes from 500 to 1100. Layer 4 has
                    ' no pane after it, so it does not advance.
                    If i < 4 Then
                        If Ep_Air(i) > 50 Then
                            ' Evol 18/02/2009
                            LastX = LastX + EpNorm * 50 + EpNorm * Verre_Renamed(i, 1)
                        Else
                            ' Evol 18/02/2009
                            LastX = LastX + EpNorm * Ep_Air(i) + EpNorm * Verre_Renamed(i, 1)
                        End If
                    End If

                ElseIf FrmPrincipale.cboStore02.SelectedIndex = 1 Then
                    ' Evol 23/05/2009
                    ' Position du store par rapport au verre 1
                    appui = 150

                    ' Mode 1 draws eight tilted strokes centred at y 300, 700, ..., 3100.
                    ' cboStore06 indexes 1 to 4 give 20, 45, 60 or 90 degrees with appui 150.
                    ' Index 0 and any other index, no selection included, give 5 degrees with
                    ' appui 200.
                    If FrmPrincipale.cboStore06.SelectedIndex = 0 Then
                        Angle_store = 5
                        appui = 200
                    ElseIf FrmPrincipale.cboStore06.SelectedIndex = 1 Then
                        Angle_store = 20
                    ElseIf FrmPrincipale.cboStore06.SelectedIndex = 2 Then
                        Angle_store = 45
                    ElseIf FrmPrincipale.cboStore06.SelectedIndex = 3 Then
                        Angle_store = 60
                    ElseIf FrmPrincipale.cboStore06.SelectedIndex = 4 Then
                        Angle_store = 90
                    Else
                        Angle_store = 5
                        appui = 200
                    End If

                    ' Each stroke runs from (x + appui_S, y − eau_S) to (x − appui_S, y + eau_S),
                    ' so it is 2 × appui long. At 45 degrees with appui 150, both half-extents are
                    ' about 106. At 90 degrees, appui_S is 150 and eau_S is near 0. At 5 degrees
                    ' with appui 200, appui_S is 17 and eau_S is about 199, so strokes 400 apart
                    ' almost join into one line.
                    appui_S = appui * Sin((Angle_store * 3.14159) / 180)
                    ' Code 1 centres the strokes appui units left of LastX. Code 2 centres them
                    ' appui units right of the pane's right face. Code 3 centres them in the
                    ' capped air gap and does not use appui for placement.
                    eau_S = appui * Cos((Angle_store * 3.14159) / 180)
                    ' Evol 23/05/2009
                    '  Fin position

                    If verres_air(i) = 1 Then
                        ' Evol 18/02/2009
                        e.Graphics.DrawLine(Pen2, echelle * (LastX - appui + appui_S), echelle * (300 - eau_S), echelle * (LastX - appui - appui_S), echelle * (300 + eau_S)) ' 23/05/2009
                        ' Surlignage
                        e.Graphics.DrawLine(Pen2, echelle * (LastX - appui + appui_S), echelle * (700 - eau_S), echelle * (LastX - appui - appui_S), echelle * (700 + eau_S)) ' 23/05/2009
                        e.Graphics.DrawLine(Pen2, echelle * (LastX - appui + appui_S), echelle * (1100 - eau_S), echelle * (LastX - appui - appui_S), echelle * (1100 + eau_S)) ' 23/05/2009
                        e.Graphics.DrawLine(Pen2, echelle * (LastX - appui + appui_S), echelle * (1500 - eau_S), echelle * (LastX - appui - appui_S), echelle * (1500 + eau_S)) ' 23/05/2009
                        e.Graphics.DrawLine(Pen2, echelle * (LastX - appui + appui_S), echelle * (1900 - eau_S), echelle * (LastX - appui - appui_S), echelle * (1900 + eau_S)) ' 23/05/2009
                        e.Graphics.DrawLine(Pen2, echelle * (LastX - appui + appui_S), echelle * (2300 - eau_S), echelle * (LastX - appui - appui_S), echelle * (2300 + eau_S)) ' 23/05/2009
                        e.Graphics.DrawLine(Pen2, echelle * (LastX - appui + appui_S), echelle * (2700 - eau_S), echelle * (LastX - appui - appui_S), echelle * (2700 + eau_S)) ' 23/05/2009
                        e.Graphics.DrawLine(Pen2, echelle * (LastX - appui + appui_S), echelle * (3100 - eau_S), echelle * (LastX - appui - appui_S), echelle * (3100 + eau_S)) ' 23/05/2009

                    ElseIf verres_air(i) = 2 Then
                        ' Evol 18/02/2009

                        Dim NbItems As Short = FrmPrincipale.cboStore00.Items.Count
                        ' Both outcomes of this test compute the same centre: appui units right of
                        ' LastX + EpNorm × Verre_Renamed(i, 1).
                        If FrmPrincipale.cboStore00.SelectedIndex = NbItems - 1 Then

                            pt_Gauche_Droit = LastX + EpNorm * Verre_Renamed(i, 1)

                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (300 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (300 + eau_S)) ' 23/05/2009
                            ' Surlignage
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (700 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (700 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (1100 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (1100 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (1500 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (1500 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (1900 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (1900 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (2300 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (2300 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (2700 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (2700 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (3100 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (3100 + eau_S)) ' 23/05/2009

                        Else

                            pt_Gauche_Droit = LastX + EpNorm * Verre_Renamed(i, 1)

                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (300 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (300 + eau_S)) ' 23/05/2009
                            ' Surlignage
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (700 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (700 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (1100 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (1100 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (1500 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (1500 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (1900 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (1900 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (2300 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (2300 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (2700 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (2700 + eau_S)) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, echelle * (pt_Gauche_Droit + appui + appui_S), echelle * (3100 - eau_S), echelle * (pt_Gauche_Droit + appui - appui_S), echelle * (3100 + eau_S)) ' 23/05/2009
                        End If

                    ElseIf verres_air(i) = 3 Then

                        ' As in mode 0, Ep_Air above 50 counts as 50, so the stroke centre is at
                        ' most 750 units past the pane's right face.
                        If Ep_Air(i) > 50 Then
                            eau = EpNorm * 50

                            pt_Gauche_Droit = LastX + EpNorm * Verre_Renamed(i, 1) + eau / 2
                            ' On dessine les traits de stylo
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (300 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (300 + eau_S))) ' 23/05/2009
                            ' Surlignage
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (700 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (700 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (1100 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (1100 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (1500 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (1500 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (1900 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (1900 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (2300 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (2300 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (2700 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (2700 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (3100 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (3100 + eau_S))) ' 23/05/2009

                        Else
                            eau = EpNorm * Ep_Air(i)

                            pt_Gauche_Droit = LastX + EpNorm * Verre_Renamed(i, 1) + eau / 2
                            ' On dessine les traits de stylo
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (300 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (300 + eau_S))) ' 23/05/2009
                            ' Surlignage
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (700 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (700 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (1100 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (1100 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (1500 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (1500 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (1900 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (1900 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (2300 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (2300 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (2700 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (2700 + eau_S))) ' 23/05/2009
                            e.Graphics.DrawLine(Pen2, CSng(echelle * (pt_Gauche_Droit + appui_S)), CSng(echelle * (3100 - eau_S)), CSng(echelle * (pt_Gauche_Droit - appui_S)), CSng(echelle * (3100 + eau_S))) ' 23/05/2009
                        End If

                    End If

                    ' Advances LastX exactly as mode 0 does, so a code on a later layer lands at
                    ' the same x in both modes.
                    If i < 4 Then
                        If Ep_Air(i) > 50 Then
                            ' Evol 18/02/2009
                            LastX = LastX + EpNorm * 50 + EpNorm * Verre_Renamed(i, 1)
                        Else
                            ' Evol 18/02/2009
                            LastX = LastX + EpNorm * Ep_Air(i) + EpNorm * Verre_Renamed(i, 1)
                        End If
                    End If

                End If

            Next i
        End With

        ' Releases the pen made for this paint; every call builds a new one from the current
        ' Store_color with width 3.
        Pen2.Dispose()

    End Sub

#End Region

End Class
