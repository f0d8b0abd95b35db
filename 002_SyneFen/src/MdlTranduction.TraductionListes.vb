' Refreshes the main form's lists, labels and text boxes with the current TradText strings so that
' a change of language shows up without losing what the user picked or typed. Most lists are
' updated in place with VB6.SetItemString at fixed indexes, which keeps their item count and
' selection. The four maker lists are instead cleared and rebuilt from three translated entries
' plus the file names found in the "Base VD_Vitrages" folder beside the application, with their
' selected indexes saved before and restored after. Some lists depend on form state:
' chkDisposition05, the value of Récup_Enregistrement_Params.Nb_Verres() and whether
' cboMecanique01 is visible.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Partial Module MdlTranduction
    ''' <summary>
    ''' Every translated item is copied from a TradText value at the moment this runs, so the
    ''' TradText strings for the new language must already be set when it is called.
    ''' </summary>
    Public Sub ComboTranslation()
        ' Holds a combo box's shown text while its items are overwritten, so it can be written
        ' back; it is reused the same way for cboStore03.
        Dim longueurText As String
        Dim listeBase As String
        ' Picks the numbered control (00, 01, 02, and 03 for the four-box groups) in each pass of
        ' the If/ElseIf loops below.
        Dim i As Short
        Dim j As Short
        ' temp00 to temp03 keep the maker lists' SelectedIndex across Items.Clear, which leaves
        ' the lists empty with nothing selected.
        Dim temp00 As Short
        Dim temp01 As Short
        Dim temp02 As Short
        Dim temp03 As Short
        ' Walks the sorted file array from 0 to its upper bound.
        Dim j1 As Integer

        'reinitialisation des comboBox sans perdre les valeurs

        For i = 0 To 2
            If i = 0 Then
                ' Items 0 to 11 are fixed thickness numbers and only item 12 is translated text.
                ' Because items are replaced by index rather than added, each box must already
                ' hold at least 13 items. The text is read first and written back after so that
                ' the value the user typed or picked stays shown.
                longueurText = FrmPrincipale.cboEpaisseurDeLame00.Text
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 0, "6")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 1, "8")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 2, "10")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 3, "12")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 4, "14")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 5, "15")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 6, "16")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 7, "18")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 8, "20")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 9, "22")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 10, "24")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 11, "27")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame00, 12, TradText159)
                FrmPrincipale.cboEpaisseurDeLame00.Text = longueurText
            ElseIf i = 1 Then
                ' Same thirteen items as the first thickness box, with its text kept the same way.
                longueurText = FrmPrincipale.cboEpaisseurDeLame01.Text
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 0, "6")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 1, "8")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 2, "10")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 3, "12")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 4, "14")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 5, "15")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 6, "16")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 7, "18")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 8, "20")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 9, "22")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 10, "24")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 11, "27")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame01, 12, TradText159)
                FrmPrincipale.cboEpaisseurDeLame01.Text = longueurText
            ElseIf i = 2 Then
                ' Same thirteen items again for the third thickness box.
                longueurText = FrmPrincipale.cboEpaisseurDeLame02.Text
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 0, "6")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 1, "8")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 2, "10")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 3, "12")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 4, "14")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 5, "15")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 6, "16")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 7, "18")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 8, "20")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 9, "22")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 10, "24")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 11, "27")
                VB6.SetItemString(FrmPrincipale.cboEpaisseurDeLame02, 12, TradText159)
                FrmPrincipale.cboEpaisseurDeLame02.Text = longueurText
            End If
        Next i
        'sauvegarde des items selectionées avant retradution
        temp00 = FrmPrincipale.cboFabricant00.SelectedIndex
        temp01 = FrmPrincipale.cboFabricant01.SelectedIndex
        temp02 = FrmPrincipale.cboFabricant02.SelectedIndex
        temp03 = FrmPrincipale.cboFabricant03.SelectedIndex

        'reinitialisation des comboBox(fabricant)
        FrmPrincipale.cboFabricant00.Items.Clear()
        FrmPrincipale.cboFabricant01.Items.Clear()
        FrmPrincipale.cboFabricant02.Items.Clear()
        FrmPrincipale.cboFabricant03.Items.Clear()

        ' Once cleared, each maker box shows TradText009 while it is rebuilt. The finished order
        ' is TradText009 at 0, TradText010 at 1, TradText011 at 2, then the sorted file names from
        ' index 3. For example, a saved index of 4 points to the second file.
        FrmPrincipale.cboFabricant00.Text = TradText009
        FrmPrincipale.cboFabricant01.Text = TradText009
        FrmPrincipale.cboFabricant02.Text = TradText009
        FrmPrincipale.cboFabricant03.Text = TradText009

        ' listeBase is cleared here and then reused: first for the Dir result, then for each file
        ' name.
        listeBase = ""
        For i = 0 To 3
            If i = 0 Then
                FrmPrincipale.cboFabricant00.Text = TradText009
                FrmPrincipale.cboFabricant00.Items.Add(TradText009)
                FrmPrincipale.cboFabricant00.Items.Add(TradText010)
                FrmPrincipale.cboFabricant00.Items.Add(TradText011)
                j = 3
            ElseIf i = 1 Then
                FrmPrincipale.cboFabricant01.Text = TradText009
                FrmPrincipale.cboFabricant01.Items.Add(TradText009)
                FrmPrincipale.cboFabricant01.Items.Add(TradText010)
                FrmPrincipale.cboFabricant01.Items.Add(TradText011)
                j = 3
            ElseIf i = 2 Then
                FrmPrincipale.cboFabricant02.Text = TradText009
                FrmPrincipale.cboFabricant02.Items.Add(TradText009)
                FrmPrincipale.cboFabricant02.Items.Add(TradText010)
                FrmPrincipale.cboFabricant02.Items.Add(TradText011)
                j = 3
            ElseIf i = 3 Then
                FrmPrincipale.cboFabricant03.Text = TradText009
                FrmPrincipale.cboFabricant03.Items.Add(TradText009)
                FrmPrincipale.cboFabricant03.Items.Add(TradText010)
                FrmPrincipale.cboFabricant03.Items.Add(TradText011)
                j = 3
            End If
        Next i

        ' Dir returns the first matching file name, or "" when none is found. Here it only tests
        ' whether any file is present; with no file, the lists keep just the three fixed entries.
        listeBase = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal)
        If listeBase <> "" Then
            Dim SavedFiles() As String
            ' GetFiles gives full paths. They are sorted so that all four boxes list the files in
            ' the same order, and a restored index lands on the same entry only if the folder's
            ' contents have not changed since the index was saved.
            SavedFiles = System.IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
            Array.Sort(SavedFiles)
            For j1 = 0 To UBound(SavedFiles)
                listeBase = SavedFiles(j1).ToString()
                ' Only the file name is shown. For example, "<app folder>\Base
                ' VD_Vitrages\Exemple.vdd" becomes "Exemple" once the folder and the ".vdd" are taken off. A file with
                ' another extension is listed with its extension still on.
                listeBase = IO.Path.GetFileName(listeBase)
                listeBase = Replace(listeBase, ".vdd", "")
                ' Each name is added to all four boxes, so one index means the same entry in every
                ' maker list.
                FrmPrincipale.cboFabricant00.Items.Add(listeBase)
                FrmPrincipale.cboFabricant01.Items.Add(listeBase)
                FrmPrincipale.cboFabricant02.Items.Add(listeBase)
                FrmPrincipale.cboFabricant03.Items.Add(listeBase)
            Next j1
        End If

        'remettre les items de cboFabricant preselections
        FrmPrincipale.cboFabricant00.SelectedIndex = temp00
        ' Each saved index must still fit the rebuilt list. A saved -1 (nothing selected) is set
        ' back as nothing selected.
        FrmPrincipale.cboFabricant01.SelectedIndex = temp01
        FrmPrincipale.cboFabricant02.SelectedIndex = temp02
        FrmPrincipale.cboFabricant03.SelectedIndex = temp03

        'retraduction des titres cboGaz
        For i = 0 To 2
            If i = 0 Then
                ' The three gas boxes get the same three translated entries at indexes 0 to 2.
                VB6.SetItemString(FrmPrincipale.cboGaz00, 0, TradText160)
                VB6.SetItemString(FrmPrincipale.cboGaz00, 1, TradText161)
                VB6.SetItemString(FrmPrincipale.cboGaz00, 2, TradText162)
            ElseIf i = 1 Then
                VB6.SetItemString(FrmPrincipale.cboGaz01, 0, TradText160)
                VB6.SetItemString(FrmPrincipale.cboGaz01, 1, TradText161)
                VB6.SetItemString(FrmPrincipale.cboGaz01, 2, TradText162)
            ElseIf i = 2 Then
                VB6.SetItemString(FrmPrincipale.cboGaz02, 0, TradText160)
                VB6.SetItemString(FrmPrincipale.cboGaz02, 1, TradText161)
                VB6.SetItemString(FrmPrincipale.cboGaz02, 2, TradText162)
            End If
        Next i

        'reinitialisation des comboBox de la composition vitrage
        For i = 0 To 3
            If i = 0 Then
                ' InStr returns 0 when the text has no "." (including empty text). Such text is
                ' replaced by TradText081, while text containing a dot is kept as it is.
                If InStr(FrmPrincipale.txtComposition00.Text, ".") < 1 Then FrmPrincipale.txtComposition00.Text = TradText081
            ElseIf i = 1 Then
                If InStr(FrmPrincipale.txtComposition01.Text, ".") < 1 Then FrmPrincipale.txtComposition01.Text = TradText081
            ElseIf i = 2 Then
                If InStr(FrmPrincipale.txtComposition02.Text, ".") < 1 Then FrmPrincipale.txtComposition02.Text = TradText081
            ElseIf i = 3 Then
                If InStr(FrmPrincipale.txtComposition03.Text, ".") < 1 Then FrmPrincipale.txtComposition03.Text = TradText081
            End If
        Next i
        '-------------------------------------------------------------------------------------------------------------------------------------------------------------
        'DISPOSITION
        VB6.SetItemString(FrmPrincipale.cboDisposition01, 0, TradText163)
        VB6.SetItemString(FrmPrincipale.cboDisposition01, 1, TradText164)
        VB6.SetItemString(FrmPrincipale.cboDisposition06, 0, TradText163)
        VB6.SetItemString(FrmPrincipale.cboDisposition06, 1, TradText164)
        VB6.SetItemString(FrmPrincipale.cboDisposition08, 0, TradText165)
        VB6.SetItemString(FrmPrincipale.cboDisposition08, 1, TradText166)
        VB6.SetItemString(FrmPrincipale.cboDisposition08, 2, TradText167)
        ' When checked, cboDisposition02 and cboDisposition07 get eight entries, TradText119 to
        ' TradText126. Otherwise only indexes 0 to 5 are written, with TradText128 to TradText130
        ' at places 2 to 4 and TradText126 last. Any items beyond index 5 keep their earlier text.
        If FrmPrincipale.chkDisposition05.CheckState = CheckState.Checked Then
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 0, TradText119)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 1, TradText120)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 2, TradText121)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 3, TradText122)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 4, TradText123)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 5, TradText124)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 6, TradText125)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 7, TradText126)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 0, TradText119)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 1, TradText120)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 2, TradText121)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 3, TradText122)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 4, TradText123)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 5, TradText124)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 6, TradText125)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 7, TradText126)
        Else
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 0, TradText119)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 1, TradText120)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 2, TradText128)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 3, TradText129)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 4, TradText130)
            VB6.SetItemString(FrmPrincipale.cboDisposition02, 5, TradText126)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 0, TradText119)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 1, TradText120)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 2, TradText128)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 3, TradText129)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 4, TradText130)
            VB6.SetItemString(FrmPrincipale.cboDisposition07, 5, TradText126)
        End If
        ' The order here is TradText115 then TradText114, the reverse of the first and last
        ' entries in cboStore00 below.
        VB6.SetItemString(FrmPrincipale.cboDisposition03, 0, TradText115)
        VB6.SetItemString(FrmPrincipale.cboDisposition03, 1, TradText114)

        VB6.SetItemString(FrmPrincipale.cboDisposition11, 0, TradText175)
        VB6.SetItemString(FrmPrincipale.cboDisposition11, 1, TradText176)

        ' Overwritten unconditionally with the same text as item 0 of cboDisposition11, so any
        ' other text in this box is replaced.
        FrmPrincipale.txtCalageDesVitrage.Text = TradText175

        VB6.SetItemString(FrmPrincipale.cboDisposition04, 0, TradText128)
        VB6.SetItemString(FrmPrincipale.cboDisposition04, 1, TradText177)

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------
        'STOCKAGE

        If Récup_Enregistrement_Params.Nb_Verres() = 1 Then
            VB6.SetItemString(FrmPrincipale.cboStore00, 0, TradText114)
            VB6.SetItemString(FrmPrincipale.cboStore00, 1, TradText115)
        ElseIf Récup_Enregistrement_Params.Nb_Verres() = 2 Then
            VB6.SetItemString(FrmPrincipale.cboStore00, 0, TradText114)
            VB6.SetItemString(FrmPrincipale.cboStore00, 1, TradText150)
            VB6.SetItemString(FrmPrincipale.cboStore00, 2, TradText115)
        ElseIf Récup_Enregistrement_Params.Nb_Verres() = 3 Then
            VB6.SetItemString(FrmPrincipale.cboStore00, 0, TradText114)
            VB6.SetItemString(FrmPrincipale.cboStore00, 1, TradText150)
            VB6.SetItemString(FrmPrincipale.cboStore00, 2, TradText151)
            VB6.SetItemString(FrmPrincipale.cboStore00, 3, TradText115)
        ElseIf Récup_Enregistrement_Params.Nb_Verres() = 4 Then
            VB6.SetItemString(FrmPrincipale.cboStore00, 0, TradText114)
            VB6.SetItemString(FrmPrincipale.cboStore00, 1, TradText150)
            VB6.SetItemString(FrmPrincipale.cboStore00, 2, TradText151)
            VB6.SetItemString(FrmPrincipale.cboStore00, 3, TradText152)
            VB6.SetItemString(FrmPrincipale.cboStore00, 4, TradText115)
        End If

        VB6.SetItemString(FrmPrincipale.cboStore01, 0, TradText178)
        VB6.SetItemString(FrmPrincipale.cboStore01, 1, TradText179)

        VB6.SetItemString(FrmPrincipale.cboStore02, 0, TradText180)
        VB6.SetItemString(FrmPrincipale.cboStore02, 1, TradText181)

        ' The maker list opens with manual entry and the user base (addValueStore). A maker written over
        ' the choice (user base, typed) is written back; a choice shown as it is takes the new language.
        If FrmPrincipale.cboStore03.Items.Count > 1 Then
            longueurText = FrmPrincipale.cboStore03.Text
            ' The guard above ensures that items 0 and 1 both exist. If the shown text equals the
            ' selected item, it is dropped so the item's new wording shows. If the user typed "X"
            ' over the selection, "X" survives and is written back after the rewrite.
            If longueurText = FrmPrincipale.cboStore03.SelectedItem Then longueurText = ""
            VB6.SetItemString(FrmPrincipale.cboStore03, 0, TradText009)
            VB6.SetItemString(FrmPrincipale.cboStore03, 1, TradText010)
            ' The write-back happens only when the rewrite has changed the shown text away from
            ' the saved value.
            If longueurText <> "" And FrmPrincipale.cboStore03.Text <> longueurText Then FrmPrincipale.cboStore03.Text = longueurText
        End If

        VB6.SetItemString(FrmPrincipale.cboStore04, 0, TradText102)
        VB6.SetItemString(FrmPrincipale.cboStore04, 1, TradText103)

        VB6.SetItemString(FrmPrincipale.cboStore06, 0, TradText109)
        VB6.SetItemString(FrmPrincipale.cboStore06, 1, TradText110)
        VB6.SetItemString(FrmPrincipale.cboStore06, 2, TradText111)
        VB6.SetItemString(FrmPrincipale.cboStore06, 3, TradText112)
        VB6.SetItemString(FrmPrincipale.cboStore06, 4, TradText113)
        ' An empty box falls back to the third entry; setting SelectedIndex to 2 afterwards makes
        ' the text and the selection agree.
        If FrmPrincipale.cboStore06.Text = "" Then
            FrmPrincipale.cboStore06.Text = TradText111
            FrmPrincipale.cboStore06.SelectedIndex = 2
        End If

        ' The text is rebuilt as TradText061 followed by "1", so any other suffix already in the
        ' box is replaced.
        FrmPrincipale.txtStore12.Text = TradText061 + "1"

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------
        'SERRURERIE


        'retraduction CboObstacles
        For i = 0 To 2
            If i = 0 Then
                VB6.SetItemString(FrmPrincipale.CboObstacles00, 0, TradText182)
                VB6.SetItemString(FrmPrincipale.CboObstacles00, 1, TradText183)
                VB6.SetItemString(FrmPrincipale.CboObstacles00, 2, TradText184)
            ElseIf i = 1 Then
                VB6.SetItemString(FrmPrincipale.CboObstacles01, 0, TradText182)
                VB6.SetItemString(FrmPrincipale.CboObstacles01, 1, TradText183)
                VB6.SetItemString(FrmPrincipale.CboObstacles01, 2, TradText184)
            ElseIf i = 2 Then
                VB6.SetItemString(FrmPrincipale.CboObstacles02, 0, TradText182)
                VB6.SetItemString(FrmPrincipale.CboObstacles02, 1, TradText183)
                VB6.SetItemString(FrmPrincipale.CboObstacles02, 2, TradText184)
            End If
        Next i

        ' Only item 95 of this list is translated, so the box must hold at least 96 items; the
        ' other items are left as they are.
        VB6.SetItemString(FrmPrincipale.cboLocalisation, 95, TradText185)

        VB6.SetItemString(FrmPrincipale.cboMecanique00, 0, TradText186)
        VB6.SetItemString(FrmPrincipale.cboMecanique00, 1, TradText187)
        VB6.SetItemString(FrmPrincipale.cboMecanique00, 2, TradText188)
        VB6.SetItemString(FrmPrincipale.cboMecanique00, 3, TradText189)
        ' An empty box falls back to the first entry at index 0, in the same way as cboStore06
        ' above.
        If FrmPrincipale.cboMecanique00.Text = "" Then
            FrmPrincipale.cboMecanique00.Text = TradText186
            FrmPrincipale.cboMecanique00.SelectedIndex = 0
        End If

        ' This box is only rewritten while it is visible. While hidden, it keeps the wording it
        ' had from earlier calls.
        If FrmPrincipale.cboMecanique01.Visible = True Then
            VB6.SetItemString(FrmPrincipale.cboMecanique01, 0, TradText190)
            VB6.SetItemString(FrmPrincipale.cboMecanique01, 1, TradText191)
        End If

        VB6.SetItemString(FrmPrincipale.cboMecanique02, 0, TradText192)
        VB6.SetItemString(FrmPrincipale.cboMecanique02, 1, TradText193)
        VB6.SetItemString(FrmPrincipale.cboMecanique02, 2, TradText194)
        VB6.SetItemString(FrmPrincipale.cboMecanique02, 3, TradText195)

        ' Items 0 and 2 are fixed formula text that is the same in every language; only item 1 is
        ' translated.
        VB6.SetItemString(FrmPrincipale.cboMecanique03, 0, "3 m < h < 6 m et b < 30°")
        VB6.SetItemString(FrmPrincipale.cboMecanique03, 1, TradText196)
        VB6.SetItemString(FrmPrincipale.cboMecanique03, 2, "h > 6 m")

        VB6.SetItemString(FrmPrincipale.cboMecanique04, 0, TradText353)
        VB6.SetItemString(FrmPrincipale.cboMecanique04, 1, TradText354)

        VB6.SetItemString(FrmPrincipale.cboMecanique05, 0, TradText355)
        VB6.SetItemString(FrmPrincipale.cboMecanique05, 1, TradText356)

        ' Each of the three area-percentage labels passes its current text through
        ' changelblPourcentageDAire, and the label is given the returned text.
        FrmPrincipale.lblPourcentageDAire02.Text = changelblPourcentageDAire(FrmPrincipale.lblPourcentageDAire02.Text)
        FrmPrincipale.lblPourcentageDAire01.Text = changelblPourcentageDAire(FrmPrincipale.lblPourcentageDAire01.Text)
        FrmPrincipale.lblPourcentageDAire00.Text = changelblPourcentageDAire(FrmPrincipale.lblPourcentageDAire00.Text)

        '-------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Mouche pare pluie a cadre orientable

        If FrmPrincipale.chkDisposition04.Checked = True Then
            ' This label is only retranslated while chkDisposition04 is checked; otherwise it
            ' keeps its current text.
            FrmPrincipale.lblDisposition37.Text = TradText220
        End If

    End Sub

End Module
