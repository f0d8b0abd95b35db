' Saves a glazing typed on this form as a new user record. The click handler checks the thickness,
' builds a Vitrages value from the combo boxes and text boxes, and splits the dotted composition
' into at most five layer thicknesses. It then inserts a row into the shared TabVerre_FicUtil
' table so that rows stay ordered by range (column 2). Next it appends one tab-separated line to
' the .vdd file named in cboFilename under PATHTEMP, unless Check_Glass_Exist reports the glass as
' present, in which case the user may go on to the cmdSaisieDuVitrage06 handler. It depends on the
' class-level values l and NumFic_util, and any exception is shown in a message box.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO

Partial Friend Class frmSaisieDuVitrage_XPP50
	Inherits System.Windows.Forms.Form
	
	'UPGRADE_WARNING: L'événement cmdSaisieDuVitrage01.Click a changé. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="76E12B34-041E-480F-AAD0-B0A19F9D79C3"
	Private Sub cmdSaisieDuVitrage01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaisieDuVitrage01.Click
		
        ' A thickness that reads as zero ("0", "0.0", "00") is rejected before the glass table or the file is touched.
        If Val(getNum(Trim(cboEpaisseur.Text))) = 0 Then
            MsgBox(TradText454, MsgBoxStyle.OkOnly, "XP P50-777")
            Exit Sub
        End If
		Dim i As Short
		Dim m As Short
		Dim j, k As Short
		Dim path_uti_Nom_Fichier As String
		' AA is never assigned in this handler, and Retour is only set on the duplicate path, so
		' both are written as 0 in the file line below.
		Dim AA As Short
		Dim Retour As Integer
		' Verre_unitaire gathers one glazing record. Tab_Epaisseur receives the layer thicknesses
		' after reversal; the ReDim below sizes it 0 to 5, but at most indexes 0 to 4 are filled.
		Dim Verre_unitaire As Vitrages
		Dim Tab_Epaisseur() As Double
		
        Try
            ' The manufacturer index is copied from frmXPP50 into the shared IndexFabriquant
            ' before any input is parsed.
            IndexFabriquant = frmXPP50.IndexFabricant_XPP50

            ReDim Tab_Epaisseur(5)
            ' Calcul du nombre de Feuilles
            With Verre_unitaire

                .Gamme = cboGamme.Text
                .Designation = cboDesignation.Text
                .Epaisseur = Val(getNum(cboEpaisseur.Text))

                'Saisi de l'épaisseur pour chaque feuille :
                '------------------------------------------

                If Trim(txtComposition.Text) <> TradText081 Then
                    Dim Tab_Epaisseur_inv As Object
                    Dim tab_Compo_inv As Object

                    ' Inversion des Tableaux de feuilles et d'épaisseurs:
                    ' -------------------------------------------------

                    Tab_Epaisseur_inv = Split(txtComposition.Text, ".") ' ma compo saisie 
                    ' Two separate Split results are needed so the reversal can read from one
                    ' array while overwriting the other; reversing inside a single array would
                    ' overwrite parts not yet read.
                    tab_Compo_inv = Split(txtComposition.Text, ".")

                    ' Walks tab_Compo_inv from its end while k counts up. For the composition
                    ' "6.12.4", Tab_Epaisseur_inv becomes 4, 12, 6, so the last layer typed ends
                    ' up as Ep0.
                    i = UBound(Tab_Epaisseur_inv)
                    k = 0
                    While i >= 0
                        Tab_Epaisseur_inv(k) = tab_Compo_inv(i)
                        i = i - 1
                        k = k + 1
                    End While

                    ' Mise à jour des epaisseurs saisie dans les objects verres
                    For i = 0 To UBound(Tab_Epaisseur_inv)
                        ' A part is stored only if it is numeric and there are five parts or
                        ' fewer. A non-numeric part in a short composition is silently skipped, so
                        ' its Ep field is not set here.
                        If (IsNumeric(Tab_Epaisseur_inv(i))) And UBound(Tab_Epaisseur_inv) < 5 Then
                            Tab_Epaisseur(i) = Tab_Epaisseur_inv(i)
                            If i = 0 Then
                                Verre_unitaire.Ep0 = Tab_Epaisseur(i)
                            ElseIf i = 1 Then
                                Verre_unitaire.Ep1 = Tab_Epaisseur(i)
                            ElseIf i = 2 Then
                                Verre_unitaire.Ep2 = Tab_Epaisseur(i)
                            ElseIf i = 3 Then
                                Verre_unitaire.Ep3 = Tab_Epaisseur(i)
                            ElseIf i = 4 Then
                                Verre_unitaire.Ep4 = Tab_Epaisseur(i)
                            End If

                        ElseIf UBound(Tab_Epaisseur_inv) > 4 Then
                            ' Six or more parts stop the handler before any table row or file line
                            ' is produced.
                            MsgBox(TradText451, MsgBoxStyle.OkOnly, "XP P50-777")
                            Exit Sub
                        End If
                    Next

                    'FIN___________________________
                Else
                    ' Without a composition, the whole thickness is treated as a single layer held
                    ' in Ep0.
                    .Ep0 = Val(getNum((cboEpaisseur.Text)))
                    .Ep2 = 0
                    .Ep3 = 0
                    .Ep4 = 0
                End If

                ' Val turns text with no leading number into 0, so blank boxes give 0 here. Ab1En,
                ' Ab2En, Ab1L and Ab2L are filled but are not copied into TabVerre_FicUtil below.
                .TrEn = Val(getNum(txtSaisie_Vitrage00.Text))
                .Re1En = Val(getNum(txtSaisie_Vitrage01.Text))
                .Ab1En = Val(getNum(txtSaisie_Vitrage02.Text))
                .Emn1 = Val(getNum(txtSaisie_Vitrage03.Text))
                .Re2En = Val(getNum(txtSaisie_Vitrage04.Text))
                .Ab2En = Val(getNum(txtSaisie_Vitrage05.Text))
                .Emn2 = Val(getNum(txtSaisie_Vitrage06.Text))
                .TrL = Val(getNum(txtSaisie_Vitrage07.Text))
                .Re1L = Val(getNum(txtSaisie_Vitrage08.Text))
                .Ab1L = Val(getNum(txtSaisie_Vitrage09.Text))
                .Re2L = Val(getNum(txtSaisie_Vitrage10.Text))
                .Ab2L = Val(getNum(txtSaisie_Vitrage11.Text))

            End With

            '------------------------------------------------------------------
            '-    Mise à Jour de TabVerre_FicUtil ()                          -   
            '------------------------------------------------------------------


            '--------------------------------------------------------
            '- 1/- Verifier la gamme et si c'est differente changer.

            m = l + 1
            ' m = l + 1 is the new last row index. ReDim Preserve can only grow the last
            ' dimension, which is why rows are the second index and the 19 fields the first. Field
            ' index 0 is not used.
            ReDim Preserve TabVerre_FicUtil(19, m)
            If m > 1 Then

                ' Insertion step: while the new range sorts before the range in the row above (VB
                ' string comparison), that row is copied one slot down and m moves up. With ranges
                ' A, C, E in rows 1 to 3 and a new B, m goes from 4 to 3 to 2, and the loop stops
                ' at m = 2.
                While (m > 2 And Verre_unitaire.Gamme < TabVerre_FicUtil(2, m - 1))
                    For j = 1 To 19
                        TabVerre_FicUtil(j, m) = TabVerre_FicUtil(j, m - 1)
                    Next j
                    m = m - 1
                End While


                ' Row 1 is handled here because the loop stops at m = 2. In the example, B is not
                ' less than A, so the new glass lands in row 2. Row 0 is never compared.
                If m = 2 And Verre_unitaire.Gamme < TabVerre_FicUtil(2, m - 1) Then
                    For j = 1 To 19
                        TabVerre_FicUtil(j, m) = TabVerre_FicUtil(j, m - 1)
                    Next j
                    m = m - 1
                End If
                'Remplir vitrage de sortie.

                TabVerre_FicUtil(1, m) = Verre_unitaire.Designation
                ' Columns 1 to 16 hold the designation, range, total thickness, Ep0 to Ep4, then
                ' the light and energy values as CStr text. Columns 17 and 18 start blank, and
                ' column 19 holds the manufacturer.
                TabVerre_FicUtil(2, m) = Verre_unitaire.Gamme
                TabVerre_FicUtil(3, m) = CStr(Verre_unitaire.Epaisseur)
                TabVerre_FicUtil(4, m) = CStr(Verre_unitaire.Ep0)
                TabVerre_FicUtil(5, m) = CStr(Verre_unitaire.Ep1)
                TabVerre_FicUtil(6, m) = CStr(Verre_unitaire.Ep2)
                TabVerre_FicUtil(7, m) = CStr(Verre_unitaire.Ep3)
                TabVerre_FicUtil(8, m) = CStr(Verre_unitaire.Ep4)
                TabVerre_FicUtil(9, m) = CStr(Verre_unitaire.TrL)
                TabVerre_FicUtil(10, m) = CStr(Verre_unitaire.Re1L)
                TabVerre_FicUtil(11, m) = CStr(Verre_unitaire.Re2L)
                TabVerre_FicUtil(12, m) = CStr(Verre_unitaire.TrEn)
                TabVerre_FicUtil(13, m) = CStr(Verre_unitaire.Re1En)
                TabVerre_FicUtil(14, m) = CStr(Verre_unitaire.Emn1)
                TabVerre_FicUtil(15, m) = CStr(Verre_unitaire.Re2En)
                TabVerre_FicUtil(16, m) = CStr(Verre_unitaire.Emn2)
                TabVerre_FicUtil(17, m) = ""
                TabVerre_FicUtil(18, m) = ""
                TabVerre_FicUtil(19, m) = cboFabricant.Text

                ' Corriger si un champ vide il doit contenir la valeur O

                For k = 1 To 19
                    ' Every blank field, including columns 17 and 18 and an empty designation,
                    ' becomes "0", so the row holds no empty strings.
                    If TabVerre_FicUtil(k, m) = "" Then
                        TabVerre_FicUtil(k, m) = "0"
                    End If
                Next k
            Else
                'Remplir vitrage de sortie.

                TabVerre_FicUtil(1, m) = Verre_unitaire.Designation
                ' With fewer than two rows there is nothing to order, so the record goes straight
                ' into row m.
                TabVerre_FicUtil(2, m) = Verre_unitaire.Gamme
                TabVerre_FicUtil(3, m) = CStr(Verre_unitaire.Epaisseur)
                TabVerre_FicUtil(4, m) = CStr(Verre_unitaire.Ep0)
                TabVerre_FicUtil(5, m) = CStr(Verre_unitaire.Ep1)
                TabVerre_FicUtil(6, m) = CStr(Verre_unitaire.Ep2)
                TabVerre_FicUtil(7, m) = CStr(Verre_unitaire.Ep3)
                TabVerre_FicUtil(8, m) = CStr(Verre_unitaire.Ep4)
                TabVerre_FicUtil(9, m) = CStr(Verre_unitaire.TrL)
                TabVerre_FicUtil(10, m) = CStr(Verre_unitaire.Re1L)
                TabVerre_FicUtil(11, m) = CStr(Verre_unitaire.Re2L)
                TabVerre_FicUtil(12, m) = CStr(Verre_unitaire.TrEn)
                TabVerre_FicUtil(13, m) = CStr(Verre_unitaire.Re1En)
                TabVerre_FicUtil(14, m) = CStr(Verre_unitaire.Emn1)
                TabVerre_FicUtil(15, m) = CStr(Verre_unitaire.Re2En)
                TabVerre_FicUtil(16, m) = CStr(Verre_unitaire.Emn2)
                TabVerre_FicUtil(17, m) = ""
                TabVerre_FicUtil(18, m) = ""
                TabVerre_FicUtil(19, m) = cboFabricant.Text
                ' Corriger si un champ vide il doit contenir la valeur O

                For k = 1 To 19
                    If TabVerre_FicUtil(k, m) = "" Then
                        TabVerre_FicUtil(k, m) = "0"
                    End If
                Next k

                ' A free file number is taken only on this path. On the sorted path, FileOpen
                ' below uses whatever NumFic_util already holds.
                NumFic_util = FreeFile()

            End If

            '==================================================================
            '=   F I C H I E R    U T I L I S A T E U R                       =   
            '==================================================================

            path_uti_Nom_Fichier = PATHTEMP & "\Base Utilisateur\Vitrages\" & cboFilename.Text & ".vdd"
            ' The table row is already in place here, so if the required-field check below fails,
            ' the new row stays in TabVerre_FicUtil even though nothing is written to disk.
            Dim filInfoFicUtil As FileInfo

            ' Manufacturer, range and txtSaisie_Vitrage00 to txtSaisie_Vitrage10 must be
            ' non-empty. The designation, the filename and txtSaisie_Vitrage11 are not checked.
            If cboFabricant.Text <> "" And cboGamme.Text <> "" And txtSaisie_Vitrage00.Text <> "" And txtSaisie_Vitrage01.Text <> "" And txtSaisie_Vitrage02.Text <> "" And txtSaisie_Vitrage03.Text <> "" And txtSaisie_Vitrage04.Text <> "" And txtSaisie_Vitrage05.Text <> "" And txtSaisie_Vitrage06.Text <> "" And txtSaisie_Vitrage07.Text <> "" And txtSaisie_Vitrage08.Text <> "" And txtSaisie_Vitrage09.Text <> "" And txtSaisie_Vitrage10.Text <> "" Then
                filInfoFicUtil = New FileInfo(path_uti_Nom_Fichier)
                ' Check_Glass_Exist receives the file path and decides whether this glass is
                ' already recorded; a line is appended only when it returns False.
                If Not Check_Glass_Exist(path_uti_Nom_Fichier) Then

                    If filInfoFicUtil.Exists Then
                        FileOpen(NumFic_util, path_uti_Nom_Fichier, OpenMode.Append)
                        ' The line is built from the table's last row index,
                        ' UBound(TabVerre_FicUtil, 2), and has 21 tab-separated fields: columns 1
                        ' to 16, two literal 0s, the manufacturer, then AA and Retour, both 0 at
                        ' this point.
                        PrintLine(NumFic_util, Trim(TabVerre_FicUtil(1, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(2, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(3, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(4, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(5, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(6, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(7, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(8, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(9, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(10, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(11, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(12, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(13, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(14, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(15, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(16, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & "0" & ChrW(9) & "0" & ChrW(9) & Trim(TabVerre_FicUtil(19, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & CStr(AA) & ChrW(9) & CStr(Retour))
                        FileClose(NumFic_util)
                    Else
                        'ce code correspond au besoin au lors de la creation d'un AVG 
                        Using objWrt As New StreamWriter(path_uti_Nom_Fichier, True, System.Text.Encoding.Default)
                            ' Writes the same 21-field line. The StreamWriter opens in append
                            ' mode, which creates the file when it is absent, and writes with the
                            ' system default code page.
                            objWrt.WriteLine(Trim(TabVerre_FicUtil(1, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(2, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(3, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(4, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(5, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(6, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(7, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(8, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(9, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(10, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(11, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(12, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(13, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(14, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(15, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & Trim(TabVerre_FicUtil(16, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & "0" & ChrW(9) & "0" & ChrW(9) & Trim(TabVerre_FicUtil(19, UBound(TabVerre_FicUtil, 2))) & ChrW(9) & CStr(AA) & ChrW(9) & CStr(Retour))
                            objWrt.Close()
                        End Using
                    End If
                    ' The success message appears only after a line has been written.
                    MsgBox(TradText154, MsgBoxStyle.OkOnly, "XP P50-777")
                    Exit Sub
                Else

                    ' On a duplicate, the yes/no answer is stored in Retour as an integer. Yes
                    ' passes control to the cmdSaisieDuVitrage06 handler with the same sender and
                    ' arguments.
                    Retour = System.Windows.Forms.MessageBox.Show(TradText462, "XP P50-777", System.Windows.Forms.MessageBoxButtons.YesNo)
                    If Retour = Windows.Forms.DialogResult.Yes Then
                        cmdSaisieDuVitrage06.Focus()
                        cmdSaisieDuVitrage06_Click(eventSender, eventArgs)
                    End If
                    Exit Sub
                End If
            Else

                ' Reached when any required box is blank; the table row added above is kept.
                MsgBox(TradText428, MsgBoxStyle.OkOnly, "XP P50-777")

            End If

            Exit Sub

        Catch ex As Exception
            ' Exceptions from parsing, array access or file I/O end here, and only their message
            ' is shown.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "XP P50-777")
        End Try

    End Sub

End Class
