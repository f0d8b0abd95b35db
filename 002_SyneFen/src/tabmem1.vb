Module tabmem1
    ''' <summary>
    ''' Six slots, 0 to 5. They are Object because five hold text and the last holds a combo index.
    ''' </summary>
    Private TableauMem_All(5) As Object 'LOC MEM. (garde en mem. les données du frmPrincipal)
    Public FichSelect As String  'LOC MEM. (garde en mem. le nom de fichier configuration vitrage selectionné)
    Public ChemCour As String  'LOC MEM. (garde en mem. le chemin associé à FichSelect)
    Public FicExpSel As String  'LOC MEM. (garde en mem. le nom du fic export selectionné pour chemin CSV ou WORD.)
    Public ChemExpCour As String  'LOC MEM. (garde en mem. Le chemin associé au  ficExpSel)
    Public TableauFichier() As String
    Public TabFicImp() As String
    '***************************************************
    'Contenu de l'enregistrement, dans le fichier CSV
    ' contient les entetes (label) des colonnes (VITRAGE/STORE)
    Public LineTocopy As String
    ''' <summary>
    ''' The header is returned and also left in LineTocopy, which is replaced rather than appended
    ''' to. The columns are tab-separated, 19 for glass, with a blank column between Ep4 and Tl.
    ''' </summary>
    Public Function ChargerLabelVit(ByRef LineTocopy As String) As String
        LineTocopy = "Designation" & vbTab & "Gamme" & vbTab & "Ep(mm)" & vbTab & "Ep1(mm)" & vbTab & "Ep2(mm)" & vbTab & "Ep3(mm)" & vbTab & "Ep4(mm)" & vbTab & "   " & vbTab & "Tl(%)" & vbTab & "Rl1(%)" & vbTab & "Rl2(%)" & vbTab & "Te(%)" & vbTab & "Re1(%)" & vbTab & "Emn1(%)" & vbTab & "Re2(%)" & vbTab & "Emn2(%)" & vbTab & "Support" & vbTab & "Couche" & vbTab & "Fabricant"
        Return LineTocopy
    End Function
    '***************************************************
    Public Function ChargerLabelStore(ByRef LineTocopy As String) As String
        ' Same rule as for glass: 18 tab-separated columns, the last one blank. The order here
        ' fixes the column positions in the export.
        LineTocopy = "Fournisseur" & vbTab & "Gamme" & vbTab & "Designation" & vbTab & "Teinte" & vbTab & "Te(%)" & vbTab & "Re1(%)" & vbTab & "Emn1(%)" & vbTab & "Re2(%)" & vbTab & "Emn2(%)" & vbTab & "Tl(%)" & vbTab & "Rl1(%)" & vbTab & "Rl2(%)" & vbTab & "Ep (mm)" & vbTab & "Poids(g/m3)" & vbTab & "Porosité(%)" & vbTab & "Réaction au feu" & vbTab & "Valeurs certifiées" & vbTab & "   "
        Return LineTocopy
    End Function
    '***************************************************
    ' CODE POUR GARDER EN MEMOIRE LES DONNEES DANS frmPrincipale (strating point en cas de MODE ALLEGE (COCHE))
    Public Sub GarderValMem_All()
        ' The values are kept before the controls are cleared. Calling this twice with no restore
        ' in between replaces the kept text with the empty strings.
        TableauMem_All(0) = FrmPrincipale.txtDistanceAllege.Text
        TableauMem_All(1) = FrmPrincipale.txtEspace_HautAllege.Text
        TableauMem_All(2) = FrmPrincipale.txtEspace_BasAllege.Text
        TableauMem_All(3) = FrmPrincipale.txtEspace_LatAllege.Text
        TableauMem_All(4) = FrmPrincipale.txtResist_ThermObstacle00.Text
        ' The tint is kept by index, so restoring assumes the combo's item list has not changed
        ' meanwhile.
        TableauMem_All(5) = FrmPrincipale.CboTeinte.SelectedIndex
        '--------------
        FrmPrincipale.txtDistanceAllege.Text = ""
        FrmPrincipale.txtEspace_HautAllege.Text = ""
        FrmPrincipale.txtEspace_BasAllege.Text = ""
        FrmPrincipale.txtEspace_LatAllege.Text = ""
        FrmPrincipale.txtResist_ThermObstacle00.Text = ""
        FrmPrincipale.CboTeinte.Text = ""
    End Sub
    '***************************************************
    ' CODE QD RETOUR EN MODE STANDARD ou MODE CLAPEE (decoché le MODE ALLEGE) donc réaffichie les données dans les ctrl
    ' pour rester en cohérecne avec les données du choix en cours dans les combos
    Public Sub AfficherValMem_All()
        ' Must follow GarderValMem_All. If nothing was kept, the text boxes get Nothing and the
        ' tint combo gets index 0.
        FrmPrincipale.txtDistanceAllege.Text = TableauMem_All(0)
        FrmPrincipale.txtEspace_HautAllege.Text = TableauMem_All(1)
        FrmPrincipale.txtEspace_BasAllege.Text = TableauMem_All(2)
        FrmPrincipale.txtEspace_LatAllege.Text = TableauMem_All(3)
        FrmPrincipale.txtResist_ThermObstacle00.Text = TableauMem_All(4)
        ' An index of -1 clears the selection, and an index beyond the item count throws.
        FrmPrincipale.CboTeinte.SelectedIndex = TableauMem_All(5)
    End Sub
End Module
