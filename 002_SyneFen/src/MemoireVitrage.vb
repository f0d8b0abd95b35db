''' <summary>
''' Keeps one in-memory copy of the glazing inputs for each pane count, so values entered on
''' FrmPrincipale are kept while the user switches between counts. Enregistrer copies the pane
''' controls, the gap controls and two property grids into the Memoire slot chosen by cboNbVerre.
''' Afficher copies that same slot back onto the same controls, using the same mapping. Both
''' functions read cboNbVerre when they are called, so a slot is saved or shown only under the count
''' the combo holds at that moment. Pane 1 always maps to the controls suffixed 03 and grid row 0,
''' pane 2 to 02 and row 1, pane 3 to 01 and row 2, and pane 4 to 00 and row 3; gaps 1, 2 and 3 map
''' to suffixes 02, 01 and 00.
''' </summary>
Module MemoireVitrage
    ''' <summary>
    ''' Shared state read and written by both functions. Because it is a module-level variable of
    ''' nested structures, chained assignments such as Memoire.Memo2.V1.v.Fabricant change it in
    ''' place. Copying a member into a local variable first and assigning to that would change only
    ''' the copy. Until a slot is first saved, every string in it is Nothing and every number is
    ''' zero.
    ''' </summary>
    Public Memoire As OngletVitrage
    ''' <summary>
    ''' Holds four independent slots: Memo1 serves a count of 1, Memo2 a count of 2, Memo3 a count
    ''' of 3, and Memo4 every other parsed count. Saving one slot never touches the others, so pane
    ''' 1 of Memo2 and pane 1 of Memo3 can hold different values even though both come from the same
    ''' 03 controls.
    ''' </summary>
    Public Structure OngletVitrage
        Dim Memo1 As Choix1
        Dim Memo2 As Choix2
        Dim Memo3 As Choix3
        Dim Memo4 As Choix4
    End Structure
    ''' <summary>
    ''' One pane; Enregistrer and Afficher reach its data only through the v member.
    ''' </summary>
    Public Structure Choix1
        Dim v As Verre
        Dim e As CaracEnergetique
        Dim l As CaracLumineuse
    End Structure
    ''' <summary>
    ''' Two panes with the single gap between them, in the order pane, gap, pane; l takes the gap
    ''' controls suffixed 02.
    ''' </summary>
    Public Structure Choix2
        Dim V1 As Choix1
        Dim l As Lame
        Dim V2 As Choix1
    End Structure
    ''' <summary>
    ''' Three panes alternating with two gaps: L1 takes the gap controls suffixed 02 and L2 those
    ''' suffixed 01, matching the order the panes appear in.
    ''' </summary>
    Public Structure Choix3
        Dim V1 As Choix1
        Dim L1 As Lame
        Dim V2 As Choix1
        Dim L2 As Lame
        Dim V3 As Choix1
    End Structure

    ''' <summary>
    ''' Four panes alternating with three gaps. L3, the gap only this layout has, uses the controls
    ''' suffixed 00, and so does V4.
    ''' </summary>
    Public Structure Choix4
        Dim V1 As Choix1
        Dim L1 As Lame
        Dim V2 As Choix1
        Dim L2 As Lame
        Dim V3 As Choix1
        Dim L3 As Lame
        Dim V4 As Choix1
    End Structure
    ''' <summary>
    ''' Per-pane record copied to and from one group of same-suffix pane controls plus one row in
    ''' each property grid.
    ''' </summary>
    Public Structure Verre

        ''' <summary>
        ''' Save sets this to a fixed literal such as "Verre 2". Afficher writes the same literal
        ''' straight to the lblVerre label instead of reading this field back.
        ''' </summary>
        Dim NomVerre As String
        Dim Fabricant As String
        Dim Designation As String
        ''' <summary>
        ''' Filled from a label's Text by implicit String-to-Double conversion using the current
        ''' culture. Text that does not parse throws, and control jumps to the Catch after the
        ''' earlier fields of the same save have already been written.
        ''' </summary>
        Dim Epaisseur As Double
        Dim Composition As String
        Dim Base As String
        ''' <summary>
        ''' Filled from T_grdCarEne_Vitrages, whose columns 1 to 7 hold Tr through Emn2 in
        ''' declaration order. Column 0 of that grid is never read or written by this module.
        ''' </summary>
        Dim Energetique As CaracEnergetique
        ''' <summary>
        ''' Filled from T_grdCarLum_Vitrages, whose columns 0 to 4 hold Tr through Ab2. Unlike the
        ''' energetic grid, it has no skipped leading column.
        ''' </summary>
        Dim Lumineuse As CaracLumineuse

    End Structure
    ''' <summary>
    ''' Seven grid cell values stored as strings. Cell Value is an Object and is converted to String
    ''' on assignment, so a numeric cell round-trips as its text form.
    ''' </summary>
    Public Structure CaracEnergetique
        Dim Tr As String
        Dim Re1 As String
        Dim Ab1 As String
        Dim Emn1 As String
        Dim Re2 As String
        Dim Ab2 As String
        Dim Emn2 As String
    End Structure
    ''' <summary>
    ''' Five values: the energetic set without the two Emn fields. The grid cell Objects are
    ''' converted to strings in the same way.
    ''' </summary>
    Public Structure CaracLumineuse

        Dim Tr As String
        Dim Re1 As String
        Dim Ab1 As String
        Dim Re2 As String
        Dim Ab2 As String

    End Structure
    ''' <summary>
    ''' One gap between two panes, filled from the lblLameDAir, cboGaz, lblPourcentageDAire and
    ''' cboEpaisseurDeLame controls that share one suffix.
    ''' </summary>
    Public Structure Lame
        Dim NomLame As String
        ''' <summary>
        ''' Holds the gas combo's SelectedIndex, a number rather than text. The Integer index is
        ''' narrowed to Short on save, -1 records that nothing was selected, and Afficher puts the
        ''' number straight back into SelectedIndex.
        ''' </summary>
        Dim Fabricant As Short
        Dim Designation As String
        ''' <summary>
        ''' Parsed from the thickness combo's Text on save and turned back into text on display.
        ''' Non-numeric combo text throws during the save.
        ''' </summary>
        Dim Epaisseur As Double
    End Structure
    ''' <summary>
    ''' Copies what the form currently shows into the Memoire slot for the current pane count. It is
    ''' declared without a return type and has no Return, so it yields Nothing and callers get no
    ''' success flag; a failure appears only as the message box. Assignments run top to bottom, so
    ''' an exception leaves the slot partly updated: fields before the failing line hold new values
    ''' and the rest keep old ones.
    ''' </summary>
    Public Function Enregistrer()
        Try
            ' CShort parses the combo text. Empty or non-numeric text throws here and goes
            ' straight to the Catch with nothing saved. The text is parsed again for each ElseIf.
            ' Any parsed value other than 1, 2 or 3 (for example 0 or 7) falls through to the Else
            ' and is stored as a four-pane layout.
            If CShort(FrmPrincipale.cboNbVerre.Text) = 1 Then

                ' Single pane: only the controls suffixed 03 and row 0 of each grid are read.
                Memoire.Memo1.v.NomVerre = "Verre 1"
                Memoire.Memo1.v.Fabricant = FrmPrincipale.cboFabricant03.Text
                Memoire.Memo1.v.Designation = FrmPrincipale.lblDesignation03.Text
                Memoire.Memo1.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre03.Text
                Memoire.Memo1.v.Composition = FrmPrincipale.txtComposition03.Text
                Memoire.Memo1.v.Base = FrmPrincipale.lblTypeRech03.Text

                ' Energetic grid mapping: cell 1 goes to Tr, 2 to Re1, 3 to Ab1, 4 to Emn1, 5 to
                ' Re2, 6 to Ab2 and 7 to Emn2. If row 0 does not exist, Rows(0) throws and the
                ' fields not yet reached keep their previous values.
                Memoire.Memo1.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value
                Memoire.Memo1.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value
                Memoire.Memo1.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value
                Memoire.Memo1.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value
                Memoire.Memo1.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value
                Memoire.Memo1.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value
                Memoire.Memo1.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value

                ' The luminous grid starts one column to the left: Tr comes from Cells(0) and Ab2
                ' from Cells(4).
                Memoire.Memo1.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value
                Memoire.Memo1.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value
                Memoire.Memo1.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value
                Memoire.Memo1.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value
                Memoire.Memo1.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value

            ElseIf CShort(FrmPrincipale.cboNbVerre.Text) = 2 Then

                ' Two panes: pane 1 again comes from the 03 controls and row 0, exactly as in the
                ' single-pane branch, but it lands in Memo2 so Memo1 keeps its own copy.
                Memoire.Memo2.V1.v.NomVerre = "Verre 1"
                Memoire.Memo2.V1.v.Fabricant = FrmPrincipale.cboFabricant03.Text
                Memoire.Memo2.V1.v.Designation = FrmPrincipale.lblDesignation03.Text
                Memoire.Memo2.V1.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre03.Text
                Memoire.Memo2.V1.v.Composition = FrmPrincipale.txtComposition03.Text
                Memoire.Memo2.V1.v.Base = FrmPrincipale.lblTypeRech03.Text

                Memoire.Memo2.V1.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value
                Memoire.Memo2.V1.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value
                Memoire.Memo2.V1.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value
                Memoire.Memo2.V1.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value
                Memoire.Memo2.V1.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value
                Memoire.Memo2.V1.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value
                Memoire.Memo2.V1.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value

                Memoire.Memo2.V1.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value
                Memoire.Memo2.V1.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value
                Memoire.Memo2.V1.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value
                Memoire.Memo2.V1.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value
                Memoire.Memo2.V1.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value

                ' The only gap in this layout reads the 02 gap controls: the label text goes to
                ' NomLame, the gas combo index to Fabricant, the percentage label to Designation,
                ' and the thickness combo text is parsed into Epaisseur.
                Memoire.Memo2.l.NomLame = FrmPrincipale.lblLameDAir02.Text
                Memoire.Memo2.l.Fabricant = FrmPrincipale.cboGaz02.SelectedIndex
                Memoire.Memo2.l.Designation = FrmPrincipale.lblPourcentageDAire02.Text
                Memoire.Memo2.l.Epaisseur = FrmPrincipale.cboEpaisseurDeLame02.Text

                ' Pane 2 reads the 02 pane controls and row 1 of both grids, so both grids need at
                ' least two rows here.
                Memoire.Memo2.V2.v.NomVerre = "Verre 2"
                Memoire.Memo2.V2.v.Fabricant = FrmPrincipale.cboFabricant02.Text
                Memoire.Memo2.V2.v.Designation = FrmPrincipale.lblDesignation02.Text
                Memoire.Memo2.V2.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre02.Text
                Memoire.Memo2.V2.v.Composition = FrmPrincipale.txtComposition02.Text
                Memoire.Memo2.V2.v.Base = FrmPrincipale.lblTypeRech02.Text

                Memoire.Memo2.V2.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value
                Memoire.Memo2.V2.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(2).Value
                Memoire.Memo2.V2.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(3).Value
                Memoire.Memo2.V2.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(4).Value
                Memoire.Memo2.V2.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(5).Value
                Memoire.Memo2.V2.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(6).Value
                Memoire.Memo2.V2.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(7).Value

                Memoire.Memo2.V2.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(0).Value
                Memoire.Memo2.V2.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(1).Value
                Memoire.Memo2.V2.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(2).Value
                Memoire.Memo2.V2.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(3).Value
                Memoire.Memo2.V2.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(4).Value

            ElseIf CShort(FrmPrincipale.cboNbVerre.Text) = 3 Then

                ' Three panes, taken in screen order: pane 1 from 03 and row 0, gap 1 from 02,
                ' pane 2 from 02 and row 1, gap 2 from 01, pane 3 from 01 and row 2. Trace: with
                ' cboNbVerre set to "3", Memo3.V3.v.Energetique.Emn2 receives
                ' T_grdCarEne_Vitrages.Rows(2).Cells(7).Value.
                Memoire.Memo3.V1.v.NomVerre = "Verre 1"
                Memoire.Memo3.V1.v.Fabricant = FrmPrincipale.cboFabricant03.Text
                Memoire.Memo3.V1.v.Designation = FrmPrincipale.lblDesignation03.Text
                Memoire.Memo3.V1.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre03.Text
                Memoire.Memo3.V1.v.Composition = FrmPrincipale.txtComposition03.Text
                Memoire.Memo3.V1.v.Base = FrmPrincipale.lblTypeRech03.Text

                Memoire.Memo3.V1.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value
                Memoire.Memo3.V1.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value
                Memoire.Memo3.V1.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value
                Memoire.Memo3.V1.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value
                Memoire.Memo3.V1.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value
                Memoire.Memo3.V1.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value
                Memoire.Memo3.V1.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value

                Memoire.Memo3.V1.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value
                Memoire.Memo3.V1.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value
                Memoire.Memo3.V1.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value
                Memoire.Memo3.V1.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value
                Memoire.Memo3.V1.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value

                ' Gap 1 uses the same 02 gap controls as the two-pane gap, so one on-screen gap is
                ' stored separately in each slot.
                Memoire.Memo3.L1.NomLame = FrmPrincipale.lblLameDAir02.Text
                Memoire.Memo3.L1.Fabricant = FrmPrincipale.cboGaz02.SelectedIndex
                Memoire.Memo3.L1.Designation = FrmPrincipale.lblPourcentageDAire02.Text
                Memoire.Memo3.L1.Epaisseur = FrmPrincipale.cboEpaisseurDeLame02.Text

                Memoire.Memo3.V2.v.NomVerre = "Verre 2"
                Memoire.Memo3.V2.v.Fabricant = FrmPrincipale.cboFabricant02.Text
                Memoire.Memo3.V2.v.Designation = FrmPrincipale.lblDesignation02.Text
                Memoire.Memo3.V2.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre02.Text
                Memoire.Memo3.V2.v.Composition = FrmPrincipale.txtComposition02.Text
                Memoire.Memo3.V2.v.Base = FrmPrincipale.lblTypeRech02.Text

                Memoire.Memo3.V2.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value
                Memoire.Memo3.V2.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(2).Value
                Memoire.Memo3.V2.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(3).Value
                Memoire.Memo3.V2.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(4).Value
                Memoire.Memo3.V2.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(5).Value
                Memoire.Memo3.V2.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(6).Value
                Memoire.Memo3.V2.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(7).Value

                Memoire.Memo3.V2.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(0).Value
                Memoire.Memo3.V2.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(1).Value
                Memoire.Memo3.V2.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(2).Value
                Memoire.Memo3.V2.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(3).Value
                Memoire.Memo3.V2.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(4).Value

                ' Gap 2 reads the 01 gap controls, the suffix that also serves pane 3 just below.
                Memoire.Memo3.L2.NomLame = FrmPrincipale.lblLameDAir01.Text
                Memoire.Memo3.L2.Fabricant = FrmPrincipale.cboGaz01.SelectedIndex
                Memoire.Memo3.L2.Designation = FrmPrincipale.lblPourcentageDAire01.Text
                Memoire.Memo3.L2.Epaisseur = FrmPrincipale.cboEpaisseurDeLame01.Text

                ' Pane 3 reads the 01 pane controls and needs a third grid row, index 2, in both
                ' grids.
                Memoire.Memo3.V3.v.NomVerre = "Verre 3"
                Memoire.Memo3.V3.v.Fabricant = FrmPrincipale.cboFabricant01.Text
                Memoire.Memo3.V3.v.Designation = FrmPrincipale.lblDesignation01.Text
                Memoire.Memo3.V3.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre01.Text
                Memoire.Memo3.V3.v.Composition = FrmPrincipale.txtComposition01.Text
                Memoire.Memo3.V3.v.Base = FrmPrincipale.lblTypeRech01.Text

                Memoire.Memo3.V3.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(1).Value
                Memoire.Memo3.V3.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(2).Value
                Memoire.Memo3.V3.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(3).Value
                Memoire.Memo3.V3.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(4).Value
                Memoire.Memo3.V3.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(5).Value
                Memoire.Memo3.V3.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(6).Value
                Memoire.Memo3.V3.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(7).Value

                Memoire.Memo3.V3.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(0).Value
                Memoire.Memo3.V3.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(1).Value
                Memoire.Memo3.V3.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(2).Value
                Memoire.Memo3.V3.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(3).Value
                Memoire.Memo3.V3.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(4).Value
            Else
                ' Reached for any parsed count other than 1, 2 or 3; fills Memo4 with four panes
                ' and three gaps. Both grids need at least four rows. With fewer, Rows(3) throws
                ' after panes 1 to 3, all three gaps and pane 4's control fields are already
                ' stored.
                Memoire.Memo4.V1.v.NomVerre = "Verre 1"
                Memoire.Memo4.V1.v.Fabricant = FrmPrincipale.cboFabricant03.Text
                Memoire.Memo4.V1.v.Designation = FrmPrincipale.lblDesignation03.Text
                Memoire.Memo4.V1.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre03.Text
                Memoire.Memo4.V1.v.Composition = FrmPrincipale.txtComposition03.Text
                Memoire.Memo4.V1.v.Base = FrmPrincipale.lblTypeRech03.Text

                Memoire.Memo4.V1.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value
                Memoire.Memo4.V1.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value
                Memoire.Memo4.V1.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value
                Memoire.Memo4.V1.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value
                Memoire.Memo4.V1.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value
                Memoire.Memo4.V1.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value
                Memoire.Memo4.V1.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value

                Memoire.Memo4.V1.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value
                Memoire.Memo4.V1.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value
                Memoire.Memo4.V1.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value
                Memoire.Memo4.V1.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value
                Memoire.Memo4.V1.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value

                ' Gaps 1 and 2 repeat the three-pane mapping, first the 02 controls and then the
                ' 01 controls.
                Memoire.Memo4.L1.NomLame = FrmPrincipale.lblLameDAir02.Text
                Memoire.Memo4.L1.Fabricant = FrmPrincipale.cboGaz02.SelectedIndex
                Memoire.Memo4.L1.Designation = FrmPrincipale.lblPourcentageDAire02.Text
                Memoire.Memo4.L1.Epaisseur = FrmPrincipale.cboEpaisseurDeLame02.Text

                Memoire.Memo4.V2.v.NomVerre = "Verre 2"
                Memoire.Memo4.V2.v.Fabricant = FrmPrincipale.cboFabricant02.Text
                Memoire.Memo4.V2.v.Designation = FrmPrincipale.lblDesignation02.Text
                Memoire.Memo4.V2.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre02.Text
                Memoire.Memo4.V2.v.Composition = FrmPrincipale.txtComposition02.Text
                Memoire.Memo4.V2.v.Base = FrmPrincipale.lblTypeRech02.Text

                Memoire.Memo4.V2.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value
                Memoire.Memo4.V2.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(2).Value
                Memoire.Memo4.V2.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(3).Value
                Memoire.Memo4.V2.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(4).Value
                Memoire.Memo4.V2.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(5).Value
                Memoire.Memo4.V2.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(6).Value
                Memoire.Memo4.V2.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(7).Value

                Memoire.Memo4.V2.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(0).Value
                Memoire.Memo4.V2.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(1).Value
                Memoire.Memo4.V2.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(2).Value
                Memoire.Memo4.V2.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(3).Value
                Memoire.Memo4.V2.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(4).Value

                Memoire.Memo4.L2.NomLame = FrmPrincipale.lblLameDAir01.Text
                Memoire.Memo4.L2.Fabricant = FrmPrincipale.cboGaz01.SelectedIndex
                Memoire.Memo4.L2.Designation = FrmPrincipale.lblPourcentageDAire01.Text
                Memoire.Memo4.L2.Epaisseur = FrmPrincipale.cboEpaisseurDeLame01.Text

                Memoire.Memo4.V3.v.NomVerre = "Verre 3"
                Memoire.Memo4.V3.v.Fabricant = FrmPrincipale.cboFabricant01.Text
                Memoire.Memo4.V3.v.Designation = FrmPrincipale.lblDesignation01.Text
                Memoire.Memo4.V3.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre01.Text
                Memoire.Memo4.V3.v.Composition = FrmPrincipale.txtComposition01.Text
                Memoire.Memo4.V3.v.Base = FrmPrincipale.lblTypeRech01.Text

                Memoire.Memo4.V3.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(1).Value
                Memoire.Memo4.V3.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(2).Value
                Memoire.Memo4.V3.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(3).Value
                Memoire.Memo4.V3.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(4).Value
                Memoire.Memo4.V3.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(5).Value
                Memoire.Memo4.V3.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(6).Value
                Memoire.Memo4.V3.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(7).Value

                Memoire.Memo4.V3.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(0).Value
                Memoire.Memo4.V3.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(1).Value
                Memoire.Memo4.V3.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(2).Value
                Memoire.Memo4.V3.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(3).Value
                Memoire.Memo4.V3.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(4).Value

                ' Gap 3 exists only in this branch and reads the 00 gap controls.
                Memoire.Memo4.L3.NomLame = FrmPrincipale.lblLameDAir00.Text
                Memoire.Memo4.L3.Fabricant = FrmPrincipale.cboGaz00.SelectedIndex
                Memoire.Memo4.L3.Designation = FrmPrincipale.lblPourcentageDAire00.Text
                Memoire.Memo4.L3.Epaisseur = FrmPrincipale.cboEpaisseurDeLame00.Text

                ' Pane 4 reads the 00 pane controls; its grid values come from row 3, the highest
                ' row index this module touches.
                Memoire.Memo4.V4.v.NomVerre = "Verre 4"
                Memoire.Memo4.V4.v.Fabricant = FrmPrincipale.cboFabricant00.Text
                Memoire.Memo4.V4.v.Designation = FrmPrincipale.lblDesignation00.Text
                Memoire.Memo4.V4.v.Epaisseur = FrmPrincipale.lblEpaisseurDeVerre00.Text
                Memoire.Memo4.V4.v.Composition = FrmPrincipale.txtComposition00.Text
                Memoire.Memo4.V4.v.Base = FrmPrincipale.lblTypeRech00.Text

                Memoire.Memo4.V4.v.Energetique.Tr = FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(1).Value
                Memoire.Memo4.V4.v.Energetique.Re1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(2).Value
                Memoire.Memo4.V4.v.Energetique.Ab1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(3).Value
                Memoire.Memo4.V4.v.Energetique.Emn1 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(4).Value
                Memoire.Memo4.V4.v.Energetique.Re2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(5).Value
                Memoire.Memo4.V4.v.Energetique.Ab2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(6).Value
                Memoire.Memo4.V4.v.Energetique.Emn2 = FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(7).Value

                ' The luminous row 3 values are the last ones copied; Memo4 matches the screen
                ' only once this block completes.
                Memoire.Memo4.V4.v.Lumineuse.Tr = FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(0).Value
                Memoire.Memo4.V4.v.Lumineuse.Re1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(1).Value
                Memoire.Memo4.V4.v.Lumineuse.Ab1 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(2).Value
                Memoire.Memo4.V4.v.Lumineuse.Re2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(3).Value
                Memoire.Memo4.V4.v.Lumineuse.Ab2 = FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(4).Value

            End If
        Catch ex As Exception
            ' Every exception ends here, whatever its cause: bad count text, a missing grid row,
            ' an unparsable thickness or a cell value that cannot become a String. The exception
            ' object is discarded, the message does not say which field failed, and the function
            ' then returns normally.
            MsgBox("please check your database.", MsgBoxStyle.OkOnly, "Vitrage Decision")
        End Try


    End Function
    ''' <summary>
    ''' Inverse of Enregistrer: writes the slot for the current count back onto the same controls
    ''' and grid cells, so a save followed by a display at the same count restores them. It also
    ''' returns Nothing and stops at the first exception. Controls written before that point are
    ''' already overwritten; the rest keep their earlier contents.
    ''' </summary>
    Public Function Afficher()
        Try
            ' The slot is chosen exactly as on save; non-numeric text shows the message box and
            ' leaves the form untouched. Displaying a never-saved slot writes Nothing to the
            ' texts, 0 to the thickness fields and index 0 to the gas combos.
            If CShort(FrmPrincipale.cboNbVerre.Text) = 1 Then

                ' Pane header labels receive fixed literals, not the stored NomVerre.
                FrmPrincipale.lblVerre03.Text = "Verre 1"
                FrmPrincipale.cboFabricant03.Text = Memoire.Memo1.v.Fabricant
                FrmPrincipale.lblDesignation03.Text = Memoire.Memo1.v.Designation
                ' The Double is converted back to text in the current culture, the same culture
                ' used when it was parsed on save; a saved 4 therefore shows as "4".
                FrmPrincipale.lblEpaisseurDeVerre03.Text = Memoire.Memo1.v.Epaisseur
                FrmPrincipale.txtComposition03.Text = Memoire.Memo1.v.Composition
                FrmPrincipale.lblTypeRech03.Text = Memoire.Memo1.v.Base

                ' Uses the same column layout as the save: energetic cells 1 to 7. Column 0 is
                ' left as it is.
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value = Memoire.Memo1.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value = Memoire.Memo1.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value = Memoire.Memo1.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value = Memoire.Memo1.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value = Memoire.Memo1.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value = Memoire.Memo1.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value = Memoire.Memo1.v.Energetique.Emn2


                ' Luminous cells 0 to 4, one column left of the energetic layout.
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value = Memoire.Memo1.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value = Memoire.Memo1.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value = Memoire.Memo1.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value = Memoire.Memo1.v.Lumineuse.Re2
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value = Memoire.Memo1.v.Lumineuse.Ab2


            ElseIf CShort(FrmPrincipale.cboNbVerre.Text) = 2 Then

                ' Two panes: restores pane 1 from Memo2, then the gap, then pane 2, in the same
                ' order as the save.
                FrmPrincipale.lblVerre03.Text = "Verre 1"
                FrmPrincipale.cboFabricant03.Text = Memoire.Memo2.V1.v.Fabricant
                FrmPrincipale.lblDesignation03.Text = Memoire.Memo2.V1.v.Designation
                FrmPrincipale.lblEpaisseurDeVerre03.Text = Memoire.Memo2.V1.v.Epaisseur
                FrmPrincipale.txtComposition03.Text = Memoire.Memo2.V1.v.Composition
                FrmPrincipale.lblTypeRech03.Text = Memoire.Memo2.V1.v.Base

                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value = Memoire.Memo2.V1.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value = Memoire.Memo2.V1.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value = Memoire.Memo2.V1.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value = Memoire.Memo2.V1.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value = Memoire.Memo2.V1.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value = Memoire.Memo2.V1.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value = Memoire.Memo2.V1.v.Energetique.Emn2

                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value = Memoire.Memo2.V1.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value = Memoire.Memo2.V1.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value = Memoire.Memo2.V1.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value = Memoire.Memo2.V1.v.Lumineuse.Re2
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value = Memoire.Memo2.V1.v.Lumineuse.Ab2


                FrmPrincipale.lblLameDAir02.Text = Memoire.Memo2.l.NomLame
                ' Writing the stored index back re-selects the gas item, and -1 clears the
                ' selection. An index beyond the combo's item count throws and halts the rest of
                ' this display. Setting SelectedIndex raises the combo's SelectedIndexChanged
                ' event before the remaining gap fields are restored.
                FrmPrincipale.cboGaz02.SelectedIndex = Memoire.Memo2.l.Fabricant
                FrmPrincipale.lblPourcentageDAire02.Text = Memoire.Memo2.l.Designation
                FrmPrincipale.cboEpaisseurDeLame02.Text = Memoire.Memo2.l.Epaisseur

                ' Pane 2 header, the 02 pane controls and row 1 of both grids.
                FrmPrincipale.lblVerre02.Text = "Verre 2"
                FrmPrincipale.cboFabricant02.Text = Memoire.Memo2.V2.v.Fabricant
                FrmPrincipale.lblDesignation02.Text = Memoire.Memo2.V2.v.Designation
                FrmPrincipale.lblEpaisseurDeVerre02.Text = Memoire.Memo2.V2.v.Epaisseur
                FrmPrincipale.txtComposition02.Text = Memoire.Memo2.V2.v.Composition
                FrmPrincipale.lblTypeRech02.Text = Memoire.Memo2.V2.v.Base

                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value = Memoire.Memo2.V2.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(2).Value = Memoire.Memo2.V2.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(3).Value = Memoire.Memo2.V2.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(4).Value = Memoire.Memo2.V2.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(5).Value = Memoire.Memo2.V2.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(6).Value = Memoire.Memo2.V2.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(7).Value = Memoire.Memo2.V2.v.Energetique.Emn2

                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(0).Value = Memoire.Memo2.V2.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(1).Value = Memoire.Memo2.V2.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(2).Value = Memoire.Memo2.V2.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(3).Value = Memoire.Memo2.V2.v.Lumineuse.Re2
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(4).Value = Memoire.Memo2.V2.v.Lumineuse.Ab2


            ElseIf CShort(FrmPrincipale.cboNbVerre.Text) = 3 Then

                ' Three panes, mirroring the save mapping: 03 and row 0, gap 02, 02 and row 1, gap
                ' 01, 01 and row 2.
                FrmPrincipale.lblVerre03.Text = "Verre 1"
                FrmPrincipale.cboFabricant03.Text = Memoire.Memo3.V1.v.Fabricant
                FrmPrincipale.lblDesignation03.Text = Memoire.Memo3.V1.v.Designation
                FrmPrincipale.lblEpaisseurDeVerre03.Text = Memoire.Memo3.V1.v.Epaisseur
                FrmPrincipale.txtComposition03.Text = Memoire.Memo3.V1.v.Composition
                FrmPrincipale.lblTypeRech03.Text = Memoire.Memo3.V1.v.Base

                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value = Memoire.Memo3.V1.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value = Memoire.Memo3.V1.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value = Memoire.Memo3.V1.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value = Memoire.Memo3.V1.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value = Memoire.Memo3.V1.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value = Memoire.Memo3.V1.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value = Memoire.Memo3.V1.v.Energetique.Emn2

                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value = Memoire.Memo3.V1.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value = Memoire.Memo3.V1.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value = Memoire.Memo3.V1.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value = Memoire.Memo3.V1.v.Lumineuse.Re2
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value = Memoire.Memo3.V1.v.Lumineuse.Ab2


                ' Gap 1 restored onto the 02 gap controls from Memo3's own copy, independent of
                ' Memo2's gap.
                FrmPrincipale.lblLameDAir02.Text = Memoire.Memo3.L1.NomLame
                FrmPrincipale.cboGaz02.SelectedIndex = Memoire.Memo3.L1.Fabricant
                FrmPrincipale.lblPourcentageDAire02.Text = Memoire.Memo3.L1.Designation
                FrmPrincipale.cboEpaisseurDeLame02.Text = Memoire.Memo3.L1.Epaisseur

                FrmPrincipale.lblVerre02.Text = "Verre 2"
                FrmPrincipale.cboFabricant02.Text = Memoire.Memo3.V2.v.Fabricant
                FrmPrincipale.lblDesignation02.Text = Memoire.Memo3.V2.v.Designation
                FrmPrincipale.lblEpaisseurDeVerre02.Text = Memoire.Memo3.V2.v.Epaisseur
                FrmPrincipale.txtComposition02.Text = Memoire.Memo3.V2.v.Composition
                FrmPrincipale.lblTypeRech02.Text = Memoire.Memo3.V2.v.Base

                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value = Memoire.Memo3.V2.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(2).Value = Memoire.Memo3.V2.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(3).Value = Memoire.Memo3.V2.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(4).Value = Memoire.Memo3.V2.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(5).Value = Memoire.Memo3.V2.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(6).Value = Memoire.Memo3.V2.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(7).Value = Memoire.Memo3.V2.v.Energetique.Emn2

                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(0).Value = Memoire.Memo3.V2.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(1).Value = Memoire.Memo3.V2.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(2).Value = Memoire.Memo3.V2.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(3).Value = Memoire.Memo3.V2.v.Lumineuse.Re2
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(4).Value = Memoire.Memo3.V2.v.Lumineuse.Ab2


                ' Gap 2 restored onto the 01 gap controls.
                FrmPrincipale.lblLameDAir01.Text = Memoire.Memo3.L2.NomLame
                FrmPrincipale.cboGaz01.SelectedIndex = Memoire.Memo3.L2.Fabricant
                FrmPrincipale.lblPourcentageDAire01.Text = Memoire.Memo3.L2.Designation
                FrmPrincipale.cboEpaisseurDeLame01.Text = Memoire.Memo3.L2.Epaisseur

                ' Pane 3 header, the 01 pane controls and grid row 2.
                FrmPrincipale.lblVerre01.Text = "Verre 3"
                FrmPrincipale.cboFabricant01.Text = Memoire.Memo3.V3.v.Fabricant
                FrmPrincipale.lblDesignation01.Text = Memoire.Memo3.V3.v.Designation
                FrmPrincipale.lblEpaisseurDeVerre01.Text = Memoire.Memo3.V3.v.Epaisseur
                FrmPrincipale.txtComposition01.Text = Memoire.Memo3.V3.v.Composition
                FrmPrincipale.lblTypeRech01.Text = Memoire.Memo3.V3.v.Base

                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(1).Value = Memoire.Memo3.V3.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(2).Value = Memoire.Memo3.V3.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(3).Value = Memoire.Memo3.V3.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(4).Value = Memoire.Memo3.V3.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(5).Value = Memoire.Memo3.V3.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(6).Value = Memoire.Memo3.V3.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(7).Value = Memoire.Memo3.V3.v.Energetique.Emn2

                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(0).Value = Memoire.Memo3.V3.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(1).Value = Memoire.Memo3.V3.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(2).Value = Memoire.Memo3.V3.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(3).Value = Memoire.Memo3.V3.v.Lumineuse.Re2
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(4).Value = Memoire.Memo3.V3.v.Lumineuse.Ab2

            Else

                ' Any other parsed count shows all four panes from Memo4. Both grids need four
                ' rows, otherwise the display stops partway with panes 1 to 3 already refreshed.
                FrmPrincipale.lblVerre03.Text = "Verre 1"
                FrmPrincipale.cboFabricant03.Text = Memoire.Memo4.V1.v.Fabricant
                FrmPrincipale.lblDesignation03.Text = Memoire.Memo4.V1.v.Designation
                FrmPrincipale.lblEpaisseurDeVerre03.Text = Memoire.Memo4.V1.v.Epaisseur
                FrmPrincipale.txtComposition03.Text = Memoire.Memo4.V1.v.Composition
                FrmPrincipale.lblTypeRech03.Text = Memoire.Memo4.V1.v.Base

                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value = Memoire.Memo4.V1.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value = Memoire.Memo4.V1.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value = Memoire.Memo4.V1.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value = Memoire.Memo4.V1.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value = Memoire.Memo4.V1.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value = Memoire.Memo4.V1.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value = Memoire.Memo4.V1.v.Energetique.Emn2

                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value = Memoire.Memo4.V1.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value = Memoire.Memo4.V1.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value = Memoire.Memo4.V1.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value = Memoire.Memo4.V1.v.Lumineuse.Re2
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value = Memoire.Memo4.V1.v.Lumineuse.Ab2

                ' Gap 1 restored onto the 02 gap controls from Memo4.
                FrmPrincipale.lblLameDAir02.Text = Memoire.Memo4.L1.NomLame
                FrmPrincipale.cboGaz02.SelectedIndex = Memoire.Memo4.L1.Fabricant
                FrmPrincipale.lblPourcentageDAire02.Text = Memoire.Memo4.L1.Designation
                FrmPrincipale.cboEpaisseurDeLame02.Text = Memoire.Memo4.L1.Epaisseur

                FrmPrincipale.lblVerre02.Text = "Verre 2"
                FrmPrincipale.cboFabricant02.Text = Memoire.Memo4.V2.v.Fabricant
                FrmPrincipale.lblDesignation02.Text = Memoire.Memo4.V2.v.Designation
                FrmPrincipale.lblEpaisseurDeVerre02.Text = Memoire.Memo4.V2.v.Epaisseur
                FrmPrincipale.txtComposition02.Text = Memoire.Memo4.V2.v.Composition
                FrmPrincipale.lblTypeRech02.Text = Memoire.Memo4.V2.v.Base

                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value = Memoire.Memo4.V2.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(2).Value = Memoire.Memo4.V2.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(3).Value = Memoire.Memo4.V2.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(4).Value = Memoire.Memo4.V2.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(5).Value = Memoire.Memo4.V2.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(6).Value = Memoire.Memo4.V2.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(7).Value = Memoire.Memo4.V2.v.Energetique.Emn2

                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(0).Value = Memoire.Memo4.V2.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(1).Value = Memoire.Memo4.V2.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(2).Value = Memoire.Memo4.V2.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(3).Value = Memoire.Memo4.V2.v.Lumineuse.Re2
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(4).Value = Memoire.Memo4.V2.v.Lumineuse.Ab2


                ' Gap 2 restored onto the 01 gap controls from Memo4.
                FrmPrincipale.lblLameDAir01.Text = Memoire.Memo4.L2.NomLame
                FrmPrincipale.cboGaz01.SelectedIndex = Memoire.Memo4.L2.Fabricant
                FrmPrincipale.lblPourcentageDAire01.Text = Memoire.Memo4.L2.Designation
                FrmPrincipale.cboEpaisseurDeLame01.Text = Memoire.Memo4.L2.Epaisseur

                FrmPrincipale.lblVerre01.Text = "Verre 3"
                FrmPrincipale.cboFabricant01.Text = Memoire.Memo4.V3.v.Fabricant
                FrmPrincipale.lblDesignation01.Text = Memoire.Memo4.V3.v.Designation
                FrmPrincipale.lblEpaisseurDeVerre01.Text = Memoire.Memo4.V3.v.Epaisseur
                FrmPrincipale.txtComposition01.Text = Memoire.Memo4.V3.v.Composition
                FrmPrincipale.lblTypeRech01.Text = Memoire.Memo4.V3.v.Base

                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(1).Value = Memoire.Memo4.V3.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(2).Value = Memoire.Memo4.V3.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(3).Value = Memoire.Memo4.V3.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(4).Value = Memoire.Memo4.V3.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(5).Value = Memoire.Memo4.V3.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(6).Value = Memoire.Memo4.V3.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(7).Value = Memoire.Memo4.V3.v.Energetique.Emn2

                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(0).Value = Memoire.Memo4.V3.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(1).Value = Memoire.Memo4.V3.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(2).Value = Memoire.Memo4.V3.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(3).Value = Memoire.Memo4.V3.v.Lumineuse.Re2
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(4).Value = Memoire.Memo4.V3.v.Lumineuse.Ab2

                ' Gap 3 appears only in this layout and is restored onto the 00 gap controls.
                FrmPrincipale.lblLameDAir00.Text = Memoire.Memo4.L3.NomLame
                FrmPrincipale.cboGaz00.SelectedIndex = Memoire.Memo4.L3.Fabricant
                FrmPrincipale.lblPourcentageDAire00.Text = Memoire.Memo4.L3.Designation
                FrmPrincipale.cboEpaisseurDeLame00.Text = Memoire.Memo4.L3.Epaisseur

                ' Pane 4 header, the 00 pane controls and grid row 3.
                FrmPrincipale.lblVerre00.Text = "Verre 4"
                FrmPrincipale.cboFabricant00.Text = Memoire.Memo4.V4.v.Fabricant
                FrmPrincipale.lblDesignation00.Text = Memoire.Memo4.V4.v.Designation
                FrmPrincipale.lblEpaisseurDeVerre00.Text = Memoire.Memo4.V4.v.Epaisseur
                FrmPrincipale.txtComposition00.Text = Memoire.Memo4.V4.v.Composition
                FrmPrincipale.lblTypeRech00.Text = Memoire.Memo4.V4.v.Base

                FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(1).Value = Memoire.Memo4.V4.v.Energetique.Tr
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(2).Value = Memoire.Memo4.V4.v.Energetique.Re1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(3).Value = Memoire.Memo4.V4.v.Energetique.Ab1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(4).Value = Memoire.Memo4.V4.v.Energetique.Emn1
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(5).Value = Memoire.Memo4.V4.v.Energetique.Re2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(6).Value = Memoire.Memo4.V4.v.Energetique.Ab2
                FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(7).Value = Memoire.Memo4.V4.v.Energetique.Emn2

                FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(0).Value = Memoire.Memo4.V4.v.Lumineuse.Tr
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(1).Value = Memoire.Memo4.V4.v.Lumineuse.Re1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(2).Value = Memoire.Memo4.V4.v.Lumineuse.Ab1
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(3).Value = Memoire.Memo4.V4.v.Lumineuse.Re2
                ' Final write; once it runs, every control of the four-pane layout shows Memo4.
                FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(4).Value = Memoire.Memo4.V4.v.Lumineuse.Ab2

            End If
        Catch ex As Exception
            ' Shows the same generic message as the save path. Controls already written keep their
            ' new values, so after a failure the form can show a mix of the slot and its earlier
            ' contents.
            MsgBox("please check your database.", MsgBoxStyle.OkOnly, "Vitrage Decision")
        End Try
    End Function
End Module
