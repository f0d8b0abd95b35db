Partial Module MdlEnCours

    ''' <summary>
    ''' Writes the current project to the settings file named by Filename, one WriteIniFile call per
    ''' value, reading the controls of FrmPrincipale and module-level variables. Keys are the
    ''' control name followed by the saved property, so renaming a key changes the file layout.
    ''' Conditional blocks leave their keys out when their option is off.
    ''' </summary>
    Public Sub SaveAllName(ByVal aForm As System.Windows.Forms.Form, ByVal Filename As String, ByVal VuePatienterVisible As Boolean)
        'sauvegarde toutes les caracteristiques de la forme 

        Dim I As Short

        ' Holds the copy of the txtInformations02 text with its line feeds escaped. The escaped
        ' copy is what gets written; the text box itself keeps its real line feeds.
        Dim strName As String

        ' Slot index into the Récup_Enregistrement_Params ventilation tables. It is set and read
        ' only inside the VitVEntil block, from whichever gas list holds index 2, so its starting
        ' value of 0 never reaches the file.
        Dim nbvitrage As Short

        ' The format tag is a fixed string written on every save, whatever the form holds. A file
        ' that cannot be written raises a path/file access error (75) for the caller to show.
        If WriteIniFile(Filename, "FrmPrincipale", "Version", "VD5.0") = 0 Then Err.Raise(75)
        ' The parentheses turn Langage into an expression, so WriteIniFile cannot change the
        ' module variable even if it takes the value ByRef. Unlike the Version write, this call
        ' and every later one ignore the return value. Within this routine, only a failure on the
        ' first write raises error 75.
        WriteIniFile(Filename, "FrmPrincipale", "Langage", (Langage))
        ' A culture name is written only for these four language values. For any other Langage
        ' text, this routine writes no Culture key.
        If Langage = "Espagnol" Then
            ' Each Langage test is an exact equality against the stored text, so the spelling and
            ' accents must match one of the four names for a Culture key to be written. Espagnol
            ' is paired with es-ES, a standard .NET culture name, as are the other three.
            WriteIniFile(Filename, "FrmPrincipale", "Culture", "es-ES")
        ElseIf Langage = "Français" Then
            ' Français carries an accented ç. A Langage value stored without it falls through all
            ' four tests and leaves Culture unwritten.
            WriteIniFile(Filename, "FrmPrincipale", "Culture", "fr-FR")
        ElseIf Langage = "Anglais" Then
            ' Anglais is paired with the en-US culture name, so en-US is the culture recorded for
            ' this language.
            WriteIniFile(Filename, "FrmPrincipale", "Culture", "en-US")
        ElseIf Langage = "Allemand" Then
            ' Allemand is the last recognised value. The If has no Else, so an unmatched Langage
            ' is saved under the Langage key alone.
            WriteIniFile(Filename, "FrmPrincipale", "Culture", "de-DE")
        End If

        ' An INI value holds a single line. Each line feed in the information text is therefore
        ' stored as the two characters backslash and n, so "a" & vbLf & "b" is saved as a\nb. Only
        ' txtInformations02 gets this treatment; txtInformations00 is written as it stands.
        strName = CStr(FrmPrincipale.txtInformations02.Text)
        ' String.Replace returns a new string and replaces every occurrence, so three line feeds
        ' give three \n pairs. Characters other than line feed pass through unchanged.
        strName = strName.Replace(ControlChars.Lf, "\n")


        ' txtInformations00 goes in as typed, without the \n escaping applied to
        ' txtInformations02, so the two information keys follow different storage rules.
        WriteIniFile(Filename, "FrmPrincipale", "txtInformations00.Text", (FrmPrincipale.txtInformations00.Text))
        ' The key keeps the control name even though the stored value is the escaped text. The
        ' file holds a\nb where the control shows two lines.
        WriteIniFile(Filename, "FrmPrincipale", "txtInformations02.Text", (strName))

        ' Label captions are saved as their displayed text. Whatever number format or unit wording
        ' the label shows is what the file gets; nothing is converted to a number here.
        WriteIniFile(Filename, "FrmPrincipale", "lblMecanique06.Text", (FrmPrincipale.lblMecanique06.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblMecanique05.Text", (FrmPrincipale.lblMecanique05.Text))
        ' lblEpaisseurTotal is a single caption, while the thickness labels that follow come in
        ' four numbered slots.
        WriteIniFile(Filename, "FrmPrincipale", "lblEpaisseurTotal.Text", (FrmPrincipale.lblEpaisseurTotal.Text))
        ' The three lblPourcentageDAire labels, 02 down to 00, match the three slots of the cboGaz
        ' and cboEpaisseurDeLame lists saved further down.
        WriteIniFile(Filename, "FrmPrincipale", "lblPourcentageDAire02.Text", (FrmPrincipale.lblPourcentageDAire02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblPourcentageDAire01.Text", (FrmPrincipale.lblPourcentageDAire01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblPourcentageDAire00.Text", (FrmPrincipale.lblPourcentageDAire00.Text))
        ' The four lblEpaisseurDeVerre labels, 03 down to 00, are all written whatever cboNbVerre
        ' holds. The glass grid rows, by contrast, stop at the glass count.
        WriteIniFile(Filename, "FrmPrincipale", "lblEpaisseurDeVerre03.Text", (FrmPrincipale.lblEpaisseurDeVerre03.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblEpaisseurDeVerre02.Text", (FrmPrincipale.lblEpaisseurDeVerre02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblEpaisseurDeVerre01.Text", (FrmPrincipale.lblEpaisseurDeVerre01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblEpaisseurDeVerre00.Text", (FrmPrincipale.lblEpaisseurDeVerre00.Text))
        ' lblDesignation03 to 00 follow the same four-slot pattern and are likewise saved for
        ' every slot, regardless of cboNbVerre.
        WriteIniFile(Filename, "FrmPrincipale", "lblDesignation03.Text", (FrmPrincipale.lblDesignation03.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblDesignation02.Text", (FrmPrincipale.lblDesignation02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblDesignation01.Text", (FrmPrincipale.lblDesignation01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblDesignation00.Text", (FrmPrincipale.lblDesignation00.Text))

        ' lblMecanique21 is saved apart from lblMecanique05 and 06 above. These three are the only
        ' lblMecanique captions this routine writes.
        WriteIniFile(Filename, "FrmPrincipale", "lblMecanique21.Text", (FrmPrincipale.lblMecanique21.Text))

        ' The txtDisposition keys are split into two groups. 02, 12 and 03 are here; 10, 08, 07,
        ' 06, 01, 11 and 00 come after the store fields.
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition02.Text", (FrmPrincipale.txtDisposition02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition12.Text", (FrmPrincipale.txtDisposition12.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition03.Text", (FrmPrincipale.txtDisposition03.Text))

        ' Only txtVitrage03, 00 and 01 are written, as plain text. They are saved without regard
        ' to chkVitrage, whose state is stored later as True or False.
        WriteIniFile(Filename, "FrmPrincipale", "txtVitrage03.Text", (FrmPrincipale.txtVitrage03.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtVitrage00.Text", (FrmPrincipale.txtVitrage00.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtVitrage01.Text", (FrmPrincipale.txtVitrage01.Text))

        ' Charge_neige_base05 to 00 are split into two groups of three, with three txtMecanique
        ' fields between them. All six are saved as text, unconditionally.
        WriteIniFile(Filename, "FrmPrincipale", "Charge_neige_base05.Text", (FrmPrincipale.Charge_neige_base05.Text))
        WriteIniFile(Filename, "FrmPrincipale", "Charge_neige_base04.Text", (FrmPrincipale.Charge_neige_base04.Text))
        WriteIniFile(Filename, "FrmPrincipale", "Charge_neige_base03.Text", (FrmPrincipale.Charge_neige_base03.Text))

        ' txtMecanique12, 11 and 10 are written here, and txtMecanique00 and 09 further on. Each
        ' key is the control name plus .Text.
        WriteIniFile(Filename, "FrmPrincipale", "txtMecanique12.Text", (FrmPrincipale.txtMecanique12.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtMecanique11.Text", (FrmPrincipale.txtMecanique11.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtMecanique10.Text", (FrmPrincipale.txtMecanique10.Text))

        WriteIniFile(Filename, "FrmPrincipale", "Charge_neige_base02.Text", (FrmPrincipale.Charge_neige_base02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "Charge_neige_base01.Text", (FrmPrincipale.Charge_neige_base01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "Charge_neige_base00.Text", (FrmPrincipale.Charge_neige_base00.Text))

        ' cboMecanique04 is saved twice under different keys: its Text here and its SelectedIndex
        ' in the index block near the end. The file therefore carries both the visible text and
        ' the list position.
        WriteIniFile(Filename, "FrmPrincipale", "cboMecanique04.Text", (FrmPrincipale.cboMecanique04.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtMecanique00.Text", (FrmPrincipale.txtMecanique00.Text))

        ' cboFabricant 00 to 03 are saved by Text in four slots, whatever cboNbVerre holds. The
        ' Inverse section near the end stores a separate per-slot value taken from
        ' arrCboFabricant_Inverse.
        WriteIniFile(Filename, "FrmPrincipale", "cboFabricant02.Text", (FrmPrincipale.cboFabricant02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "cboFabricant00.Text", (FrmPrincipale.cboFabricant00.Text))

        ' Each slot from 00 to 02 saves its cboEpaisseurDeLame and cboGaz text together. cboGaz
        ' also gets a SelectedIndex key later, and that index decides whether the VitVEntil
        ' section is written.
        WriteIniFile(Filename, "FrmPrincipale", "cboEpaisseurDeLame00.Text", (FrmPrincipale.cboEpaisseurDeLame00.Text))
        WriteIniFile(Filename, "FrmPrincipale", "cboGaz00.Text", (FrmPrincipale.cboGaz00.Text))

        WriteIniFile(Filename, "FrmPrincipale", "cboFabricant01.Text", (FrmPrincipale.cboFabricant01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "cboEpaisseurDeLame01.Text", (FrmPrincipale.cboEpaisseurDeLame01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "cboGaz01.Text", (FrmPrincipale.cboGaz01.Text))

        WriteIniFile(Filename, "FrmPrincipale", "cboEpaisseurDeLame02.Text", (FrmPrincipale.cboEpaisseurDeLame02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "cboGaz02.Text", (FrmPrincipale.cboGaz02.Text))


        ' cboFabricant03 completes the four fabricant slots. This routine writes no cboGaz03 or
        ' cboEpaisseurDeLame03 key, since those lists run only 00 to 02 here.
        WriteIniFile(Filename, "FrmPrincipale", "cboFabricant03.Text", (FrmPrincipale.cboFabricant03.Text))

        ' lblTypeRech03 to 00 are label captions in four slots, stored as their displayed text
        ' like the other labels.
        WriteIniFile(Filename, "FrmPrincipale", "lblTypeRech03.Text", (FrmPrincipale.lblTypeRech03.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblTypeRech02.Text", (FrmPrincipale.lblTypeRech02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblTypeRech01.Text", (FrmPrincipale.lblTypeRech01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "lblTypeRech00.Text", (FrmPrincipale.lblTypeRech00.Text))

        ' txtLocalisation03 to 00 are free text and saved unconditionally. The OptLocalisation1
        ' and OptLocalisation2 buttons are saved further down as True or False.
        WriteIniFile(Filename, "FrmPrincipale", "txtLocalisation03.Text", (FrmPrincipale.txtLocalisation03.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtLocalisation02.Text", (FrmPrincipale.txtLocalisation02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtLocalisation01.Text", (FrmPrincipale.txtLocalisation01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtLocalisation00.Text", (FrmPrincipale.txtLocalisation00.Text))


        ' The txtStore fields written are 12, 05, 03 to 00, 10 and 04, spread over three small
        ' groups. Each value goes in exactly as typed.
        WriteIniFile(Filename, "FrmPrincipale", "txtStore12.Text", (FrmPrincipale.txtStore12.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtStore05.Text", (FrmPrincipale.txtStore05.Text))


        WriteIniFile(Filename, "FrmPrincipale", "txtStore03.Text", (FrmPrincipale.txtStore03.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtStore02.Text", (FrmPrincipale.txtStore02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtStore01.Text", (FrmPrincipale.txtStore01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtStore00.Text", (FrmPrincipale.txtStore00.Text))

        ' cboStore02 and cboStore03 are stored both as Text here and as SelectedIndex later. The
        ' other cboStore lists, 00, 01, 04, 05 and 06, get only the index.
        WriteIniFile(Filename, "FrmPrincipale", "cboStore02.Text", (FrmPrincipale.cboStore02.Text))
        WriteIniFile(Filename, "FrmPrincipale", "cboStore03.Text", (FrmPrincipale.cboStore03.Text))

        WriteIniFile(Filename, "FrmPrincipale", "txtStore10.Text", (FrmPrincipale.txtStore10.Text))

        WriteIniFile(Filename, "FrmPrincipale", "txtStore04.Text", (FrmPrincipale.txtStore04.Text))

        ' Second txtDisposition group. Together with the first, it covers txtDisposition 00, 01,
        ' 02, 03, 06, 07, 08, 10, 11 and 12.
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition10.Text", (FrmPrincipale.txtDisposition10.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition08.Text", (FrmPrincipale.txtDisposition08.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition07.Text", (FrmPrincipale.txtDisposition07.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition06.Text", (FrmPrincipale.txtDisposition06.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition01.Text", (FrmPrincipale.txtDisposition01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition11.Text", (FrmPrincipale.txtDisposition11.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtDisposition00.Text", (FrmPrincipale.txtDisposition00.Text))


        ' The allège width and height are saved for every file. Its distance, spacings,
        ' resistance, tint and Te/Re/Em values are saved only when OptObstacle00 is checked.
        WriteIniFile(Filename, "FrmPrincipale", "txtLargeurAllege.Text", (FrmPrincipale.txtLargeurAllege.Text))
        WriteIniFile(Filename, "FrmPrincipale", "TxtHauteurAllege.Text", (FrmPrincipale.TxtHauteurAllege.Text))

        ' txtComposition03 to 00 are four text slots saved as they stand, whatever cboNbVerre
        ' says.
        WriteIniFile(Filename, "FrmPrincipale", "txtComposition03.Text", (FrmPrincipale.txtComposition03.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtComposition00.Text", (FrmPrincipale.txtComposition00.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtComposition01.Text", (FrmPrincipale.txtComposition01.Text))
        WriteIniFile(Filename, "FrmPrincipale", "txtComposition02.Text", (FrmPrincipale.txtComposition02.Text))


        ' txtMecanique09 is the last text field of the unconditional block. Every key from here up
        ' to the grids is a Boolean state.
        WriteIniFile(Filename, "FrmPrincipale", "txtMecanique09.Text", (FrmPrincipale.txtMecanique09.Text))


        ' CStr of a Boolean gives "True" or "False", so every check box state is stored as one of
        ' those two words.
        WriteIniFile(Filename, "FrmPrincipale", "chkDisposition11.Checked", CStr(FrmPrincipale.chkDisposition11.Checked))

        ' ChkPresence_Obst is saved independently of chkObstacles00 to 05, and nothing in this
        ' routine tests it.
        WriteIniFile(Filename, "FrmPrincipale", "ChkPresence_Obst.Checked", CStr(FrmPrincipale.ChkPresence_Obst.Checked))


        ' ChChoixLocal04, 02, 01 and 00 are read from their controls. 03 is handled differently
        ' just below.
        WriteIniFile(Filename, "FrmPrincipale", "ChChoixLocal04.Checked", CStr(FrmPrincipale.ChChoixLocal04.Checked))
        ' This key is filled from the constant True, not from the ChChoixLocal03 control, so every
        ' file this routine writes records it as True.
        WriteIniFile(Filename, "FrmPrincipale", "ChChoixLocal03.Checked", CStr(True))
        WriteIniFile(Filename, "FrmPrincipale", "ChChoixLocal02.Checked", CStr(FrmPrincipale.ChChoixLocal02.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "ChChoixLocal01.Checked", CStr(FrmPrincipale.ChChoixLocal01.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "ChChoixLocal00.Checked", CStr(FrmPrincipale.ChChoixLocal00.Checked))


        ' chkVitrage is saved as True or False, and no block in this routine depends on it.
        WriteIniFile(Filename, "FrmPrincipale", "chkVitrage.Checked", CStr(FrmPrincipale.chkVitrage.Checked))

        ' Across this group and the later one starting at chkMecanique12, every chkMecanique from
        ' 00 to 20 is written exactly once. The call order does not follow the numbering.
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique20.Checked", CStr(FrmPrincipale.chkMecanique20.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique19.Checked", CStr(FrmPrincipale.chkMecanique19.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique18.Checked", CStr(FrmPrincipale.chkMecanique18.Checked))

        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique00.Checked", CStr(FrmPrincipale.chkMecanique00.Checked))

        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique10.Checked", CStr(FrmPrincipale.chkMecanique10.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique06.Checked", CStr(FrmPrincipale.chkMecanique06.Checked))

        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique08.Checked", CStr(FrmPrincipale.chkMecanique08.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique07.Checked", CStr(FrmPrincipale.chkMecanique07.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique09.Checked", CStr(FrmPrincipale.chkMecanique09.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique05.Checked", CStr(FrmPrincipale.chkMecanique05.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique03.Checked", CStr(FrmPrincipale.chkMecanique03.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique04.Checked", CStr(FrmPrincipale.chkMecanique04.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique02.Checked", CStr(FrmPrincipale.chkMecanique02.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique01.Checked", CStr(FrmPrincipale.chkMecanique01.Checked))

        ' Each radio button of an option group gets its own key, so a file records the checked one
        ' as True and the rest as False.
        WriteIniFile(Filename, "FrmPrincipale", "ChckChoixZone00.Checked", CStr(FrmPrincipale.ChckChoixZone00.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "ChckChoixZone01.Checked", CStr(FrmPrincipale.ChckChoixZone01.Checked))

        ' OptLocalisation2 has five buttons, 00 to 04, and OptLocalisation1 below has seven, 00 to
        ' 06. Each button gets its own key.
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation2_03.Checked", CStr(FrmPrincipale.OptLocalisation2_03.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation2_00.Checked", CStr(FrmPrincipale.OptLocalisation2_00.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation2_01.Checked", CStr(FrmPrincipale.OptLocalisation2_01.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation2_02.Checked", CStr(FrmPrincipale.OptLocalisation2_02.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation2_04.Checked", CStr(FrmPrincipale.OptLocalisation2_04.Checked))

        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation1_04.Checked", CStr(FrmPrincipale.OptLocalisation1_04.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation1_01.Checked", CStr(FrmPrincipale.OptLocalisation1_01.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation1_06.Checked", CStr(FrmPrincipale.OptLocalisation1_06.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation1_05.Checked", CStr(FrmPrincipale.OptLocalisation1_05.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation1_03.Checked", CStr(FrmPrincipale.OptLocalisation1_03.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation1_02.Checked", CStr(FrmPrincipale.OptLocalisation1_02.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptLocalisation1_00.Checked", CStr(FrmPrincipale.OptLocalisation1_00.Checked))
        ' chkLocalisation is a single check box written between the option groups. Its key is not
        ' part of either OptLocalisation set.
        WriteIniFile(Filename, "FrmPrincipale", "chkLocalisation.Checked", CStr(FrmPrincipale.chkLocalisation.Checked))

        ' optThermique01 later decides whether the Thermal section with the condition grid rows is
        ' written. Both buttons' states are saved here in any case.
        WriteIniFile(Filename, "FrmPrincipale", "optThermique00.Checked", CStr(FrmPrincipale.optThermique00.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "optThermique01.Checked", CStr(FrmPrincipale.optThermique01.Checked))

        ' chkStore00 and chkSpectralStore sit side by side, but only chkSpectralStore also has its
        ' Enabled state saved.
        WriteIniFile(Filename, "FrmPrincipale", "chkStore00.Checked", CStr(FrmPrincipale.chkStore00.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkSpectralStore.Checked", CStr(FrmPrincipale.chkSpectralStore.Checked))
        ' The Enabled state is saved alongside Checked, so both the tick and whether it can be
        ' changed are kept.
        WriteIniFile(Filename, "FrmPrincipale", "chkSpectralStore.Enabled", CStr(FrmPrincipale.chkSpectralStore.Enabled))

        ' chkDisposition04, 05 and 06 are saved here, and chkDisposition11 at the start of the
        ' Boolean block.
        WriteIniFile(Filename, "FrmPrincipale", "chkDisposition06.Checked", CStr(FrmPrincipale.chkDisposition06.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkDisposition04.Checked", CStr(FrmPrincipale.chkDisposition04.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkDisposition05.Checked", CStr(FrmPrincipale.chkDisposition05.Checked))


        ' These obstacle check box keys are written before the blocks they gate. A file therefore
        ' records chkObstacles00 to 05 as False for any block whose values it does not contain.
        WriteIniFile(Filename, "FrmPrincipale", "chkObstacles05.Checked", CStr(FrmPrincipale.chkObstacles05.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "OptObstacle00.Checked", CStr(FrmPrincipale.OptObstacle00.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkObstacles04.Checked", CStr(FrmPrincipale.chkObstacles04.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkObstacles03.Checked", CStr(FrmPrincipale.chkObstacles03.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkObstacles02.Checked", CStr(FrmPrincipale.chkObstacles02.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkObstacles01.Checked", CStr(FrmPrincipale.chkObstacles01.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkObstacles00.Checked", CStr(FrmPrincipale.chkObstacles00.Checked))
        ' OptObstacle01 is saved like OptObstacle00, but only OptObstacle00 is tested below, to
        ' decide on the allège block.
        WriteIniFile(Filename, "FrmPrincipale", "OptObstacle01.Checked", CStr(FrmPrincipale.OptObstacle01.Checked))


        ' All nine chkThermique boxes, 00 to 08, are saved, in mixed order.
        WriteIniFile(Filename, "FrmPrincipale", "chkThermique08.Checked", CStr(FrmPrincipale.chkThermique08.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkThermique02.Checked", CStr(FrmPrincipale.chkThermique02.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkThermique07.Checked", CStr(FrmPrincipale.chkThermique07.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkThermique05.Checked", CStr(FrmPrincipale.chkThermique05.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkThermique03.Checked", CStr(FrmPrincipale.chkThermique03.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkThermique01.Checked", CStr(FrmPrincipale.chkThermique01.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkThermique04.Checked", CStr(FrmPrincipale.chkThermique04.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkThermique06.Checked", CStr(FrmPrincipale.chkThermique06.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkThermique00.Checked", CStr(FrmPrincipale.chkThermique00.Checked))

        ' chkTypesDeCalculs13 is not part of this group. Its state goes into the Spectral section
        ' under the key chkCalculSpectral.
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs11.Checked", CStr(FrmPrincipale.chkTypesDeCalculs11.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs12.Checked", CStr(FrmPrincipale.chkTypesDeCalculs12.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs10.Checked", CStr(FrmPrincipale.chkTypesDeCalculs10.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs09.Checked", CStr(FrmPrincipale.chkTypesDeCalculs09.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs08.Checked", CStr(FrmPrincipale.chkTypesDeCalculs08.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs03.Checked", CStr(FrmPrincipale.chkTypesDeCalculs03.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs07.Checked", CStr(FrmPrincipale.chkTypesDeCalculs07.Checked))

        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs05.Checked", CStr(FrmPrincipale.chkTypesDeCalculs05.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs02.Checked", CStr(FrmPrincipale.chkTypesDeCalculs02.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs01.Checked", CStr(FrmPrincipale.chkTypesDeCalculs01.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkTypesDeCalculs00.Checked", CStr(FrmPrincipale.chkTypesDeCalculs00.Checked))



        ' chkMecanique11 to 17 are the last Boolean keys before the grids. Like the others, they
        ' are written unconditionally.
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique12.Checked", CStr(FrmPrincipale.chkMecanique12.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique13.Checked", CStr(FrmPrincipale.chkMecanique13.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique11.Checked", CStr(FrmPrincipale.chkMecanique11.Checked))


        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique17.Checked", CStr(FrmPrincipale.chkMecanique17.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique15.Checked", CStr(FrmPrincipale.chkMecanique15.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique16.Checked", CStr(FrmPrincipale.chkMecanique16.Checked))
        WriteIniFile(Filename, "FrmPrincipale", "chkMecanique14.Checked", CStr(FrmPrincipale.chkMecanique14.Checked))

        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_0", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(0).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_0", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(0).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_0", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(0).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_0", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(0).Value)

        ' Grid keys use a 1-based row number and a 0-based column number: set_TextMatrixR_C holds
        ' Rows(R - 1).Cells(C). For example, set_TextMatrix2_3 stores Rows(1).Cells(3). The grid
        ' must have at least three rows and ten columns, or the row and cell lookups throw.
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_1", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(1).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_1", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(1).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_1", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(1).Value)

        ' Columns 2 to 9 repeat the same three keys per column. The grid thus yields keys for rows
        ' 1 to 3 across columns 0 to 9, thirty distinct keys.
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_2", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(2).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_2", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(2).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_2", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(2).Value)

        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_3", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(3).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_3", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(3).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_3", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(3).Value)

        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_4", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(4).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_4", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(4).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_4", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(4).Value)

        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_5", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(5).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_5", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(5).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_5", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(5).Value)

        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_6", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(6).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_6", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(6).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_6", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(6).Value)

        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_7", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(7).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_7", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(7).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_7", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(7).Value)

        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_8", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(8).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_8", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(8).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_8", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(8).Value)

        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix1_9", FrmPrincipale.T_grdMecanique00.Rows(0).Cells(9).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix2_9", FrmPrincipale.T_grdMecanique00.Rows(1).Cells(9).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdMecanique00.set_TextMatrix3_9", FrmPrincipale.T_grdMecanique00.Rows(2).Cells(9).Value)


        ' These result grids save only their first data row, Rows(0), under key row 1. The light
        ' grids have columns 0 to 4 and the energy grids columns 0 to 6.
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Store.set_TextMatrix1_0", FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(0).Value)
        ' The light store grid saves five cells, Rows(0).Cells(0) to Cells(4), as keys
        ' set_TextMatrix1_0 to 1_4. The grid needs at least one row, or Rows(0) throws.
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Store.set_TextMatrix1_1", FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(1).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Store.set_TextMatrix1_2", FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(2).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Store.set_TextMatrix1_3", FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(3).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Store.set_TextMatrix1_4", FrmPrincipale.T_grdCarLum_Store.Rows(0).Cells(4).Value)

        ' The energy store grid has two more columns than the light grid. Its seven cells,
        ' Cells(0) to Cells(6) of row 0, become set_TextMatrix1_0 to 1_6 under the
        ' grdCarEnerg_Store prefix.
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnerg_Store.set_TextMatrix1_0", FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(0).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnerg_Store.set_TextMatrix1_1", FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(1).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnerg_Store.set_TextMatrix1_2", FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(2).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnerg_Store.set_TextMatrix1_3", FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(3).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnerg_Store.set_TextMatrix1_4", FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(4).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnerg_Store.set_TextMatrix1_5", FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(5).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnerg_Store.set_TextMatrix1_6", FrmPrincipale.T_grdCarEnerg_Store.Rows(0).Cells(6).Value)

        ' grdCarLumiVenitVert follows the grdCarLum_Store layout under its own key prefix. These
        ' grids are written whatever cboNbVerre holds, unlike the glass grids below.
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLumiVenitVert.set_TextMatrix1_0", FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(0).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLumiVenitVert.set_TextMatrix1_1", FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(1).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLumiVenitVert.set_TextMatrix1_2", FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(2).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLumiVenitVert.set_TextMatrix1_3", FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(3).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarLumiVenitVert.set_TextMatrix1_4", FrmPrincipale.T_grdCarLumiVenitVert.Rows(0).Cells(4).Value)

        ' grdCarEnergVenitVert follows the grdCarEnerg_Store layout: seven cells from row 0, keys
        ' 1_0 to 1_6.
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnergVenitVert.set_TextMatrix1_0", FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(0).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnergVenitVert.set_TextMatrix1_1", FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(1).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnergVenitVert.set_TextMatrix1_2", FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(2).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnergVenitVert.set_TextMatrix1_3", FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(3).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnergVenitVert.set_TextMatrix1_4", FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(4).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnergVenitVert.set_TextMatrix1_5", FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(5).Value)
        WriteIniFile(Filename, "FrmPrincipale", "grdCarEnergVenitVert.set_TextMatrix1_6", FrmPrincipale.T_grdCarEnergVenitVert.Rows(0).Cells(6).Value)


        ' The number of glass rows saved follows cboNbVerre.Text: "1" saves row 0, "2" rows 0 to
        ' 1, "3" rows 0 to 2, and "4" rows 0 to 3. Any other text, including empty, saves no glass
        ' grid rows at all.
        If FrmPrincipale.cboNbVerre.Text = "1" Then
            ' Each glass row writes 5 light cells and 7 energy cells, twelve keys in all. So "1"
            ' writes 12 keys, "2" writes 24, "3" writes 36 and "4" writes 48. The test compares
            ' text, so values such as "01" or " 2" match no branch.
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value)

            ' Column 0 of grdCarEne_Vitrages is never written; only columns 1 to 7 are saved for
            ' each glass row.
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value)

        ElseIf FrmPrincipale.cboNbVerre.Text = "2" Then
            ' Branch "2" repeats row 1 exactly as branch "1" writes it, then adds row 2. The
            ' branches share no code, so a change to a row's keys must be made in every branch
            ' that writes that row.
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value)

            ' The second glass row reads Rows(1) and writes keys with row number 2. Both glass
            ' grids need at least two rows for this branch.
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(4).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(7).Value)
        ElseIf FrmPrincipale.cboNbVerre.Text = "3" Then
            ' Branch "3" again starts with the first glass row: Rows(0) under row 1 keys.
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value)


            ' Second row of branch "3", with the same keys and cells as in branch "2".
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(4).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(7).Value)

            ' Third glass row: Rows(2) is written under row 3 keys. Only branches "3" and "4"
            ' reach it.
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(4).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(7).Value)
        ElseIf FrmPrincipale.cboNbVerre.Text = "4" Then
            ' Branch "4" writes rows 1 to 3 exactly as branch "3" does, then adds a fourth.
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix1_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(0).Cells(4).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix1_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(0).Cells(7).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix2_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(1).Cells(4).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix2_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(1).Cells(7).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix3_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(2).Cells(4).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix3_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(2).Cells(7).Value)

            ' The fourth glass row reads Rows(3), so both glass grids need four rows when
            ' cboNbVerre is "4". No other branch reads that row.
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix4_0", FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(0).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix4_1", FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix4_2", FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix4_3", FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarLum_Vitrages.set_TextMatrix4_4", FrmPrincipale.T_grdCarLum_Vitrages.Rows(3).Cells(4).Value)

            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix4_1", FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(1).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix4_2", FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(2).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix4_3", FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(3).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix4_4", FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(4).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix4_5", FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(5).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix4_6", FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(6).Value)
            WriteIniFile(Filename, "FrmPrincipale", "grdCarEne_Vitrages.set_TextMatrix4_7", FrmPrincipale.T_grdCarEne_Vitrages.Rows(3).Cells(7).Value)
        End If

        ' The allège fields, tint index and Te/Re/Em values are saved only when OptObstacle00 is
        ' checked. Otherwise their keys are not written by this call.
        If FrmPrincipale.OptObstacle00.Checked = True Then
            ' The allège distance and its three spacing values use the same Espace_Haut,
            ' Espace_Bas and Espace_Lat key pattern as the obstacle blocks below.
            WriteIniFile(Filename, "FrmPrincipale", "txtDistanceAllege.Text", (FrmPrincipale.txtDistanceAllege.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_HautAllege.Text", (FrmPrincipale.txtEspace_HautAllege.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_BasAllege.Text", (FrmPrincipale.txtEspace_BasAllege.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_LatAllege.Text", (FrmPrincipale.txtEspace_LatAllege.Text))

            ' Resistance field 00 belongs to the allège block. The obstacle blocks use fields 01
            ' to 05, each one higher than its own obstacle number.
            WriteIniFile(Filename, "FrmPrincipale", "txtResist_ThermObstacle00.Text", (FrmPrincipale.txtResist_ThermObstacle00.Text))
            ' CboTeinte.SelectedIndex is written again after the obstacle blocks, with the same
            ' key and value, since nothing in between changes the control. That later write keeps
            ' the key in files where this block is skipped.
            WriteIniFile(Filename, "FrmPrincipale", "CboTeinte.SelectedIndex", CStr(FrmPrincipale.CboTeinte.SelectedIndex))

            ' The allège Te, Re and Em text is stored as typed, the same trio of keys each
            ' obstacle block saves for itself.
            WriteIniFile(Filename, "FrmPrincipale", "txtTe_Allege.Text", (FrmPrincipale.txtTe_Allege.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRe_Allege.Text", (FrmPrincipale.txtRe_Allege.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEm_Allege.Text", (FrmPrincipale.txtEm_Allege.Text))
        End If

        ' Each obstacle block is saved only when its own check box is ticked. The check box states
        ' themselves are saved earlier, unconditionally.
        If FrmPrincipale.chkObstacles00.Checked = True Then
            ' Obstacle 00 is the first of five blocks with the same layout: height, width,
            ' distance, three spacings, a resistance field, a material index and the Te, Re, Em
            ' trio.
            WriteIniFile(Filename, "FrmPrincipale", "CboObstacles00.Text", (FrmPrincipale.CboObstacles00.Text))
            WriteIniFile(Filename, "FrmPrincipale", "TxtHauteurObstacle00.Text", (FrmPrincipale.TxtHauteurObstacle00.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtLargeurObstacle00.Text", (FrmPrincipale.txtLargeurObstacle00.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtDistanceObstacle00.Text", (FrmPrincipale.txtDistanceObstacle00.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_HautObstacle00.Text", (FrmPrincipale.txtEspace_HautObstacle00.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_BasObstacle00.Text", (FrmPrincipale.txtEspace_BasObstacle00.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_LatObstacle00.Text", (FrmPrincipale.txtEspace_LatObstacle00.Text))
            ' Obstacle 00 stores txtResist_ThermObstacle01, and each later block stores the
            ' resistance field numbered one above its own; obstacle 04, for example, stores 05.
            WriteIniFile(Filename, "FrmPrincipale", "txtResist_ThermObstacle01.Text", (FrmPrincipale.txtResist_ThermObstacle01.Text))
            ' The material is saved by list position, not text, and a list with nothing selected
            ' stores -1. Another SelectedIndex write for this list follows after the blocks.
            WriteIniFile(Filename, "FrmPrincipale", "CboMateriau00.SelectedIndex", CStr(FrmPrincipale.CboMateriau00.SelectedIndex))
            WriteIniFile(Filename, "FrmPrincipale", "txtTe_obstacle00.Text", (FrmPrincipale.txtTe_obstacle00.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRe_obstacle00.Text", (FrmPrincipale.txtRe_obstacle00.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEm_obstacle00.Text", (FrmPrincipale.txtEm_obstacle00.Text))
        End If

        If FrmPrincipale.chkObstacles01.Checked = True Then
            ' Obstacle 01 mirrors obstacle 00's keys with 01 in place of 00, except for its
            ' resistance field, txtResist_ThermObstacle02.
            WriteIniFile(Filename, "FrmPrincipale", "CboObstacles01.Text", (FrmPrincipale.CboObstacles01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "TxtHauteurObstacle01.Text", (FrmPrincipale.TxtHauteurObstacle01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtLargeurObstacle01.Text", (FrmPrincipale.txtLargeurObstacle01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtDistanceObstacle01.Text", (FrmPrincipale.txtDistanceObstacle01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_HautObstacle01.Text", (FrmPrincipale.txtEspace_HautObstacle01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_BasObstacle01.Text", (FrmPrincipale.txtEspace_BasObstacle01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_LatObstacle01.Text", (FrmPrincipale.txtEspace_LatObstacle01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_HautObstacle01.Text", (FrmPrincipale.txtEspace_HautObstacle01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtResist_ThermObstacle02.Text", (FrmPrincipale.txtResist_ThermObstacle02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "CboMateriau01.SelectedIndex", CStr(FrmPrincipale.CboMateriau01.SelectedIndex))
            WriteIniFile(Filename, "FrmPrincipale", "txtTe_obstacle01.Text", (FrmPrincipale.txtTe_obstacle01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRe_obstacle01.Text", (FrmPrincipale.txtRe_obstacle01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEm_obstacle01.Text", (FrmPrincipale.txtEm_obstacle01.Text))
        End If

        If FrmPrincipale.chkObstacles02.Checked = True Then
            ' Obstacle 02 block, with the same layout and resistance field 03.
            WriteIniFile(Filename, "FrmPrincipale", "CboObstacles02.Text", (FrmPrincipale.CboObstacles02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "TxtHauteurObstacle02.Text", (FrmPrincipale.TxtHauteurObstacle02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtLargeurObstacle02.Text", (FrmPrincipale.txtLargeurObstacle02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtDistanceObstacle02.Text", (FrmPrincipale.txtDistanceObstacle02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_HautObstacle02.Text", (FrmPrincipale.txtEspace_HautObstacle02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_BasObstacle02.Text", (FrmPrincipale.txtEspace_BasObstacle02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_LatObstacle02.Text", (FrmPrincipale.txtEspace_LatObstacle02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtResist_ThermObstacle03.Text", (FrmPrincipale.txtResist_ThermObstacle03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "CboMateriau02.SelectedIndex", CStr(FrmPrincipale.CboMateriau02.SelectedIndex))
            WriteIniFile(Filename, "FrmPrincipale", "txtTe_obstacle02.Text", (FrmPrincipale.txtTe_obstacle02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRe_obstacle02.Text", (FrmPrincipale.txtRe_obstacle02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEm_obstacle02.Text", (FrmPrincipale.txtEm_obstacle02.Text))
        End If

        ' Obstacles 03 and 04 save no CboObstacles text, unlike obstacles 00 to 02.
        If FrmPrincipale.chkObstacles03.Checked = True Then
            ' Obstacle 03 starts with its height. Its material index and resistance field 04 are
            ' saved as in the other blocks.
            WriteIniFile(Filename, "FrmPrincipale", "TxtHauteurObstacle03.Text", (FrmPrincipale.TxtHauteurObstacle03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtLargeurObstacle03.Text", (FrmPrincipale.txtLargeurObstacle03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtDistanceObstacle03.Text", (FrmPrincipale.txtDistanceObstacle03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_HautObstacle03.Text", (FrmPrincipale.txtEspace_HautObstacle03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_BasObstacle03.Text", (FrmPrincipale.txtEspace_BasObstacle03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_LatObstacle03.Text", (FrmPrincipale.txtEspace_LatObstacle03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtResist_ThermObstacle04.Text", (FrmPrincipale.txtResist_ThermObstacle04.Text))
            WriteIniFile(Filename, "FrmPrincipale", "CboMateriau03.SelectedIndex", CStr(FrmPrincipale.CboMateriau03.SelectedIndex))
            WriteIniFile(Filename, "FrmPrincipale", "txtTe_obstacle03.Text", (FrmPrincipale.txtTe_obstacle03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRe_obstacle03.Text", (FrmPrincipale.txtRe_obstacle03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEm_obstacle03.Text", (FrmPrincipale.txtEm_obstacle03.Text))
        End If

        If FrmPrincipale.chkObstacles04.Checked = True Then
            ' Obstacle 04 has the same keys as obstacle 03 with 04 in place of 03, and resistance
            ' field 05.
            WriteIniFile(Filename, "FrmPrincipale", "TxtHauteurObstacle04.Text", (FrmPrincipale.TxtHauteurObstacle04.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtLargeurObstacle04.Text", (FrmPrincipale.txtLargeurObstacle04.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtDistanceObstacle04.Text", (FrmPrincipale.txtDistanceObstacle04.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_HautObstacle04.Text", (FrmPrincipale.txtEspace_HautObstacle04.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_BasObstacle04.Text", (FrmPrincipale.txtEspace_BasObstacle04.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEspace_LatObstacle04.Text", (FrmPrincipale.txtEspace_LatObstacle04.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtResist_ThermObstacle05.Text", (FrmPrincipale.txtResist_ThermObstacle05.Text))
            WriteIniFile(Filename, "FrmPrincipale", "CboMateriau04.SelectedIndex", CStr(FrmPrincipale.CboMateriau04.SelectedIndex))
            WriteIniFile(Filename, "FrmPrincipale", "txtTe_obstacle04.Text", (FrmPrincipale.txtTe_obstacle04.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRe_obstacle04.Text", (FrmPrincipale.txtRe_obstacle04.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtEm_obstacle04.Text", (FrmPrincipale.txtEm_obstacle04.Text))
        End If

        ' The five radiator fields are saved only when chkObstacles05 is ticked.
        If FrmPrincipale.chkObstacles05.Checked = True Then
            ' The radiator values are text fields 00 to 04, stored as typed, with no material or
            ' Te/Re/Em keys.
            WriteIniFile(Filename, "FrmPrincipale", "txtRadiateur00.Text", (FrmPrincipale.txtRadiateur00.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRadiateur01.Text", (FrmPrincipale.txtRadiateur01.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRadiateur02.Text", (FrmPrincipale.txtRadiateur02.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRadiateur03.Text", (FrmPrincipale.txtRadiateur03.Text))
            WriteIniFile(Filename, "FrmPrincipale", "txtRadiateur04.Text", (FrmPrincipale.txtRadiateur04.Text))
        End If

        ' SelectedIndex is stored as integer text; a list with nothing selected stores -1.
        WriteIniFile(Filename, "FrmPrincipale", "cboMecanique06.SelectedIndex", CStr(FrmPrincipale.cboMecanique06.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboMecanique05.SelectedIndex", CStr(FrmPrincipale.cboMecanique05.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboMecanique01.SelectedIndex", CStr(FrmPrincipale.cboMecanique01.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboMecanique04.SelectedIndex ", CStr(FrmPrincipale.cboMecanique04.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboMecanique00.SelectedIndex", CStr(FrmPrincipale.cboMecanique00.SelectedIndex))

        ' cboLocalisation is stored only by list position; this routine writes no Text key for it.
        WriteIniFile(Filename, "FrmPrincipale", "cboLocalisation.SelectedIndex", CStr(FrmPrincipale.cboLocalisation.SelectedIndex))
        ' cboStore06 opens the store index group. With cboStore05 to 00 below, it covers all seven
        ' cboStore lists, 00 to 06.
        WriteIniFile(Filename, "FrmPrincipale", "cboStore06.SelectedIndex", CStr(FrmPrincipale.cboStore06.SelectedIndex))

        WriteIniFile(Filename, "FrmPrincipale", "cboStore05.SelectedIndex", CStr(FrmPrincipale.cboStore05.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboStore03.SelectedIndex", CStr(FrmPrincipale.cboStore03.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboStore02.SelectedIndex ", CStr(FrmPrincipale.cboStore02.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboStore04.SelectedIndex", CStr(FrmPrincipale.cboStore04.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboStore01.SelectedIndex", CStr(FrmPrincipale.cboStore01.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboStore00.SelectedIndex", CStr(FrmPrincipale.cboStore00.SelectedIndex))

        ' All thirteen cboDisposition lists, 00 to 12, are saved by index only, in two groups;
        ' none of them has a Text key.
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition11.SelectedIndex", CStr(FrmPrincipale.cboDisposition11.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition08.SelectedIndex", CStr(FrmPrincipale.cboDisposition08.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition05.SelectedIndex", CStr(FrmPrincipale.cboDisposition05.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition04.SelectedIndex", CStr(FrmPrincipale.cboDisposition04.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition03.SelectedIndex", CStr(FrmPrincipale.cboDisposition03.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition12.SelectedIndex", CStr(FrmPrincipale.cboDisposition12.SelectedIndex))

        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition10.SelectedIndex", CStr(FrmPrincipale.cboDisposition10.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition09.SelectedIndex", CStr(FrmPrincipale.cboDisposition09.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition07.SelectedIndex", CStr(FrmPrincipale.cboDisposition07.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition06.SelectedIndex", CStr(FrmPrincipale.cboDisposition06.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition02.SelectedIndex ", CStr(FrmPrincipale.cboDisposition02.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition01.SelectedIndex", CStr(FrmPrincipale.cboDisposition01.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboDisposition00.SelectedIndex ", CStr(FrmPrincipale.cboDisposition00.SelectedIndex))


        ' These indices are written whatever the obstacle check boxes hold, so they are saved even
        ' when the blocks above were skipped.
        WriteIniFile(Filename, "FrmPrincipale", "CboTeinte.SelectedIndex", CStr(FrmPrincipale.CboTeinte.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "CboMateriau03.SelectedIndex", CStr(FrmPrincipale.CboMateriau03.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "CboMateriau04.SelectedIndex", CStr(FrmPrincipale.CboMateriau04.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "CboMateriau02.SelectedIndex", CStr(FrmPrincipale.CboMateriau02.SelectedIndex))
        ' CboObstacles02 is saved by index here and, when chkObstacles02 is ticked, also by text
        ' in its obstacle block.
        WriteIniFile(Filename, "FrmPrincipale", "CboObstacles02.SelectedIndex", CStr(FrmPrincipale.CboObstacles02.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "CboMateriau01.SelectedIndex", CStr(FrmPrincipale.CboMateriau01.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "CboObstacles01.SelectedIndex ", CStr(FrmPrincipale.CboObstacles01.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "CboMateriau00.SelectedIndex ", CStr(FrmPrincipale.CboMateriau00.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "CboObstacles00.SelectedIndex ", CStr(FrmPrincipale.CboObstacles00.SelectedIndex))

        ' The glass count is stored as text. It decides how many grdCarLum_Vitrages and
        ' grdCarEne_Vitrages rows were written above.
        WriteIniFile(Filename, "FrmPrincipale", "cboNbVerre.Text", (FrmPrincipale.cboNbVerre.Text))

        ' These three gas indices are the same values tested for 2 below to decide whether the
        ' VitVEntil section is written.
        WriteIniFile(Filename, "FrmPrincipale", "cboGaz00.SelectedIndex", CStr(FrmPrincipale.cboGaz00.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboGaz01.SelectedIndex", CStr(FrmPrincipale.cboGaz01.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboGaz02.SelectedIndex ", CStr(FrmPrincipale.cboGaz02.SelectedIndex))
        ' cboMecanique02 and 03 complete the cboMecanique indices. With 00, 01, 04, 05 and 06
        ' above, every list from 00 to 06 is saved by index.
        WriteIniFile(Filename, "FrmPrincipale", "cboMecanique02.SelectedIndex", CStr(FrmPrincipale.cboMecanique02.SelectedIndex))
        WriteIniFile(Filename, "FrmPrincipale", "cboMecanique03.SelectedIndex", CStr(FrmPrincipale.cboMecanique03.SelectedIndex))

        ' BackGround_color
        WriteIniFile(Filename, "BackgroundColor", "BackGround_color_A", CStr(BackGround_color.A))
        ' Together with the alpha line above, each colour is stored in its own section as four
        ' separate 0 to 255 byte values, A, R, G and B.
        WriteIniFile(Filename, "BackgroundColor", "BackGround_color_R", CStr(BackGround_color.R))
        WriteIniFile(Filename, "BackgroundColor", "BackGround_color_G", CStr(BackGround_color.G))
        WriteIniFile(Filename, "BackgroundColor", "BackGround_color_B", CStr(BackGround_color.B))

        ' Solar_Color
        WriteIniFile(Filename, "SolarColor", "Solar_Color_A", CStr(Solar_color.A))
        WriteIniFile(Filename, "SolarColor", "Solar_Color_R", CStr(Solar_color.R))
        WriteIniFile(Filename, "SolarColor", "Solar_Color_G", CStr(Solar_color.G))
        WriteIniFile(Filename, "SolarColor", "Solar_Color_B", CStr(Solar_color.B))

        ' Vitrage_Color
        WriteIniFile(Filename, "VitrageColor", "Vitrage_color_A", CStr(Vitrage_color.A))
        WriteIniFile(Filename, "VitrageColor", "Vitrage_color_R", CStr(Vitrage_color.R))
        WriteIniFile(Filename, "VitrageColor", "Vitrage_color_G", CStr(Vitrage_color.G))
        WriteIniFile(Filename, "VitrageColor", "Vitrage_color_B", CStr(Vitrage_color.B))

        ' Border_color
        WriteIniFile(Filename, "BorderColor", "Border_color_A", CStr(Border_color.A))
        WriteIniFile(Filename, "BorderColor", "Border_color_R", CStr(Border_color.R))
        WriteIniFile(Filename, "BorderColor", "Border_color_G", CStr(Border_color.G))
        WriteIniFile(Filename, "BorderColor", "Border_color_B", CStr(Border_color.B))

        ' Text_color
        WriteIniFile(Filename, "TextColor", "Text_color_A", CStr(Text_color.A))
        WriteIniFile(Filename, "TextColor", "Text_color_R", CStr(Text_color.R))
        WriteIniFile(Filename, "TextColor", "Text_color_G", CStr(Text_color.G))
        WriteIniFile(Filename, "TextColor", "Text_color_B", CStr(Text_color.B))

        ' Film_Color
        WriteIniFile(Filename, "FilmColor", "Film_color_A", CStr(FilmColor.A))
        WriteIniFile(Filename, "FilmColor", "Film_color_R", CStr(FilmColor.R))
        WriteIniFile(Filename, "FilmColor", "Film_color_G", CStr(FilmColor.G))
        WriteIniFile(Filename, "FilmColor", "Film_color_B", CStr(FilmColor.B))

        ' The Checked value is passed without CStr, unlike the other Boolean keys. Its text form
        ' therefore depends on the conversion to WriteIniFile's parameter type.
        WriteIniFile(Filename, "View3D", "ChkGraphic3D", FrmPrincipale.Check_Graphic3D.Checked)

        ' The 3D view rotation and zoom values are written as they stand in the module variables.
        WriteIniFile(Filename, "View3D", "RotateLeft", RotateLeft)
        WriteIniFile(Filename, "View3D", "RotateRight", RotateRight)
        WriteIniFile(Filename, "View3D", "ZoomIn", ZoomIn)

        ' The spectral calculation flag is read from chkTypesDeCalculs13 but stored under the key
        ' chkCalculSpectral.
        WriteIniFile(Filename, "Spectral", "chkCalculSpectral", CStr(FrmPrincipale.chkTypesDeCalculs13.Checked))
        ' The four btnSpectral keys record whether each button is enabled. They run from 03 down
        ' to 00, like the glass ID keys that follow.
        WriteIniFile(Filename, "Spectral", "btnSpectral03", CStr(FrmPrincipale.btnSpectral03.Enabled))
        WriteIniFile(Filename, "Spectral", "btnSpectral02", CStr(FrmPrincipale.btnSpectral02.Enabled))
        WriteIniFile(Filename, "Spectral", "btnSpectral01", CStr(FrmPrincipale.btnSpectral01.Enabled))
        WriteIniFile(Filename, "Spectral", "btnSpectral00", CStr(FrmPrincipale.btnSpectral00.Enabled))

        ' The spectral glass IDs are saved per pane slot, 03 down to 00, independent of the glass
        ' count.
        WriteIniFile(Filename, "Spectral", "glassID_Spectral03", glassID_Spectral03)
        WriteIniFile(Filename, "Spectral", "glassID_Spectral02", glassID_Spectral02)
        WriteIniFile(Filename, "Spectral", "glassID_Spectral01", glassID_Spectral01)
        WriteIniFile(Filename, "Spectral", "glassID_Spectral00", glassID_Spectral00)

        ' storeID_Spectral is a single value taken from id_spectral_store, unlike the four
        ' per-slot glass IDs.
        WriteIniFile(Filename, "Spectral", "storeID_Spectral", id_spectral_store)

        ' The key names are 1-based while the array is 0-based: InverseVerre01 holds
        ' arrCboFabricant_Inverse(0). The array needs at least four elements.
        WriteIniFile(Filename, "Inverse", "InverseVerre01", arrCboFabricant_Inverse(0))
        WriteIniFile(Filename, "Inverse", "InverseVerre02", arrCboFabricant_Inverse(1))
        WriteIniFile(Filename, "Inverse", "InverseVerre03", arrCboFabricant_Inverse(2))
        WriteIniFile(Filename, "Inverse", "InverseVerre04", arrCboFabricant_Inverse(3))

        ' InverseStore is a single value for the store, stored next to the four per-glass entries.
        WriteIniFile(Filename, "Inverse", "InverseStore", inverse_the_face_store)


        ' The ventilation section is written only when at least one of the three gas lists has
        ' index 2 selected. Otherwise none of the VitVEntil keys appear in the file, including the
        ' LV_ flags.
        If FrmPrincipale.cboGaz00.SelectedIndex = 2 Or FrmPrincipale.cboGaz01.SelectedIndex = 2 Or FrmPrincipale.cboGaz02.SelectedIndex = 2 Then
            ' Picks the slot of the ventilation tables to save. The gap index runs in reverse
            ' (slot = 2 - I), and a later match overwrites an earlier one, so the last gas list at
            ' index 2 wins. For example, if cboGaz00 and cboGaz02 both hold 2, the slot is 2 and
            ' then 0, and it ends at 0. If only cboGaz01 holds 2, the slot is 1. The outer test
            ' guarantees that one branch assigns nbvitrage.
            For I = 0 To 2
                If I = 0 Then
                    If FrmPrincipale.cboGaz00.SelectedIndex = 2 Then nbvitrage = 2 - I
                ElseIf I = 1 Then
                    If FrmPrincipale.cboGaz01.SelectedIndex = 2 Then nbvitrage = 2 - I
                ElseIf I = 2 Then
                    If FrmPrincipale.cboGaz02.SelectedIndex = 2 Then nbvitrage = 2 - I
                End If
            Next I

            ' The three ventilation mode flags are always written when this section is written.
            ' The branches below pick which table entries go with them.
            WriteIniFile(Filename, "VitVEntil", "LV_Forcee", CStr(Récup_Enregistrement_Params.LV_Forcee))
            ' The mode flags are stored as CStr of their values. LV_Forcee alone picks the branch
            ' below, and LV_Respirant alone decides the test after it.
            WriteIniFile(Filename, "VitVEntil", "LV_Naturelle", CStr(Récup_Enregistrement_Params.LV_Naturelle))
            WriteIniFile(Filename, "VitVEntil", "LV_Respirant", CStr(Récup_Enregistrement_Params.LV_Respirant))

            If Récup_Enregistrement_Params.LV_Forcee = True Then
                ' Only the single element at nbvitrage is saved from each ventilation table, not
                ' the whole array. Each table must therefore have at least three elements (indices
                ' 0 to 2).
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_Forcee", CStr(Récup_Enregistrement_Params.LV_Tab_Forcee(nbvitrage)))

                ' The forced branch saves four table entries, all at nbvitrage: LV_Tab_Forcee,
                ' LV_Tab_ForTemp, LV_Tab_ForDebit and LV_Tab_ForRej. No LV_Tab_Nat or opening-size
                ' keys are written with them.
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_ForTemp", CStr(Récup_Enregistrement_Params.LV_Tab_ForTemp(nbvitrage)))
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_ForDebit", CStr(Récup_Enregistrement_Params.LV_Tab_ForDebit(nbvitrage)))
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_ForRej", CStr(Récup_Enregistrement_Params.LV_Tab_ForRej(nbvitrage)))
            Else
                ' LV_Tab_Forcee is written in both branches, so it is always present. The
                ' natural-ventilation entries and the three opening sizes are saved only when
                ' forced ventilation is off.
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_Forcee", CStr(Récup_Enregistrement_Params.LV_Tab_Forcee(nbvitrage)))
                ' LV_Tab_NatVent and LV_Tab_NatRej are read at the same nbvitrage slot the forced
                ' entries use.
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_NatVent", CStr(Récup_Enregistrement_Params.LV_Tab_NatVent(nbvitrage)))
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_NatRej", CStr(Récup_Enregistrement_Params.LV_Tab_NatRej(nbvitrage)))

                WriteIniFile(Filename, "VitVEntil", "LV_Tab_Bas", CStr(Récup_Enregistrement_Params.LV_Tab_Bas(nbvitrage)))
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_Haut", CStr(Récup_Enregistrement_Params.LV_Tab_Haut(nbvitrage)))
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_Lat", CStr(Récup_Enregistrement_Params.LV_Tab_Lat(nbvitrage)))

                ' This flag is stored only in the non-forced branch. It is absent from the file
                ' whenever LV_Forcee is True.
                WriteIniFile(Filename, "VitVEntil", "boolOptLameDaire02", CStr(boolOptLameDaire02))
            End If

            ' This test is separate from the forced/natural choice. A file can therefore hold the
            ' forced entries plus a respirant entry, or the natural entries plus a respirant
            ' entry.
            If Récup_Enregistrement_Params.LV_Respirant = True Then
                ' As with the other tables, only the element at nbvitrage is written; with
                ' nbvitrage at 1, the key gets LV_Tab_Respirant(1).
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_Respirant", CStr(Récup_Enregistrement_Params.LV_Tab_Respirant(nbvitrage)))

            Else
                ' When the gap is not respirant, the key is still written, as "False", so
                ' LV_Tab_Respirant exists whenever the section does.
                WriteIniFile(Filename, "VitVEntil", "LV_Tab_Respirant", CStr(False))

            End If
        End If
        ' The obstacle view zoom and vertical offset are saved whether or not any obstacle is
        ' enabled.
        WriteIniFile(Filename, "Obstacle", "zoomObstacle", Count_zoomin_Virtage1)
        ' Both values come from module variables and are passed as they stand, without CStr.
        ' Count_tranlation_axisY goes under the key pointY_Obstacle.
        WriteIniFile(Filename, "Obstacle", "pointY_Obstacle", Count_tranlation_axisY)

        ' The thermal condition rows are saved only when optThermique01 is checked. With the other
        ' option, the Thermal section is not written.
        If FrmPrincipale.optThermique01.CheckState = CheckState.Checked Then
            ' tab(10) has eleven slots, 0 to 10, of which only 0 to 8 are filled, matching the
            ' nine grid columns read below.
            Dim tab(10) As Object
            ' Line is rebuilt for each grid row and written under that row's key.
            Dim Line As String
            ' Keys run from Row_0 to Row_(RowCount - 1). A grid with no rows makes the range 0 To
            ' -1, so no row keys are written, but the Row_77 write after the loop still happens.
            For I = 0 To FrmPrincipale.T_MSFlexGridCondition.RowCount - 1
                ' The nine cells of the row are copied into tab first, so the string expression
                ' below reads from the array rather than the grid.
                tab(0) = FrmPrincipale.T_MSFlexGridCondition.Rows(I).Cells(0).Value
                tab(1) = FrmPrincipale.T_MSFlexGridCondition.Rows(I).Cells(1).Value
                tab(2) = FrmPrincipale.T_MSFlexGridCondition.Rows(I).Cells(2).Value
                tab(3) = FrmPrincipale.T_MSFlexGridCondition.Rows(I).Cells(3).Value
                tab(4) = FrmPrincipale.T_MSFlexGridCondition.Rows(I).Cells(4).Value
                tab(5) = FrmPrincipale.T_MSFlexGridCondition.Rows(I).Cells(5).Value
                tab(6) = FrmPrincipale.T_MSFlexGridCondition.Rows(I).Cells(6).Value
                tab(7) = FrmPrincipale.T_MSFlexGridCondition.Rows(I).Cells(7).Value
                tab(8) = FrmPrincipale.T_MSFlexGridCondition.Rows(I).Cells(8).Value

                Line = String.Empty
                ' Each line has the first three cells joined by "_" inside double quotes, followed
                ' by cells 3 to 8 separated by commas. Cells "1", "15", "12", 20, 50, 3.2, 0, 180,
                ' 0.6 give "1_15_12",20,50,3.2,0,180,0.6. An empty cell holding Nothing
                ' concatenates as an empty field, so the comma count stays fixed at six.
                Line = "" & Chr(34) & tab(0) & "_" & tab(1) & "_" & tab(2) & Chr(34) & "," & tab(3) & "," & tab(4) & "," & tab(5) & "," & tab(6) & "," & tab(7) & "," & tab(8)

                ' I.ToString gives plain digits with no padding, so the keys read Row_0, Row_9,
                ' Row_10 and so on.
                WriteIniFile(Filename, "Thermal", "Row_" & I.ToString, Line)
            Next
            ' The city label is written after the loop, under the same section as the rows. If the
            ' grid has 78 rows or more, this value replaces row 77's entry.
            WriteIniFile(Filename, "Thermal", "Row_77", FrmPrincipale.lblCityCountry.Text)
        End If
    End Sub


End Module
