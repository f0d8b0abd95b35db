Option Strict Off
Option Explicit On

Partial Module MdlEnCours

    ''' <summary>
    ''' Reads back a project written by SaveAllName (same sections and keys, also the eight keys
    ''' that end with a space) into the main window and the globals. Only files tagged VD5.0 are
    ''' read. A key missing from the file (blocks SaveAllName skips) leaves its control as it is.
    ''' Twin of frmXPP50.LoadAllName_XPP50.
    ''' </summary>
    Public Sub LoadAllName(ByVal aForm As System.Windows.Forms.Form, ByVal Filename As String, ByVal VuePatienterVisible As Boolean)
        ' Option Strict Off lets the Form convert implicitly. A form of another type throws
        ' InvalidCastException here, before the Try, so the error reaches the caller and
        ' Encoursdechargement is left as it was.
        Dim F As FrmPrincipale = aForm
        Dim I As Integer
        Dim j As Integer
        ' v is scratch text, reused for the maker names, the gas texts and each thermal row.
        Dim v As String

        ' This is set before the version test, so the current file name becomes Filename even when
        ' the next line turns the file away.
        MyFileName = Filename
        ' A missing file, section or key returns the empty default, which fails the test like any
        ' other tag. The sub then leaves without touching a control or the loading flag.
        If ReadIniFile1(Filename, "FrmPrincipale", "Version", "") <> "VD5.0" Then Exit Sub

        ' The flag is raised before the Try and lowered after it. Every handler that fires while
        ' the controls below are assigned sees it up, whether the load ends normally or in the
        ' Catch.
        Encoursdechargement = True
        ' One Try covers every key. The first value that can't be converted or applied jumps to
        ' the Catch: a non-Boolean text for Checked, an index outside a list, a grid too short for
        ' ReadCell, or a colour part outside 0 to 255. Keys after it are not read, and everything
        ' assigned before it stays.
        Try
            ' The language and culture the file was saved in are not read back: the window keeps the user's
            ' language, which the texts and language folders follow.

            ' The gap widths, then the glass count: a new count recomputes the total thickness from the
            ' gaps it shows. The count decides the glass grid rows read further down.
            F.cboEpaisseurDeLame02.Text = ReadIniFile1(Filename, "FrmPrincipale", "cboEpaisseurDeLame02.Text", F.cboEpaisseurDeLame02.Text)
            ' Each read passes the control's current value as the default, so an absent key
            ' assigns the value the control already holds.
            F.cboEpaisseurDeLame01.Text = ReadIniFile1(Filename, "FrmPrincipale", "cboEpaisseurDeLame01.Text", F.cboEpaisseurDeLame01.Text)
            F.cboEpaisseurDeLame00.Text = ReadIniFile1(Filename, "FrmPrincipale", "cboEpaisseurDeLame00.Text", F.cboEpaisseurDeLame00.Text)
            ' The text read here is also what later bounds the glass rows read from the grids.
            ' Setting it can raise the count's change handler while the loading flag is up.
            F.cboNbVerre.Text = ReadIniFile1(Filename, "FrmPrincipale", "cboNbVerre.Text", F.cboNbVerre.Text)

            ' An INI value is one line: SaveAllName stores each line feed as the two characters \n.
            F.txtInformations00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtInformations00.Text", F.txtInformations00.Text).Replace("\n", vbLf)
            F.txtInformations02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtInformations02.Text", F.txtInformations02.Text).Replace("\n", vbLf)

            ' Choices first: their change handlers set defaults that the saved texts below then
            ' overwrite. Keys with a trailing space are read with it, as SaveAllName writes them.
            F.chkDisposition11.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkDisposition11.Checked", F.chkDisposition11.Checked)
            ' Checked takes the stored text through a Boolean conversion on assignment, as Option
            ' Strict Off allows. True and False texts convert; anything else throws and ends the
            ' load in the Catch.
            F.ChChoixLocal04.Checked = ReadIniFile1(Filename, "FrmPrincipale", "ChChoixLocal04.Checked", F.ChChoixLocal04.Checked)
            F.ChChoixLocal03.Checked = ReadIniFile1(Filename, "FrmPrincipale", "ChChoixLocal03.Checked", F.ChChoixLocal03.Checked)
            F.ChChoixLocal02.Checked = ReadIniFile1(Filename, "FrmPrincipale", "ChChoixLocal02.Checked", F.ChChoixLocal02.Checked)
            F.ChChoixLocal01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "ChChoixLocal01.Checked", F.ChChoixLocal01.Checked)
            F.ChChoixLocal00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "ChChoixLocal00.Checked", F.ChChoixLocal00.Checked)
            F.chkVitrage.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkVitrage.Checked", F.chkVitrage.Checked)
            F.chkMecanique20.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique20.Checked", F.chkMecanique20.Checked)
            F.chkMecanique19.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique19.Checked", F.chkMecanique19.Checked)
            F.chkMecanique18.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique18.Checked", F.chkMecanique18.Checked)
            F.chkMecanique00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique00.Checked", F.chkMecanique00.Checked)
            F.chkMecanique10.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique10.Checked", F.chkMecanique10.Checked)
            F.chkMecanique06.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique06.Checked", F.chkMecanique06.Checked)
            F.chkMecanique08.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique08.Checked", F.chkMecanique08.Checked)
            F.chkMecanique07.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique07.Checked", F.chkMecanique07.Checked)
            F.chkMecanique09.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique09.Checked", F.chkMecanique09.Checked)
            F.chkMecanique05.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique05.Checked", F.chkMecanique05.Checked)
            F.chkMecanique03.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique03.Checked", F.chkMecanique03.Checked)
            F.chkMecanique04.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique04.Checked", F.chkMecanique04.Checked)
            F.chkMecanique02.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique02.Checked", F.chkMecanique02.Checked)
            F.chkMecanique01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique01.Checked", F.chkMecanique01.Checked)
            F.ChckChoixZone00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "ChckChoixZone00.Checked", F.ChckChoixZone00.Checked)
            F.ChckChoixZone01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "ChckChoixZone01.Checked", F.ChckChoixZone01.Checked)
            F.OptLocalisation2_03.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation2_03.Checked", F.OptLocalisation2_03.Checked)
            F.OptLocalisation2_00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation2_00.Checked", F.OptLocalisation2_00.Checked)
            F.OptLocalisation2_01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation2_01.Checked", F.OptLocalisation2_01.Checked)
            F.OptLocalisation2_02.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation2_02.Checked", F.OptLocalisation2_02.Checked)
            F.OptLocalisation2_04.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation2_04.Checked", F.OptLocalisation2_04.Checked)
            F.OptLocalisation1_04.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation1_04.Checked", F.OptLocalisation1_04.Checked)
            F.OptLocalisation1_01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation1_01.Checked", F.OptLocalisation1_01.Checked)
            F.OptLocalisation1_06.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation1_06.Checked", F.OptLocalisation1_06.Checked)
            F.OptLocalisation1_05.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation1_05.Checked", F.OptLocalisation1_05.Checked)
            F.OptLocalisation1_03.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation1_03.Checked", F.OptLocalisation1_03.Checked)
            F.OptLocalisation1_02.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation1_02.Checked", F.OptLocalisation1_02.Checked)
            F.OptLocalisation1_00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptLocalisation1_00.Checked", F.OptLocalisation1_00.Checked)
            F.chkLocalisation.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkLocalisation.Checked", F.chkLocalisation.Checked)
            F.optThermique00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "optThermique00.Checked", F.optThermique00.Checked)
            ' The value loaded here decides, near the end of the sub, whether the Thermal section
            ' is read into T_MSFlexGridCondition at all.
            F.optThermique01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "optThermique01.Checked", F.optThermique01.Checked)
            F.chkStore00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkStore00.Checked", F.chkStore00.Checked)
            F.chkSpectralStore.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkSpectralStore.Checked", F.chkSpectralStore.Checked)
            ' Enabled is restored from the file instead of being derived from the choices. Because
            ' it is read after Checked, any change made to Enabled while Checked was applied is
            ' replaced by the saved state.
            F.chkSpectralStore.Enabled = ReadIniFile1(Filename, "FrmPrincipale", "chkSpectralStore.Enabled", F.chkSpectralStore.Enabled)
            F.chkDisposition06.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkDisposition06.Checked", F.chkDisposition06.Checked)
            F.chkDisposition04.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkDisposition04.Checked", F.chkDisposition04.Checked)
            F.chkDisposition05.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkDisposition05.Checked", F.chkDisposition05.Checked)
            F.chkObstacles05.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkObstacles05.Checked", F.chkObstacles05.Checked)
            F.OptObstacle00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptObstacle00.Checked", F.OptObstacle00.Checked)
            F.chkObstacles04.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkObstacles04.Checked", F.chkObstacles04.Checked)
            F.chkObstacles03.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkObstacles03.Checked", F.chkObstacles03.Checked)
            F.chkObstacles02.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkObstacles02.Checked", F.chkObstacles02.Checked)
            F.chkObstacles01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkObstacles01.Checked", F.chkObstacles01.Checked)
            F.chkObstacles00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkObstacles00.Checked", F.chkObstacles00.Checked)
            F.OptObstacle01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "OptObstacle01.Checked", F.OptObstacle01.Checked)
            F.chkThermique08.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkThermique08.Checked", F.chkThermique08.Checked)
            F.chkThermique02.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkThermique02.Checked", F.chkThermique02.Checked)
            F.chkThermique07.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkThermique07.Checked", F.chkThermique07.Checked)
            F.chkThermique05.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkThermique05.Checked", F.chkThermique05.Checked)
            F.chkThermique03.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkThermique03.Checked", F.chkThermique03.Checked)
            F.chkThermique01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkThermique01.Checked", F.chkThermique01.Checked)
            F.chkThermique04.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkThermique04.Checked", F.chkThermique04.Checked)
            F.chkThermique06.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkThermique06.Checked", F.chkThermique06.Checked)
            F.chkThermique00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkThermique00.Checked", F.chkThermique00.Checked)
            F.chkTypesDeCalculs11.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs11.Checked", F.chkTypesDeCalculs11.Checked)
            F.chkTypesDeCalculs12.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs12.Checked", F.chkTypesDeCalculs12.Checked)
            F.chkTypesDeCalculs10.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs10.Checked", F.chkTypesDeCalculs10.Checked)
            F.chkTypesDeCalculs09.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs09.Checked", F.chkTypesDeCalculs09.Checked)
            F.chkTypesDeCalculs08.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs08.Checked", F.chkTypesDeCalculs08.Checked)
            F.chkTypesDeCalculs03.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs03.Checked", F.chkTypesDeCalculs03.Checked)
            F.chkTypesDeCalculs07.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs07.Checked", F.chkTypesDeCalculs07.Checked)
            F.chkTypesDeCalculs05.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs05.Checked", F.chkTypesDeCalculs05.Checked)
            F.chkTypesDeCalculs02.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs02.Checked", F.chkTypesDeCalculs02.Checked)
            F.chkTypesDeCalculs01.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs01.Checked", F.chkTypesDeCalculs01.Checked)
            F.chkTypesDeCalculs00.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkTypesDeCalculs00.Checked", F.chkTypesDeCalculs00.Checked)
            ' After the calculation types: the handler of type 08 (Controle_saisie) clears the presence.
            F.ChkPresence_Obst.Checked = ReadIniFile1(Filename, "FrmPrincipale", "ChkPresence_Obst.Checked", F.ChkPresence_Obst.Checked)
            F.chkMecanique12.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique12.Checked", F.chkMecanique12.Checked)
            F.chkMecanique13.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique13.Checked", F.chkMecanique13.Checked)
            F.chkMecanique11.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique11.Checked", F.chkMecanique11.Checked)
            F.chkMecanique17.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique17.Checked", F.chkMecanique17.Checked)
            F.chkMecanique15.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique15.Checked", F.chkMecanique15.Checked)
            F.chkMecanique16.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique16.Checked", F.chkMecanique16.Checked)
            F.chkMecanique14.Checked = ReadIniFile1(Filename, "FrmPrincipale", "chkMecanique14.Checked", F.chkMecanique14.Checked)
            ' SelectedIndex takes the text through an Integer conversion. The value -1 clears the
            ' selection, and an index at or past the list's item count throws
            ' ArgumentOutOfRangeException, ending the load. Lists that earlier handlers fill must
            ' already hold their items when their index is set.
            F.CboTeinte.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboTeinte.SelectedIndex", F.CboTeinte.SelectedIndex)
            F.CboMateriau00.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboMateriau00.SelectedIndex", F.CboMateriau00.SelectedIndex)
            F.CboMateriau01.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboMateriau01.SelectedIndex", F.CboMateriau01.SelectedIndex)
            F.CboMateriau02.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboMateriau02.SelectedIndex", F.CboMateriau02.SelectedIndex)
            F.CboMateriau03.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboMateriau03.SelectedIndex", F.CboMateriau03.SelectedIndex)
            F.CboMateriau04.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboMateriau04.SelectedIndex", F.CboMateriau04.SelectedIndex)
            F.cboMecanique06.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboMecanique06.SelectedIndex", F.cboMecanique06.SelectedIndex)
            F.cboMecanique05.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboMecanique05.SelectedIndex", F.cboMecanique05.SelectedIndex)
            F.cboMecanique01.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboMecanique01.SelectedIndex", F.cboMecanique01.SelectedIndex)
            ' The index applies to the list as it stands at this point. cboMecanique04.Text is
            ' read further down and replaces what this index shows.
            F.cboMecanique04.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboMecanique04.SelectedIndex ", F.cboMecanique04.SelectedIndex)
            F.cboMecanique00.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboMecanique00.SelectedIndex", F.cboMecanique00.SelectedIndex)
            F.cboLocalisation.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboLocalisation.SelectedIndex", F.cboLocalisation.SelectedIndex)
            F.cboStore06.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboStore06.SelectedIndex", F.cboStore06.SelectedIndex)
            F.cboStore05.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboStore05.SelectedIndex", F.cboStore05.SelectedIndex)
            ' The blind type before the blind: its handler fills cboStore03's list, which the saved index points into.
            F.cboStore02.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboStore02.SelectedIndex ", F.cboStore02.SelectedIndex)
            ' cboStore02.Text and cboStore03.Text are read again after the blind sizes, and those
            ' texts replace what these two indices show.
            F.cboStore03.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboStore03.SelectedIndex", F.cboStore03.SelectedIndex)
            F.cboStore04.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboStore04.SelectedIndex", F.cboStore04.SelectedIndex)
            F.cboStore01.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboStore01.SelectedIndex", F.cboStore01.SelectedIndex)
            F.cboStore00.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboStore00.SelectedIndex", F.cboStore00.SelectedIndex)
            F.cboDisposition11.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition11.SelectedIndex", F.cboDisposition11.SelectedIndex)
            F.cboDisposition08.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition08.SelectedIndex", F.cboDisposition08.SelectedIndex)
            F.cboDisposition05.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition05.SelectedIndex", F.cboDisposition05.SelectedIndex)
            F.cboDisposition04.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition04.SelectedIndex", F.cboDisposition04.SelectedIndex)
            F.cboDisposition03.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition03.SelectedIndex", F.cboDisposition03.SelectedIndex)
            F.cboDisposition12.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition12.SelectedIndex", F.cboDisposition12.SelectedIndex)
            F.cboDisposition10.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition10.SelectedIndex", F.cboDisposition10.SelectedIndex)
            F.cboDisposition09.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition09.SelectedIndex", F.cboDisposition09.SelectedIndex)
            F.cboDisposition07.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition07.SelectedIndex", F.cboDisposition07.SelectedIndex)
            F.cboDisposition06.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition06.SelectedIndex", F.cboDisposition06.SelectedIndex)
            F.cboDisposition02.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition02.SelectedIndex ", F.cboDisposition02.SelectedIndex)
            F.cboDisposition01.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition01.SelectedIndex", F.cboDisposition01.SelectedIndex)
            F.cboDisposition00.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboDisposition00.SelectedIndex ", F.cboDisposition00.SelectedIndex)
            F.CboObstacles02.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboObstacles02.SelectedIndex", F.CboObstacles02.SelectedIndex)
            F.CboObstacles01.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboObstacles01.SelectedIndex ", F.CboObstacles01.SelectedIndex)
            ' This is the second read of CboMateriau00, under the key with a trailing space. When
            ' that key is absent, the default is the index the first read set, so that value
            ' stays. When present, it replaces it.
            F.CboMateriau00.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboMateriau00.SelectedIndex ", F.CboMateriau00.SelectedIndex)
            F.CboObstacles00.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "CboObstacles00.SelectedIndex ", F.CboObstacles00.SelectedIndex)
            ' These three gas indices decide near the end which ventilated slot gets the VitVEntil
            ' values. Index 2 in any of them starts that block.
            F.cboGaz00.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboGaz00.SelectedIndex", F.cboGaz00.SelectedIndex)
            F.cboGaz01.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboGaz01.SelectedIndex", F.cboGaz01.SelectedIndex)
            F.cboGaz02.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboGaz02.SelectedIndex ", F.cboGaz02.SelectedIndex)
            F.cboMecanique02.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboMecanique02.SelectedIndex", F.cboMecanique02.SelectedIndex)
            F.cboMecanique03.SelectedIndex = ReadIniFile1(Filename, "FrmPrincipale", "cboMecanique03.SelectedIndex", F.cboMecanique03.SelectedIndex)

            ' Labels come back as saved text and are not recomputed from the loaded choices. A
            ' value a handler wrote above is replaced by what the project held when saved.
            F.lblMecanique06.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblMecanique06.Text", F.lblMecanique06.Text)
            F.lblMecanique05.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblMecanique05.Text", F.lblMecanique05.Text)
            ' This replaces the total thickness that the glass count recomputed at the start of
            ' the load.
            F.lblEpaisseurTotal.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblEpaisseurTotal.Text", F.lblEpaisseurTotal.Text)
            F.lblPourcentageDAire02.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblPourcentageDAire02.Text", F.lblPourcentageDAire02.Text)
            F.lblPourcentageDAire01.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblPourcentageDAire01.Text", F.lblPourcentageDAire01.Text)
            F.lblPourcentageDAire00.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblPourcentageDAire00.Text", F.lblPourcentageDAire00.Text)
            F.lblEpaisseurDeVerre03.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblEpaisseurDeVerre03.Text", F.lblEpaisseurDeVerre03.Text)
            F.lblEpaisseurDeVerre02.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblEpaisseurDeVerre02.Text", F.lblEpaisseurDeVerre02.Text)
            F.lblEpaisseurDeVerre01.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblEpaisseurDeVerre01.Text", F.lblEpaisseurDeVerre01.Text)
            F.lblEpaisseurDeVerre00.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblEpaisseurDeVerre00.Text", F.lblEpaisseurDeVerre00.Text)
            F.lblDesignation03.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblDesignation03.Text", F.lblDesignation03.Text)
            F.lblDesignation02.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblDesignation02.Text", F.lblDesignation02.Text)
            F.lblDesignation01.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblDesignation01.Text", F.lblDesignation01.Text)
            F.lblDesignation00.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblDesignation00.Text", F.lblDesignation00.Text)
            F.lblMecanique21.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblMecanique21.Text", F.lblMecanique21.Text)
            F.txtDisposition02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition02.Text", F.txtDisposition02.Text)
            F.txtDisposition12.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition12.Text", F.txtDisposition12.Text)
            F.txtDisposition03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition03.Text", F.txtDisposition03.Text)
            F.txtVitrage03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtVitrage03.Text", F.txtVitrage03.Text)
            F.txtVitrage00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtVitrage00.Text", F.txtVitrage00.Text)
            F.txtVitrage01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtVitrage01.Text", F.txtVitrage01.Text)
            F.Charge_neige_base05.Text = ReadIniFile1(Filename, "FrmPrincipale", "Charge_neige_base05.Text", F.Charge_neige_base05.Text)
            F.Charge_neige_base04.Text = ReadIniFile1(Filename, "FrmPrincipale", "Charge_neige_base04.Text", F.Charge_neige_base04.Text)
            F.Charge_neige_base03.Text = ReadIniFile1(Filename, "FrmPrincipale", "Charge_neige_base03.Text", F.Charge_neige_base03.Text)
            F.txtMecanique12.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtMecanique12.Text", F.txtMecanique12.Text)
            F.txtMecanique11.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtMecanique11.Text", F.txtMecanique11.Text)
            F.txtMecanique10.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtMecanique10.Text", F.txtMecanique10.Text)
            F.Charge_neige_base02.Text = ReadIniFile1(Filename, "FrmPrincipale", "Charge_neige_base02.Text", F.Charge_neige_base02.Text)
            F.Charge_neige_base01.Text = ReadIniFile1(Filename, "FrmPrincipale", "Charge_neige_base01.Text", F.Charge_neige_base01.Text)
            F.Charge_neige_base00.Text = ReadIniFile1(Filename, "FrmPrincipale", "Charge_neige_base00.Text", F.Charge_neige_base00.Text)
            ' It is assigned after cboMecanique04's index, so the box shows the saved text even
            ' when that differs from the indexed item.
            F.cboMecanique04.Text = ReadIniFile1(Filename, "FrmPrincipale", "cboMecanique04.Text", F.cboMecanique04.Text)
            F.txtMecanique00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtMecanique00.Text", F.txtMecanique00.Text)
            ' As in LoadAllName_XPP50, a maker name goes in as SelectedText on an emptied box: it is shown
            ' without selecting the list entry, so the glass chooser does not open while the project loads.
            v = ReadIniFile1(Filename, "FrmPrincipale", "cboFabricant02.Text", F.cboFabricant02.Text)
            F.cboFabricant02.Text = String.Empty
            F.cboFabricant02.SelectedText = v
            v = ReadIniFile1(Filename, "FrmPrincipale", "cboFabricant00.Text", F.cboFabricant00.Text)
            F.cboFabricant00.Text = String.Empty
            F.cboFabricant00.SelectedText = v
            ' A gas box saved blank (a hidden gap) keeps the choice its index gave: under Mono an empty Text
            ' blanks the box but keeps SelectedIndex, so a later SelectedIndex = 0 would not show it again.
            v = ReadIniFile1(Filename, "FrmPrincipale", "cboGaz00.Text", F.cboGaz00.Text)
            If v <> "" Then F.cboGaz00.Text = v
            v = ReadIniFile1(Filename, "FrmPrincipale", "cboFabricant01.Text", F.cboFabricant01.Text)
            F.cboFabricant01.Text = String.Empty
            F.cboFabricant01.SelectedText = v
            v = ReadIniFile1(Filename, "FrmPrincipale", "cboGaz01.Text", F.cboGaz01.Text)
            If v <> "" Then F.cboGaz01.Text = v
            v = ReadIniFile1(Filename, "FrmPrincipale", "cboGaz02.Text", F.cboGaz02.Text)
            If v <> "" Then F.cboGaz02.Text = v
            v = ReadIniFile1(Filename, "FrmPrincipale", "cboFabricant03.Text", F.cboFabricant03.Text)
            F.cboFabricant03.Text = String.Empty
            F.cboFabricant03.SelectedText = v
            ' No list entry is selected, as a language switch expects (its handlers put back a maker whose index is -1).
            indexFabricant00 = -1 : indexFabricant01 = -1 : indexFabricant02 = -1 : indexFabricant03 = -1
            F.lblTypeRech03.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblTypeRech03.Text", F.lblTypeRech03.Text)
            F.lblTypeRech02.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblTypeRech02.Text", F.lblTypeRech02.Text)
            F.lblTypeRech01.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblTypeRech01.Text", F.lblTypeRech01.Text)
            F.lblTypeRech00.Text = ReadIniFile1(Filename, "FrmPrincipale", "lblTypeRech00.Text", F.lblTypeRech00.Text)
            F.txtLocalisation03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLocalisation03.Text", F.txtLocalisation03.Text)
            F.txtLocalisation02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLocalisation02.Text", F.txtLocalisation02.Text)
            F.txtLocalisation01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLocalisation01.Text", F.txtLocalisation01.Text)
            F.txtLocalisation00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLocalisation00.Text", F.txtLocalisation00.Text)
            ' Setting Text raises no Validating event, which only comes with a focus change.
            ' txtStore00_Validating and the sub-field handlers therefore don't run here:
            ' sub-dimensions larger than the overall size load as saved and are not clamped.
            F.txtStore12.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtStore12.Text", F.txtStore12.Text)
            F.txtStore05.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtStore05.Text", F.txtStore05.Text)
            F.txtStore03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtStore03.Text", F.txtStore03.Text)
            F.txtStore02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtStore02.Text", F.txtStore02.Text)
            F.txtStore01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtStore01.Text", F.txtStore01.Text)
            F.txtStore00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtStore00.Text", F.txtStore00.Text)
            ' Read after the blind sizes, the blind type and blind boxes take their saved texts
            ' over the indices set earlier.
            F.cboStore02.Text = ReadIniFile1(Filename, "FrmPrincipale", "cboStore02.Text", F.cboStore02.Text)
            F.cboStore03.Text = ReadIniFile1(Filename, "FrmPrincipale", "cboStore03.Text", F.cboStore03.Text)
            F.txtStore10.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtStore10.Text", F.txtStore10.Text)
            F.txtStore04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtStore04.Text", F.txtStore04.Text)
            F.txtDisposition10.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition10.Text", F.txtDisposition10.Text)
            F.txtDisposition08.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition08.Text", F.txtDisposition08.Text)
            F.txtDisposition07.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition07.Text", F.txtDisposition07.Text)
            F.txtDisposition06.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition06.Text", F.txtDisposition06.Text)
            F.txtDisposition01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition01.Text", F.txtDisposition01.Text)
            F.txtDisposition11.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition11.Text", F.txtDisposition11.Text)
            F.txtDisposition00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDisposition00.Text", F.txtDisposition00.Text)
            F.txtLargeurAllege.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLargeurAllege.Text", F.txtLargeurAllege.Text)
            F.TxtHauteurAllege.Text = ReadIniFile1(Filename, "FrmPrincipale", "TxtHauteurAllege.Text", F.TxtHauteurAllege.Text)
            F.txtComposition03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtComposition03.Text", F.txtComposition03.Text)
            F.txtComposition00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtComposition00.Text", F.txtComposition00.Text)
            F.txtComposition01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtComposition01.Text", F.txtComposition01.Text)
            F.txtComposition02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtComposition02.Text", F.txtComposition02.Text)
            F.txtMecanique09.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtMecanique09.Text", F.txtMecanique09.Text)
            F.txtDistanceAllege.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDistanceAllege.Text", F.txtDistanceAllege.Text)
            F.txtEspace_HautAllege.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_HautAllege.Text", F.txtEspace_HautAllege.Text)
            F.txtEspace_BasAllege.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_BasAllege.Text", F.txtEspace_BasAllege.Text)
            F.txtEspace_LatAllege.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_LatAllege.Text", F.txtEspace_LatAllege.Text)
            ' The resistance text numbered 00 is read with the sill fields. Each later one, 01 to
            ' 05, is read just before the obstacle fields numbered one lower, and the keys keep
            ' that numbering.
            F.txtResist_ThermObstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtResist_ThermObstacle00.Text", F.txtResist_ThermObstacle00.Text)
            F.txtTe_Allege.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtTe_Allege.Text", F.txtTe_Allege.Text)
            F.txtRe_Allege.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRe_Allege.Text", F.txtRe_Allege.Text)
            F.txtEm_Allege.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEm_Allege.Text", F.txtEm_Allege.Text)
            ' CboObstacles00 to 02 get their saved text after their indices. Obstacles 03 and 04
            ' have no combo key in this sub.
            F.CboObstacles00.Text = ReadIniFile1(Filename, "FrmPrincipale", "CboObstacles00.Text", F.CboObstacles00.Text)
            F.TxtHauteurObstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "TxtHauteurObstacle00.Text", F.TxtHauteurObstacle00.Text)
            F.txtLargeurObstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLargeurObstacle00.Text", F.txtLargeurObstacle00.Text)
            F.txtDistanceObstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDistanceObstacle00.Text", F.txtDistanceObstacle00.Text)
            F.txtEspace_HautObstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_HautObstacle00.Text", F.txtEspace_HautObstacle00.Text)
            F.txtEspace_BasObstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_BasObstacle00.Text", F.txtEspace_BasObstacle00.Text)
            F.txtEspace_LatObstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_LatObstacle00.Text", F.txtEspace_LatObstacle00.Text)
            F.txtResist_ThermObstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtResist_ThermObstacle01.Text", F.txtResist_ThermObstacle01.Text)
            ' Text set from code raises no KeyUp, so txtTe_obstacle00_KeyUp neither strips the
            ' value nor shows its message. The obstacle texts load exactly as saved.
            F.txtTe_obstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtTe_obstacle00.Text", F.txtTe_obstacle00.Text)
            F.txtRe_obstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRe_obstacle00.Text", F.txtRe_obstacle00.Text)
            F.txtEm_obstacle00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEm_obstacle00.Text", F.txtEm_obstacle00.Text)
            F.CboObstacles01.Text = ReadIniFile1(Filename, "FrmPrincipale", "CboObstacles01.Text", F.CboObstacles01.Text)
            F.TxtHauteurObstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "TxtHauteurObstacle01.Text", F.TxtHauteurObstacle01.Text)
            F.txtLargeurObstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLargeurObstacle01.Text", F.txtLargeurObstacle01.Text)
            F.txtDistanceObstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDistanceObstacle01.Text", F.txtDistanceObstacle01.Text)
            F.txtEspace_HautObstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_HautObstacle01.Text", F.txtEspace_HautObstacle01.Text)
            F.txtEspace_BasObstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_BasObstacle01.Text", F.txtEspace_BasObstacle01.Text)
            F.txtEspace_LatObstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_LatObstacle01.Text", F.txtEspace_LatObstacle01.Text)
            F.txtResist_ThermObstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtResist_ThermObstacle02.Text", F.txtResist_ThermObstacle02.Text)
            F.txtTe_obstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtTe_obstacle01.Text", F.txtTe_obstacle01.Text)
            F.txtRe_obstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRe_obstacle01.Text", F.txtRe_obstacle01.Text)
            F.txtEm_obstacle01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEm_obstacle01.Text", F.txtEm_obstacle01.Text)
            F.CboObstacles02.Text = ReadIniFile1(Filename, "FrmPrincipale", "CboObstacles02.Text", F.CboObstacles02.Text)
            F.TxtHauteurObstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "TxtHauteurObstacle02.Text", F.TxtHauteurObstacle02.Text)
            F.txtLargeurObstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLargeurObstacle02.Text", F.txtLargeurObstacle02.Text)
            F.txtDistanceObstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDistanceObstacle02.Text", F.txtDistanceObstacle02.Text)
            F.txtEspace_HautObstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_HautObstacle02.Text", F.txtEspace_HautObstacle02.Text)
            F.txtEspace_BasObstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_BasObstacle02.Text", F.txtEspace_BasObstacle02.Text)
            F.txtEspace_LatObstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_LatObstacle02.Text", F.txtEspace_LatObstacle02.Text)
            F.txtResist_ThermObstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtResist_ThermObstacle03.Text", F.txtResist_ThermObstacle03.Text)
            F.txtTe_obstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtTe_obstacle02.Text", F.txtTe_obstacle02.Text)
            F.txtRe_obstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRe_obstacle02.Text", F.txtRe_obstacle02.Text)
            F.txtEm_obstacle02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEm_obstacle02.Text", F.txtEm_obstacle02.Text)
            F.TxtHauteurObstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "TxtHauteurObstacle03.Text", F.TxtHauteurObstacle03.Text)
            F.txtLargeurObstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLargeurObstacle03.Text", F.txtLargeurObstacle03.Text)
            F.txtDistanceObstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDistanceObstacle03.Text", F.txtDistanceObstacle03.Text)
            F.txtEspace_HautObstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_HautObstacle03.Text", F.txtEspace_HautObstacle03.Text)
            F.txtEspace_BasObstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_BasObstacle03.Text", F.txtEspace_BasObstacle03.Text)
            F.txtEspace_LatObstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_LatObstacle03.Text", F.txtEspace_LatObstacle03.Text)
            F.txtResist_ThermObstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtResist_ThermObstacle04.Text", F.txtResist_ThermObstacle04.Text)
            F.txtTe_obstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtTe_obstacle03.Text", F.txtTe_obstacle03.Text)
            F.txtRe_obstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRe_obstacle03.Text", F.txtRe_obstacle03.Text)
            F.txtEm_obstacle03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEm_obstacle03.Text", F.txtEm_obstacle03.Text)
            F.TxtHauteurObstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "TxtHauteurObstacle04.Text", F.TxtHauteurObstacle04.Text)
            F.txtLargeurObstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtLargeurObstacle04.Text", F.txtLargeurObstacle04.Text)
            F.txtDistanceObstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtDistanceObstacle04.Text", F.txtDistanceObstacle04.Text)
            F.txtEspace_HautObstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_HautObstacle04.Text", F.txtEspace_HautObstacle04.Text)
            F.txtEspace_BasObstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_BasObstacle04.Text", F.txtEspace_BasObstacle04.Text)
            F.txtEspace_LatObstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEspace_LatObstacle04.Text", F.txtEspace_LatObstacle04.Text)
            F.txtResist_ThermObstacle05.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtResist_ThermObstacle05.Text", F.txtResist_ThermObstacle05.Text)
            F.txtTe_obstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtTe_obstacle04.Text", F.txtTe_obstacle04.Text)
            F.txtRe_obstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRe_obstacle04.Text", F.txtRe_obstacle04.Text)
            F.txtEm_obstacle04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtEm_obstacle04.Text", F.txtEm_obstacle04.Text)
            F.txtRadiateur00.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRadiateur00.Text", F.txtRadiateur00.Text)
            F.txtRadiateur01.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRadiateur01.Text", F.txtRadiateur01.Text)
            F.txtRadiateur02.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRadiateur02.Text", F.txtRadiateur02.Text)
            F.txtRadiateur03.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRadiateur03.Text", F.txtRadiateur03.Text)
            F.txtRadiateur04.Text = ReadIniFile1(Filename, "FrmPrincipale", "txtRadiateur04.Text", F.txtRadiateur04.Text)

            ' Grid keys are set_TextMatrix<row from 1>_<column>.
            For I = 1 To 3
                ' grdMecanique00 gets rows 1 to 3 and columns 0 to 9, so T_grdMecanique00 needs at
                ' least 3 rows and 10 columns. A smaller grid throws inside ReadCell and ends the
                ' load.
                For j = 0 To 9
                    ReadCell(Filename, F.T_grdMecanique00, "grdMecanique00", I, j)
                Next
            Next
            ' Only row 1 of each blind grid is keyed. Each grid needs one row, with five cells for
            ' light here and seven for energy in the next loop.
            For j = 0 To 4
                ReadCell(Filename, F.T_grdCarLum_Store, "grdCarLum_Store", 1, j)
                ReadCell(Filename, F.T_grdCarLumiVenitVert, "grdCarLumiVenitVert", 1, j)
            Next
            For j = 0 To 6
                ReadCell(Filename, F.T_grdCarEnerg_Store, "grdCarEnerg_Store", 1, j)
                ReadCell(Filename, F.T_grdCarEnergVenitVert, "grdCarEnergVenitVert", 1, j)
            Next
            ' One row per glass; column 0 of the energy grid is not saved.
            For I = 1 To CInt(Val(F.cboNbVerre.Text))
                ' The outer loop runs to CInt(Val(cboNbVerre.Text)). A count of "3" reads key rows
                ' 1 to 3 into grid rows 0 to 2, while an empty or non-numeric count gives 0 and
                ' reads no glass row. Both glass grids need as many rows as that count.
                For j = 0 To 4
                    ReadCell(Filename, F.T_grdCarLum_Vitrages, "grdCarLum_Vitrages", I, j)
                Next
                For j = 1 To 7
                    ReadCell(Filename, F.T_grdCarEne_Vitrages, "grdCarEne_Vitrages", I, j)
                Next
            Next

            ' Each colour has its own section and a key prefix whose spelling need not match the
            ' variable (Solar_Color, Film_color). Each part defaults to the same part of the
            ' current colour.
            BackGround_color = ReadColor(Filename, "BackgroundColor", "BackGround_color", BackGround_color)
            Solar_color = ReadColor(Filename, "SolarColor", "Solar_Color", Solar_color)
            Vitrage_color = ReadColor(Filename, "VitrageColor", "Vitrage_color", Vitrage_color)
            Border_color = ReadColor(Filename, "BorderColor", "Border_color", Border_color)
            Text_color = ReadColor(Filename, "TextColor", "Text_color", Text_color)
            FilmColor = ReadColor(Filename, "FilmColor", "Film_color", FilmColor)

            ' The View3D values go straight to the globals through implicit conversion, each with
            ' the global's current value as its default.
            F.Check_Graphic3D.Checked = ReadIniFile1(Filename, "View3D", "ChkGraphic3D", F.Check_Graphic3D.Checked)
            RotateLeft = ReadIniFile1(Filename, "View3D", "RotateLeft", RotateLeft)
            RotateRight = ReadIniFile1(Filename, "View3D", "RotateRight", RotateRight)
            ZoomIn = ReadIniFile1(Filename, "View3D", "ZoomIn", ZoomIn)

            ' The Spectral keys don't follow the control names. chkCalculSpectral fills
            ' chkTypesDeCalculs13, and btnSpectral00 to 03 carry the Enabled state of the button
            ' with the same number.
            F.chkTypesDeCalculs13.Checked = ReadIniFile1(Filename, "Spectral", "chkCalculSpectral", F.chkTypesDeCalculs13.Checked)
            F.btnSpectral03.Enabled = ReadIniFile1(Filename, "Spectral", "btnSpectral03", F.btnSpectral03.Enabled)
            F.btnSpectral02.Enabled = ReadIniFile1(Filename, "Spectral", "btnSpectral02", F.btnSpectral02.Enabled)
            F.btnSpectral01.Enabled = ReadIniFile1(Filename, "Spectral", "btnSpectral01", F.btnSpectral01.Enabled)
            F.btnSpectral00.Enabled = ReadIniFile1(Filename, "Spectral", "btnSpectral00", F.btnSpectral00.Enabled)
            glassID_Spectral03 = ReadIniFile1(Filename, "Spectral", "glassID_Spectral03", glassID_Spectral03)
            glassID_Spectral02 = ReadIniFile1(Filename, "Spectral", "glassID_Spectral02", glassID_Spectral02)
            glassID_Spectral01 = ReadIniFile1(Filename, "Spectral", "glassID_Spectral01", glassID_Spectral01)
            glassID_Spectral00 = ReadIniFile1(Filename, "Spectral", "glassID_Spectral00", glassID_Spectral00)
            ' The key storeID_Spectral fills id_spectral_store, while the four glass identifiers
            ' use the variable's own name as key.
            id_spectral_store = ReadIniFile1(Filename, "Spectral", "storeID_Spectral", id_spectral_store)

            ' InverseVerre01 holds arrCboFabricant_Inverse(0).
            For I = 0 To 3
                ' Four entries are read, indices 0 to 3, so arrCboFabricant_Inverse must hold at
                ' least four.
                arrCboFabricant_Inverse(I) = ReadIniFile1(Filename, "Inverse", "InverseVerre0" & (I + 1).ToString, arrCboFabricant_Inverse(I))
            Next
            inverse_the_face_store = ReadIniFile1(Filename, "Inverse", "InverseStore", inverse_the_face_store)

            ' The ventilated gap goes back into the slot SaveAllName took it from (2 - index of the
            ' last gas list at index 2).
            If F.cboGaz00.SelectedIndex = 2 Or F.cboGaz01.SelectedIndex = 2 Or F.cboGaz02.SelectedIndex = 2 Then
                ' The later tests override the earlier ones. With cboGaz00 and cboGaz01 both at
                ' index 2, n is set to 2 and then to 1, and cboGaz02 at index 2 would override
                ' both with 0. Only slot n is filled, because the VitVEntil keys carry no slot
                ' number.
                Dim n As Integer
                If F.cboGaz00.SelectedIndex = 2 Then n = 2
                If F.cboGaz01.SelectedIndex = 2 Then n = 1
                If F.cboGaz02.SelectedIndex = 2 Then n = 0
                ' The three mode flags are read first, so the branch below follows the file's
                ' LV_Forcee rather than the value held before loading.
                Récup_Enregistrement_Params.LV_Forcee = ReadIniFile1(Filename, "VitVEntil", "LV_Forcee", Récup_Enregistrement_Params.LV_Forcee)
                Récup_Enregistrement_Params.LV_Naturelle = ReadIniFile1(Filename, "VitVEntil", "LV_Naturelle", Récup_Enregistrement_Params.LV_Naturelle)
                Récup_Enregistrement_Params.LV_Respirant = ReadIniFile1(Filename, "VitVEntil", "LV_Respirant", Récup_Enregistrement_Params.LV_Respirant)
                Récup_Enregistrement_Params.LV_Tab_Forcee(n) = ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Forcee", Récup_Enregistrement_Params.LV_Tab_Forcee(n))
                ' Only one set of numbers is read: the LV_Tab_For keys in forced mode, otherwise
                ' the natural-mode keys and boolOptLameDaire02. The set not read keeps whatever
                ' slot n held before.
                If Récup_Enregistrement_Params.LV_Forcee Then
                    ' getNum and then Val turn the stored text into a number. Val stops at the
                    ' first character it can't read, so "12abc" gives 12 and "abc" gives 0.
                    Récup_Enregistrement_Params.LV_Tab_ForTemp(n) = Val(getNum(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_ForTemp", Récup_Enregistrement_Params.LV_Tab_ForTemp(n))))
                    Récup_Enregistrement_Params.LV_Tab_ForDebit(n) = Val(getNum(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_ForDebit", Récup_Enregistrement_Params.LV_Tab_ForDebit(n))))
                    Récup_Enregistrement_Params.LV_Tab_ForRej(n) = Val(getNum(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_ForRej", Récup_Enregistrement_Params.LV_Tab_ForRej(n))))
                Else
                    Récup_Enregistrement_Params.LV_Tab_NatVent(n) = Val(getNum(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_NatVent", Récup_Enregistrement_Params.LV_Tab_NatVent(n))))
                    Récup_Enregistrement_Params.LV_Tab_NatRej(n) = Val(getNum(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_NatRej", Récup_Enregistrement_Params.LV_Tab_NatRej(n))))
                    Récup_Enregistrement_Params.LV_Tab_Bas(n) = Val(getNum(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Bas", Récup_Enregistrement_Params.LV_Tab_Bas(n))))
                    Récup_Enregistrement_Params.LV_Tab_Haut(n) = Val(getNum(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Haut", Récup_Enregistrement_Params.LV_Tab_Haut(n))))
                    Récup_Enregistrement_Params.LV_Tab_Lat(n) = Val(getNum(ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Lat", Récup_Enregistrement_Params.LV_Tab_Lat(n))))
                    boolOptLameDaire02 = ReadIniFile1(Filename, "VitVEntil", "boolOptLameDaire02", boolOptLameDaire02)
                End If
                ' LV_Tab_Respirant is read in both modes, after the branch.
                Récup_Enregistrement_Params.LV_Tab_Respirant(n) = ReadIniFile1(Filename, "VitVEntil", "LV_Tab_Respirant", Récup_Enregistrement_Params.LV_Tab_Respirant(n))
                ' The gap's values as the ventilated dialog's OK leaves them: the sketch reads these, not the slot.
                LV_ForTemp = LV_Tab_ForTemp(n) : LV_ForDebit = LV_Tab_ForDebit(n) : LV_ForRej = LV_Tab_ForRej(n)
                ' All eight scalars are copied from slot n, including those of the mode not read
                ' above. Those carry the slot's earlier values.
                LV_NatVent = LV_Tab_NatVent(n) : LV_NatRej = LV_Tab_NatRej(n) : LV_Bas = LV_Tab_Bas(n) : LV_Haut = LV_Tab_Haut(n) : LV_Lat = LV_Tab_Lat(n)
            End If

            ' The zoom and vertical shift of the obstacle view pass through getNum and Val. A
            ' missing key keeps the current count, and unreadable text gives 0.
            Count_zoomin_Virtage1 = Val(getNum(ReadIniFile1(Filename, "Obstacle", "zoomObstacle", Count_zoomin_Virtage1)))
            Count_tranlation_axisY = Val(getNum(ReadIniFile1(Filename, "Obstacle", "pointY_Obstacle", Count_tranlation_axisY)))

            ' Thermal rows: "c0_c1_c2",c3,c4,c5,c6,c7,c8. Row_77 holds the city label.
            If F.optThermique01.Checked Then
                ' For example, Row_5 = "A_B_C",1,2,3,4,5,6 gives parts(0) = "A_B_C" with its
                ' quotes. That part is stripped and split into cells 0 to 2, and parts 1 to 6 go
                ' to cells 3 to 8.
                For I = 0 To F.T_MSFlexGridCondition.RowCount - 1
                    ' A missing row key returns the empty default, which skips the row and leaves
                    ' its cells as they were.
                    v = ReadIniFile1(Filename, "Thermal", "Row_" & I.ToString, "")
                    ' Row 77 is skipped here even when present, and is read on its own after the
                    ' loop.
                    If v <> "" And I <> 77 Then
                        Dim parts() As String = v.Split(","c)
                        ' Chr(34) is the double quote. Removing it before the split means a first
                        ' field saved with or without quotes yields the same cells.
                        Dim first() As String = parts(0).Replace(Chr(34), "").Split("_"c)
                        For j = 0 To 2
                            ' The length checks let a short first field, such as "A_B", fill cells
                            ' 0 and 1 only, without an index error. Cell 2 keeps its value.
                            If j < first.Length Then F.T_MSFlexGridCondition.Rows(I).Cells(j).Value = first(j)
                        Next
                        For j = 1 To 6
                            ' A row with fewer than seven parts fills only the cells it has; cells
                            ' beyond it keep their earlier values.
                            If j < parts.Length Then F.T_MSFlexGridCondition.Rows(I).Cells(j + 2).Value = parts(j)
                        Next
                    End If
                Next
                ' The city label is read apart from the loop and whatever the grid's row count,
                ' with the label's current text as default.
                F.lblCityCountry.Text = ReadIniFile1(Filename, "Thermal", "Row_77", F.lblCityCountry.Text)
            End If

            ' The header from the loaded panes and gaps (the gap handlers wait while loading).
            F.txtProjet_Infos()

        Catch ex As Exception
            ' Every exception in the Try lands here with one message. Controls set before the
            ' failure keep their loaded values, and the header refresh at the end of the Try is
            ' skipped.
            MsgBox(TradText438, MsgBoxStyle.OkOnly, textVersion)
        End Try
        ' This runs after both the normal end and the Catch, so the loading flag is cleared
        ' whether the load completed or stopped early.
        Encoursdechargement = False
    End Sub

    ' Cell (row - 1, col) of the grid from key <name>.set_TextMatrix<row>_<col>.
    Private Sub ReadCell(ByVal Filename As String, ByVal grd As DataGridView, ByVal name As String, ByVal row As Integer, ByVal col As Integer)
        ' Keys count rows from 1 and the grid from 0: row 2, column 5 of grdMecanique00 reads
        ' grdMecanique00.set_TextMatrix2_5 into Rows(1).Cells(5). Appending "" turns an empty cell
        ' into "" for the default, so an absent key puts the cell's own value back as text.
        grd.Rows(row - 1).Cells(col).Value = ReadIniFile1(Filename, "FrmPrincipale", name & ".set_TextMatrix" & row.ToString & "_" & col.ToString, grd.Rows(row - 1).Cells(col).Value & "")
    End Sub

    ' Colour stored as four 0-255 values <prefix>_A, _R, _G, _B in its own section.
    Private Function ReadColor(ByVal Filename As String, ByVal section As String, ByVal prefix As String, ByVal c As Color) As Color
        ' The parts are read in A, R, G, B order, each defaulting to the matching part of c. A
        ' file missing only the _R key keeps c's red and takes the other three parts from the
        ' file. Any part outside 0 to 255 makes Color.FromArgb throw ArgumentException, which ends
        ' the load in the Catch.
        Return Color.FromArgb(CInt(ReadIniFile1(Filename, section, prefix & "_A", c.A)), CInt(ReadIniFile1(Filename, section, prefix & "_R", c.R)), CInt(ReadIniFile1(Filename, section, prefix & "_G", c.G)), CInt(ReadIniFile1(Filename, section, prefix & "_B", c.B)))
    End Function

End Module
