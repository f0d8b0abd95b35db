' Lets the user pick a glazing from a tab-separated user file and edit its energy values and
' spectral data. Choosing a designation rescans that file, finds the line whose number is stored
' in arrNumLine for the chosen index, and fills the thickness, composition and
' transmission/reflection boxes from it. It then loads the matching spectral rows from a SQLite
' database, using the ID held in the line's last field. Load fills the thickness and file lists,
' sizes TabVerre_FicUtil from a line count, and sets button visibility from bool_FlagModuleCall.
' Leave handlers recompute absorption as 100 minus transmission minus reflection, and warn when
' the result is negative or a value falls outside 0 to 100.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Data.SQLite
Partial Public Class frmSaisieDuVitrageSpectral
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The whole file is scanned from the top on each selection, and nothing happens when the form
    ''' is opened from a module call.
    ''' </summary>
    Private Sub cboDesignation_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDesignation.SelectedIndexChanged
        If bool_FlagModuleCall = True Then Exit Sub

        Dim line As String
        Dim TabStr As Object
        Dim Group As String
        Dim numline, numRecord As Integer
        Dim Composition As String
        Dim listTemp As List(Of String)
        Try
            numline = 0

            ' An empty Filename means no user file is chosen, so the fields keep their current
            ' contents.
            If Filename = "" Then Exit Sub

            ' NumFic_util is the same file number that the Load handler reuses, so it is taken
            ' fresh from FreeFile here.
            NumFic_util = FreeFile()
            FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            listTemp = New List(Of String)(System.IO.File.ReadAllLines(Filename))

            While Not (EOF(NumFic_util))

                line = LineInput(NumFic_util)

                ' ReDim Preserve forces indexes 0 to 20 to exist, so short lines do not fail on
                ' the index itself; the padded elements are Nothing, and fields past index 20 are
                ' dropped.
                TabStr = Split(line, vbTab)
                ReDim Preserve TabStr(20)

                Group = TabStr(19)
                ' Only group 1 or 2 lines are candidates, and they must also match the selected
                ' manufacturer (field 18), range (field 1) and designation (field 0).
                If Group = "1" Or Group = "2" Then
                    If TabStr(18) = cboFabricant.SelectedItem.ToString Then
                        If TabStr(1) = cboGamme.SelectedItem.ToString Then
                            If TabStr(0) = cboDesignation.SelectedItem.ToString Then

                                ' Several lines can pass the name filters, so the line counter
                                ' must also equal the number stored for the selected index; since
                                ' numline is unique per line, only that one line is loaded.
                                If arrNumLine(cboDesignation.SelectedIndex) = numline Then

                                    ' If setting this text selects a list item, the thickness
                                    ' combo's handler resets the composition box, so the
                                    ' composition must be written after this line to keep the
                                    ' file's value.
                                    cboEpaisseur.Text = (TabStr(2))

                                    ' Fields 3 to 7 are joined with dots, stopping at the first
                                    ' field equal to "0"; e.g. 4, 16, 4, 0 gives "4.16.4", while 6
                                    ' followed by 0 is a single part and shows TradText081
                                    ' instead.
                                    Composition = TabStr(3)

                                    If TabStr(4).ToString.Trim = "0" Then GoTo suite0
                                    Composition = Composition & "." & TabStr(4)

                                    If TabStr(5).ToString.Trim = "0" Then GoTo suite0
                                    Composition = Composition & "." & TabStr(5)

                                    If TabStr(6).ToString.Trim = "0" Then GoTo suite0
                                    Composition = Composition & "." & TabStr(6)

                                    If TabStr(7).ToString.Trim = "0" Then GoTo suite0
                                    Composition = Composition & "." & TabStr(7)

suite0:

                                    If Composition.Split("."c).Length = 1 Then
                                        txtComposition.Text = TradText081
                                    Else
                                        txtComposition.Text = Composition
                                    End If
                                    'delta-E------------
                                    txtSaisie_Vitrage00.Text = TabStr(11) 'Te(%)
                                    txtSaisie_Vitrage01.Text = TabStr(12) 'Re1(%)
                                    ' Absorption is not read from the file but derived as 100
                                    ' minus transmission minus reflection, using the boxes just
                                    ' filled; e.g. Te 40 and Re1 35 give Ae1 25.
                                    txtSaisie_Vitrage02.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage01.Text))) 'Ae1(%)
                                    txtSaisie_Vitrage03.Text = TabStr(13) 'ng1
                                    txtSaisie_Vitrage04.Text = TabStr(14) 'Re2(%)(Third face Reflection SF)
                                    ' Ae2 uses the same Te with the face-2 reflection from field
                                    ' 14.
                                    txtSaisie_Vitrage05.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage04.Text))) 'Ae2(%)
                                    'delta
                                    txtSaisie_Vitrage06.Text = TabStr(15) 'ng2
                                    '-------------------
                                    txtSaisie_Vitrage07.Text = TabStr(8)  'Tte(%)
                                    txtSaisie_Vitrage08.Text = TabStr(9)  'Tre1(%)
                                    ' Fields 8 to 10 give a second transmission/reflection pair,
                                    ' whose absorptions are derived the same way.
                                    txtSaisie_Vitrage09.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage08.Text))) 'Tae1(%)
                                    txtSaisie_Vitrage10.Text = TabStr(10) 'Tre2(%) secondary
                                    txtSaisie_Vitrage11.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage07.Text)) - Val(getNum(txtSaisie_Vitrage10.Text))) 'Tae2(%)

                                    ' Field 20 is the glass ID that keys the spectral database; if
                                    ' CInt fails on it, the Catch ends the scan and the boxes
                                    ' already filled stay as they are.
                                    selectNumLine = numline
                                    Input_dgvDesDataSpectral_From_ID(CInt(TabStr(20)))
                                    btnDelete.Enabled = True
                                End If

                                ' numRecord counts every line that matches all four filters,
                                ' whether or not it is the selected one.
                                numRecord += 1
                            End If
                        End If
                    End If
                End If

                numline += 1

            End While
            FileClose(NumFic_util)

        Catch ex As Exception
            ' Any exception, such as ToString on a padded Nothing field, is swallowed after the
            ' file is closed.
            FileClose(NumFic_util)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the grid rows with the wavelength, transmission and two face reflections stored for
    ''' one glass ID. The grid is cleared only after the query runs, so a failed open or query
    ''' leaves the old rows. With no Catch, errors reach the caller, while Finally still closes the
    ''' reader, command and connection.
    ''' </summary>
    Private Sub Input_dgvDesDataSpectral_From_ID(ID As Integer)
        Dim con As New SQLiteConnection
        Dim con_Str As String
        Dim index As Integer = 0
        Dim cmd As SQLiteCommand = Nothing
        Dim read As SQLiteDataReader = Nothing
        Dim rowTemp() As String


        con_Str = PATHTEMP & "\Base Utilisateur\Vitrages\SpectralDB\VD_Spectral_User.db"
        con.ConnectionString = "Data Source=" & con_Str & ";"
        Try
        con.Open()
        cmd = con.CreateCommand
        cmd.CommandText = "SELECT lamda,transmission_energy,reflection_energy_face1,reflection_energy_face2 FROM spectral_energy where glass_id=@glass_id"
        ' The ID is bound as a parameter rather than concatenated into the SQL text.
        cmd.Parameters.AddWithValue("@glass_id", ID)
        read = cmd.ExecuteReader()
        dgvDesDataSpectral.Rows.Clear()
        While read.Read()
            ' Each grid row takes the four selected columns in SELECT order.
            rowTemp = New String() {read.Item(0), read.Item(1), read.Item(2), read.Item(3)}
            dgvDesDataSpectral.Rows.Add(rowTemp)
        End While

        Finally
            If read IsNot Nothing Then read.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
            con.Close()
        End Try
    End Sub

    Private Sub cboEpaisseur_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEpaisseur.SelectedIndexChanged

        ' Index 0 is the catalogue entry added first at Load and opens frmDefinitionFeuillete; -1
        ' means typed text that is not in the list, so the total thickness is copied from that
        ' form; any standard thickness resets the composition.
        Select Case cboEpaisseur.SelectedIndex

            Case 0
                frmDefinitionFeuillete.Tag = Me.Tag
                frmDefinitionFeuillete.Show()
            Case -1
                cboEpaisseur.Text = frmDefinitionFeuillete.txt_EPTotale_Verre.Text
            Case Else
                txtComposition.Text = TradText081
        End Select

    End Sub
	
    Private Sub frmSaisieDuVitrageSpectral_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' This item must stay at index 0, because the thickness handler treats index 0 as the
        ' catalogue choice.
        cboEpaisseur.Items.Add(TradText251) 'Depuis le catalogue
        cboEpaisseur.Items.Add("3")
        cboEpaisseur.Items.Add("4")
        cboEpaisseur.Items.Add("5")
        cboEpaisseur.Items.Add("6")
        cboEpaisseur.Items.Add("8")
        cboEpaisseur.Items.Add("10")
        cboEpaisseur.Items.Add("12")
        cboEpaisseur.Items.Add("15")
        cboEpaisseur.Items.Add("19")

        Dim enrg As String
        Dim fich As String

        Try

            ' Dir with a pattern starts a listing, and each later argumentless Dir() returns the
            ' next match until it returns an empty string; the GoTo loop adds every .vdd name
            ' without its extension after TradText511.
            enrg = Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")
            enrg = Replace(enrg, ".vdd", "")
            cboFilename.Items.Clear()
            cboFilename.Items.Add(TradText511)       'Créer un nouveau fichier...
            If enrg <> "" Then
                cboFilename.Items.Add(enrg)
            Else
                GoTo final1
            End If

final0:
            enrg = Dir()
            enrg = Replace(enrg, ".vdd", "")
            If enrg <> "" Then
                cboFilename.Items.Add(enrg)
            Else
                GoTo final1
            End If
            GoTo final0
final1:

            'obtention du nombre d'enregistrements existants
            NumFic_util = FreeFile()
            ' Calling Dir with the pattern again returns the first .vdd file, and only that file
            ' is counted; with no file, fich is just the folder path, File.Exists is False for it,
            ' and l stays 0.
            fich = PATHTEMP & "\Base Utilisateur\Vitrages\" & Dir(PATHTEMP & "\Base Utilisateur\Vitrages\*.vdd")
            l = 0
            If File.Exists(fich) Then
                FileOpen(NumFic_util, fich, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                While Not EOF(NumFic_util)
                    enrg = LineInput(NumFic_util)
                    l = l + 1
                End While
                FileClose(NumFic_util)
            End If

            ' ReDim Preserve can only resize the last dimension, so the first bound stays at 19
            ' while the second becomes l, or 1 when no line was counted.
            If l > 0 Then
                ReDim Preserve TabVerre_FicUtil(19, l)
            Else
                ReDim Preserve TabVerre_FicUtil(19, 1)
            End If
            cboGamme.Items.Clear()
            'Gestion de la visibilité des boutons
            If bool_FlagModuleCall = True Then
                cmdSaisieDuVitrage06.Visible = False
                cmdBrowseDB.Visible = False
                btnCalcul.Visible = False
                cmdSave.Location = New Point(25, 480)
            Else
                cmdSaisieDuVitrage06.Visible = False
                cmdBrowseDB.Visible = True
                btnCalcul.Visible = True
                cmdSave.Location = New Point(290, 480)
            End If
            ' Translation runs last, so an error caught earlier in Load also skips it and the
            ' visibility settings.
            LoadTanslation(Me, culture)

        Catch ex As Exception
        End Try

    End Sub
	
    ''' <summary>
    ''' Te feeds both absorptions, so both are recomputed; e.g. Te 60 with Re1 45 gives Ae1 -5 and a
    ''' warning. The first failing check ends the handler, but both derived boxes are already
    ''' updated.
    ''' </summary>
    Private Sub txtSaisie_Vitrage00_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage00.Leave

        txtSaisie_Vitrage02.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage01.Text))) 'Ae1(%)
        txtSaisie_Vitrage05.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage04.Text))) 'Ae2(%)

        If Val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", , TradText030)
            txtSaisie_Vitrage00.Focus()
            Exit Sub
        End If

        If Val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", , TradText030)
            txtSaisie_Vitrage00.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub txtSaisie_Vitrage01_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage01.Leave

        ' Re1 affects only Ae1, so only that value is recomputed and checked.
        txtSaisie_Vitrage02.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage01.Text))) 'Ae1(%)
        If Val(getNum(txtSaisie_Vitrage02.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re1 + Ae1 = 100", , TradText030)
            txtSaisie_Vitrage01.Focus()
        End If

    End Sub

    Private Sub txtSaisie_Vitrage03_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage03.Leave

        Dim valeur As Double
        ' Only the 0 to 100 range is checked, and text that Val cannot read becomes 0 and passes.
        valeur = Val(getNum(txtSaisie_Vitrage03.Text))

        If valeur < 0 Or valeur > 100 Then
            MsgBox(TradText489, , TradText030)
            txtSaisie_Vitrage03.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub txtSaisie_Vitrage04_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage04.Leave

        ' Re2 affects only Ae2; a negative result warns and returns focus to the Re2 box.
        txtSaisie_Vitrage05.Text = getNum(100 - Val(getNum(txtSaisie_Vitrage00.Text)) - Val(getNum(txtSaisie_Vitrage04.Text))) 'Ae2(%)
        If Val(getNum(txtSaisie_Vitrage05.Text)) < 0 Then
            MsgBox(TradText276 & getCommon() & "Te + Re2 + Ae2 = 100", , TradText030)
            txtSaisie_Vitrage04.Focus()
        End If

    End Sub

    Private Sub txtSaisie_Vitrage06_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSaisie_Vitrage06.Leave

        Dim valeur As Double
        ' This is the same range check as for txtSaisie_Vitrage03, applied to the second value of
        ' that kind.
        valeur = Val(getNum(txtSaisie_Vitrage06.Text))

        If valeur < 0 Or valeur > 100 Then
            MsgBox(TradText489, , TradText030)
            txtSaisie_Vitrage06.Focus()
            Exit Sub
        End If

    End Sub

End Class
