Module Graphic

    Public Array_Color() As String = {"alu", "bronze", "blanc", "grège", "gris", "sable", "ecru", "jaune", "poivre", "rouge", _
                                      "bleu", "vert", "ardoise", "grenat", "anthracite", "noir", "cuivre", "or", "beige", "lavande", _
                                      "corail", "orange", "moutarde", "interférentiel", "marron", "charcoal", "mandarine", "lin", "canari", "perle", _
                                      "argent", "marine", "gris", "grège", "cuivre"}

    Public Array_Color_2() As String = {"gris clair", "vert pâle", "gris moyen", "bleu acier", "outremer outremer", "gris turquoise", _
                                        "perle bronze", "gris sable", "gris mandarine", "perle gris", "gris or", "gris canari", _
                                        "perle sapin", "gris blanc", "perle perle", "perle lin", "blanc perle", "perle canari", _
                                        "mandarine mandarine", "lin lin", "lin blanc", "canari canari", "blanc blanc", "gris charcoal", _
                                        "blanc alu", "grège alu", "bleu pastel", "perle outremer", "jaune clair", "bleu pâle", _
                                        "ecru alu", "alu grège", "alu alu", "gris alu", "jaune alu", "beige alu", _
                                        "anthracite alu", "vert alu", "poivre alu", "charcoal charcoal", "bronze bronze", "gris gris", _
                                        "gris vert"}

    Public Array_Color_3() As String = {"perle lin sable", "blanc bronze charcoal", "perle sable bronze", "charcoal perle lin", _
                                        "charcoal perle lin", "blanc perle lin", "lin perle lin", "lin gris perle", _
                                        "lin gris bronze", "perle bronze charcoal", "charcoal perle lin", "blanc bronze sable", _
                                        "blanc charcoal gris", "charcoal blanc lin", "gris clair alu", "bleu clair alu"}

    '==============================================================================
    '  BUT : Renvoie une chaine vide si la chaine ne contient pas un mot présent dans le tableau de couleur
    '        Sinon, renvoie le premier mot du tableau qui est contenu dans la chaine
    ' ENTREE :  Le tableau des codes couleur, La chaine de caracteres à analyser
    ' SORTIE :  Le mot clé contenu (chaine vide si la chaine ne contient pas de couleur)
    '==============================================================================
    Public Function String_contain(ByVal Array1() As String, ByVal sColor As String) As String
        Dim i As Object, ColorList As String
        String_contain = "" 'RAZ par défaut
        i = 0
        For Each ColorList In Array1
            If sColor.Contains(ColorList) Then 'Si le tableau de couleur contient un mot, on affecte le premier mot trouvé et on sort.
                String_contain = ColorList
                i = 1
                Exit For
            Else 'Sinon affecte une chaine vide par défaut
                String_contain = ""
                i = 2
            End If
        Next
    End Function

    '==============================================================================
    '  BUT : Renvoie le nombre d'espaces et de '-' contenu dans la chaine de caractère sString
    '        si la chaine contient un " / "
    '      alors
    '        seul ce qui précède l'espace avant le " / " est analysé.
    ' ENTREE :  La chaine de caracteres contenant un ou plusieurs espaces
    ' SORTIE :  Le nombre d'espace trouvés
    '==============================================================================
    Public Function Check_Space(ByVal sString As String) As Integer
        Dim i, j, k, nb As Integer 'nb correspond au nombre d'espace, i correspond à la lettre à analyser
        nb = 0
        sString = RTrim(sString) 'retire les espaces à droite
        sString = LTrim(sString) 'retire les espaces à gauche
        j = Len(sString) - 1
        For i = 0 To j 'parcours la chaine de caractere en analysant les lettres
            If sString.Chars(i) = "/" Then 'Si la lettre est un "/" alors on retourne la chaine jusqu'a la lettre précédent l'espace trouvé car ce qui suit n'est pas interessant
                k = InStr(sString, "/")
                sString = Mid(sString, 1, k - 2)
                i = j
            End If
        Next
        For i = 0 To Len(sString) - 1
            If sString.Chars(i) = " " Or sString.Chars(i) = "-" Then 'Si la lettre est un espace ou '-' alors on incrémente
                nb += 1
            End If
        Next
        Return nb
    End Function

    '==============================================================================
    '  BUT : Associe à un string, les valeurs RGB correspondantes pour la couleur
    ' ENTREE : Chaine de caracteres à analyser
    ' SORTIE : Objet Couleur
    '==============================================================================
    Public Function FillColor_Store(ByVal String2 As String) As System.Drawing.Color
        Dim tampon As String
        Dim i As Integer = Check_Space(String2)
        'permet de choisir la couleur en fonction de ce que contient la chaine de caractère, ici aucuns espace, un espace, deux espaces
        If i = 0 Then 'Si pas d'espace dans la chaine
            If String_contain(Array_Color, String2) <> "" Then 'Test si la chaine contient un mot du tableau de couleur
                tampon = String_contain(Array_Color, String2) 'Affecte le mot trouvé
                'On affecte les valeurs RGB à l'objet couleur
                Select Case tampon
                    Case "alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(112, 128, 144)
                    Case "bronze"
                        FillColor_Store = System.Drawing.Color.FromArgb(140, 120, 83)
                    Case "blanc"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 255)
                    Case "gris"
                        FillColor_Store = System.Drawing.Color.FromArgb(192, 192, 192)
                    Case "sable"
                        FillColor_Store = System.Drawing.Color.FromArgb(254, 232, 214)
                    Case "ecru"
                        FillColor_Store = System.Drawing.Color.FromArgb(248, 235, 213)
                    Case "jaune"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 0)
                    Case "poivre"
                        FillColor_Store = System.Drawing.Color.FromArgb(57, 125, 2)
                    Case "rouge"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 0)
                    Case "bleu"
                        FillColor_Store = System.Drawing.Color.FromArgb(0, 0, 255)
                    Case "vert"
                        FillColor_Store = System.Drawing.Color.FromArgb(204, 255, 204)
                    Case "ardoise"
                        FillColor_Store = System.Drawing.Color.FromArgb(119, 136, 153)
                    Case "grenat"
                        FillColor_Store = System.Drawing.Color.FromArgb(179, 0, 91)
                    Case "anthracite"
                        FillColor_Store = System.Drawing.Color.FromArgb(78, 97, 137)
                    Case "noir"
                        FillColor_Store = System.Drawing.Color.FromArgb(0, 0, 0)
                    Case "cuivre"
                        FillColor_Store = System.Drawing.Color.FromArgb(184, 115, 51)
                    Case "or"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 215, 0)
                    Case "beige"
                        FillColor_Store = System.Drawing.Color.FromArgb(245, 245, 220)
                    Case "lavande"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 240, 245)
                    Case "corail"
                        FillColor_Store = System.Drawing.Color.FromArgb(248, 0, 0)
                    Case "orange"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 165, 0)
                    Case "moutarde"
                        FillColor_Store = System.Drawing.Color.FromArgb(184, 138, 87)
                    Case "marron"
                        FillColor_Store = System.Drawing.Color.FromArgb(188, 143, 143)
                    Case "charcoal"
                        FillColor_Store = System.Drawing.Color.FromArgb(145, 163, 176)
                    Case "mandarine"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 131, 19)
                    Case "lin"
                        FillColor_Store = System.Drawing.Color.FromArgb(250, 240, 230)
                    Case "canari"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 0)
                    Case "perle"
                        FillColor_Store = System.Drawing.Color.FromArgb(238, 238, 209)
                    Case "argent"
                        FillColor_Store = System.Drawing.Color.FromArgb(176, 23, 31)
                    Case "marine"
                        FillColor_Store = System.Drawing.Color.FromArgb(20, 20, 138)
                    Case "gris"
                        FillColor_Store = System.Drawing.Color.FromArgb(128, 128, 128)
                    Case "grège"
                        FillColor_Store = System.Drawing.Color.FromArgb(112, 128, 154)
                    Case "cuivre"
                        FillColor_Store = System.Drawing.Color.FromArgb(217, 135, 25)
                    Case Else
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 255)
                End Select
            End If
        ElseIf i = 1 Then 'Si un espace entre les mots
            If String_contain(Array_Color_2, String2) <> "" Then
                tampon = String_contain(Array_Color_2, String2)
                Select Case tampon
                    Case "gris clair"
                        FillColor_Store = System.Drawing.Color.FromArgb(211, 211, 211)
                    Case "vert pâle"
                        FillColor_Store = System.Drawing.Color.FromArgb(144, 238, 144)
                    Case "gris moyen"
                        FillColor_Store = System.Drawing.Color.FromArgb(117, 125, 112)
                    Case "bleu acier"
                        FillColor_Store = System.Drawing.Color.FromArgb(70, 130, 180)
                    Case "outremer outremer"
                        FillColor_Store = System.Drawing.Color.FromArgb(169, 169, 169)
                    Case "gris turquoise"
                        FillColor_Store = System.Drawing.Color.FromArgb(169, 169, 169)
                    Case "perle bronze"
                        FillColor_Store = System.Drawing.Color.FromArgb(221, 221, 218)
                    Case "gris sable"
                        FillColor_Store = System.Drawing.Color.FromArgb(193, 193, 193)
                    Case "gris mandarine"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 131, 19)
                    Case "perle gris"
                        FillColor_Store = System.Drawing.Color.FromArgb(221, 221, 218)
                    Case "gris or"
                        FillColor_Store = System.Drawing.Color.FromArgb(139, 117, 204)
                    Case "gris canari"
                        FillColor_Store = System.Drawing.Color.FromArgb(139, 129, 76)
                    Case "perle sapin"
                        FillColor_Store = System.Drawing.Color.FromArgb(0, 100, 0)
                    Case "gris blanc"
                        FillColor_Store = System.Drawing.Color.FromArgb(245, 245, 245)
                    Case "perle perle"
                        FillColor_Store = System.Drawing.Color.FromArgb(0, 0, 0)
                    Case "perle lin"
                        FillColor_Store = System.Drawing.Color.FromArgb(184, 115, 51)
                    Case "blanc perle"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 215, 0)
                    Case "perle canari"
                        FillColor_Store = System.Drawing.Color.FromArgb(245, 245, 220)
                    Case "mandarine mandarine"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 131, 19)
                    Case "lin lin"
                        FillColor_Store = System.Drawing.Color.FromArgb(250, 240, 230)
                    Case "lin blanc"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 255)
                    Case "canari canari"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 0)
                    Case "blanc blanc"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 255)
                    Case "gris charcoal"
                        FillColor_Store = System.Drawing.Color.FromArgb(145, 163, 176)
                    Case "blanc alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(166, 171, 181)
                    Case "grège alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(196, 197, 196)
                    Case "bleu pastel"
                        FillColor_Store = System.Drawing.Color.FromArgb(193, 240, 246)
                    Case "perle outremer"
                        FillColor_Store = System.Drawing.Color.FromArgb(58, 84, 103)
                    Case "jaune clair"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 224)
                    Case "bleu pâle"
                        FillColor_Store = System.Drawing.Color.FromArgb(200, 200, 200)
                    Case "ecru alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(248, 235, 213)
                    Case "alu grège"
                        FillColor_Store = System.Drawing.Color.FromArgb(112, 128, 144)
                    Case "alu alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(112, 112, 112)
                    Case "gris alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(128, 0, 128)
                    Case "jaune alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 165, 79)
                    Case "beige alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(245, 245, 220)
                    Case "anthracite alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(78, 97, 137)
                    Case "vert alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(202, 255, 112)
                    Case "poivre alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(57, 125, 2)
                    Case "charcoal charcoal"
                        FillColor_Store = System.Drawing.Color.FromArgb(34, 34, 34)
                    Case "bronze bronze"
                        FillColor_Store = System.Drawing.Color.FromArgb(140, 120, 83)
                    Case "gris gris"
                        FillColor_Store = System.Drawing.Color.FromArgb(49, 79, 79)
                    Case "gris vert"
                        FillColor_Store = System.Drawing.Color.FromArgb(105, 205, 105)
                    Case Else
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 255)
                End Select
            End If
        ElseIf i = 2 Then 'Si deux espaces entre les mots
            If String_contain(Array_Color_3, String2) <> "" Then
                tampon = String_contain(Array_Color_3, String2)
                Select Case tampon
                    Case "perle lin sable"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 211, 155)
                    Case "blanc bronze charcoal"
                        FillColor_Store = System.Drawing.Color.FromArgb(244, 164, 64)
                    Case "perle sable bronze"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 127, 80)
                    Case "charcoal perle lin"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 240)
                    Case "lin perle lin"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 250, 240)
                    Case "lin gris perle"
                        FillColor_Store = System.Drawing.Color.FromArgb(205, 197, 191)
                    Case "lin gris bronze"
                        FillColor_Store = System.Drawing.Color.FromArgb(139, 87, 66)
                    Case "perle bronze charcoal"
                        FillColor_Store = System.Drawing.Color.FromArgb(139, 76, 57)
                    Case "charcoal perle lin"
                        FillColor_Store = System.Drawing.Color.FromArgb(94, 38, 18)
                    Case "blanc bronze sable"
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 97, 3)
                    Case "blanc charcoal gris"
                        FillColor_Store = System.Drawing.Color.FromArgb(205, 197, 191)
                    Case "charcoal blanc lin"
                        FillColor_Store = System.Drawing.Color.FromArgb(248, 240, 232)
                    Case "gris clair alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(238, 229, 222)
                    Case "bleu clair alu"
                        FillColor_Store = System.Drawing.Color.FromArgb(224, 237, 243)
                    Case Else
                        FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 255)
                End Select
            Else
                FillColor_Store = System.Drawing.Color.FromArgb(255, 255, 255)
            End If
        End If
    End Function

    '==============================================================================
    '  BUT : Associe un nombre à une couleur RGB entre 0 et 19
    ' ENTREE : Numéro de couleur
    ' SORTIE : Objet Couleur
    '==============================================================================
    Public Function SelectionColor_Store(ByVal iColor As Integer) As System.Drawing.Color
        If iColor > 0 Then
            Select Case iColor
                Case 1
                    SelectionColor_Store = System.Drawing.Color.FromArgb(250, 235, 215)
                Case 2
                    SelectionColor_Store = System.Drawing.Color.FromArgb(221, 221, 218)
                Case 3
                    SelectionColor_Store = System.Drawing.Color.FromArgb(211, 211, 211)
                Case 4
                    SelectionColor_Store = System.Drawing.Color.FromArgb(117, 125, 112)
                Case 5
                    SelectionColor_Store = System.Drawing.Color.FromArgb(102, 102, 102)
                Case 6
                    SelectionColor_Store = System.Drawing.Color.FromArgb(70, 70, 70)
                Case 7
                    SelectionColor_Store = System.Drawing.Color.FromArgb(0, 0, 0)
                Case 8
                    SelectionColor_Store = System.Drawing.Color.FromArgb(255, 255, 204)
                Case 9
                    SelectionColor_Store = System.Drawing.Color.FromArgb(255, 255, 0)
                Case 10
                    SelectionColor_Store = System.Drawing.Color.FromArgb(220, 255, 133)
                Case 11
                    SelectionColor_Store = System.Drawing.Color.FromArgb(242, 108, 79)
                Case 12
                    SelectionColor_Store = System.Drawing.Color.FromArgb(255, 0, 0)
                Case 13
                    SelectionColor_Store = System.Drawing.Color.FromArgb(153, 0, 0)
                Case 14
                    SelectionColor_Store = System.Drawing.Color.FromArgb(204, 255, 204)
                Case 15
                    SelectionColor_Store = System.Drawing.Color.FromArgb(144, 238, 144)
                Case 16
                    SelectionColor_Store = System.Drawing.Color.FromArgb(0, 100, 0)
                Case 17
                    SelectionColor_Store = System.Drawing.Color.FromArgb(135, 206, 250)
                Case 18
                    SelectionColor_Store = System.Drawing.Color.FromArgb(0, 0, 255)
                Case 19
                    SelectionColor_Store = System.Drawing.Color.FromArgb(0, 0, 139)
                Case Else
            End Select
        Else 'Si valeur inférieure ou égale à 0 alors noir
            SelectionColor_Store = System.Drawing.Color.FromArgb(0, 0, 0)
        End If
    End Function

    '==============================================================================
    '  BUT : Dessin d'une zone de couleur + dégradé à partir d'un tableau de points
    ' ENTREE : Nouvelle forme GDI Dessin et points
    ' SORTIE : Néant
    '==============================================================================
    Public Sub Draw_Air(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal pts As System.Drawing.Point())
        e.Graphics.FillPolygon(New SolidBrush(Vitrage_color), pts)
        'gradient
        Dim pthGrBrush3 As New System.Drawing.Drawing2D.PathGradientBrush(pts)
        pthGrBrush3.CenterColor = Color.White
        Dim colors() As Color = {Color.Red, Color.Yellow, Color.Lime}
        pthGrBrush3.SurroundColors = colors
        e.Graphics.FillPolygon(pthGrBrush3, pts)
        pthGrBrush3.Dispose()
    End Sub

End Module
