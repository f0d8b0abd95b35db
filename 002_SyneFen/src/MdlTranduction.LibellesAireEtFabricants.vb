' Translates the text of the label showing fill percentages into the language held in Langage, and
' rebuilds the four manufacturer combo boxes on FrmPrincipale. changelblPourcentageDAire works
' through word groups (forced, natural, breathing, air, then argon, krypton and xenon) and
' replaces whichever other-language form it finds with the target form. changeCboFabricant saves
' each combo's current text and refills the lists with three translated fixed entries plus the
' file names found in the Base VD_Vitrages folder beside the executable. It then writes the saved
' texts back. The fixed entries come from TradText009 to TradText011 as they stand at call time,
' so those strings must already hold the current language.
Imports VB = Microsoft.VisualBasic
Imports Tao.OpenGl
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility.VB6


Partial Module MdlTranduction


    ''' <summary>
    ''' Contains and Replace here are case-sensitive and ordinal, so "forced" in lower case is left
    ''' untouched. When Langage matches none of the four handled values, no branch returns and the
    ''' function reaches End Function, giving Nothing.
    ''' </summary>
    Public Function changelblPourcentageDAire(ByVal Str As String) As String
        'changement du texte du label pour garder les bons pourcentage document: VD-VD-Doc026-00 (traduction)
        If Langage = "Français" Then
            'traduction Ok

            If Str.Contains("Forzada") Then
                ' Replace changes every occurrence of the matched word. The GoTo then skips the
                ' other sources of the same group, so if a text held both "Forzada" and "Forced",
                ' only "Forzada" would be converted.
                Str = Str.Replace("Forzada", "Forcée") : GoTo suitTraFr
            End If

            If Str.Contains("Forced") Then
                Str = Str.Replace("Forced", "Forcée") : GoTo suitTraFr
            End If

            If Str.Contains("gezwungen") Then
                Str = Str.Replace("gezwungen", "Forcée") : GoTo suitTraFr
            End If

suitTraFr:

            ' "Naturelle" is already the French form, so only the Spanish/English and German words
            ' are looked for.
            If Str.Contains("Natural") Then
                Str = Str.Replace("Natural", "Naturelle") : GoTo suitTraFr2
            End If

            If Str.Contains("natürlich") Then
                Str = Str.Replace("natürlich", "Naturelle") : GoTo suitTraFr2
            End If

suitTraFr2:

            If Str.Contains("Respiración") Then
                Str = Str.Replace("Respiración", "Respirant") : GoTo suitTraFr3
            End If

            If Str.Contains("Respiration") Then
                Str = Str.Replace("Respiration", "Respirant") : GoTo suitTraFr3
            End If

            If Str.Contains("Atmung") Then
                Str = Str.Replace("Atmung", "Respirant") : GoTo suitTraFr3
            End If

suitTraFr3:

            ' "Air" is already the French word, so only "Aire" and "Luft" need converting; for
            ' example "Aire 10%" becomes "Air 10%".
            If Str.Contains("Aire") Then
                Str = Str.Replace("Aire", "Air") : GoTo suitTraFr4
            End If

            If Str.Contains("Luft") Then
                Str = Str.Replace("Luft", "Air") : GoTo suitTraFr4
            End If

suitTraFr4:

            ' The gas names only differ by the Spanish accents. These three checks are
            ' independent, with no GoTo, so a text naming several gases has each one converted.
            If Str.Contains("Argón") Then Str = Str.Replace("Argón", "Argon")

            If Str.Contains("Criptón") Then Str = Str.Replace("Criptón", "Krypton")

            If Str.Contains("Xenón") Then Str = Str.Replace("Xenón", "Xenon")

suitTraFr5:

            Return Str

        ElseIf Langage = "Anglais" Then
            'traduction Ok
            If Str.Contains("Forzada") Then
                ' English branch, same group-by-group pattern as the French one, with English as
                ' the target.
                Str = Str.Replace("Forzada", "Forced") : GoTo suitTraAng
            End If

            If Str.Contains("Forcée") Then
                Str = Str.Replace("Forcée", "Forced") : GoTo suitTraAng
            End If

            If Str.Contains("gezwungen") Then
                Str = Str.Replace("gezwungen", "Forced") : GoTo suitTraAng
            End If

suitTraAng:

            If Str.Contains("Naturelle") Then
                Str = Str.Replace("Naturelle", "Natural") : GoTo suitTraAng2
            End If

            If Str.Contains("Natural") Then
                Str = Str.Replace("Natural", "Natural") : GoTo suitTraAng2
            End If

            If Str.Contains("natürlich") Then
                Str = Str.Replace("natürlich", "Natural") : GoTo suitTraAng2
            End If

suitTraAng2:

            If Str.Contains("Respirant") Then
                Str = Str.Replace("Respirant", "Respiration") : GoTo suitTraAng3
            End If

            If Str.Contains("Respiración") Then
                Str = Str.Replace("Respiración", "Respiration") : GoTo suitTraAng3
            End If

            If Str.Contains("Atmung") Then
                Str = Str.Replace("Atmung", "Respiration") : GoTo suitTraAng3
            End If

suitTraAng3:

            ' "Air" is skipped as a source because it is already the English form.
            If Str.Contains("Aire") Then
                Str = Str.Replace("Aire", "Air") : GoTo suitTraAng4
            End If

            If Str.Contains("Luft") Then
                Str = Str.Replace("Luft", "Air") : GoTo suitTraAng4
            End If

suitTraAng4:
            ' Removes the Spanish accents from the gas names, exactly as in the French branch.
            If Str.Contains("Argón") Then Str = Str.Replace("Argón", "Argon")
            If Str.Contains("Criptón") Then Str = Str.Replace("Criptón", "Krypton")
            If Str.Contains("Xenón") Then Str = Str.Replace("Xenón", "Xenon")
suitTraAng5:
            Return Str

        ElseIf Langage = "Allemand" Then
            'traduction Ok
            If Str.Contains("Forzada") Then
                ' German branch; each group maps every other form onto the German word.
                Str = Str.Replace("Forzada", "gezwungen") : GoTo suitTraAll
            End If

            If Str.Contains("Forced") Then
                Str = Str.Replace("Forced", "gezwungen") : GoTo suitTraAll
            End If

            If Str.Contains("Forcée") Then
                Str = Str.Replace("Forcée", "gezwungen") : GoTo suitTraAll
            End If

suitTraAll:

            If Str.Contains("Naturelle") Then
                Str = Str.Replace("Naturelle", "natürlich") : GoTo suitTraAll2
            End If

            If Str.Contains("Natural") Then
                Str = Str.Replace("Natural", "natürlich") : GoTo suitTraAll2
            End If

            If Str.Contains("natürlich") Then
                Str = Str.Replace("natürlich", "natürlich") : GoTo suitTraAll2
            End If

suitTraAll2:

            If Str.Contains("Respirant") Then
                Str = Str.Replace("Respirant", "Atmung") : GoTo suitTraAll3
            End If

            If Str.Contains("Respiración") Then
                Str = Str.Replace("Respiración", "Atmung") : GoTo suitTraAll3
            End If

            If Str.Contains("Respiration") Then
                Str = Str.Replace("Respiration", "Atmung") : GoTo suitTraAll3
            End If

suitTraAll3:

            ' "Aire" must be tested before "Air" because "Air" is a substring of "Aire". With the
            ' order swapped, "Aire 90%" would become "Lufte 90%".
            If Str.Contains("Aire") Then
                Str = Str.Replace("Aire", "Luft") : GoTo suitTraAll4
            End If

            If Str.Contains("Air") Then
                Str = Str.Replace("Air", "Luft") : GoTo suitTraAll4
            End If

suitTraAll4:
            ' German keeps the unaccented gas names, so only the Spanish spellings are converted.
            If Str.Contains("Argón") Then Str = Str.Replace("Argón", "Argon")
            If Str.Contains("Criptón") Then Str = Str.Replace("Criptón", "Krypton")
            If Str.Contains("Xenón") Then Str = Str.Replace("Xenón", "Xenon")
suitTraAll5:
            Return Str
        ElseIf Langage = "Espagnol" Then
            'traduction Ok
            If Str.Contains("Forcée") Then
                ' Spanish branch; here the gas names are converted the other way, adding accents
                ' at the end.
                Str = Str.Replace("Forcée", "Forzada") : GoTo suitTraEsp
            End If

            If Str.Contains("Forced") Then
                Str = Str.Replace("Forced", "Forzada") : GoTo suitTraEsp
            End If

            If Str.Contains("gezwungen") Then
                Str = Str.Replace("gezwungen", "Forzada") : GoTo suitTraEsp
            End If

suitTraEsp:

            ' "Natural" is already the Spanish form, so only the French and German words are
            ' converted.
            If Str.Contains("Naturelle") Then
                Str = Str.Replace("Naturelle", "Natural") : GoTo suitTraEsp2
            End If

            If Str.Contains("natürlich") Then
                Str = Str.Replace("natürlich", "Natural") : GoTo suitTraEsp2
            End If

suitTraEsp2:

            If Str.Contains("Respirant") Then
                Str = Str.Replace("Respirant", "Respiración") : GoTo suitTraEsp3
            End If

            If Str.Contains("Respiration") Then
                Str = Str.Replace("Respiration", "Respiración") : GoTo suitTraEsp3
            End If

            If Str.Contains("Atmung") Then
                Str = Str.Replace("Atmung", "Respiración") : GoTo suitTraEsp3
            End If

suitTraEsp3:

            ' The guard stops "Aire" from being read as "Air" plus "e". Without it, "Aire 90%"
            ' would become "Airee 90%". A text that already contains "Aire" is left as it is, even
            ' if it also holds a bare "Air".
            If Str.Contains("Air") AndAlso Not Str.Contains("Aire") Then
                Str = Str.Replace("Air", "Aire") : GoTo suitTraEsp4
            End If

            If Str.Contains("Luft") Then
                Str = Str.Replace("Luft", "Aire") : GoTo suitTraEsp4
            End If

suitTraEsp4:
            ' Adds the Spanish accents, for example "Argon 90%" becomes "Argón 90%". These checks
            ' are independent, so each gas named is converted.
            If Str.Contains("Argon") Then Str = Str.Replace("Argon", "Argón")
            If Str.Contains("Krypton") Then Str = Str.Replace("Krypton", "Criptón")
            If Str.Contains("Xenon") Then Str = Str.Replace("Xenon", "Xenón")
suitTraEsp5:
            Return Str
        End If
    End Function

    ''' <summary>
    ''' Each of the four combos gets the same list: three fixed translated entries followed by one
    ''' entry per file in the folder. The text shown in each combo before the call is put back
    ''' afterwards.
    ''' </summary>
    Public Sub changeCboFabricant()
        'Ok document VD-VD-Doc026-00
        Dim sauve0 As Object
        Dim sauve1 As Object
        Dim sauve2 As Object
        Dim sauve3 As Object
        'cree un tableau avec les element vitrages traitrés
        sauve0 = FrmPrincipale.cboFabricant00.Text
        sauve1 = FrmPrincipale.cboFabricant01.Text
        sauve2 = FrmPrincipale.cboFabricant02.Text
        sauve3 = FrmPrincipale.cboFabricant03.Text
        'clear la combo 
        FrmPrincipale.cboFabricant00.Items.Clear()
        FrmPrincipale.cboFabricant01.Items.Clear()
        FrmPrincipale.cboFabricant02.Items.Clear()
        FrmPrincipale.cboFabricant03.Items.Clear()
        Dim filename As String = ""
        Dim fichiers As String()
        'rajoute les elements de départ puis les element ouvert avec boucle. cet ajout est donc numerique corespondance liee au nom temperature fournisseur colonne position
        For u As Short = 0 To 3
            Select Case u
                Case 0
                    SetItemString(FrmPrincipale.cboFabricant00, 0, TradText009)
                    SetItemString(FrmPrincipale.cboFabricant00, 1, TradText010)
                    SetItemString(FrmPrincipale.cboFabricant00, 2, TradText011)
                Case 1
                    SetItemString(FrmPrincipale.cboFabricant01, 0, TradText009)
                    SetItemString(FrmPrincipale.cboFabricant01, 1, TradText010)
                    SetItemString(FrmPrincipale.cboFabricant01, 2, TradText011)
                Case 2
                    SetItemString(FrmPrincipale.cboFabricant02, 0, TradText009)
                    SetItemString(FrmPrincipale.cboFabricant02, 1, TradText010)
                    SetItemString(FrmPrincipale.cboFabricant02, 2, TradText011)
                Case 3
                    SetItemString(FrmPrincipale.cboFabricant03, 0, TradText009)
                    SetItemString(FrmPrincipale.cboFabricant03, 1, TradText010)
                    SetItemString(FrmPrincipale.cboFabricant03, 2, TradText011)
            End Select
        Next u

        ' Dir is used only as a test that the folder holds at least one normal file. When it
        ' returns an empty string, the combos keep just the three fixed entries and the saved
        ' texts are not written back.
        filename = Dir(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\", FileAttribute.Normal)
        If filename = "" Then

        Else
            'filename n'est pas vide
            fichiers = Directory.GetFiles(My.Application.Info.DirectoryPath & "\Base VD_Vitrages\")
            ' Sorting makes the combo order alphabetical rather than whatever order the file
            ' system lists the files in.
            System.Array.Sort(fichiers)
            For i = 0 To UBound(fichiers)
                filename = fichiers(i).ToString
                filename = IO.Path.GetFileName(filename)
                ' Strips the extension for display, for example "Fabricant A.vdd" gives "Fabricant
                ' A". Replace removes every occurrence of ".vdd" and matches case, so a name
                ' ending in ".VDD" keeps its extension.
                filename = Replace(filename, ".vdd", "")
                FrmPrincipale.cboFabricant00.Items.Add(filename)
                FrmPrincipale.cboFabricant01.Items.Add(filename)
                FrmPrincipale.cboFabricant02.Items.Add(filename)
                FrmPrincipale.cboFabricant03.Items.Add(filename)
            Next i
            ' The text is emptied first so that the following SelectedText assignment yields
            ' exactly the saved string, rather than merging it into leftover text.
            FrmPrincipale.cboFabricant00.Text = ""
            FrmPrincipale.cboFabricant01.Text = ""
            FrmPrincipale.cboFabricant02.Text = ""
            FrmPrincipale.cboFabricant03.Text = ""
            'restitue les element vitrage prealablement sauvegardé
            FrmPrincipale.cboFabricant00.SelectedText = sauve0
            FrmPrincipale.cboFabricant01.SelectedText = sauve1
            FrmPrincipale.cboFabricant02.SelectedText = sauve2
            FrmPrincipale.cboFabricant03.SelectedText = sauve3
        End If
        'end document VD-VD-Doc026-00
    End Sub

End Module
