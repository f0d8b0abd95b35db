' Fills four cascading combo boxes from a tab-separated ".vdd" file: choosing a file lists
' manufacturers (column 0), choosing a manufacturer lists its ranges (column 1), and choosing a
' range lists designations (column 2). Each handler rereads the whole file and keeps only rows
' whose column 18 matches the mode set by the spectral checkbox on the main form. The file handler
' stores the path in the shared file_Name, which the two later handlers reuse, so a file must be
' chosen before the other lists can fill. Trouver keeps each list free of duplicates.
Partial Friend Class frmSaisieDuStoreToile
    Inherits System.Windows.Forms.Form

    Public WithEvents CboStore05 As System.Windows.Forms.ComboBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents cboDesignation As System.Windows.Forms.ComboBox
    Public WithEvents cboFilename As System.Windows.Forms.ComboBox
    Public WithEvents lblFilename As System.Windows.Forms.Label

    'Chercher une chaine dans une combo si elle existe
    '         retourne Vrai sinon Faux
    '--------------------------------------------
    Private Function Trouver(ByRef cbo As System.Windows.Forms.ComboBox,
               ByVal chaine As String) As Boolean

        Dim i As Short
        Dim ok As Boolean
        'initialiser 
        ok = False
        'si la chaine est vide ressortir une réponse positive
        If chaine = "" Then
            ok = True
            Trouver = True
            Exit Function
        End If
        'si sa existe
        For i = 0 To cbo.Items.Count - 1
            'Tester si la chaine est identique à l'item de la liste
            If cbo.Items(i).ToString = chaine Then
                ok = True
                Exit For 'si la chaine existe quitter le test
            End If
        Next i
        'Mettre à jour la fonction
        Trouver = ok
    End Function

    Private Sub cboFilename_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFilename.SelectedIndexChanged
        Dim Ligne As String
        Dim Donnee As Object
        cboFabricant.Items.Clear()
        NumFic_util = FreeFile()
        ' file_Name is kept for the manufacturer and range handlers, which reopen the same file.
        file_Name = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & cboFilename.Text & ".vdd"
        FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Dim Categorie As String
        Do While Not EOF(NumFic_util)
            Ligne = LineInput(NumFic_util)
            Donnee = Split(Ligne, vbTab)
            ' Pads (or truncates) the row to indices 0..19 so that Donnee(18) exists. On a
            ' three-field line, Donnee(18) is Nothing, so the category equals none of "0", "1" or
            ' "2" and the row is ignored.
            ReDim Preserve Donnee(19)
            Categorie = Donnee(18)

            ' Spectral mode (checkbox enabled and checked) accepts categories "1" and "2".
            ' Otherwise "0" and "1" are accepted, so category "1" shows in both modes.
            If (frmPrincipale.chkSpectralStore.Enabled) And (frmPrincipale.chkSpectralStore.Checked) Then
                If Categorie = "1" Or Categorie = "2" Then
                    If Not Trouver(cboFabricant, Donnee(0)) Then cboFabricant.Items.Add(Donnee(0))
                End If
            Else
                If Categorie = "1" Or Categorie = "0" Then
                    If Not Trouver(cboFabricant, Donnee(0)) Then cboFabricant.Items.Add(Donnee(0))
                End If
            End If
        Loop
        ' Releases the file number taken by FreeFile. The next handler opens the file again.
        FileClose(NumFic_util)
    End Sub
    Private Sub cboFabricant_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFabricant.SelectedIndexChanged
        Dim Ligne As String
        Dim Donnee As Object
        Dim Categorie As String

        cboGamme.Items.Clear()
        ' Skips reading when no file path has been set or no manufacturer is selected. Otherwise
        ' SelectedItem would be Nothing and the ToString call below would fail.
        If file_Name <> "" AndAlso cboFabricant.SelectedIndex >= 0 Then
            NumFic_util = FreeFile()
            FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Do While Not EOF(NumFic_util)
                Ligne = LineInput(NumFic_util)
                Donnee = Split(Ligne, vbTab)
                ReDim Preserve Donnee(19)
                ' Only rows of the selected manufacturer feed the range list.
                If Donnee(0) = cboFabricant.SelectedItem.ToString Then
                    Categorie = Donnee(18)

                    If (frmPrincipale.chkSpectralStore.Enabled) And (frmPrincipale.chkSpectralStore.Checked) Then
                        If Categorie = "1" Or Categorie = "2" Then
                            If Not Trouver(cboGamme, Donnee(1)) Then cboGamme.Items.Add(Donnee(1))
                        End If
                    Else
                        If Categorie = "1" Or Categorie = "0" Then
                            If Not Trouver(cboGamme, Donnee(1)) Then cboGamme.Items.Add(Donnee(1))
                        End If
                    End If
                End If
            Loop
            FileClose(NumFic_util)
        End If
    End Sub
    Private Sub cboGamme_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboGamme.SelectedIndexChanged
        Dim Ligne As String
        Dim Donnee As Object
        Dim Categorie As String
        cboDesignation.Items.Clear()
        Try
            ' Designations need a selected manufacturer and a selected range. Rows must match
            ' both, plus the category rule.
            If file_Name <> "" AndAlso cboFabricant.SelectedIndex >= 0 AndAlso cboGamme.SelectedIndex >= 0 Then
                NumFic_util = FreeFile()
                FileOpen(NumFic_util, file_Name, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                Do While Not EOF(NumFic_util)
                    Ligne = LineInput(NumFic_util)
                    Donnee = Split(Ligne, vbTab)
                    ReDim Preserve Donnee(19)
                    Categorie = Donnee(18)

                    If (frmPrincipale.chkSpectralStore.Enabled) And (frmPrincipale.chkSpectralStore.Checked) Then
                        If Categorie = "1" Or Categorie = "2" Then
                            If Donnee(0) = cboFabricant.SelectedItem.ToString Then
                                If Donnee(1) = cboGamme.SelectedItem.ToString Then
                                    If Not Trouver(cboDesignation, Donnee(2)) Then cboDesignation.Items.Add(Donnee(2))
                                End If
                            End If
                        End If
                    Else
                        If Categorie = "0" Or Categorie = "1" Then
                            If Donnee(0) = cboFabricant.SelectedItem.ToString Then
                                If Donnee(1) = cboGamme.SelectedItem.ToString Then
                                    If Not Trouver(cboDesignation, Donnee(2)) Then cboDesignation.Items.Add(Donnee(2))
                                End If
                            End If
                        End If
                    End If
                Loop
                FileClose(NumFic_util)
            End If
        Catch ex As Exception
            ' Closes the file if reading fails partway, so the number is not left open. The error
            ' is then shown to the user.
            FileClose(NumFic_util)
            MsgBox(ex.Message, MsgBoxStyle.Critical, textVersion)
        End Try


    End Sub
End Class
