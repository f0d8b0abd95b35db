' Keeps the form's project summary and the chkDisposition04 option in step with the user's
' choices. Text changes on the designation and area-percentage labels all go through
' txtProjet_Infos, so any relabel refreshes the summary. The air-conditioned-rooms checkbox
' updates flagLocauxClimatises and then calls CondSpecTi. Test_Chassis_Coulissant decides whether
' chkDisposition04 may be used, and a blind text field toggles another combo. Two private
' structures describe newsletter email fields and glazing records.
Partial Public Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'Déclare des variables Public pour la newsletter/PDF

    Private Structure EmailInfo 'Variables pour la newsletter
        Dim sAddrTo As String
        Dim sAddrCC As String
        Dim sAddrBCC As String
        Dim sAddrFrom As String
        Dim sSubject As String
        Dim sMessage As String
        Dim sPriority As Integer
        Dim sName As String
        Dim sPJ As String 'On met le lien du Fichier Info (chemin + nom)
    End Structure

    Private Structure Vitrages
        'Vitrages
        <VBFixedString(100), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Dim Fabricant() As Char 'Fabricant
        ''' <summary>
        ''' Like Fabricant, this field is fixed at 100 characters by VBFixedString and ByValArray,
        ''' which gives the record a fixed layout when it is written or marshalled; Composition is a
        ''' plain String and has no fixed length.
        ''' </summary>
        <VBFixedString(100), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Dim Designation() As Char 'Type (Nom du verre)
        Dim NbVerre As Short 'Nb de verre
        Dim Epaisseur_verre As Short 'Epaisseur du verre
        Dim Composition As String 'Composition des vitrages (nomenclature du vitrage)
    End Structure
    
    ''**********************
    '' Partie 1: Sélections
    ''**********************

    Private Sub lblDesignation01_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesignation01.TextChanged
        txtProjet_Infos()
    End Sub
    Private Sub lblDesignation02_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesignation02.TextChanged
        txtProjet_Infos()
    End Sub
    Private Sub lblDesignation03_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesignation03.TextChanged
        txtProjet_Infos()
    End Sub

    Private Sub lblPourcentageDAire00_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPourcentageDAire00.TextChanged
        txtProjet_Infos()
    End Sub
    Private Sub lblPourcentageDAire01_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPourcentageDAire01.TextChanged
        txtProjet_Infos()
    End Sub
    Private Sub lblPourcentageDAire02_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPourcentageDAire02.TextChanged
        txtProjet_Infos()
    End Sub
    Private Sub ChChoixLocal04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChChoixLocal04.CheckedChanged
        If ChChoixLocal04.CheckState = CheckState.Checked Then
            flagLocauxClimatises = True
        Else
            flagLocauxClimatises = False
        End If
        ' CondSpecTi is called after the flag is assigned, so it reads the new state.
        CondSpecTi()
    End Sub
    
    Private Sub Test_Chassis_Coulissant()

        ' Checking any listed calculation type disables and clears the option. Types 06 and 08 are
        ' not in the list, so they leave the decision to the glass count.
        If chkTypesDeCalculs00.CheckState = CheckState.Checked Or _
             chkTypesDeCalculs01.CheckState = CheckState.Checked Or _
             chkTypesDeCalculs02.CheckState = CheckState.Checked Or _
             chkTypesDeCalculs03.CheckState = CheckState.Checked Or _
             chkTypesDeCalculs04.CheckState = CheckState.Checked Or _
             chkTypesDeCalculs05.CheckState = CheckState.Checked Or _
             chkTypesDeCalculs07.CheckState = CheckState.Checked Or _
             chkTypesDeCalculs09.CheckState = CheckState.Checked Or _
             chkTypesDeCalculs10.CheckState = CheckState.Checked Or _
             chkTypesDeCalculs11.CheckState = CheckState.Checked Then
            'Ne fonctionne qu'en Epaisseur commerciale
            chkDisposition04.Enabled = False
            chkDisposition04.CheckState = CheckState.Unchecked
        Else
            ' cboNbVerre.Text must hold an integer for CInt to convert. For example, 3 panes
            ' disables the option and unchecks it if it was checked, while 2 panes enables it
            ' again.
            If CInt(cboNbVerre.Text) > 2 Then
                chkDisposition04.Enabled = False
                If chkDisposition04.Checked = True Then
                    chkDisposition04.CheckState = CheckState.Unchecked
                End If
            Else
                chkDisposition04.Enabled = True
            End If

        End If

        ' This gas test runs after the other branches, so index 2 on any of the three gas
        ' selectors overrides an enable made above.
        If Index_cboGaz00 = 2 Or Index_cboGaz01 = 2 Or Index_cboGaz02 = 2 Then
            chkDisposition04.Enabled = False
            chkDisposition04.CheckState = CheckState.Unchecked
        End If

    End Sub

    Private Sub txtStore04_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStore04.TextChanged

        ' Acts only when cboStore02 is at index 1; with any other index, cboStore05 keeps its
        ' current state. Empty text enables cboStore05, and any text disables it.
        If cboStore02.SelectedIndex = 1 Then
            If txtStore04.Text = "" Then
                cboStore05.Enabled = True
            Else
                cboStore05.Enabled = False
            End If
        End If

    End Sub
End Class
