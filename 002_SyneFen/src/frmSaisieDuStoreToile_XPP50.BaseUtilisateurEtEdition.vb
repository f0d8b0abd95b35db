' Handles data entry for one store record. Leave handlers recompute the remaining percentages as
' 100 minus two entered values and warn when the result is negative. The colour combo turns its
' index into a hex string kept in SV_hexColor. Records are tab-separated lines in a .vdd file,
' under the user base folder, named by cboFilename: EnregisterBaseUtil appends one, and
' Check_Store_Exist looks for a matching maker, range and designation. cmdSaisieDuStore02_Click
' validates the form, then either offers an insertion or updates the matching record once
' Check_Store_Exist has loaded its last two fields.
Option Strict Off
Option Explicit On
Partial Public Class frmSaisieDuStoreToile_XPP50
    Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
#End Region
    '++++++++++++++++++++++++++++++++
    '+ Déclaration des Variables !!!   
    '++++++++++++++++++++++++++++++++
    'Gestion du volume de vide  Centimetres
    Private Sub txtStore07_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore07.Leave
        ' Remainder is 100 minus txtStore03 minus txtStore07: with 30 and 25 it gives 45, but with
        ' 60 and 50 it gives -10, which triggers the warning below.
        txtStore08.Text = getNum((100 - (Val(getNum(txtStore03.Text))) - (Val(getNum(txtStore07.Text)))))
        If Val(getNum(txtStore08.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
            ' Focus goes back to the field just left so the user corrects it before moving on; the
            ' negative remainder stays displayed.
            txtStore07.Focus()
        End If
    End Sub
    'Gestion du volume de vide  de la Feuille de Verre  1
    Private Sub txtStore10_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore10.Leave
        ' Leaving txtStore10 refreshes both remainders because it is the shared term of txtStore12
        ' and txtStore14.
        txtStore12.Text = getNum((100 - (Val(getNum(txtStore10.Text))) - (Val(getNum(txtStore11.Text)))))
        txtStore14.Text = getNum((100 - (Val(getNum(txtStore10.Text))) - (Val(getNum(txtStore13.Text)))))
        If Val(getNum(txtStore12.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore10.Focus()
            ' Exit Sub keeps the user to one message: when both remainders are negative only the
            ' first is reported.
            Exit Sub
        End If
        If Val(getNum(txtStore14.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore10.Focus()
            Exit Sub
        End If
    End Sub
    'Gestion du volume de vide  de la Feuille de Verre  1
    Private Sub txtStore11_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore11.Leave
        ' Only txtStore12 depends on txtStore11, so txtStore14 is left untouched here.
        txtStore12.Text = getNum((100 - (Val(getNum(txtStore10.Text))) - (Val(getNum(txtStore11.Text)))))
        If Val(getNum(txtStore12.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore11.Focus()
        End If
    End Sub
    'Gestion du volume de vide  de la Feuille de Verre  2
    Private Sub txtStore13_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore13.Leave
        ' Only txtStore14 depends on txtStore13, so txtStore12 is left untouched here.
        txtStore14.Text = getNum((100 - (Val(getNum(txtStore10.Text))) - (Val(getNum(txtStore13.Text)))))
        If Val(getNum(txtStore14.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
            txtStore13.Focus()
        End If
    End Sub
    '============================================
    '=== Enregistrer dans une Base Utilisateur !!
    '============================================
    Public Sub EnregisterBaseUtil()
        Dim nf As Short
        nf = FreeFile()
        ' Append mode creates the file if absent and otherwise adds the record at its end, so
        ' saving the same store twice leaves two lines.
        FileOpen(nf, PATHTEMP & "\Base Utilisateur\Stores\Toile\" & cboFilename.Text & ".vdd", OpenMode.Append)

        ' Field order is what Check_Store_Exist reads back: indices 0 to 2 are maker, range and
        ' designation, 17 is SV_hexColor, and the two trailing "0" fields are indices 18 and 19,
        ' giving 20 fields. Print adds no line break itself, hence the closing vbCrLf.
        Print(nf, Trim(cboFabricant.Text) & vbTab & Trim(cboGamme.Text) & vbTab & _
         Trim(cboDesignation.Text) & vbTab & CboStore05.Text & vbTab & _
                      txtStore03.Text & vbTab & txtStore04.Text & vbTab & _
                      txtStore06.Text & vbTab & txtStore07.Text & vbTab & _
                      txtStore09.Text & vbTab & txtStore10.Text & vbTab & _
                      txtStore11.Text & vbTab & txtStore13.Text & vbTab & _
                      Text1_01.Text & vbTab & Text1_02.Text & vbTab & _
                      txtStore02.Text & vbTab & Text1_03.Text & vbTab & _
                      ComboCertif.SelectedIndex & vbTab & _
                      SV_hexColor & vbTab & _
                      "0" & vbTab & "0" & vbCrLf)
        FileClose(nf)

    End Sub
    '============================================
    ' Vérifie si le fichier existe !!
    '============================================
    Public Function FileExist(ByRef Filename As String) As Boolean
        Dim str As Object
        Dim FullName As String
        ' Dir with a folder path starts an enumeration of its normal files; each later Dir() call
        ' with no argument returns the next name and "" once the list is exhausted.
        str = Dir(PATHTEMP & "\Base Utilisateur\Stores\Toile\", FileAttribute.Normal)    ' Recherche le premier fichier. 
        FullName = Filename & ".vdd"
        ' FileExist starts as False as the implicit return value, so it stays False when the
        ' folder is empty or no name matches.
        Do While str <> ""
            If (str = FullName) Then
                FileExist = True
                Exit Do
            End If
            str = Dir()    '  Recherche un autre fichier.
        Loop
        Return FileExist
    End Function
    Private Sub cboStore05_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboStore05.SelectedIndexChanged
        ' Cases follow the item order of CboStore05, so reordering the items changes the colours.
        Select Case CboStore05.SelectedIndex
            Case 0
                SV_hexColor = "#FFFFFF"
            Case 1
                ' #AntiqueWhite
                SV_hexColor = "#FAEBD7"
            Case 2
                ' #Gris1
                SV_hexColor = "#DDDDDA"
            Case 3
                ' #LightGray
                SV_hexColor = "#D3D3D3"
            Case 4
                ' #30% Gris foncé
                SV_hexColor = "#757D70"
            Case 5
                ' #Gris2
                SV_hexColor = "#666666"
            Case 6
                ' #Gris3
                SV_hexColor = "#464646"
            Case 7
                ' #Noir
                SV_hexColor = "#000000"
            Case 8
                ' #LémonChiffon
                SV_hexColor = "#FFFFCC"
            Case 9
                ' #Jaune
                SV_hexColor = "#FFFF00"
            Case 10
                ' #JaunePastel
                SV_hexColor = "#DCFF85"
            Case 11
                ' #Orange
                SV_hexColor = "#F26C4F"
            Case 12
                ' #Rouge
                SV_hexColor = "#FF0000"
            Case 13
                ' #Rouge Foncé
                SV_hexColor = "#980000"
            Case 14
                ' #Vert Pâle
                SV_hexColor = "#CCFFCC"
            Case 15
                ' #Vert Clair LightGreen
                SV_hexColor = "#90EE90"
            Case 16
                ' #Vert foncé Dark
                SV_hexColor = "#006400"
            Case 17
                ' #Bleu Clair
                SV_hexColor = "#87CEFA"
            Case 18
                ' #Bleu Moyen
                SV_hexColor = "#0000FF"
            Case 19
                ' #Bleu foncé
                SV_hexColor = "#00008B"
            Case Else
                ' #Blanc par defaut
                SV_hexColor = "#FFFFFF"
        End Select
    End Sub
    '=======================================================================
    '=== InputEnergyLight => Importation Données Store Toile Puis Verre  ===
    '=======================================================================
    Private Sub InputEnergyLight()

        Dim fnum As Short    ' Numéro de fichier à utiliser.
        Dim TampText As String
        Dim TText(5) As Object
        ' Nothing is changed when the result file is missing, so the fields keep their current
        ' values.
        If Not System.IO.File.Exists(PATHTEMP & "\Temp\Spectral_Glass_ID_Result.out") Then Exit Sub
        fnum = FreeFile()    ' Obtient un numéro de fichier disponible.
        FileOpen(fnum, PATHTEMP & "\Temp\Spectral_Glass_ID_Result.out", OpenMode.Input, OpenAccess.Read, OpenShare.Shared, -1)

        Do While Not EOF(fnum)
            TampText = LineInput(fnum)
            TText = Split(TampText, vbTab)
            ' Only lines whose first field is numeric are used; since each such line overwrites
            ' the same fields, the last one in the file wins.
            If IsNumeric(TText(0)) = True Then
                ' CInt rounds to whole numbers, so 12.6 becomes 13 before the remainders below are
                ' computed.
                txtStore03.Text = CInt(TText(0))
                txtStore04.Text = CInt(TText(1))
                txtStore07.Text = CInt(TText(2))
                txtStore10.Text = CInt(TText(3))
                txtStore11.Text = CInt(TText(4))
                txtStore13.Text = CInt(TText(5))

                'Gestion du volume de vide  Centimetres
                txtStore05.Text = (100 - (Val(getNum(txtStore03.Text))) - (Val(getNum(txtStore04.Text))))
                'Gestion du volume de vide  Centimetres
                txtStore08.Text = (100 - (Val(getNum(txtStore03.Text))) - (Val(getNum(txtStore07.Text))))
                '  Gestion du volume de vide  de la Feuille de Verre  1
                txtStore12.Text = (100 - (Val(getNum(txtStore10.Text))) - (Val(getNum(txtStore11.Text))))
                '  Gestion du volume de vide  de la Feuille de Verre  2
                txtStore14.Text = (100 - (Val(getNum(txtStore10.Text))) - (Val(getNum(txtStore13.Text))))

            End If

        Loop
        FileClose(fnum)    ' Ferme tous les fichiers ouverts.
    End Sub

    '===================================================================================================
    '=== Formater a 2 chiffres après la virgule cur_SRC_FI16_Gl01 l'Epaisseur de la Feuille de Verre ===
    '===================================================================================================
    Private Sub Text1_01_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1_01.KeyUp
        ' Assigning Text moves the caret to the start, so the next line puts it back at the end to
        ' let typing continue.
        Text1_01.Text = CStr(getNum(Text1_01.Text))
        Text1_01.SelectionStart = Len(Text1_01.Text)
        ' The point is replaced by a comma before IsNumeric, so both separators are accepted; an
        ' empty box raises no message.
        If (Not IsNumeric(Replace(Text1_01.Text, ".", ","))) AndAlso Text1_01.Text <> "" Then
            MsgBox(TradText007, , "XP P50-777")
        End If
    End Sub
    '===================================================
    '=== Charge les variables par defaut !!!
    '===================================================
    Private Sub Load_Default()
        Text1_01.Text = ""
        Text1_02.Text = ""
        txtStore02.Text = ""
        Text1_03.Text = ""
        txtStore03.Text = ""
        txtStore04.Text = ""
        txtStore05.Text = ""
        txtStore06.Text = ""
        txtStore07.Text = ""
        txtStore08.Text = ""
        txtStore09.Text = ""
        txtStore10.Text = ""
        txtStore11.Text = ""
        txtStore12.Text = ""
        txtStore13.Text = ""
        txtStore14.Text = ""
        ComboCertif.SelectedIndex = -1
        ' If the index was set before, this raises cboStore05_SelectedIndexChanged, which resets
        ' SV_hexColor to white through Case Else.
        CboStore05.SelectedIndex = -1
    End Sub
    '=========================================================
    '=== Vérifie si le store à déjà était utilisé par le passé
    '=========================================================
    Private Function Check_Store_Exist(ByVal path As String) As Boolean

        If Not System.IO.File.Exists(path) Then
            Return False
        End If

        Dim MyTableName As String
        Dim BufferStringCells As String
        Dim value1 As String : Dim value2 As String

        '  On récupére les valeurs de comboFabricant.Text, comboGamme.Text et cboDesignation.Text
        value1 = cboFabricant.Text
        value2 = cboGamme.Text
        MyTableName = cboDesignation.Text
        Dim n_File As Short = FreeFile()
        Try
            FileOpen(n_File, path, OpenMode.Input)
            While Not EOF(n_File) = True
                Dim TabFileData01(22) As Object
                BufferStringCells = LineInput(n_File)
                TabFileData01 = Split(BufferStringCells, vbTab)
                ' Resizing to 20 slots means indices 18 and 19 exist even for shorter lines, where
                ' the padding is Nothing, and any fields past index 19 are dropped.
                ReDim Preserve TabFileData01(19)

                ' Match requires all three trimmed keys to be equal; the first matching line is
                ' used, so later duplicates are ignored.
                If value1.Trim = TabFileData01(0).Trim And value2.Trim = TabFileData01(1).Trim And MyTableName.Trim = TabFileData01(2).Trim Then
                    ' These fields are only ever set here. The colour picked in the form is kept.
                    id_Glass_Store = TabFileData01(19)
                    spec_Store = TabFileData01(18)
                    ' The file is closed on each exit path, including the rethrow below, so the
                    ' handle from FreeFile is not left open.
                    FileClose(n_File)
                    Return True
                End If
            End While
            FileClose(n_File)

        Catch ex As Exception
            FileClose(n_File)
            Throw
        End Try
        Return False

    End Function
    '====================================================
    '=== Enregistre dans la Base de donnée PATHTEMP & "\Base Utilisateur\Stores\Toile\" & cboFilename.Text
    '====================================================
    Private Sub cmdSaisieDuStore02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaisieDuStore02.Click
        ' Test si cur_src_fi16_gl01 = 0
        If (Trim(Text1_01.Text) = "0") Then
            MsgBox(TradText454, MsgBoxStyle.OkOnly, "XP P50-777")
            Exit Sub
        End If
        Try
            Dim Msg1 As Integer
            ' Verifier les entrées !!!
            If checkInputData() = 1 Then
                Dim MyPath As String = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & cboFilename.Text & ".vdd"
                ' Check_Store_Exist runs before the update so that id_Glass_Store and spec_Store
                ' hold the matched line's last two fields when Update_Spectral_Glass_User_Text is
                ' called.
                If Check_Store_Exist(MyPath) = False Then
                    ' Insert => Enregistre le verre dans la base utilisateur
                    Msg1 = MessageBox.Show(TradText470, "XP P50-777", MessageBoxButtons.YesNo)
                    If Msg1 = DialogResult.Yes Then
                        cmdSaisieDuStore00.Focus()
                        ' With no matching record, and if the user agrees, saving is handed to the
                        ' insert button's handler instead of updating.
                        cmdSaisieDuStore00_Click(sender, e)
                    End If
                    Exit Sub
                End If
                ' Update => Enregistre le verre dans la base utilisateur
                Update_Spectral_Glass_User_Text(0)
                MsgBox(TradText275, MsgBoxStyle.OkOnly, "XP P50-777")
            Else
                ' checkInputData is called a second time only to tell code 2 apart from every
                ' other failure code.
                If (checkInputData() = 2) Then
                    MsgBox(TradText428, MsgBoxStyle.OkOnly, "XP P50-777")
                Else
                    MsgBox(TradText440, MsgBoxStyle.OkOnly, "XP P50-777")
                End If
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception from reading the file or updating, including the one rethrown by
            ' Check_Store_Exist, is shown to the user instead of propagating.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "XP P50-777")
        End Try

    End Sub
    '++++++++++++++++++++
    ' Pourcentage 
    '++++++++++++++++++++
    Private Sub txtStore09_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore09.Leave
        Dim Value1 As Double
        Value1 = Val(getNum(txtStore09.Text))
        ' Bounds are inclusive: 0 and 100 are accepted, -1 or 101 bring focus back to the field.
        If Value1 < 0 Or Value1 > 100 Then
            MsgBox(TradText489, , TradText030)
            txtStore09.Focus()
        End If
    End Sub
    '++++++++++++++++++++
    ' Pourcentage 
    '++++++++++++++++++++
    Private Sub txtStore06_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore06.Leave
        Dim Value1 As Double
        Value1 = Val(getNum(txtStore06.Text))
        ' Same inclusive 0 to 100 rule as txtStore09, applied to txtStore06.
        If Value1 < 0 Or Value1 > 100 Then
            MsgBox(TradText489, , TradText030)
            txtStore06.Focus()
        End If
    End Sub

End Class
