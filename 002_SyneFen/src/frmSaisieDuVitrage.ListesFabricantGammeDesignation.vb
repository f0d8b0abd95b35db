' Drives a three-level choice of glazing rows read from the tab-separated text file in Filename.
' Picking a manufacturer lists its ranges, picking a range lists its designations, and picking a
' designation copies that row's values into the thickness, composition and percentage boxes. Each
' handler rereads the whole file and keeps only rows whose field 19 is "0" or "1"; field 18 is the
' manufacturer, field 1 the range and field 0 the designation. The range handler records each
' listed designation's file line in arrNumLine, and the designation handler uses that record to
' find the exact row by combo index.
Option Strict Off
Option Explicit On

Imports System.IO

Imports VB = Microsoft.VisualBasic
Imports System.Data.SQLite
Imports System.Collections.Generic

Partial Class frmSaisieDuVitrage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds cboGamme from scratch on every manufacturer change and disables
    ''' cmdSaisieDuVitrage03, because any earlier designation no longer applies.
    ''' </summary>
    Private Sub cboFabricant_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFabricant.SelectedIndexChanged
        Dim Ligne As String = ""
        Dim LigneSplit As Object
        Dim EtatVitrage As String = ""

        cboGamme.Items.Clear()

        If Filename <> "" Then
            NumFic_util = FreeFile()
            FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

            Do While Not (EOF(NumFic_util))
                Ligne = LineInput(NumFic_util)

                LigneSplit = Split(Ligne, vbTab)
                ' Pads the split line to 21 elements so that indexes 18 and 19 exist even when a
                ' line has fewer tab-separated fields; the added elements are Nothing.
                ReDim Preserve LigneSplit(20)
                If LigneSplit(18) = CStr(cboFabricant.SelectedItem.ToString) Then
                    EtatVitrage = LigneSplit(19)
                    If EtatVitrage = "1" Or EtatVitrage = "0" Then
                        ' A range is added only when Trouver returns False for cboGamme and this
                        ' range text, so a range shared by many rows is listed once.
                        If Not Trouver(cboGamme, LigneSplit(1)) Then
                            cboGamme.Items.Add(LigneSplit(1))
                        End If
                    End If
                End If
            Loop

            FileClose(NumFic_util)
        End If

        cmdSaisieDuVitrage03.Enabled = False

    End Sub

    ''' <summary>
    ''' Lists every designation of the chosen manufacturer and range in file order, without removing
    ''' repeats.
    ''' </summary>
    Private Sub cboGamme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGamme.SelectedIndexChanged
        Dim Ligne As String = ""
        Dim LigneSplit As Object
        Dim NumLigne As Integer = 0
        Dim NumLineSelect As Integer = 0
        Dim EtatVitrage As String = ""

        cboDesignation.Items.Clear()

        Try
            If Filename <> "" Then
                NumFic_util = FreeFile()
                FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                ' The file is read a second time only to count its lines; arrNumLine gets one slot
                ' per line plus one, and the slots start at -1.
                Dim arrContents As List(Of String) = New List(Of String)(System.IO.File.ReadAllLines(Filename))
                ReDim arrNumLine(arrContents.Count)
                ReDim arrSelectNumLine((arrContents.Count))

                For i = 0 To arrContents.Count - 1
                    arrNumLine(i) = -1
                    arrSelectNumLine(i) = 0
                Next

                Do While Not (EOF(NumFic_util))
                    Ligne = LineInput(NumFic_util)

                    LigneSplit = Split(Ligne, vbTab)
                    ReDim Preserve LigneSplit(20)
                    EtatVitrage = LigneSplit(19)
                    If EtatVitrage = "0" Or EtatVitrage = "1" Then
                        If LigneSplit(18) = cboFabricant.SelectedItem.ToString Then
                            If LigneSplit(1) = cboGamme.SelectedItem.ToString Then
                                cboDesignation.Items.Add(LigneSplit(0))
                                arrNumLine(NumLineSelect) = NumLigne
                                NumLineSelect = NumLineSelect + 1
                            End If
                        End If

                    End If

                    ' Counts every line, whether or not it passed the filters, so the numbers
                    ' match the ones the designation handler counts.
                    NumLigne = NumLigne + 1

                Loop

                FileClose(NumFic_util)
            End If

            cmdSaisieDuVitrage03.Enabled = False

        Catch ex As Exception
            ' On a read error, the designation list keeps whatever was added before the failure,
            ' and the button stays disabled.
            FileClose(NumFic_util)
            cmdSaisieDuVitrage03.Enabled = False
        End Try

    End Sub

    Private Sub cboDesignation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDesignation.SelectedIndexChanged
        Dim Ligne As String = ""
        Dim LigneSplit As Object
        Dim NumLigne As Integer = 0
        Dim NumLineSelect As Integer = 0
        Dim EtatVitrage As String = ""
        Dim strText As String

        ' Returns at once while bool_FlagModuleCall is True, so a selection change made from code
        ' does not overwrite the fields.
        If bool_FlagModuleCall = True Then Exit Sub

        Try
            If Filename <> "" Then
                NumFic_util = FreeFile()
                FileOpen(NumFic_util, Filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)

                Dim arrContents As List(Of String) = New List(Of String)(System.IO.File.ReadAllLines(Filename))

                For i = 0 To UBound(arrSelectNumLine) - 1
                    arrSelectNumLine(i) = 0
                Next

                Do While Not (EOF(NumFic_util))
                    Ligne = LineInput(NumFic_util)

                    LigneSplit = Split(Ligne, vbTab)
                    ReDim Preserve LigneSplit(20)
                    EtatVitrage = LigneSplit(19)
                    If EtatVitrage = "0" Or EtatVitrage = "1" Then

                        If LigneSplit(18) = cboFabricant.SelectedItem.ToString Then
                            If LigneSplit(1) = cboGamme.SelectedItem.ToString Then

                                If LigneSplit(0) = cboDesignation.SelectedItem.ToString Then
                                    ' A text match alone is not enough; the row must be the line
                                    ' recorded for this combo index when the range was chosen,
                                    ' which relies on the file not changing in between.
                                    If arrNumLine(cboDesignation.SelectedIndex) = NumLigne Then

                                        cboEpaisseur.Text = LigneSplit(2)
                                        ' Starts the composition with field 3 and appends fields 4
                                        ' to 7 with dots, stopping at the first field equal to
                                        ' "0"; for example, 4, 16, 4, 0, 0 gives "4.16.4".
                                        strText = LigneSplit(3)
                                        If LigneSplit(4).ToString.Trim <> "0" Then
                                            strText = strText & "." & LigneSplit(4)
                                            If LigneSplit(5).ToString.Trim <> "0" Then
                                                strText = strText & "." & LigneSplit(5)
                                                If LigneSplit(6).ToString.Trim <> "0" Then
                                                    strText = strText & "." & LigneSplit(6)
                                                    If LigneSplit(7).ToString.Trim <> "0" Then
                                                        strText = strText & "." & LigneSplit(7)
                                                    End If
                                                End If
                                            End If
                                        End If
                                        txtComposition.Text = strText
                                        txtSaisie_Vitrage00.Text = LigneSplit(11)
                                        txtSaisie_Vitrage01.Text = LigneSplit(12)
                                        ' The third share is the remainder to 100 of the two
                                        ' previous values, each passed through getNum; for
                                        ' example, 40 and 35 give 25. Boxes 05, 09 and 11 use the
                                        ' same rule with their own pairs.
                                        txtSaisie_Vitrage02.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage01.Text)))
                                        txtSaisie_Vitrage03.Text = LigneSplit(13)
                                        txtSaisie_Vitrage04.Text = LigneSplit(14)
                                        txtSaisie_Vitrage05.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage00.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage04.Text)))
                                        txtSaisie_Vitrage06.Text = LigneSplit(15)
                                        txtSaisie_Vitrage07.Text = LigneSplit(8)
                                        txtSaisie_Vitrage08.Text = LigneSplit(9)
                                        txtSaisie_Vitrage09.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage08.Text)))
                                        txtSaisie_Vitrage10.Text = LigneSplit(10)
                                        txtSaisie_Vitrage11.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage07.Text)) - Val(Récup_Enregistrement_Params.getNum(txtSaisie_Vitrage10.Text)))

                                        ' Marks the chosen index in arrSelectNumLine, whose slots
                                        ' this handler reset to 0 before scanning.
                                        arrSelectNumLine(cboDesignation.SelectedIndex) = -1
                                        cmdSaisieDuVitrage03.Enabled = True
                                    End If
                                    NumLineSelect = NumLineSelect + 1
                                End If

                            End If

                        End If

                    End If

                    ' Uses the same counting as the range handler, so NumLigne lines up with the
                    ' values stored in arrNumLine.
                    NumLigne = NumLigne + 1

                Loop

                FileClose(NumFic_util)
            End If

        Catch ex As Exception
            ' On an error the file is closed, but the button keeps whatever state it had.
            FileClose(NumFic_util)
        End Try

    End Sub

    ''' <summary>
    ''' Warns and then clears the thickness when the text is not numeric; an empty box is left alone
    ''' so the user can erase it.
    ''' </summary>
    Private Sub cboEpaisseur_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEpaisseur.KeyUp

        ' Vérifier si le texte saisi dans le control est du type numérique
        If Not IsNumeric(cboEpaisseur.Text) Then
            If cboEpaisseur.Text <> "" Then
                MsgBox(TradText007, , TradText008)
                cboEpaisseur.Text = ""
            End If
        End If

    End Sub

End Class
