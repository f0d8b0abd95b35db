' Supplies the program's translated text from three sources. LoadResStrTip reads a key=value
' language file, named by m_CDDBLngFile, into m_CDDBLngString once and answers each later lookup
' by substring search; InsertTextStr can then fill a \? slot in the result. Lire_Text_Lang and
' Changer_Langue read tab-separated lines that hold one caption per language column, and
' Changer_Langue writes those captions onto FrmPrincipale controls in a fixed line order.
' Traduction_Divers fills the TradText globals from the embedded SyneFen.language resources for
' one culture, so those globals keep the previous culture's text until it runs again. Option
' Strict Off lets the Integer positions returned by InStr be stored in Short variables without
' casts.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Resources
Imports System.Globalization

''' <summary>
''' As a module, its fields live for the whole run and are shared by every caller. The cached
''' language text and the loop counters therefore keep their values from one call to the next.
''' </summary>
Module Multilingue

    ''' <summary>
    ''' Outer loop counter for Changer_Langue, kept at module level, so it still holds its last
    ''' value after the sub returns. Within this module only Changer_Langue uses i and j.
    ''' </summary>
    Dim i As Short
    ''' <summary>
    ''' Inner counter in Changer_Langue that counts the tab stops to step over. Its upper bound (1,
    ''' 2 or 3) is what selects the language column.
    ''' </summary>
    Dim j As Short
    ''' <summary>
    ''' Path of the key=value language file. It must be set before the first LoadResStrTip call,
    ''' because ChargeLanguage opens exactly this path. Once the text is cached, changing the path
    ''' has no effect while m_CDDBLngString is non-empty.
    ''' </summary>
    Public m_CDDBLngFile As String
    ''' <summary>
    ''' Whole language file held as one string. Empty means not yet loaded, and LoadResStrTip uses
    ''' that as its signal to call ChargeLanguage. An empty language file therefore leaves it empty
    ''' and causes a fresh read on every lookup.
    ''' </summary>
    Dim m_CDDBLngString As String

    ''' <summary>
    ''' Loads the file at m_CDDBLngFile into m_CDDBLngString in a single read and returns True. It
    ''' returns False when any step raises an error, such as a missing path or a denied access. The
    ''' buffer is pre-sized with Space(LOF), so FileGet in binary mode fills exactly as many
    ''' characters as the file has bytes. For a 20-byte file the string is 20 spaces before FileGet
    ''' overwrites them.
    ''' </summary>
    Private Function ChargeLanguage() As Boolean
        Dim intFile As Short

        ' Any runtime error from here on jumps to error_handler. A failed open or read therefore
        ' comes back to LoadResStrTip as False instead of being raised.
        On Error GoTo error_handler
        ' FreeFile hands out the next unused file number, so this read does not clash with files
        ' that other code holds open at the same moment.
        intFile = FreeFile()
        ' Binary mode reads the bytes as they are, without the line splitting of Input mode. The
        ' CR LF pairs therefore stay in the text for LoadResStrTip to search.
        FileOpen(intFile, m_CDDBLngFile, OpenMode.Binary)
        m_CDDBLngString = Space(LOF(intFile))
        ' FileGet sees a String variable and reads Len(m_CDDBLngString) characters into it. That
        ' is why the string had to be sized before this call.
        FileGet(intFile, m_CDDBLngString)
        FileClose(intFile)
        ' The file is closed before True is returned, so the file number is free again and the
        ' text exists only in memory from now on.
        ChargeLanguage = True
        Exit Function
error_handler:
        ' Reached from an error anywhere in the block above. The False result makes LoadResStrTip
        ' return an empty string.
        ChargeLanguage = False
    End Function

    ' Retrieves a string from the language file based on the specified ID name.
    ' Optionally retrieves a tooltip by reference. Each string must have a unique ID Name.
    Public Function LoadResStrTip(ByRef IDName As String, Optional ByRef ReturnTooltip As String = "", Optional ByRef ExtractTips As Boolean = False) As String
        ' Pas tooltip par défaut
        ReturnTooltip = ""

        ' Par défaut, ne retourne rien s'il le nom de chaîne n'existe pas
        Dim strName As String
        ' strName is replaced only when both the key and a CR LF after it are found. A missing
        ' key, a file that cannot be loaded, or an entry on the last line with no line break after
        ' it all return an empty string.
        strName = ""

        ' Charge le fichier de langue s'il n'est pas déjà chargé
        If m_CDDBLngString = "" Then
            ' Si le chargement du fichier de langue échoue ...

            If Not ChargeLanguage() Then
                ' Impossible de charger le fichier de langue!
                LoadResStrTip = strName
                ' Exits with the empty string. ReturnTooltip was already cleared at the top, so
                ' both outputs are empty when the load fails.
                Exit Function
            End If
        End If


        Dim strKey As String
        ' lngPos and lngEnd are Integer, so an entry that is looked up may lie anywhere in the
        ' file.
        Dim lngPos As Integer
        Dim lngEnd As Integer
        Dim strFullKey As String
        ' The appended equals sign makes the search match the start of an entry rather than the
        ' same word inside a value: IDName IDS_OK gives the search text IDS_OK=. It is still a
        ' plain substring search, so an earlier key that merely ends with the same text, such as
        ' MY_IDS_OK=, would be matched first.
        strKey = IDName & "="

        ' Recherche la position du nom de chaîne dans la base de données
        lngPos = InStr(m_CDDBLngString, strKey)
        ' InStr returns the 1-based position of the first character of the match, or 0 when the
        ' text is absent. Only the first match is used, so a duplicate key further down the file
        ' is never reached.
        If Not (lngPos = 0) Then
            ' La chaîne existe, trouve donc la longueur de la nouvelle chaîne
            lngPos = lngPos + Len(strKey)
            ' The value runs from just after the equals sign up to the next CR LF. For
            ' IDS_OK=OK|Confirm followed by CR LF at the start of the file, lngPos moves from 1 to
            ' 8 and lngEnd is 18, so Mid takes the 10 characters OK|Confirm.
            lngEnd = InStr(lngPos, m_CDDBLngString, vbCrLf)
            ' Line breaks must be CR LF pairs. With bare LF endings, the next CR LF may lie
            ' several entries further on or nowhere at all. The result is then either a run of
            ' several entries or an empty string.
            If Not (lngEnd = 0) Then
                ' Le nom de chaîne existe, ainsi que la longueur de la chaîne 
                ' Retourne la valeur dans la base de données de chaînes
                ' Extrait la chaîne ...
                strName = Mid(m_CDDBLngString, lngPos, lngEnd - lngPos)
                ' Escapes are decoded after the value is extracted: the two characters \n become
                ' CR LF and \t becomes a tab, which lets multi-line values sit on a single file
                ' line. CompareMethod.Text makes the match case-insensitive, so \N and \T are
                ' decoded too. CheckString performs the reverse encoding.
                strName = Replace(strName, "\n", vbCrLf, , , CompareMethod.Text)
                strName = Replace(strName, "\t", vbTab, , , CompareMethod.Text)


                ' One thing to watch out for ... when you have a message in the string
                ' resources file that is a single "%s", make sure you supply the message
                ' with a space, or tab, or something.
                ' Otherwise, the above InStr will not work, as it looks for
                ' "IDS_FOO=" but the CRLF is right after the equals sign.

                ' Gets the tooltip and puts it in ReturnTooltip
                Dim lngPosTips As Short
                ' Only the first pipe splits the value; everything after it, including any further
                ' pipes, is the tooltip. With OK|Confirm the pipe is at position 3.
                lngPosTips = InStr(strName, "|")
                If lngPosTips > 0 Then
                    ' The caption is cut at the pipe whether or not ExtractTips is set. When
                    ' ExtractTips is False, the tooltip text is simply dropped and ReturnTooltip
                    ' stays empty.
                    If ExtractTips Then
                        ' Mid from the pipe position plus one, for Len minus that position, takes
                        ' exactly the rest of the string. OK|Confirm gives 10 - 3 = 7 characters,
                        ' Confirm. A trailing pipe, as in OK|, gives length 0 and an empty
                        ' tooltip.
                        ReturnTooltip = Mid(strName, lngPosTips + 1, Len(strName) - lngPosTips)
                    End If
                    ' Left with the pipe position minus one keeps only the text before the pipe:
                    ' OK for OK|Confirm. A value that starts with a pipe leaves an empty caption.
                    strName = Left(strName, lngPosTips - 1)
                End If

            End If
        End If

        ' The decoded caption is the return value; any tooltip has already gone back through the
        ' ByRef ReturnTooltip.
        LoadResStrTip = strName
    End Function

    ' Permet de remplacer un mot clé dans une chaine par un autre mot
    ' StrTexte: chaine de base (issue de la fonction LoadResStrTip)
    ' StrTexteReplace: chaine à insérer
    Public Function InsertTextStr(ByRef StrTexte As String, ByRef StrTexteReplace As String) As String
        ' Works on a copy, so the caller's StrTexte, although passed ByRef, is left unchanged.
        Dim StrTempo As String

        ' Every occurrence of the two characters \? is replaced, not only the first. Fichier \?
        ' introuvable with a.txt becomes Fichier a.txt introuvable, and two placeholders both
        ' receive the same text. An empty StrTexteReplace simply removes the placeholder. Because
        ' LoadResStrTip decodes only \n and \t, a \? in its result survives to be filled here.
        StrTempo = Replace(StrTexte, "\?", StrTexteReplace, , , CompareMethod.Text)
        InsertTextStr = StrTempo

    End Function


    ' Vérifie si une chaine de caractères contient des caractère spéciaux
    ' pouvant causer un problème pour la récupération de traduction depuis
    ' le fichier language avec la fonction "LoadResStrTip"
    Private Function CheckString(ByRef Strchaine As String) As String
        ' strTmp holds the text after tabs are encoded, and strchainetmp the text after line
        ' breaks are encoded as well.
        Dim strTmp As String
        Dim strchainetmp As String

        ' Tabs are encoded before line breaks. The two steps touch different characters, so their
        ' order does not change the result.
        strTmp = Strchaine

        ' Le Tab (à remplacer par la chaine de control: \t)
        strTmp = Replace(strTmp, vbTab, "\t", , , CompareMethod.Text)

        ' CrLf (à remplacer par la chaine de control: \n)
        strchainetmp = Replace(strTmp, vbCrLf, "\n", , , CompareMethod.Text)
        ' Only CR LF pairs become \n; a lone CR or LF is left as it is, and LoadResStrTip, which
        ' stops only at CR LF, would return it inside the value. A round trip works as expected:
        ' a, TAB, b, CR LF, c encodes to a\tb\nc, and LoadResStrTip decodes it back. Text that
        ' already contains a literal \n cannot be told apart from an encoded line break after this
        ' step.
        CheckString = strchainetmp

    End Function

    Public Sub LoadFrmLanguage()
    End Sub

    ''' <summary>
    ''' Tries to open FichierTexte for input and clears CDDBLng_Config.Fichier_Config when the open
    ''' fails because the file does not exist.
    ''' </summary>
    Public Sub Aide()
        Dim Fichier As Short
        Dim FichierTexte As String

        ' Modifie le fichier CDDB_HELP.hlp depuis le code
        Fichier = FreeFile
        FichierTexte = ""
        ' The handler is set after FreeFile and FichierTexte are assigned, so only the open itself
        ' is covered.
        On Error GoTo ErrHelp
        FileOpen(Fichier, FichierTexte, OpenMode.Input)
' Execution also reaches this label when the open succeeds. Err.Number is then 0 and nothing
' changes.
ErrHelp:
        ' 53 is the Visual Basic runtime code for a file that was not found, and only that case
        ' clears Fichier_Config. Any other error falls through to End Sub without being raised to
        ' the caller.
        If Err.Number = 53 Then
            CDDBLng_Config.Fichier_Config = ""
        Else

        End If

    End Sub
    ''' <summary>
    ''' Reads the next line from a file that the caller has already opened for input as numFicLang
    ''' and returns one tab-separated column of it. Index 0 to 3 selects the fourth to seventh
    ''' column. Each call consumes one line, so the caller gets successive entries by calling it
    ''' repeatedly with the same file number.
    ''' </summary>
    Public Function Lire_Text_Lang(ByRef Index As Short, ByRef numFicLang As Short) As String
        Dim StrChaine As String
        Dim debText As Short
        Dim finText As Short
        ' A Byte is enough here, because the counter never goes above 6.
        Dim Compt1 As Byte

        ' At end of file no line is read and StrChaine stays empty. The column search below then
        ' finds no tab, debText ends at 0, and Mid raises an ArgumentException because its start
        ' must be at least 1.
        StrChaine = ""
        If Not EOF(numFicLang) Then
            ' LineInput returns the line without its terminating line break, so the last column is
            ' closed only by a tab written in the file itself.
            StrChaine = LineInput(numFicLang)
        Else

        End If

        ' Each case steps one tab further than the one before: Index 0 ends between the 3rd and
        ' 4th tabs, and Index 3 between the 6th and 7th. Any other Index leaves debText and
        ' finText at 0, and Mid then raises.
        Select Case Index
            Case 0
                ' debText starts at 1 but is overwritten on the first pass, so only the position
                ' of the first tab matters as a starting point.
                debText = 1 : finText = InStr(StrChaine, vbTab)
                ' For the line K, TAB, A, TAB, B, TAB, FR, TAB, EN, TAB, the first tab is at 2.
                ' The three passes move (debText, finText) to (2,4), then (4,6), then (6,9). Index
                ' 0 therefore returns 3 characters starting at 6, which are the tab plus FR.
                For Compt1 = 1 To 3
                    debText = finText : finText = InStr(debText + 1, StrChaine, vbTab)
                Next Compt1
            Case 1
                debText = 1 : finText = InStr(StrChaine, vbTab)
                For Compt1 = 1 To 4
                    debText = finText : finText = InStr(debText + 1, StrChaine, vbTab)
                Next Compt1
            Case 2
                debText = 1 : finText = InStr(StrChaine, vbTab)
                For Compt1 = 1 To 5
                    debText = finText : finText = InStr(debText + 1, StrChaine, vbTab)
                Next Compt1
            Case 3
                debText = 1 : finText = InStr(StrChaine, vbTab)
                For Compt1 = 1 To 6
                    debText = finText : finText = InStr(debText + 1, StrChaine, vbTab)
                Next Compt1
        End Select
        ' The slice begins on the opening tab itself, hence the Replace. The wanted column also
        ' needs a tab after it: a missing closing tab makes finText 0, the length negative, and
        ' Mid raises. So even the last column of a line must end with a tab.
        Lire_Text_Lang = Replace(Mid(StrChaine, debText, finText - debText), vbTab, "")
    End Function

    ''' <summary>
    ''' Sets the captions of FrmPrincipale's project frames, project labels and calculation check
    ''' boxes from Label.txt. Index selects the language column: 0 takes the 2nd tab-separated
    ''' field, 1 the 3rd, 2 the 4th, and 3 everything after the 4th tab. The file is read strictly
    ''' in order: one header line, 2 frame lines, 6 label lines, 12 check-box lines and 2 more
    ''' lines. Inserting or removing a line in Label.txt therefore shifts every later caption onto
    ''' the wrong control. Any Index other than 0 to 3 does nothing.
    ''' </summary>
    Public Sub Changer_Langue(ByRef Index As Short)
        Dim StrChaine As String
        Dim fichierTxt As String
        Dim NumFichier As Short
        Dim Pos_2Tab As Short ' position fin de la 2eme tabulation
        Dim Pos_1Tab As Short ' position fin de la 1ere tabulation
        Dim NumFichierLang As Short 'index de langue dans le fichier txt
        ' The file number is taken once, before the Select. Each case opens and closes the file
        ' under that number itself.
        NumFichier = FreeFile()

        Select Case Index
            Case 0
                ' The path is built from the executable's folder, not the current directory.
                ' Nothing here catches errors, so a missing file makes FileOpen raise to the
                ' caller.
                fichierTxt = My.Application.Info.DirectoryPath & "\Langages\Label.txt"

                FileOpen(NumFichier, fichierTxt, OpenMode.Input)
                ' The first line is a header and is discarded.
                StrChaine = LineInput(NumFichier)
                For i = 0 To 1
                    StrChaine = LineInput(NumFichier)
                    ' For Index 0, NumFichierLang is the position of the first tab and Pos_1Tab
                    ' that of the second. The slice is therefore the tab plus the second field.
                    ' For CDDB, TAB, Projet, TAB, Project, TAB, it starts at 5 with length 12 - 5
                    ' = 7, which gives Projet once the tab is removed.
                    Pos_1Tab = InStr(StrChaine, vbTab)
                    NumFichierLang = Pos_1Tab
                    Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    If i = 0 Then
                        ' A line with fewer than two tabs makes Pos_1Tab 0 and the Mid length
                        ' negative, so Mid raises and the remaining captions are not set.
                        FrmPrincipale.fraProjet00.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then

                        FrmPrincipale.fraProjet01.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    End If
                Next
                ' The next six lines go, in file order, to lblProjet00 through lblProjet05, using
                ' the same two-tab slice.
                For i = 0 To 5 'initialisation des labels pour affichage dans le combo
                    StrChaine = LineInput(NumFichier)
                    Pos_1Tab = InStr(StrChaine, vbTab)
                    NumFichierLang = Pos_1Tab
                    Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    If i = 0 Then
                        'Projet
                        FrmPrincipale.lblProjet00.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        'Projet
                        FrmPrincipale.lblProjet01.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 2 Then
                        'Projet
                        FrmPrincipale.lblProjet02.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 3 Then
                        'Projet
                        FrmPrincipale.lblProjet03.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 4 Then
                        'Projet
                        FrmPrincipale.lblProjet04.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 5 Then
                        'Projet
                        FrmPrincipale.lblProjet05.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    End If
                Next i

                ' Menu
                For i = 0 To 11 'menu, fraImage, fraGraphique, fraSpectre, fraData
                    ' Twelve lines feed chkTypesDeCalculs00 to 11 in order. The seventh line (i =
                    ' 6) is read to keep the line count aligned, but its text is given to no
                    ' control.
                    StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                    NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    If i = 0 Then
                        'Projet
                        FrmPrincipale.chkTypesDeCalculs00.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        'Composition des vitrages
                        FrmPrincipale.chkTypesDeCalculs01.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 2 Then
                        'Spectres
                        FrmPrincipale.chkTypesDeCalculs02.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 3 Then
                        ' Tableau des résultats (RC_CDDB)
                        FrmPrincipale.chkTypesDeCalculs03.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 4 Then
                        'Données
                        FrmPrincipale.chkTypesDeCalculs04.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 5 Then
                        'Passage au mode calcul
                        FrmPrincipale.chkTypesDeCalculs05.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 6 Then
                    ElseIf i = 7 Then
                        'Sélection de spectres
                        FrmPrincipale.chkTypesDeCalculs07.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 8 Then
                        'Calculs énergétiques
                        FrmPrincipale.chkTypesDeCalculs08.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 9 Then
                        'Données
                        FrmPrincipale.chkTypesDeCalculs09.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 10 Then
                        'Vitrage 3D
                        FrmPrincipale.chkTypesDeCalculs10.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 11 Then
                        'testConso
                        FrmPrincipale.chkTypesDeCalculs11.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    End If
                Next i

                StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab) : NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab) : NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                For i = 0 To 7
                Next i
                ' The file is closed at the end of each case, so the next call reopens Label.txt
                ' and starts again from its header.
                FileClose(NumFichier)
            Case 1 ' Langue anglaise
                fichierTxt = My.Application.Info.DirectoryPath & "\Langages\Label.txt"
                FileOpen(NumFichier, fichierTxt, OpenMode.Input)
                StrChaine = LineInput(NumFichier)
                ' For Index 1, the same line order and control mapping apply as for Index 0; only
                ' the column differs.
                For i = 0 To 1
                    StrChaine = LineInput(NumFichier)
                    Pos_1Tab = InStr(StrChaine, vbTab)
                    ' Two passes leave NumFichierLang on the second tab and Pos_1Tab on the third,
                    ' so the third field is taken. For CDDB, TAB, Projet, TAB, Project, TAB, the
                    ' slice starts at 12 with length 20 - 12 = 8 and gives Project.
                    For j = 0 To 1
                        NumFichierLang = Pos_1Tab
                        Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    Next j
                    If i = 0 Then
                        FrmPrincipale.fraProjet00.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then

                        FrmPrincipale.fraProjet01.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    End If
                Next
                ' Each label line uses the same two-pass walk to reach the third field.
                For i = 0 To 5 'initialisation des labels pour affichage dans le combo
                    StrChaine = LineInput(NumFichier)
                    Pos_1Tab = InStr(StrChaine, vbTab)
                    For j = 0 To 1
                        NumFichierLang = Pos_1Tab
                        Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    Next j
                    If i = 0 Then
                        'Projet
                        FrmPrincipale.lblProjet00.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        'Projet
                        FrmPrincipale.lblProjet01.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 2 Then
                        'Projet
                        FrmPrincipale.lblProjet02.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 3 Then

                        'Projet
                        FrmPrincipale.lblProjet03.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 4 Then
                        'Projet
                        FrmPrincipale.lblProjet04.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 5 Then
                        'Projet
                        FrmPrincipale.lblProjet05.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    End If
                Next i

                ' Menu
                For i = 0 To 11 'menu, fraImage, fraGraphique, fraSpectre, fraData
                    ' Each check-box line uses the same two-pass walk; here too the seventh line
                    ' sets no control.
                    StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                    For j = 0 To 1
                        NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    Next j
                    If i = 0 Then
                        'Projet
                        FrmPrincipale.chkTypesDeCalculs00.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        'Composition des vitrages
                        FrmPrincipale.chkTypesDeCalculs01.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 2 Then
                        'Spectres
                        FrmPrincipale.chkTypesDeCalculs02.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 3 Then
                        ' Tableau des résultats (RC_CDDB)
                        FrmPrincipale.chkTypesDeCalculs03.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 4 Then
                        'Données
                        FrmPrincipale.chkTypesDeCalculs04.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 5 Then
                        'Passage au mode calcul
                        FrmPrincipale.chkTypesDeCalculs05.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 6 Then
                    ElseIf i = 7 Then
                        'Sélection de spectres
                        FrmPrincipale.chkTypesDeCalculs07.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 8 Then
                        'Calculs énergétiques
                        FrmPrincipale.chkTypesDeCalculs08.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 9 Then
                        'Données
                        FrmPrincipale.chkTypesDeCalculs09.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 10 Then
                        'Vitrage 3D
                        FrmPrincipale.chkTypesDeCalculs10.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 11 Then
                        'testConso
                        FrmPrincipale.chkTypesDeCalculs11.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    End If
                Next i

                StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                For j = 0 To 1
                    NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                Next j

                StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                For j = 0 To 1
                    NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                Next j

                For i = 0 To 7

                Next i
                ' Reached after all 23 lines have been consumed. A file with fewer lines makes
                ' LineInput raise before this close.
                FileClose(NumFichier)
            Case 2 ' Langue allemande
                fichierTxt = My.Application.Info.DirectoryPath & "\Langages\Label.txt"
                FileOpen(NumFichier, fichierTxt, OpenMode.Input)
                ' The header line is skipped here in the same way as in the other cases.
                StrChaine = LineInput(NumFichier)
                'CDDB
                For i = 0 To 1
                    StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                    ' For Index 2, three passes leave NumFichierLang on the third tab and Pos_1Tab
                    ' on the fourth, so the fourth field is taken. In K, TAB, a, TAB, b, TAB, c,
                    ' TAB, the tabs sit at 2, 4, 6 and 8, and the slice from 6 with length 2 gives
                    ' c.
                    For j = 0 To 2
                        NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    Next j
                    Pos_2Tab = InStr(NumFichierLang + 1, StrChaine, ";") 'quand on ajoute le ; au language : 3eme tab au lieu de la 2eme,
                    If i = 0 Then
                        FrmPrincipale.fraProjet00.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        FrmPrincipale.fraProjet01.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    End If
                Next i
                ' The label lines use the same three-pass walk, so each line needs at least four
                ' tabs for Mid to get a non-negative length.
                For i = 0 To 5 'initialisation des labels pour affichage dans le combo
                    StrChaine = LineInput(NumFichier)
                    Pos_1Tab = InStr(StrChaine, vbTab)
                    For j = 0 To 2
                        NumFichierLang = Pos_1Tab
                        Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    Next j
                    If i = 0 Then
                        'Projet
                        FrmPrincipale.lblProjet00.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        'Projet
                        FrmPrincipale.lblProjet01.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 2 Then
                        'Projet
                        FrmPrincipale.lblProjet02.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 3 Then
                        'Projet
                        FrmPrincipale.lblProjet03.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 4 Then
                        'Projet
                        FrmPrincipale.lblProjet04.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 5 Then
                        'Projet
                        FrmPrincipale.lblProjet05.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    End If
                Next i

                'menu, fraImage, fraGraphique, fraSpectre, fraData
                For i = 0 To 11 'menu, fraImage, fraGraphique, fraSpectre, fraData
                    ' The check-box lines also use the three-pass walk, and the seventh line again
                    ' sets no control.
                    StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                    For j = 0 To 2
                        NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    Next j
                    If i = 0 Then
                        'Projet
                        FrmPrincipale.chkTypesDeCalculs00.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        'Composition des vitrages
                        FrmPrincipale.chkTypesDeCalculs01.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 2 Then
                        'Spectres
                        FrmPrincipale.chkTypesDeCalculs02.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 3 Then
                        ' Tableau des résultats (RC_CDDB)
                        FrmPrincipale.chkTypesDeCalculs03.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 4 Then
                        'Données
                        FrmPrincipale.chkTypesDeCalculs04.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 5 Then
                        'Passage au mode calcul
                        FrmPrincipale.chkTypesDeCalculs05.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 6 Then
                    ElseIf i = 7 Then
                        'Sélection de spectres
                        FrmPrincipale.chkTypesDeCalculs07.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 8 Then
                        'Calculs énergétiques
                        FrmPrincipale.chkTypesDeCalculs08.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 9 Then
                        'Données
                        FrmPrincipale.chkTypesDeCalculs09.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 10 Then
                        'Vitrage 3D
                        FrmPrincipale.chkTypesDeCalculs10.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    ElseIf i = 11 Then
                        'testConso
                        FrmPrincipale.chkTypesDeCalculs11.Text = Replace(Mid(StrChaine, NumFichierLang, Pos_1Tab - NumFichierLang), vbTab, "")
                    End If
                Next i
                StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                For j = 0 To 2
                    NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                Next j
                StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                For j = 0 To 2
                    NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                Next j
                For i = 0 To 7
                Next i
                FileClose(NumFichier)
            ' The Index 3 case reads the same line sequence, but it extracts the text differently
            ' from the other three cases.
            Case 3 ' Langue espagnol
                fichierTxt = My.Application.Info.DirectoryPath & "\Langages\Label.txt"
                FileOpen(NumFichier, fichierTxt, OpenMode.Input)
                StrChaine = LineInput(NumFichier)
                For i = 0 To 1
                    ' Four passes leave NumFichierLang on the fourth tab. If a line has only three
                    ' tabs, the third pass sets Pos_1Tab to 0 and the fourth pass restarts the
                    ' search from position 1. NumFichierLang then becomes 0, and the whole line,
                    ' with its tabs removed, becomes the caption.
                    StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab) : For j = 0 To 3
                        NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    Next j
                    If i = 0 Then
                        ' Right, rather than Mid, takes everything after the fourth tab, so no
                        ' closing tab is needed. Any later fields are joined together once the
                        ' tabs are stripped. With K, TAB, a, TAB, b, TAB, c, TAB, d, TAB, e, the
                        ' fourth tab is at 8, Right keeps 11 - 8 = 3 characters, and the caption
                        ' is de.
                        FrmPrincipale.fraProjet00.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        FrmPrincipale.fraProjet01.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    End If
                Next
                ' The label lines use the same four-pass walk and the same Right extraction.
                For i = 0 To 5 'initialisation des labels pour affichage dans le combo
                    StrChaine = LineInput(NumFichier)
                    Pos_1Tab = InStr(StrChaine, vbTab)
                    For j = 0 To 3
                        NumFichierLang = Pos_1Tab
                        Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    Next j
                    If i = 0 Then
                        'Projet
                        FrmPrincipale.lblProjet00.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        'Projet
                        FrmPrincipale.lblProjet01.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 2 Then
                        'Projet
                        FrmPrincipale.lblProjet02.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 3 Then
                        'Projet
                        FrmPrincipale.lblProjet03.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 4 Then
                        'Projet
                        FrmPrincipale.lblProjet04.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 5 Then
                        'Projet
                        FrmPrincipale.lblProjet05.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    End If
                Next i

                'menu, fraImage, fraGraphique, fraSpectre, fraData
                For i = 0 To 11 'menu, fraImage, fraGraphique, fraSpectre, fraData
                    ' The check-box lines also use the four-pass walk and the Right extraction,
                    ' and the seventh line sets no control.
                    StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                    For j = 0 To 3
                        NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                    Next j
                    If i = 0 Then
                        'Projet
                        FrmPrincipale.chkTypesDeCalculs00.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 1 Then
                        'Composition des vitrages
                        FrmPrincipale.chkTypesDeCalculs01.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 2 Then
                        'Spectres
                        FrmPrincipale.chkTypesDeCalculs02.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 3 Then
                        ' Tableau des résultats (RC_CDDB)
                        FrmPrincipale.chkTypesDeCalculs03.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 4 Then
                        'Données
                        FrmPrincipale.chkTypesDeCalculs04.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 5 Then
                        'Passage au mode calcul
                        FrmPrincipale.chkTypesDeCalculs05.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 6 Then
                    ElseIf i = 7 Then
                        'Sélection de spectres
                        FrmPrincipale.chkTypesDeCalculs07.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 8 Then
                        'Calculs énergétiques
                        FrmPrincipale.chkTypesDeCalculs08.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 9 Then
                        'Données
                        FrmPrincipale.chkTypesDeCalculs09.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 10 Then
                        'Vitrage 3D
                        FrmPrincipale.chkTypesDeCalculs10.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    ElseIf i = 11 Then
                        'testConso
                        FrmPrincipale.chkTypesDeCalculs11.Text = Replace(Right(StrChaine, Len(StrChaine) - NumFichierLang), vbTab, "")
                    End If
                Next i

                StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                For j = 0 To 3
                    NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                Next j
                StrChaine = LineInput(NumFichier) : Pos_1Tab = InStr(StrChaine, vbTab)
                For j = 0 To 3
                    NumFichierLang = Pos_1Tab : Pos_1Tab = InStr(NumFichierLang + 1, StrChaine, vbTab)
                Next j
                For i = 0 To 7
                Next i
                ' This close ends the Index 3 case; as in the other cases, it runs only if every
                ' read before it succeeded.
                FileClose(NumFichier)
        End Select
    End Sub

    ''' <summary>
    ''' Fills the TradText globals, sfrmCompositionVitrage3D_Text and the TradText_ message globals
    ''' from the embedded resources for the culture passed in. Each value comes from
    ''' ResourceManager.GetString, which falls back from the culture to its parent cultures and then
    ''' to the neutral resources. It returns Nothing when no level has the key. Forms and messages
    ''' read these globals afterwards, so they reflect a new culture only once this sub has run
    ''' again.
    ''' </summary>
    Public Sub Traduction_Divers(ByVal culture As CultureInfo)
        Dim Pathfile As String

        If Langage = "Français" Then
            Pathfile = My.Application.Info.DirectoryPath & "\DefaultTranslation.fr"
        ElseIf Langage = "Anglais" Then
            Pathfile = My.Application.Info.DirectoryPath & "\DefaultTranslation.en"
        ElseIf Langage = "Allemand" Then
            Pathfile = My.Application.Info.DirectoryPath & "\DefaultTranslation.de"
        ElseIf Langage = "Espagnol" Then
            Pathfile = My.Application.Info.DirectoryPath & "\DefaultTranslation.sp"
        Else

            Pathfile = My.Application.Info.DirectoryPath & "\DefaultTranslation1.fr"
        End If

        '    Fichiers texte
        mSection = "VD4_Autre"
        ' The base name SyneFen.language must match the root name of the embedded resource in this
        ' assembly. If it does not, the first GetString raises MissingManifestResourceException
        ' instead of returning Nothing. A new manager is built on each call, so nothing is cached
        ' here from one call to the next.
        Dim rm As New ResourceManager("SyneFen.language", GetType(Multilingue).Assembly)


        '    Fichiers texte
        TradText001 = rm.GetString("FchTradText001", culture) : TradText100 = rm.GetString("FchTradText100", culture)
        TradText002 = rm.GetString("FchTradText002", culture) : TradText101 = rm.GetString("FchTradText101", culture)
        TradText003 = rm.GetString("FchTradText003", culture) : TradText102 = rm.GetString("FchTradText102", culture)
        TradText004 = rm.GetString("FchTradText004", culture) : TradText103 = rm.GetString("FchTradText103", culture)
        TradText005 = rm.GetString("FchTradText005", culture) : TradText104 = rm.GetString("FchTradText104", culture)
        TradText006 = rm.GetString("FchTradText006", culture) : TradText105 = rm.GetString("FchTradText105", culture)
        TradText007 = rm.GetString("FchTradText007", culture) : TradText106 = rm.GetString("FchTradText106", culture)
        TradText008 = rm.GetString("FchTradText008", culture) : TradText107 = rm.GetString("FchTradText107", culture)
        TradText009 = rm.GetString("FchTradText009", culture) : TradText108 = rm.GetString("FchTradText108", culture)
        TradText010 = rm.GetString("FchTradText010", culture) : TradText109 = rm.GetString("FchTradText109", culture)
        TradText011 = rm.GetString("FchTradText011", culture) : TradText110 = rm.GetString("FchTradText110", culture)
        TradText012 = rm.GetString("FchTradText012", culture) : TradText111 = rm.GetString("FchTradText111", culture)
        TradText013 = rm.GetString("FchTradText013", culture) : TradText112 = rm.GetString("FchTradText112", culture)
        TradText014 = rm.GetString("FchTradText014", culture) : TradText113 = rm.GetString("FchTradText113", culture)
        TradText015 = rm.GetString("FchTradText015", culture) : TradText114 = rm.GetString("FchTradText114", culture)
        TradText016 = rm.GetString("FchTradText016", culture) : TradText115 = rm.GetString("FchTradText115", culture)
        TradText017 = rm.GetString("FchTradText017", culture) : TradText116 = rm.GetString("FchTradText116", culture)
        TradText018 = rm.GetString("FchTradText018", culture) : TradText117 = rm.GetString("FchTradText117", culture)
        TradText019 = rm.GetString("FchTradText019", culture) : TradText118 = rm.GetString("FchTradText118", culture)
        TradText020 = rm.GetString("FchTradText020", culture) : TradText119 = rm.GetString("FchTradText119", culture)
        TradText021 = rm.GetString("FchTradText021", culture) : TradText120 = rm.GetString("FchTradText120", culture)
        TradText022 = rm.GetString("FchTradText022", culture) : TradText121 = rm.GetString("FchTradText121", culture)
        TradText023 = rm.GetString("FchTradText023", culture) : TradText122 = rm.GetString("FchTradText122", culture)
        TradText024 = rm.GetString("FchTradText024", culture) : TradText123 = rm.GetString("FchTradText123", culture)
        TradText025 = rm.GetString("FchTradText025", culture) : TradText124 = rm.GetString("FchTradText124", culture)
        TradText026 = rm.GetString("FchTradText026", culture) : TradText125 = rm.GetString("FchTradText125", culture)
        TradText027 = rm.GetString("FchTradText027", culture) : TradText126 = rm.GetString("FchTradText126", culture)
        TradText028 = rm.GetString("FchTradText028", culture) : TradText127 = rm.GetString("FchTradText127", culture)
        TradText029 = rm.GetString("FchTradText029", culture) : TradText128 = rm.GetString("FchTradText128", culture)
        TradText030 = rm.GetString("FchTradText030", culture) : TradText129 = rm.GetString("FchTradText129", culture)
        TradText031 = rm.GetString("FchTradText031", culture) : TradText130 = rm.GetString("FchTradText130", culture)
        TradText032 = rm.GetString("FchTradText032", culture) : TradText131 = rm.GetString("FchTradText131", culture)
        TradText033 = rm.GetString("FchTradText033", culture) : TradText132 = rm.GetString("FchTradText132", culture)
        TradText034 = rm.GetString("FchTradText034", culture) : TradText133 = rm.GetString("FchTradText133", culture)
        TradText035 = rm.GetString("FchTradText035", culture) : TradText134 = rm.GetString("FchTradText134", culture)
        TradText036 = rm.GetString("FchTradText036", culture) : TradText135 = rm.GetString("FchTradText135", culture)
        TradText037 = rm.GetString("FchTradText037", culture) : TradText136 = rm.GetString("FchTradText136", culture)
        TradText038 = rm.GetString("FchTradText038", culture) : TradText137 = rm.GetString("FchTradText137", culture)
        TradText039 = rm.GetString("FchTradText039", culture) : TradText138 = rm.GetString("FchTradText138", culture)
        TradText040 = rm.GetString("FchTradText040", culture) : TradText139 = rm.GetString("FchTradText139", culture)
        TradText041 = rm.GetString("FchTradText041", culture) : TradText140 = rm.GetString("FchTradText140", culture)
        TradText042 = rm.GetString("FchTradText042", culture) : TradText141 = rm.GetString("FchTradText141", culture)
        TradText043 = rm.GetString("FchTradText043", culture) : TradText142 = rm.GetString("FchTradText142", culture)
        TradText044 = rm.GetString("FchTradText044", culture) : TradText143 = rm.GetString("FchTradText143", culture)
        TradText045 = rm.GetString("FchTradText045", culture) : TradText144 = rm.GetString("FchTradText144", culture)
        TradText046 = rm.GetString("FchTradText046", culture) : TradText145 = rm.GetString("FchTradText145", culture)
        TradText047 = rm.GetString("FchTradText047", culture) : TradText146 = rm.GetString("FchTradText146", culture)
        TradText048 = rm.GetString("FchTradText048", culture) : TradText147 = rm.GetString("FchTradText147", culture)
        TradText049 = rm.GetString("FchTradText049", culture) : TradText148 = rm.GetString("FchTradText148", culture)
        TradText050 = rm.GetString("FchTradText050", culture) : TradText149 = rm.GetString("FchTradText149", culture)
        TradText051 = rm.GetString("FchTradText051", culture) : TradText150 = rm.GetString("FchTradText150", culture)
        TradText052 = rm.GetString("FchTradText052", culture) : TradText151 = rm.GetString("FchTradText151", culture)
        TradText053 = rm.GetString("FchTradText053", culture) : TradText152 = rm.GetString("FchTradText152", culture)
        TradText054 = rm.GetString("FchTradText054", culture) : TradText153 = rm.GetString("FchTradText153", culture)
        TradText055 = rm.GetString("FchTradText055", culture) : TradText154 = rm.GetString("FchTradText154", culture)
        TradText056 = rm.GetString("FchTradText056", culture) : TradText155 = rm.GetString("FchTradText155", culture)
        TradText057 = rm.GetString("FchTradText057", culture) : TradText156 = rm.GetString("FchTradText156", culture)
        TradText058 = rm.GetString("FchTradText058", culture) : TradText157 = rm.GetString("FchTradText157", culture)
        TradText059 = rm.GetString("FchTradText059", culture) : TradText158 = rm.GetString("FchTradText158", culture)
        TradText060 = rm.GetString("FchTradText060", culture) : TradText159 = rm.GetString("FchTradText159", culture)
        TradText061 = rm.GetString("FchTradText061", culture) : TradText160 = rm.GetString("FchTradText160", culture)
        TradText062 = rm.GetString("FchTradText062", culture) : TradText161 = rm.GetString("FchTradText161", culture)
        TradText063 = rm.GetString("FchTradText063", culture) : TradText162 = rm.GetString("FchTradText162", culture)
        TradText064 = rm.GetString("FchTradText064", culture) : TradText163 = rm.GetString("FchTradText163", culture)
        TradText065 = rm.GetString("FchTradText065", culture) : TradText164 = rm.GetString("FchTradText164", culture)
        TradText066 = rm.GetString("FchTradText066", culture) : TradText165 = rm.GetString("FchTradText165", culture)
        TradText067 = rm.GetString("FchTradText067", culture) : TradText166 = rm.GetString("FchTradText166", culture)
        TradText068 = rm.GetString("FchTradText068", culture) : TradText167 = rm.GetString("FchTradText167", culture)
        TradText069 = rm.GetString("FchTradText069", culture) : TradText168 = rm.GetString("FchTradText168", culture)
        TradText070 = rm.GetString("FchTradText070", culture) : TradText169 = rm.GetString("FchTradText169", culture)
        TradText071 = rm.GetString("FchTradText071", culture) : TradText170 = rm.GetString("FchTradText170", culture)
        TradText072 = rm.GetString("FchTradText072", culture) : TradText171 = rm.GetString("FchTradText171", culture)
        TradText073 = rm.GetString("FchTradText073", culture) : TradText172 = rm.GetString("FchTradText172", culture)
        TradText074 = rm.GetString("FchTradText074", culture) : TradText173 = rm.GetString("FchTradText173", culture)
        TradText075 = rm.GetString("FchTradText075", culture) : TradText174 = rm.GetString("FchTradText174", culture)
        TradText076 = rm.GetString("FchTradText076", culture) : TradText175 = rm.GetString("FchTradText175", culture)
        TradText077 = rm.GetString("FchTradText077", culture) : TradText176 = rm.GetString("FchTradText176", culture)
        TradText078 = rm.GetString("FchTradText078", culture) : TradText177 = rm.GetString("FchTradText177", culture)
        TradText079 = rm.GetString("FchTradText079", culture) : TradText178 = rm.GetString("FchTradText178", culture)
        TradText080 = rm.GetString("FchTradText080", culture) : TradText179 = rm.GetString("FchTradText179", culture)
        TradText081 = rm.GetString("FchTradText081", culture) : TradText180 = rm.GetString("FchTradText180", culture)
        TradText082 = rm.GetString("FchTradText082", culture) : TradText181 = rm.GetString("FchTradText181", culture)
        TradText083 = rm.GetString("FchTradText083", culture) : TradText182 = rm.GetString("FchTradText182", culture)
        TradText084 = rm.GetString("FchTradText084", culture) : TradText183 = rm.GetString("FchTradText183", culture)
        TradText085 = rm.GetString("FchTradText085", culture) : TradText184 = rm.GetString("FchTradText184", culture)
        TradText086 = rm.GetString("FchTradText086", culture) : TradText185 = rm.GetString("FchTradText185", culture)
        TradText087 = rm.GetString("FchTradText087", culture) : TradText186 = rm.GetString("FchTradText186", culture)
        TradText088 = rm.GetString("FchTradText088", culture) : TradText187 = rm.GetString("FchTradText187", culture)
        TradText089 = rm.GetString("FchTradText089", culture) : TradText188 = rm.GetString("FchTradText188", culture)
        TradText090 = rm.GetString("FchTradText090", culture) : TradText189 = rm.GetString("FchTradText189", culture)
        TradText091 = rm.GetString("FchTradText091", culture) : TradText190 = rm.GetString("FchTradText190", culture)
        TradText092 = rm.GetString("FchTradText092", culture) : TradText191 = rm.GetString("FchTradText191", culture)
        TradText093 = rm.GetString("FchTradText093", culture) : TradText192 = rm.GetString("FchTradText192", culture)
        TradText094 = rm.GetString("FchTradText094", culture) : TradText193 = rm.GetString("FchTradText193", culture)
        TradText095 = rm.GetString("FchTradText095", culture) : TradText194 = rm.GetString("FchTradText194", culture)
        TradText096 = rm.GetString("FchTradText096", culture) : TradText195 = rm.GetString("FchTradText195", culture)
        TradText097 = rm.GetString("FchTradText097", culture) : TradText196 = rm.GetString("FchTradText196", culture)
        TradText098 = rm.GetString("FchTradText098", culture) : TradText197 = rm.GetString("FchTradText197", culture)
        TradText099 = rm.GetString("FchTradText099", culture) : TradText198 = rm.GetString("FchTradText198", culture)

        ' From 199 on there is one key per line, and the variable number still equals the key
        ' number. Adding a string means adding both the resource key and its line here.
        TradText199 = rm.GetString("FchTradText199", culture)
        TradText200 = rm.GetString("FchTradText200", culture)
        TradText201 = rm.GetString("FchTradText201", culture)
        TradText202 = rm.GetString("FchTradText202", culture)
        TradText203 = rm.GetString("FchTradText203", culture)
        TradText204 = rm.GetString("FchTradText204", culture)
        TradText205 = rm.GetString("FchTradText205", culture)
        TradText206 = rm.GetString("FchTradText206", culture)
        TradText207 = rm.GetString("FchTradText207", culture)
        TradText208 = rm.GetString("FchTradText208", culture)
        TradText209 = rm.GetString("FchTradText209", culture)
        TradText210 = rm.GetString("FchTradText210", culture)
        TradText211 = rm.GetString("FchTradText211", culture)
        TradText212 = rm.GetString("FchTradText212", culture)
        TradText213 = rm.GetString("FchTradText213", culture)
        TradText214 = rm.GetString("FchTradText214", culture)
        TradText215 = rm.GetString("FchTradText215", culture)
        TradText216 = rm.GetString("FchTradText216", culture)
        TradText217 = rm.GetString("FchTradText217", culture)
        TradText218 = rm.GetString("FchTradText218", culture)
        TradText219 = rm.GetString("FchTradText219", culture)
        TradText220 = rm.GetString("FchTradText220", culture)
        TradText221 = rm.GetString("FchTradText221", culture)
        TradText222 = rm.GetString("FchTradText222", culture)
        TradText223 = rm.GetString("FchTradText223", culture)
        TradText224 = rm.GetString("FchTradText224", culture)
        TradText225 = rm.GetString("FchTradText225", culture)
        TradText226 = rm.GetString("FchTradText226", culture)
        TradText227 = rm.GetString("FchTradText227", culture)
        TradText228 = rm.GetString("FchTradText228", culture)
        TradText229 = rm.GetString("FchTradText229", culture)

        TradText230 = rm.GetString("FchTradText230", culture)
        TradText231 = rm.GetString("FchTradText231", culture)
        TradText232 = rm.GetString("FchTradText232", culture)
        TradText233 = rm.GetString("FchTradText233", culture)
        TradText234 = rm.GetString("FchTradText234", culture)
        TradText235 = rm.GetString("FchTradText235", culture)
        TradText236 = rm.GetString("FchTradText236", culture)
        TradText237 = rm.GetString("FchTradText237", culture)
        TradText238 = rm.GetString("FchTradText238", culture)
        TradText239 = rm.GetString("FchTradText239", culture)
        TradText240 = rm.GetString("FchTradText240", culture)
        TradText241 = rm.GetString("FchTradText241", culture)
        TradText242 = rm.GetString("FchTradText242", culture)
        TradText243 = rm.GetString("FchTradText243", culture)
        TradText244 = rm.GetString("FchTradText244", culture)
        TradText245 = rm.GetString("FchTradText245", culture)
        TradText246 = rm.GetString("FchTradText246", culture)
        TradText247 = rm.GetString("FchTradText247", culture)
        TradText248 = rm.GetString("FchTradText248", culture)
        TradText249 = rm.GetString("FchTradText249", culture)
        TradText250 = rm.GetString("FchTradText250", culture)
        TradText251 = rm.GetString("FchTradText251", culture)
        TradText252 = rm.GetString("FchTradText252", culture)
        TradText253 = rm.GetString("FchTradText253", culture)
        TradText254 = rm.GetString("FchTradText254", culture)
        TradText255 = rm.GetString("FchTradText255", culture)
        TradText256 = rm.GetString("FchTradText256", culture)
        TradText257 = rm.GetString("FchTradText257", culture)
        TradText258 = rm.GetString("FchTradText258", culture)
        TradText259 = rm.GetString("FchTradText259", culture)
        TradText260 = rm.GetString("FchTradText260", culture)
        TradText261 = rm.GetString("FchTradText261", culture)
        TradText262 = rm.GetString("FchTradText262", culture)
        TradText263 = rm.GetString("FchTradText263", culture)
        TradText264 = rm.GetString("FchTradText264", culture)
        TradText265 = rm.GetString("FchTradText265", culture)
        TradText266 = rm.GetString("FchTradText266", culture)
        TradText267 = rm.GetString("FchTradText267", culture)
        TradText268 = rm.GetString("FchTradText268", culture)
        TradText269 = rm.GetString("FchTradText269", culture)
        TradText270 = rm.GetString("FchTradText270", culture)
        TradText271 = rm.GetString("FchTradText271", culture)
        TradText272 = rm.GetString("FchTradText272", culture)
        TradText273 = rm.GetString("FchTradText273", culture)
        TradText274 = rm.GetString("FchTradText274", culture)
        TradText275 = rm.GetString("FchTradText275", culture)
        TradText276 = rm.GetString("FchTradText276", culture)
        TradText277 = rm.GetString("FchTradText277", culture)
        TradText278 = rm.GetString("FchTradText278", culture)
        TradText279 = rm.GetString("FchTradText279", culture)
        TradText280 = rm.GetString("FchTradText280", culture)
        TradText281 = rm.GetString("FchTradText281", culture)
        TradText282 = rm.GetString("FchTradText282", culture)
        TradText283 = rm.GetString("FchTradText283", culture)
        TradText284 = rm.GetString("FchTradText284", culture)
        TradText285 = rm.GetString("FchTradText285", culture)
        TradText286 = rm.GetString("FchTradText286", culture)
        TradText287 = rm.GetString("FchTradText287", culture)
        TradText288 = rm.GetString("FchTradText288", culture)
        TradText289 = rm.GetString("FchTradText289", culture)
        TradText290 = rm.GetString("FchTradText290", culture)
        TradText291 = rm.GetString("FchTradText291", culture)
        TradText292 = rm.GetString("FchTradText292", culture)
        TradText293 = rm.GetString("FchTradText293", culture)
        TradText294 = rm.GetString("FchTradText294", culture)
        TradText295 = rm.GetString("FchTradText295", culture)
        TradText296 = rm.GetString("FchTradText296", culture)
        TradText297 = rm.GetString("FchTradText297", culture)
        TradText298 = rm.GetString("FchTradText298", culture)
        TradText299 = rm.GetString("FchTradText299", culture)
        TradText300 = rm.GetString("FchTradText300", culture)
        TradText301 = rm.GetString("FchTradText301", culture)
        TradText302 = rm.GetString("FchTradText302", culture)
        TradText303 = rm.GetString("FchTradText303", culture)
        TradText304 = rm.GetString("FchTradText304", culture)
        TradText305 = rm.GetString("FchTradText305", culture)
        TradText306 = rm.GetString("FchTradText306", culture)
        TradText307 = rm.GetString("FchTradText307", culture)
        TradText308 = rm.GetString("FchTradText308", culture)
        TradText309 = rm.GetString("FchTradText309", culture)
        TradText310 = rm.GetString("FchTradText310", culture)
        TradText311 = rm.GetString("FchTradText311", culture)
        TradText312 = rm.GetString("FchTradText312", culture)
        TradText313 = rm.GetString("FchTradText313", culture)
        TradText314 = rm.GetString("FchTradText314", culture)
        TradText315 = rm.GetString("FchTradText315", culture)
        TradText316 = rm.GetString("FchTradText316", culture)
        TradText317 = rm.GetString("FchTradText317", culture)
        TradText318 = rm.GetString("FchTradText318", culture)
        TradText319 = rm.GetString("FchTradText319", culture)
        TradText320 = rm.GetString("FchTradText320", culture)
        TradText321 = rm.GetString("FchTradText321", culture)
        TradText322 = rm.GetString("FchTradText322", culture)
        TradText323 = rm.GetString("FchTradText323", culture)
        TradText324 = rm.GetString("FchTradText324", culture)
        TradText325 = rm.GetString("FchTradText325", culture)
        TradText326 = rm.GetString("FchTradText326", culture)
        TradText327 = rm.GetString("FchTradText327", culture)
        TradText328 = rm.GetString("FchTradText328", culture)
        TradText329 = rm.GetString("FchTradText329", culture)
        TradText330 = rm.GetString("FchTradText330", culture)
        TradText331 = rm.GetString("FchTradText331", culture)
        ' TradText332 is not assigned by this sub, because 331 is followed directly by 333.
        TradText333 = rm.GetString("FchTradText333", culture)
        TradText334 = rm.GetString("FchTradText334", culture)
        TradText335 = rm.GetString("FchTradText335", culture)
        TradText336 = rm.GetString("FchTradText336", culture)
        TradText337 = rm.GetString("FchTradText337", culture)
        TradText338 = rm.GetString("FchTradText338", culture)
        TradText339 = rm.GetString("FchTradText339", culture)
        TradText340 = rm.GetString("FchTradText340", culture)
        TradText341 = rm.GetString("FchTradText341", culture)
        TradText342 = rm.GetString("FchTradText342", culture)
        TradText343 = rm.GetString("FchTradText343", culture)
        TradText344 = rm.GetString("FchTradText344", culture)
        TradText345 = rm.GetString("FchTradText345", culture)
        TradText346 = rm.GetString("FchTradText346", culture)
        TradText347 = rm.GetString("FchTradText347", culture)
        TradText348 = rm.GetString("FchTradText348", culture)
        TradText349 = rm.GetString("FchTradText349", culture)
        TradText350 = rm.GetString("FchTradText350", culture)
        TradText351 = rm.GetString("FchTradText351", culture)
        TradText352 = rm.GetString("FchTradText352", culture)
        TradText353 = rm.GetString("FchTradText353", culture)
        TradText354 = rm.GetString("FchTradText354", culture)
        TradText355 = rm.GetString("FchTradText355", culture)
        TradText356 = rm.GetString("FchTradText356", culture)
        TradText357 = rm.GetString("FchTradText357", culture)
        TradText358 = rm.GetString("FchTradText358", culture)
        TradText359 = rm.GetString("FchTradText359", culture)
        TradText360 = rm.GetString("FchTradText360", culture)
        ' TradText361 is not assigned either, and the numbering jumps from 362 straight to 400.
        TradText362 = rm.GetString("FchTradText362", culture)
        ' From 400 on, some variables read keys named after a form and control, such as
        ' frmComVitrage_ToolStripButton4, rather than the FchTradText number. The variable number
        ' therefore no longer identifies the resource key, so check the key on each line before
        ' renaming either one.
        TradText400 = rm.GetString("frmComVitrage_ToolStripButton4", culture)
        TradText401 = rm.GetString("frmComVitrage_BorderColor", culture)
        TradText402 = rm.GetString("frmComVitrage_SolarColor", culture)
        TradText403 = rm.GetString("frmComVitrage_VitrageColor", culture)
        TradText404 = rm.GetString("frmComVitrage_StoreColor", culture)
        TradText405 = rm.GetString("frmComVitrage_BackgroundColor", culture)
        TradText408 = rm.GetString("frmComVitrage_Font", culture)
        TradText409 = rm.GetString("FchTradText409", culture)
        TradText410 = rm.GetString("frmComVitrage_Normal", culture)
        TradText411 = rm.GetString("frmComVitrage_ZoomIn", culture)
        TradText412 = rm.GetString("frmComVitrage_ZoomOut", culture)
        TradText413 = rm.GetString("frmComVitrage_Cross", culture)
        TradText414 = rm.GetString("frmComVitrage_Color", culture)
        TradText415 = rm.GetString("FchTradText415", culture)
        TradText416 = rm.GetString("frmComVitrage_RotateLeft", culture)
        TradText417 = rm.GetString("frmComVitrage_RotateRight", culture)
        TradText418 = rm.GetString("frmComVitrage_DefaultColor", culture)
        TradText419 = rm.GetString("FrmSpectra_rbnLight", culture)
        ' sfrmCompositionVitrage3D_Text does not follow the TradText naming, but it is loaded from
        ' the same resource set and culture as the rest.
        sfrmCompositionVitrage3D_Text = rm.GetString("frmCompositionVitrage3D_Text", culture)

        TradText420 = rm.GetString("FrmSpectra_rbnEnergy", culture)
        TradText421 = rm.GetString("frmComVitrage_FilmColor", culture)

        TradText422 = rm.GetString("FchTradText422", culture)
        TradText423 = rm.GetString("FchTradText423", culture)
        TradText424 = rm.GetString("FchTradText424", culture)
        TradText425 = rm.GetString("FchTradText425", culture)
        TradText426 = rm.GetString("FchTradText426", culture)
        TradText427 = rm.GetString("frmDataSpectral_Caption", culture)
        TradText428 = rm.GetString("FchTradText428", culture)
        TradText429 = rm.GetString("FchTradText429", culture)

        TradText430 = rm.GetString("FchTradText430", culture)
        TradText431 = rm.GetString("FchTradText431", culture)
        TradText432 = rm.GetString("FchTradText432", culture)
        TradText433 = rm.GetString("FchTradText433", culture)
        TradText434 = rm.GetString("FchTradText434", culture)
        TradText435 = rm.GetString("FchTradText435", culture)
        TradText436 = rm.GetString("FchTradText436", culture)
        TradText437 = rm.GetString("FchTradText437", culture)
        TradText438 = rm.GetString("FchTradText438", culture)
        TradText439 = rm.GetString("FchTradText439", culture)
        TradText440 = rm.GetString("FchTradText440", culture)
        TradText441 = rm.GetString("FchTradText441", culture)
        ' TradText442 is not assigned; 441 is followed by 443.
        TradText443 = rm.GetString("FchTradText443", culture)
        TradText444 = rm.GetString("FchTradText444", culture)
        ' This is another control-named key: the variable number and the key name are unrelated
        ' here.
        TradText445 = rm.GetString("frmVersionInfos_cmdFermer", culture)
        TradText446 = rm.GetString("FchTradText446", culture)
        TradText447 = rm.GetString("FchTradText447", culture)
        TradText448 = rm.GetString("FchTradText448", culture)
        TradText449 = rm.GetString("FchTradText449", culture)
        TradText450 = rm.GetString("FchTradText450", culture)
        TradText451 = rm.GetString("FchTradText451", culture)
        TradText452 = rm.GetString("frmGlassAssembly_MsgBoxComposition", culture)
        TradText453 = rm.GetString("FchTradText453", culture)
        TradText454 = rm.GetString("FchTradText454", culture)
        TradText455 = rm.GetString("frmGlassAssembly_cmdTwoGlassesChoose", culture)

        TradText456 = rm.GetString("frmCondRemplissage_cmdFluxZero", culture)
        TradText457 = rm.GetString("frmCondRemplissage_cmdTemaxEqualTi", culture)
        TradText458 = rm.GetString("FchTradText458", culture)
        TradText459 = rm.GetString("FchTradText459", culture)
        TradText460 = rm.GetString("FchTradText460", culture)
        TradText461 = rm.GetString("FchTradText461", culture)

        TradText462 = rm.GetString("FchTradText462", culture)
        TradText463 = rm.GetString("FchTradText463", culture)
        TradText464 = rm.GetString("FchTradText464", culture)
        TradText465 = rm.GetString("FchTradText465", culture)
        TradText466 = rm.GetString("FchTradText466", culture)
        TradText467 = rm.GetString("FchTradText467", culture)

        TradText468 = rm.GetString("FchTradText468", culture)
        TradText469 = rm.GetString("FchTradText469", culture)
        TradText470 = rm.GetString("FchTradText470", culture)
        TradText471 = rm.GetString("FchTradText471", culture)

        ' TradText472 to 475 are not assigned; the sequence resumes at 476.
        TradText476 = rm.GetString("FchTradText476", culture)
        TradText477 = rm.GetString("FchTradText477", culture)
        TradText478 = rm.GetString("FchTradText478", culture)
        TradText479 = rm.GetString("FchTradText479", culture)
        TradText480 = rm.GetString("FchTradText480", culture)
        TradText481 = rm.GetString("FchTradText481", culture)
        TradText482 = rm.GetString("FchTradText482", culture)
        TradText483 = rm.GetString("FchTradText483", culture)
        TradText484 = rm.GetString("FchTradText484", culture)
        TradText485 = rm.GetString("FchTradText485", culture)
        TradText486 = rm.GetString("FchTradText486", culture)
        TradText487 = rm.GetString("FchTradText487", culture)
        TradText488 = rm.GetString("FchTradText488", culture)
        TradText489 = rm.GetString("FchTradText489", culture)
        TradText490 = rm.GetString("FchTradText490", culture)
        TradText491 = rm.GetString("FchTradText491", culture)
        TradText492 = rm.GetString("FchTradText492", culture)
        TradText493 = rm.GetString("FchTradText493", culture)

        TradText494 = rm.GetString("FchTradText494", culture)
        TradText495 = rm.GetString("FchTradText495", culture)
        TradText496 = rm.GetString("FchTradText496", culture)

        ' TradText497 to 500 are not assigned; the sequence resumes at 501.
        TradText501 = rm.GetString("FchTradText501", culture)
        TradText502 = rm.GetString("FchTradText502", culture)
        TradText503 = rm.GetString("FchTradText503", culture)
        TradText504 = rm.GetString("FchTradText504", culture)
        TradText505 = rm.GetString("FchTradText505", culture)
        TradText506 = rm.GetString("FchTradText506", culture)
        TradText507 = rm.GetString("FchTradText507", culture)
        TradText508 = rm.GetString("FchTradText508", culture)
        TradText509 = rm.GetString("FchTradText509", culture)
        TradText510 = rm.GetString("FchTradText510", culture)
        TradText511 = rm.GetString("FchTradText511", culture)
        TradText512 = rm.GetString("FchTradText512", culture)
        TradText513 = rm.GetString("FchTradText513", culture)
        TradText514 = rm.GetString("FchTradText514", culture)
        TradText515 = rm.GetString("FchTradText515", culture)
        TradText516 = rm.GetString("FchTradText516", culture)
        TradText517 = rm.GetString("FchTradText517", culture)
        TradText518 = rm.GetString("FchTradText518", culture)
        TradText519 = rm.GetString("FchTradText519", culture)
        TradText520 = rm.GetString("FchTradText520", culture)
        TradText521 = rm.GetString("FchTradText521", culture)
        TradText522 = rm.GetString("FchTradText522", culture)
        TradText523 = rm.GetString("FchTradText523", culture)

        ' Messages and "Suite" captions of the XP P50 wizard.
        TradText_AbsorptionEnergyMustBeBetween0And100 = rm.GetString("TradText_AbsorptionEnergyMustBeBetween0And100", culture)
        ' These message globals use the resource key itself as the variable name, so each variable
        ' and its key can be matched by name alone.
        TradText_ButtonText_GeneratePDF = rm.GetString("TradText_ButtonText_GeneratePDF", culture)
        TradText_ButtonText_Next = rm.GetString("TradText_ButtonText_Next", culture)
        TradText_InclinationBetween0And90 = rm.GetString("TradText_InclinationBetween0And90", culture)
        TradText_LaSurfaceDeLaBaieNe = rm.GetString("TradText_LaSurfaceDeLaBaieNe", culture)
        TradText_NumberFormatIncorrect = rm.GetString("TradText_NumberFormatIncorrect", culture)
        TradText_PleaseSelectStore = rm.GetString("TradText_PleaseSelectStore", culture)
        TradText_PleaseSelectVitrage = rm.GetString("TradText_PleaseSelectVitrage", culture)
        TradText_ValueCantBeSmallOrEqualToZero = rm.GetString("TradText_ValueCantBeSmallOrEqualToZero", culture)
        TradText_ValueCantBeSmallThanZero = rm.GetString("TradText_ValueCantBeSmallThanZero", culture)
        ' When a key is missing at every culture level, the global becomes Nothing rather than an
        ' empty string. Concatenating it with & still works, but a member call on the value
        ' itself, such as .Length, would raise.
        TradText_ValueWidthOrHeightCantBeSmallOrEqualToZero = rm.GetString("TradText_ValueWidthOrHeightCantBeSmallOrEqualToZero", culture)
    End Sub
End Module
