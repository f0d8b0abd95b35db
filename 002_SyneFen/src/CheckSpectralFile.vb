Imports System.IO

''' <summary>
''' Both routines accept a .vdd glazing file when any of its lines holds an accepted value in its
''' twentieth tab field.
''' </summary>
Module CheckSpectralFile

    ''' <summary>
    ''' int_typeOfSearch 0 lists the application's Base VD_Vitrages folder and 1 the Vitrages folder
    ''' under PATHTEMP. Any other value leaves TestCheck empty. Accepted files fill frmCall's
    ''' chkRechercheVerre01, 02 and so on, in listing order.
    ''' </summary>
    Public Sub checkSpectralFile(ByVal int_typeOfSearch As Integer, ByRef frmCall As Form)

        Dim chkRechercheVerre As String

        Dim i As Integer
        Dim strLaLigne As String

        Dim Temp
        Dim DirName As String

        Dim intFichier As Short

        Dim TestCheck As String = String.Empty
        strLaLigne = ""
        If int_typeOfSearch = 0 Then
            TestCheck = My.Application.Info.DirectoryPath & "\Base VD_Vitrages\"
        ElseIf int_typeOfSearch = 1 Then
            TestCheck = PATHTEMP & "\Base Utilisateur\Vitrages\"
        End If

        ' Dir() at the end of the loop continues this listing, so no other Dir call may run while
        ' the loop is active.
        DirName = (Dir(TestCheck, FileAttribute.Normal))
        Dim obj_chkComboBox As Control
        Dim j As Short = 0
        Do Until DirName = ""
            ' j is the suffix of the checkbox to fill and counts accepted files only. With three
            ' files where the second is rejected, the first fills 01, the second hides 02 and
            ' steps j back to 1, and the third fills 02.
            j = j + 1
            intFichier = FreeFile()

            Dim CheminFullCheckSpectralFile As String = TestCheck & DirName
            FileOpen(intFichier, CheminFullCheckSpectralFile, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            ' An empty file never enters this loop, so it keeps its increment of j and no checkbox
            ' is touched for it.
            While Not EOF(intFichier) ' Boucle sur le fichier présent dans le répertoire
                strLaLigne = LineInput(intFichier) 'lecture de la ligne
                ' Every line read must have at least 20 tab-separated fields, since Temp(19) is
                ' read on every line.
                Temp = Split(strLaLigne, vbTab)

                ' With chkTypesDeCalculs13 ticked, field values 1 or 2 are accepted, otherwise 0
                ' or 1. Value 1 is accepted in both modes.
                If (FrmPrincipale.chkTypesDeCalculs13.Checked) Then

                    'Ajout de la possibilité de rechercher les WINDOW
                    obj_chkComboBox = Nothing
                    If (Récup_Enregistrement_Params.getNum(Temp(19)) = "1") Or (Récup_Enregistrement_Params.getNum(Temp(19)) = "2") Then
                        ' Replace removes every ".vdd" in the name, not only the extension.
                        DirName = Replace(DirName, ".vdd", "")
                        chkRechercheVerre = "chkRechercheVerre" & j.ToString("00") 'On va renseigner les cases à cocher du form 50 contenant le nom des spectres.
                        obj_chkComboBox = frmXPP50.GetControlByName(frmCall, chkRechercheVerre)
                        obj_chkComboBox.Text = DirName
                        obj_chkComboBox.Visible = True

                        Exit While

                    ElseIf EOF(intFichier) Then 'Le fichier examiné ne possède ni tag "SPECTRE" ni tag "WINDOW", ce n'est pas un fichier de simulation.

                        ' This branch runs only after the last line is read, so a file is rejected
                        ' only when none of its lines match.
                        chkRechercheVerre = "chkRechercheVerre" & j.ToString("00") 'On va renseigner les cases à cocher du form 50 contenant le nom des spectres.
                        obj_chkComboBox = frmXPP50.GetControlByName(frmCall, chkRechercheVerre)
                        obj_chkComboBox.Visible = False
                        j = j - 1

                        Exit While

                    End If

                Else

                    If (Récup_Enregistrement_Params.getNum(Temp(19)) = "0") Or (Récup_Enregistrement_Params.getNum(Temp(19)) = "1") Then
                        DirName = Replace(DirName, ".vdd", "")

                        chkRechercheVerre = "chkRechercheVerre" & j.ToString("00") 'On va renseigner les cases à cocher du form 50 contenant le nom des spectres.
                        obj_chkComboBox = frmXPP50.GetControlByName(frmCall, chkRechercheVerre)
                        obj_chkComboBox.Text = DirName
                        obj_chkComboBox.Visible = True

                        Exit While
                    ElseIf EOF(intFichier) Then 'Le fichier examiné ne possède ni tag "SPECTRE" ni tag "WINDOW", ce n'est pas un fichier de simulation.

                        chkRechercheVerre = "chkRechercheVerre" & j.ToString("00") 'On va renseigner les cases à cocher du form 50 contenant le nom des spectres.
                        obj_chkComboBox = frmXPP50.GetControlByName(frmCall, chkRechercheVerre)
                        obj_chkComboBox.Visible = False
                        j = j - 1
                        Exit While
                    End If
                End If

            End While 'Fin de la boucle sur le fichier présent dans le répertoire (vitrage, spectre, produit...)

            DirName = Dir()
            ' Exit While leaves the file open until here, so each file is closed before FreeFile
            ' hands out the next number.
            FileClose(intFichier)

        Loop
        ' The loop starts at j, the last filled box, but only boxes whose Text is still "chk" are
        ' hidden, so filled boxes stay visible.
        For i = j To 12 'Met a invisibles les checkboxes dont on n'a pas besoin

            obj_chkComboBox = Nothing
            chkRechercheVerre = "chkRechercheVerre" & i.ToString("00")
            obj_chkComboBox = frmXPP50.GetControlByName(frmCall, chkRechercheVerre)

            If (obj_chkComboBox.Text = "chk") Then
                obj_chkComboBox.Visible = False
            End If

        Next i

    End Sub

    ''' <summary>
    ''' Adds accepted files of Base VD_Vitrages to all four combo boxes, using the same acceptance
    ''' rule as the checkbox version. Items are appended and never cleared here.
    ''' </summary>
    Public Sub checkSpectralFile(ByRef cboFabricant00 As ComboBox, ByRef cboFabricant01 As ComboBox, ByRef cboFabricant02 As ComboBox, ByRef cboFabricant03 As ComboBox)
        Dim Temp

        Dim DirName As String


        Dim i As Integer

        Dim strLaLigne As String

        DirName = ""

        ' Dir only tests that the folder holds a normal file, and the listing itself comes from
        ' Directory.GetFiles.
        DirName = (Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal))
        If DirName <> "" Then
            'Récupération des fichiers du répertoire dans un tableau
            Dim NomTableau As String() = Directory.GetFiles(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
            'Tri du tableau par ordre alphanumérique
            Array.Sort(NomTableau)

            Dim intFichier As Short

            ' The paths were sorted above, so all four lists receive the files in the same order.
            For i = 0 To UBound(NomTableau, 1) 'Analyse des fichiers un par un

                DirName = NomTableau(i).ToString

                'Lecture & vérification du contenu du fichier
                intFichier = FreeFile()
                Dim HB_FichierVitrage As String = DirName
                FileOpen(intFichier, HB_FichierVitrage, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                While Not EOF(intFichier)
                    strLaLigne = LineInput(intFichier)
                    ' As in the checkbox version, each line needs at least 20 tab-separated
                    ' fields.
                    Temp = Split(strLaLigne, vbTab)

                    If (FrmPrincipale.chkTypesDeCalculs13.Checked) Then
                        'Ajout de la possibilité de rechercher les WINDOW
                        If (Récup_Enregistrement_Params.getNum(Temp(19)) = "1") Or (Récup_Enregistrement_Params.getNum(Temp(19)) = "2") Then
                            'on affiche le fichier de simulation si tag SPECTRE ou tag WINDOW trouvé (U= 1 ou 2)
                            DirName = IO.Path.GetFileName(DirName)
                            ' Together with the line above, this strips the folder path and the
                            ' extension, so ...\Base VD_Vitrages\A.vdd becomes A.
                            DirName = Replace(DirName, ".vdd", "")

                            ' The same name goes to all four lists, so an index refers to the same
                            ' file in each.
                            cboFabricant00.Items.Add(DirName)
                            cboFabricant01.Items.Add(DirName)
                            cboFabricant02.Items.Add(DirName)
                            cboFabricant03.Items.Add(DirName)
                            Exit While
                        End If
                    Else
                        If (Récup_Enregistrement_Params.getNum(Temp(19)) = "0") Or (Récup_Enregistrement_Params.getNum(Temp(19)) = "1") Then
                            'on affiche le fichier de simulation si tag SPECTRE ou tag WINDOW trouvé (U= 0 ou 1)
                            DirName = NomTableau(i).ToString
                            DirName = IO.Path.GetFileName(DirName)
                            DirName = Replace(DirName, ".vdd", "")

                            cboFabricant00.Items.Add(DirName)
                            cboFabricant01.Items.Add(DirName)
                            cboFabricant02.Items.Add(DirName)
                            cboFabricant03.Items.Add(DirName)
                            Exit While
                        End If
                    End If

                End While

                FileClose(intFichier)

            Next 'Fin de l'analyse fichier par fichier
        End If
    End Sub
End Module
