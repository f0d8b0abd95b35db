' When a supplier is clicked, the handler rebuilds the store-reference list from a tab-separated
' .vdd file named after the selected base. The file is taken from the fabric, venetian or
' roller-shutter folder according to cboStore02. Only rows whose first column equals the supplier
' are kept, filtered by the code in column 18 and by checkboxes on frmPrincipale. Trouver keeps
' the list free of duplicates. Afterwards both store grids are emptied and refilled by
' RemplirTableStore_frmXPP50 from the same file path.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmRechercheStore_XPP50
    Inherits System.Windows.Forms.Form

    Private Sub listRechercheFournisseur_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles listRechercheFournisseur.Click
        ' With no supplier selected, the handler leaves immediately, so the existing lists and
        ' grids stay untouched.
        If Me.listRechercheFournisseur.SelectedIndex = -1 Then Exit Sub
        'On efface Store dans la liste
        listRechercheStore.Items.Clear()
        ListRechercheDesignation.Items.Clear()
        Dim I As Object
        Dim S, A As String
        Dim FichierSource As String = ""
        Dim NumFichier As Short

        Dim Ts As String

        ' Index 0 reads the fabric database, index 1 the venetian one and index 2 the roller-shutter
        ' one.
        If SyneFen.frmXPP50.cboStore02.SelectedIndex = 0 Then
            ' The base list item gives the file name without its .vdd extension.
            S = ListRechercheBase.SelectedItem.ToString

            ' FreeFile returns an unused file number; it is released by FileClose after the loop.
            NumFichier = FreeFile()
            FichierSource = PATHTEMP & "\Base Utilisateur\Stores\Toile\" & S & ".vdd"
            FileOpen(NumFichier, FichierSource, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Do While Not EOF(NumFichier)
                A = LineInput(NumFichier)

                ' Parse line.
                I = Split(A, vbTab)
                ' Resizing to 20 elements makes I(18) addressable even on short lines. Added
                ' elements are Nothing, which VB compares equal to "", so such rows pass neither
                ' code filter.
                ReDim Preserve I(19)
                '---------------------------------------------------------
                'Première Colonne Fournisseur
                'Deuxieme Colonne Ref Store
                '----------------------------------------------------------
                '--->Attention le champ TS n'est pas renseigné -> Modif le 22/02/2013

                '> Modif Piste violation d'accès
                '---------------------------------
                'Modif le 17/01/13
                Try
                    '---------------------------------
                    If I(0) = listRechercheFournisseur.SelectedItem.ToString Then
                        ' Column 18 holds the code ("0", "1" or "2") that decides which
                        ' calculation mode lists the row.
                        Ts = I(18)
                        '> Modif ici pour avec le type de store
                        If frmPrincipale.chkTypesDeCalculs13.Checked = True And frmPrincipale.chkStore00.Checked = True And _
                        frmPrincipale.chkSpectralStore.Checked = True And frmPrincipale.chkSpectralStore.Enabled = True Then
                            ' When the calculation, store and enabled spectral checkboxes are all
                            ' checked, codes "1" and "2" are accepted. Otherwise codes "1" and "0"
                            ' are accepted, so "1" rows appear in both modes. The And here does
                            ' not short-circuit, so every checkbox is read.
                            If Ts = "1" Or Ts = "2" Then
                                ' Several rows can share a reference, so a reference is only added
                                ' once.
                                If Not Trouver(listRechercheStore, CStr(I(1))) Then
                                    listRechercheStore.Items.Add(I(1))
                                End If
                            End If
                        Else
                            If Ts = "1" Or Ts = "0" Then
                                If Not Trouver(listRechercheStore, CStr(I(1))) Then
                                    listRechercheStore.Items.Add(I(1))
                                End If
                            End If
                        End If
                        '< Fin Modif
                        '---------------------
                        'Modif le 17/01/13
                    End If
                Catch
                End Try
                '---------------------

                '> Fin Modif Piste violation d'accès
            Loop
            ' Closing here frees the file number before RemplirTableStore_frmXPP50 reads the same
            ' path.
            FileClose(NumFichier)
        ElseIf SyneFen.frmXPP50.cboStore02.SelectedIndex = 1 Or SyneFen.frmXPP50.cboStore02.SelectedIndex = 2 Then
            S = ListRechercheBase.SelectedItem.ToString

            NumFichier = FreeFile()
            ' IIf maps index 1 to the Venitien folder and index 2 to the Volet folder. Example:
            ' index 2 with base "X" gives PATHTEMP\Base Utilisateur\Stores\Volet\X.vdd.
            FichierSource = PATHTEMP & "\Base Utilisateur\Stores\" & IIf(SyneFen.frmXPP50.cboStore02.SelectedIndex = 1, "Venitien", "Volet") & "\" & S & ".vdd"
            FileOpen(NumFichier, FichierSource, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Do While Not EOF(NumFichier)
                A = LineInput(NumFichier)

                ' Parse line.
                I = Split(A, vbTab)
                ReDim Preserve I(19)
                '---------------------------------------------------------
                'Première Colonne Fournisseur
                'Deuxieme Colonne Ref Store
                '----------------------------------------------------------
                '--->Attention le champ TS n'est pas renseigné -> Modif le 22/02/2013

                '> Modif Piste violation d'accès
                '---------------------------------
                'Modif le 17/01/13
                Try
                    '---------------------------------
                    If I(0) = listRechercheFournisseur.SelectedItem.ToString Then
                        ' The same column-18 filtering as the fabric branch applies to venetian
                        ' and roller-shutter files.
                        Ts = I(18)
                        '> Modif ici pour avec le type de store
                        If frmPrincipale.chkTypesDeCalculs13.Checked = True And frmPrincipale.chkStore00.Checked = True And _
                       frmPrincipale.chkSpectralStore.Checked = True And frmPrincipale.chkSpectralStore.Enabled = True Then
                            If Ts = "1" Or Ts = "2" Then
                                If Not Trouver(listRechercheStore, CStr(I(1))) Then
                                    listRechercheStore.Items.Add(I(1))
                                End If
                            End If
                        Else
                            If Ts = "1" Or Ts = "0" Then
                                If Not Trouver(listRechercheStore, CStr(I(1))) Then
                                    listRechercheStore.Items.Add(I(1))
                                End If
                            End If
                        End If
                        '< Fin Modif
                        '---------------------
                        'Modif le 17/01/13
                    End If
                Catch
                End Try
                '---------------------
                '> Fin Modif Piste violation d'accès
            Loop
            FileClose(NumFichier)

        End If

        ' The grids are emptied before RemplirTableStore_frmXPP50 refills them from FichierSource.
        T_grdBaseStore.Rows.Clear()
        T_grdSelectionStore.Rows.Clear()
        Dim Selection As Short
        Selection = 1

        ' A selection value of 1 is passed on together with the file that was just read.
        Call RemplirTableStore_frmXPP50(FichierSource, Selection)
    End Sub
    ''' <summary>
    ''' The search is a linear scan over the list items, comparing each item's ToString with chaine
    ''' exactly. It returns True on the first match. An empty chaine returns False without scanning,
    ''' so empty references are never reported as already present.
    ''' </summary>
    Public Function Trouver(ByRef list As System.Windows.Forms.ListBox, ByVal chaine As String) As Boolean
        'retourne True si la chaine existe dans la list sinon False
        Dim i As Short
        If chaine = vbNullString Then
            Trouver = False
            Exit Function
        Else
            For i = 0 To list.Items.Count - 1
                If list.Items.Item(i).ToString = chaine Then
                    Trouver = True
                    Exit Function
                End If
            Next i
        End If

        Trouver = False

    End Function
End Class
