' Edits one glazing entry of a user glass file from this form. The validate handler reads the form
' into a Vitrages record, writes it as a new column of the shared TabVerre_FicUtil table, placed
' by Gamme, and then rewrites the matching tab-separated line of the .vdd file. Check_Glass_Exist
' must run before that line is built: it finds the line by manufacturer, designation and thickness
' text, and stores spec_Glass_Edit and id_Glass_Edit, which are appended as the last two fields.
' When no line matches, the user may switch to the add command, cmdSaisieDuVitrage01_Click.
Partial Friend Class frmSaisieDuVitrage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One glazing as read from the form; a new local copy is made on each click, so any layer or
    ''' value not assigned below stays 0.
    ''' </summary>
    Private Structure Vitrages
        Dim Gamme As String
        Dim Designation As String
        Dim Epaisseur As Double
        Dim Ep0 As Double
        Dim Ep1 As Double
        Dim Ep2 As Double
        Dim Ep3 As Double
        Dim Ep4 As Double
        Dim TrEn As Double
        Dim Re1En As Double
        Dim Ab1En As Double
        Dim Emn1 As Double
        Dim Re2En As Double
        Dim Ab2En As Double
        Dim Emn2 As Double
        Dim TrL As Double
        Dim Re1L As Double
        Dim Ab1L As Double
        Dim Re2L As Double
        Dim Ab2L As Double
        Dim NbVerre As Short ' Paramètre provisoire
    End Structure


    ''' <summary>
    ''' Runs only when the thickness text is not "0". Everything after that sits in a Try with an
    ''' empty Catch, so an error outside the inner Try ends the handler with no message.
    ''' </summary>
    Private Sub cmdSaisieDuVitrage06_Click(sender As Object, e As EventArgs) Handles cmdSaisieDuVitrage06.Click
        ' Valide le Vitrage
        If Trim(cboEpaisseur.Text) <> "0" Then

            Dim j As Short
            Dim k As Short
            Dim n As Short
            Dim epaisseurs As Object
            Dim epaisseursInv As Object

            ' Defini si Retournement
            Dim Retournement As Short
            If frmPrincipale.chkTypesDeCalculs13.CheckState = CheckState.Checked Then
                Retournement = 1
            Else
                Retournement = 0
            End If

            Dim vitrageSaisi As Vitrages

            Try

                ' Récupère l'index du fabricant
                IndexFabriquant = CByte(frmPrincipale.IndexFabricant)
                ' Holds up to six layer values (indices 0 to 5), but only compositions of at most
                ' five parts are stored.
                Dim epaisseur(5) As Double

                ' Définir les variables modifiables par Access
                With vitrageSaisi
                    .Gamme = cboGamme.Text
                    .Designation = cboDesignation.Text
                    ' Val gives 0 for empty or non-numeric text and stops at the first character
                    ' it cannot read, so "12abc" gives 12.
                    .Epaisseur = Val(Récup_Enregistrement_Params.getNum(cboEpaisseur.Text))

                    'Changement de syntaxe pour la Composition: 2 mm.2 mm serait 2mm - etc. ...
                    If Trim(txtComposition.Text) <> Declarations.TradText081 Then
                        ' The layers keep the typed order, as in Add: "6.12.4" gives Ep0 = 6.
                        epaisseurs = Split(txtComposition.Text, ".")

                        ' Six or more parts fail the first test on the first pass and take the
                        ' ElseIf, which shows TradText451 and leaves before anything is stored. A
                        ' non-numeric part among five or fewer is skipped, and its layer stays 0,
                        ' so "6.x.4" gives Ep0 = 6, Ep1 = 0, Ep2 = 4.
                        For j = 0 To UBound(epaisseurs)
                            If IsNumeric(epaisseurs(j)) And UBound(epaisseurs) < 5 Then
                                epaisseur(j) = epaisseurs(j)
                                Select Case j
                                    Case 0
                                        .Ep0 = epaisseur(j)
                                    Case 1
                                        .Ep1 = epaisseur(j)
                                    Case 2
                                        .Ep2 = epaisseur(j)
                                    Case 3
                                        .Ep3 = epaisseur(j)
                                    Case 4
                                        .Ep4 = epaisseur(j)
                                End Select
                            ElseIf UBound(epaisseurs) > 4 Then
                                MsgBox(TradText451, vbOKOnly, textVersion)
                                Exit Sub
                            End If
                        Next j
                    Else
                        ' With no composition typed, the whole thickness is taken as a single
                        ' layer.
                        .Ep0 = Val(Récup_Enregistrement_Params.getNum((cboEpaisseur.Text)))
                        .Ep2 = 0
                        .Ep3 = 0
                        .Ep4 = 0
                    End If

                    ' Each value goes through getNum and then Val, so an empty box is stored as 0.
                    .TrEn = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text))
                    .Re1En = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text))
                    .Ab1En = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage02.Text))
                    .Emn1 = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage03.Text))
                    .Re2En = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text))
                    .Ab2En = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage05.Text))
                    .Emn2 = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage06.Text))
                    .TrL = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text))
                    .Re1L = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text))
                    .Ab1L = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage09.Text))
                    .Re2L = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text))
                    .Ab2L = Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage11.Text))

                    'Ainsi m = Nombre de vitrages dans ... varie en fonction des vitrages
                    m = l + 1

                    ' ReDim Preserve can change only the last dimension, so TabVerre_FicUtil must
                    ' already have 19 as its first bound. Otherwise the error ends the handler
                    ' through the outer Catch.
                    ReDim Preserve TabVerre_FicUtil(19, m)


                    ' Columns start at 1, so m > 1 means earlier entries exist and the new one may
                    ' have to move down among them.
                    If m > 1 Then  ' Condition qui ne s'exécute que si plusieurs Vitrages présents dans ...

                        ' Insertion step: shifts earlier columns up one slot while the new Gamme
                        ' compares lower than field 2 of the preceding column. Column 0 is never
                        ' used, so the loop stops at slot 2.
                        While (m > 2) And (.Gamme < TabVerre_FicUtil(2, m - 1))

                            ' Copies rows 1 to 19 of the column on the left into slot m, which
                            ' opens slot m - 1 for the new entry.
                            For n = 1 To 19
                                TabVerre_FicUtil(n, m) = TabVerre_FicUtil(n, m - 1)
                            Next n
                            m = m - 1

                        End While
                        ' Does the last possible shift, so the new entry can take column 1.
                        ' Example: Gammes "B", "D", "F" in columns 1 to 3, l = 3, so m = 4, new
                        ' Gamme "A". The While shifts twice (m = 3, then 2) and this step shifts
                        ' once more, so m = 1. The < comparison follows the project's Option
                        ' Compare setting.
                        If (m = 2) And (.Gamme < TabVerre_FicUtil(2, m - 1)) Then
                            For n = 1 To 19
                                TabVerre_FicUtil(n, m) = TabVerre_FicUtil(n, m - 1)
                            Next n
                            m = m - 1

                        End If

                        ' Row order differs from the record: rows 9 to 11 take the L values and
                        ' rows 12 to 16 the En values.
                        TabVerre_FicUtil(1, m) = .Designation
                        TabVerre_FicUtil(2, m) = .Gamme
                        TabVerre_FicUtil(3, m) = CStr(.Epaisseur)
                        TabVerre_FicUtil(4, m) = CStr(.Ep0)
                        TabVerre_FicUtil(5, m) = CStr(.Ep1)
                        TabVerre_FicUtil(6, m) = CStr(.Ep2)
                        TabVerre_FicUtil(7, m) = CStr(.Ep3)
                        TabVerre_FicUtil(8, m) = CStr(.Ep4)
                        TabVerre_FicUtil(9, m) = CStr(.TrL)
                        TabVerre_FicUtil(10, m) = CStr(.Re1L)
                        TabVerre_FicUtil(11, m) = CStr(.Re2L)
                        TabVerre_FicUtil(12, m) = CStr(.TrEn)
                        TabVerre_FicUtil(13, m) = CStr(.Re1En)
                        TabVerre_FicUtil(14, m) = CStr(.Emn1)
                        TabVerre_FicUtil(15, m) = CStr(.Re2En)
                        TabVerre_FicUtil(16, m) = CStr(.Emn2)
                        TabVerre_FicUtil(17, m) = ""
                        TabVerre_FicUtil(18, m) = ""
                        TabVerre_FicUtil(19, m) = cboFabricant.Text


                        ' Any blank cell becomes "0", so rows 17 and 18 always end as "0", as does
                        ' an empty designation.
                        For k = 1 To 19
                            If TabVerre_FicUtil(k, m) = "" Then
                                TabVerre_FicUtil(k, m) = "0"
                            End If
                        Next k

                    Else 'Si c'est le premier vitragte alors inscrit dire... etc.

                        ' Same layout as the shifted case, written straight into the single
                        ' column.
                        TabVerre_FicUtil(1, m) = .Designation
                        TabVerre_FicUtil(2, m) = .Gamme
                        TabVerre_FicUtil(3, m) = CStr(.Epaisseur)
                        TabVerre_FicUtil(4, m) = CStr(.Ep0)
                        TabVerre_FicUtil(5, m) = CStr(.Ep1)
                        TabVerre_FicUtil(6, m) = CStr(.Ep2)
                        TabVerre_FicUtil(7, m) = CStr(.Ep3)
                        TabVerre_FicUtil(8, m) = CStr(.Ep4)
                        TabVerre_FicUtil(9, m) = CStr(.TrL)
                        TabVerre_FicUtil(10, m) = CStr(.Re1L)
                        TabVerre_FicUtil(11, m) = CStr(.Re2L)
                        TabVerre_FicUtil(12, m) = CStr(.TrEn)
                        TabVerre_FicUtil(13, m) = CStr(.Re1En)
                        TabVerre_FicUtil(14, m) = CStr(.Emn1)
                        TabVerre_FicUtil(15, m) = CStr(.Re2En)
                        TabVerre_FicUtil(16, m) = CStr(.Emn2)
                        TabVerre_FicUtil(17, m) = ""
                        TabVerre_FicUtil(18, m) = ""
                        TabVerre_FicUtil(19, m) = cboFabricant.Text

                        'conditions qui s'exécute si on ajout un nouveau vitrage dans ...
                        For k = 1 To 19
                            If TabVerre_FicUtil(k, m) = "" Then
                                TabVerre_FicUtil(k, m) = "0"
                            End If
                        Next k
                    End If

                    Dim fileName As String
                    ' The file name is the typed file name plus .vdd, under the user glazing
                    ' folder of PATHTEMP.
                    fileName = PATHTEMP & "\Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd"
                    ' Vérifie si le vitrage existe déjà
                    If cboFabricant.Text <> "" And cboGamme.Text <> "" And txtSaisie_Vitrage00.Text <> "" _
                            And txtSaisie_Vitrage01.Text <> "" And txtSaisie_Vitrage02.Text <> "" _
                            And txtSaisie_Vitrage03.Text <> "" And txtSaisie_Vitrage04.Text <> "" _
                            And txtSaisie_Vitrage05.Text <> "" And txtSaisie_Vitrage06.Text <> "" _
                            And txtSaisie_Vitrage07.Text <> "" And txtSaisie_Vitrage08.Text <> "" _
                            And txtSaisie_Vitrage09.Text <> "" And txtSaisie_Vitrage10.Text <> "" Then


                        ' Reached only when the manufacturer, the Gamme and the boxes 00 to 10 are
                        ' all filled; otherwise TradText428 is shown at the Else. The table column
                        ' above is already written by this point, so it stays in TabVerre_FicUtil
                        ' even when the handler leaves at a message.
                        If Check_Glass_Exist(fileName) Then
                            Dim fabricant As String
                            Dim epaisseurTexte As String
                            Dim designation As String

                            ' These untrimmed form values are trimmed only at comparison time, as
                            ' in Check_Glass_Exist, so both scans match the same line.
                            fabricant = cboFabricant.Text
                            designation = cboDesignation.Text
                            epaisseurTexte = cboEpaisseur.Text
                            Try
                                Dim TextLines As New List(Of String)()
                                Dim tabVitrs() As Object
                                'Récupération Vitrage 
                                TextLines.AddRange(IO.File.ReadAllLines(fileName, System.Text.Encoding.Default))
                                For u = 0 To TextLines.Count - 1
                                    ' Split replaces this array, so its size follows the number of
                                    ' fields in the line, not 22.
                                    ReDim tabVitrs(22)
                                    tabVitrs = Split(TextLines(u), vbTab)
                                    ' Matches on manufacturer (field 18), designation (field 0)
                                    ' and thickness text (field 2), compared as raw text. Only the
                                    ' form values are trimmed, not the file fields. A line with
                                    ' fewer than 19 fields raises an error here, and the Catch
                                    ' below ends the scan with a message.
                                    If fabricant.Trim = tabVitrs(18) And designation.Trim = tabVitrs(0) And epaisseurTexte.Trim = tabVitrs(2) Then

                                        ' Builds the line from the column holding the new entry.
                                        ' Layout: 16 values, two "0" fields, manufacturer, then
                                        ' spec and id, giving 21 tab-separated fields (0 to 20).
                                        ' This is the layout Check_Glass_Exist reads.
                                        TextLines(u) = Trim(TabVerre_FicUtil(1, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(2, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(3, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(4, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(5, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(6, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(7, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(8, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(9, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(10, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(11, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(12, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(13, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(14, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(15, m)) & vbTab _
                                                     & Trim(TabVerre_FicUtil(16, m)) & vbTab _
                                                     & "0" & vbTab & "0" & vbTab & Trim(TabVerre_FicUtil(19, m)) & vbTab _
                                                     & spec_Glass_Edit & vbTab _
                                                     & id_Glass_Edit

                                        ' Writes back all lines with only the first match
                                        ' replaced, then leaves, so any later duplicate lines are
                                        ' kept unchanged.
                                        IO.File.WriteAllLines(fileName, TextLines.ToArray(), System.Text.Encoding.Default)
                                        MsgBox(TradText154, vbOKOnly, textVersion)
                                        Exit Sub

                                    End If
                                Next

                            Catch ex As Exception
                                ' On a read, split or write error the message is shown and the
                                ' file is not changed.
                                MsgBox(ex.Message, vbOKOnly, textVersion)
                            End Try
                        Else
                            Dim Response As Integer
                            ' No matching line, or no file at all, leads here. A Yes answer hands
                            ' the same event arguments to the add handler.
                            Response = MessageBox.Show(TradText463, textVersion, MessageBoxButtons.YesNo)
                            If Response = vbYes Then
                                cmdSaisieDuVitrage01.Focus()
                                cmdSaisieDuVitrage01_Click(sender, e)
                            End If

                            Exit Sub
                        End If

                    Else
                        ' Shown when a required box is empty; nothing is written to the file.
                        MsgBox(TradText428, vbOKOnly, textVersion)
                        Exit Sub

                    End If


                End With
            Catch ex As Exception
            End Try
        Else
            ' A thickness of "0" is refused before any field is read.
            MsgBox(TradText454, vbOKOnly, Nothing)
        End If
    End Sub

    ''------------------------------------------------------------------------------------------------
    '' Vérification de l'existance du fichier par rapport au fabricant, designation et epaisseur
    '' 
    ''------------------------------------------------------------------------------------------------

    Private Function Check_Glass_Exist(ByVal fileName As String) As Boolean

        ' A missing file gives False, which the caller treats as no match.
        If MdlCalculate_XPP50.GetFileExist(fileName) Then
            Dim fac As String
            Dim ep As String
            Dim des As String

            fac = cboFabricant.Text
            des = cboDesignation.Text
            ep = cboEpaisseur.Text
            Try

                Dim len As Single
                Dim Fichier_Vitrages() As Object
                Dim tmp As String
                ' The file number comes from FreeFile and is kept in len for FileOpen, EOF,
                ' LineInput and FileClose.
                len = FreeFile()
                FileOpen(len, fileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                Do While Not EOF(len)
                    ReDim Fichier_Vitrages(22)
                    tmp = LineInput(len)
                    Fichier_Vitrages = Split(tmp, vbTab)


                    ' Setting the bound to 20 pads a short line with Nothing fields and cuts a
                    ' longer one, so indices 18 to 20 always exist here. Nothing compares equal to
                    ' an empty string, so unlike the edit scan a short line never raises an error.
                    ReDim Preserve Fichier_Vitrages(20)

                    ' The first line that matches on manufacturer (field 18), designation (field
                    ' 0) and thickness text (field 2) wins. Its fields 20 and 19 are stored in the
                    ' shared id_Glass_Edit and spec_Glass_Edit for the rewrite.
                    If fac.Trim = Fichier_Vitrages(18) And des.Trim = Fichier_Vitrages(0) And ep.Trim = Fichier_Vitrages(2) Then
                        id_Glass_Edit = Fichier_Vitrages(20)
                        spec_Glass_Edit = Fichier_Vitrages(19)
                        FileClose(len)
                        Return True

                    End If
                Loop
                ' When no line matches, the function reaches its end without a Return and gives
                ' the default False.
                FileClose(len)
            Catch ex As Exception
                ' Any read error also counts as no match, so the caller offers to add the glazing.
                Return False

            End Try
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Closes the form without touching the file or TabVerre_FicUtil.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
