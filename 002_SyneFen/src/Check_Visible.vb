''' <summary>
''' Enables or disables the result nodes on the main form according to which calculation types are
''' ticked. Check_PDF_Visible is the entry point: with the PDF checkbox ticked it disables every
''' result node, and otherwise it hands over to Check_Table_Visible, which ties each node to one
''' calculation checkbox. Both methods work only on controls of FrmPrincipale, so the form's
''' checkbox state is their sole input.
''' </summary>
Module Check_Visible
    'Gestion de l'affichage des tables pour chaque type de calcul
    Public Sub Check_PDF_Visible()
        ' In PDF mode the calculation checkboxes are ignored and the same eleven nodes that
        ' Check_Table_Visible manages are all disabled.
        If FrmPrincipale.Check_PDF.Checked = True Then
            FrmPrincipale.Node_resultats_Energetiques.Enabled = False
            FrmPrincipale.Node_resultats_CoefficientUVitrage.Enabled = False
            FrmPrincipale.Node_resultats_Lumineuses.Enabled = False
            FrmPrincipale.Node_resultats_FacteurSolaireVitrage.Enabled = False
            FrmPrincipale.Node_resultats_CoefficientUVitrage.Enabled = False
            FrmPrincipale.Node_resultats_FacteurSolairedeBaie.Enabled = False
            FrmPrincipale.Node_resultats_ContraintesetFlechesNV65.Enabled = False
            FrmPrincipale.Node_resultats_Jointdescellement.Enabled = False
            FrmPrincipale.Node_resultats_CollageVEC.Enabled = False
            FrmPrincipale.Node_Thermique_TemperatureMaximales.Enabled = False
            FrmPrincipale.Node_resultats_CasseThermique.Enabled = False
            FrmPrincipale.Node_thermique_Diagnostic.Enabled = False
        Else
            ' Leaving PDF mode recomputes every node from its checkbox, so nodes disabled by an
            ' earlier PDF pass come back only if their calculation is ticked.
            Call Check_Table_Visible()
        End If
    End Sub

    ''' <summary>
    ''' Each node's Enabled mirrors exactly one checkbox, and the order of the ifs matters nowhere
    ''' because no node depends on another.
    ''' </summary>
    Public Sub Check_Table_Visible()
        If FrmPrincipale.chkTypesDeCalculs00.Checked = True Then
            FrmPrincipale.Node_resultats_Energetiques.Enabled = True
        Else
            FrmPrincipale.Node_resultats_Energetiques.Enabled = False
        End If

        If FrmPrincipale.chkTypesDeCalculs01.Checked = True Then
            FrmPrincipale.Node_resultats_CoefficientUVitrage.Enabled = True
        Else
            FrmPrincipale.Node_resultats_CoefficientUVitrage.Enabled = False
        End If

        ' Checkbox numbers do not follow node order: 05 drives the light results, 02 the glazing
        ' solar factor and 07 the bay solar factor.
        If FrmPrincipale.chkTypesDeCalculs05.Checked = True Then
            FrmPrincipale.Node_resultats_Lumineuses.Enabled = True
        Else
            FrmPrincipale.Node_resultats_Lumineuses.Enabled = False
        End If

        If FrmPrincipale.chkTypesDeCalculs02.Checked = True Then
            FrmPrincipale.Node_resultats_FacteurSolaireVitrage.Enabled = True
        Else
            FrmPrincipale.Node_resultats_FacteurSolaireVitrage.Enabled = False
        End If

        If FrmPrincipale.chkTypesDeCalculs07.Checked = True Then
            FrmPrincipale.Node_resultats_FacteurSolairedeBaie.Enabled = True
        Else
            FrmPrincipale.Node_resultats_FacteurSolairedeBaie.Enabled = False
        End If

        ' Checkbox 03 drives a node under the Node_Thermique name rather than Node_resultats, like
        ' 12 further down.
        If FrmPrincipale.chkTypesDeCalculs03.Checked = True Then
            FrmPrincipale.Node_Thermique_TemperatureMaximales.Enabled = True
        Else
            FrmPrincipale.Node_Thermique_TemperatureMaximales.Enabled = False
        End If

        If FrmPrincipale.chkTypesDeCalculs08.Checked = True Then
            FrmPrincipale.Node_resultats_CasseThermique.Enabled = True
        Else
            FrmPrincipale.Node_resultats_CasseThermique.Enabled = False
        End If

        ' Checkbox 10 drives the sealing joint node and 09 the NV65 stress and deflection node,
        ' the reverse of their order here.
        If FrmPrincipale.chkTypesDeCalculs10.Checked = True Then
            FrmPrincipale.Node_resultats_Jointdescellement.Enabled = True
        Else
            FrmPrincipale.Node_resultats_Jointdescellement.Enabled = False
        End If

        If FrmPrincipale.chkTypesDeCalculs09.Checked = True Then
            FrmPrincipale.Node_resultats_ContraintesetFlechesNV65.Enabled = True
        Else
            FrmPrincipale.Node_resultats_ContraintesetFlechesNV65.Enabled = False
        End If

        If FrmPrincipale.chkTypesDeCalculs11.Checked = True Then
            FrmPrincipale.Node_resultats_CollageVEC.Enabled = True
        Else
            FrmPrincipale.Node_resultats_CollageVEC.Enabled = False
        End If

        If FrmPrincipale.chkTypesDeCalculs12.Checked = True Then
            FrmPrincipale.Node_thermique_Diagnostic.Enabled = True
        Else
            FrmPrincipale.Node_thermique_Diagnostic.Enabled = False
        End If
    End Sub
End Module
