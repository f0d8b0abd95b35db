Option Strict Off
Option Explicit On

Imports System.IO

''' <summary>
''' Result tabs per calculation type, and the result grids filled from the report that main.exe
''' writes in PATHTEMP\Donnees_Resultats, through the readers of Text.2/Text.3.
''' </summary>
Module Check_ShowTab

    ' First label of each block in the report, in the four languages (compared on the line without
    ' tabs, from its start, ignoring case).
    Public Array_Temperatures() As String = {"Température", "Temperature", "Temperatur", "Temperatura"}
    Public Array_Tempe() As String = {"T(°C)", "T (°C)"}
    Public Array_ValueTempe() As String = {"Valeurs maximales", "Maximum values", "Maximalwerte", "Valores máximos"}
    Public Array_DTU39P3() As String = {"DTU 39", "DTU39"}
    Public Array_FacteurSolairedeBaie() As String = {"Sans store", "Without blind", "Ohne Behang", "Sin persiana"}
    Public Array_FacteurSolairedeBaie1() As String = {"Avec store", "With blind", "Mit Behang", "Con persiana"}
    Public Array_Data_ContraintesetflechesVN00() As String = {"Type de verre", "Glass type", "Glastyp", "Tipo de vidrio"}
    Public Array_VentNV65() As String = {"Cas de charge", "Load case", "Lastfall", "Caso de carga"}
    Public Array_VentNV65_1() As String = {"Vent", "Wind", "Viento", "Neige", "Snow", "Schnee", "Nieve"}

    ''' <summary>
    ''' True when the line, without its tabs, starts with one of the labels.
    ''' </summary>
    Public Function String_comparation(ByVal arr() As String, ByVal line As String) As Boolean
        If line Is Nothing Then Return False
        Dim s As String = line.Replace(vbTab, "").Trim()
        For Each label As String In arr
            If s.StartsWith(label, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' One result tab per calculation type, following the node pairing of Check_Table_Visible.
    ''' </summary>
    Public Sub Show_Tab_Table()
        With FrmPrincipale
            .Tab_Energetiques.Visible = .chkTypesDeCalculs00.Checked
            .Tab_CoefficientUVitrage.Visible = .chkTypesDeCalculs01.Checked
            .Tab_FacteurSolaireVitrage.Visible = .chkTypesDeCalculs02.Checked
            .Tab_TemperaturesMaximales.Visible = .chkTypesDeCalculs03.Checked
            .Tab_Lumineuses.Visible = .chkTypesDeCalculs05.Checked
            .Tab_FacteurSolairedeBaie.Visible = .chkTypesDeCalculs07.Checked
            .Tab_CasseThermique.Visible = .chkTypesDeCalculs08.Checked And Val(.cboNbVerre.Text) < 4
            .Tab_Verre4.Visible = .chkTypesDeCalculs08.Checked And Val(.cboNbVerre.Text) = 4
            .Tab_ContraintesetFlechesNV65.Visible = .chkTypesDeCalculs09.Checked
            .Tab_Jointdescellement.Visible = .chkTypesDeCalculs10.Checked
            .Tab_CollageVEC.Visible = .chkTypesDeCalculs11.Checked
            .Tab_DTU39P3.Visible = .chkTypesDeCalculs12.Checked
        End With
    End Sub

    ''' <summary>
    ''' PDF report only: the result tabs are hidden and the PDF tab is selected.
    ''' </summary>
    Public Sub Show_Tab_PDF()
        With FrmPrincipale
            .Tab_Energetiques.Visible = False
            .Tab_CoefficientUVitrage.Visible = False
            .Tab_FacteurSolaireVitrage.Visible = False
            .Tab_TemperaturesMaximales.Visible = False
            .Tab_Lumineuses.Visible = False
            .Tab_FacteurSolairedeBaie.Visible = False
            .Tab_CasseThermique.Visible = False
            .Tab_Verre4.Visible = False
            .Tab_ContraintesetFlechesNV65.Visible = False
            .Tab_Jointdescellement.Visible = False
            .Tab_CollageVEC.Visible = False
            .Tab_DTU39P3.Visible = False
            .Tab_PDF.Visible = True
            .TabControl_Resultats.SelectedTab = .Tab_PDF
        End With
    End Sub

    ''' <summary>
    ''' The PDF tab and the result tabs of the checked calculation types.
    ''' </summary>
    Public Sub show_Tab_Data()
        FrmPrincipale.Tab_PDF.Visible = True
        Show_Tab_Table()
        FrmPrincipale.TabControl_Resultats.SelectedTab = FrmPrincipale.Tab_PDF
    End Sub

    ''' <summary>
    ''' Empties the result grids and labels; the readers append to the labels.
    ''' </summary>
    Public Sub clear_data()
        With FrmPrincipale
            For Each grd As DataGridView In New DataGridView() {.Resultats_Temperature, .Resultats_CasseThermique1, .Resultats_CasseThermique2, .Resultats_CasseThermique3, .Resultats_CasseThermique4, .Resultats_DTU39P3, .Resultats_DTU39P3_1, .Data__FacteurSolairedeBaie, .Data__FacteurSolairedeBaie1, .Data_Jointdescellement, .Data_Jointdescellement1, .Data_Jointdescellement2, .Data_ContraintesetflechesVN00, .Data_ContraintesetflechesVN10, .Data_ContraintesetflechesVN11, .Data_ContraintesetflechesVN20, .Data_ContraintesetflechesVN21, .Data_ContraintesetflechesVN30, .Data_ContraintesetflechesVN31, .Data_JointdescellementCollageVEC10, .Data_JointdescellementCollageVEC11, .Data_JointdescellementCollageVEC12, .Data_JointdescellementCollageVEC21, .Data_JointdescellementCollageVEC22, .Data_JointdescellementCollageVEC31, .Data_JointdescellementCollageVEC32}
                grd.Rows.Clear()
            Next
            For Each lbl As Label In New Label() {.Label_Resultats_Temperature, .Label_Resultats_Temperature1, .Label_CaseThermique, .Label_CasseThermique4, .Label_Jointdescellement, .Label_JointdescellementCollageVEC1, .Label_JointdescellementCollageVEC2, .Label_JointdescellementCollageVEC3, .Label_Energetiques, .Label_Energetiques1, .Label_Energetiques2, .Label_ResultEnergetiques2, .Label_Energetiques3, .Label_ResultEnergetiques3, .Label_CoefficientUVitrage_Title, .Label_CoefficientUVitrage, .Label_FacteurSolaireVitrage, .Label_FacteurSolaireVitrage1, .Label_Lumineuses, .Label_Lumineuses1, .Label_Lumineuses2, .Label_ResultLumineuses2}
                lbl.Text = ""
            Next
        End With
    End Sub

    ''' <summary>
    ''' Titles and row counts of the result grids. The readers take (rows - 2) x columns lines without
    ''' looking for the end marker, so each count follows the block main.exe writes for that grid: a
    ''' larger count reads past the block's end marker.
    ''' </summary>
    Public Sub TableDATA_show()
        With FrmPrincipale
            Title_Resultats_Temperature()
            .Resultats_Temperature.RowCount = 4
            .Resultats_CasseThermique1.RowCount = 5
            .Resultats_CasseThermique2.RowCount = 5
            .Resultats_CasseThermique3.RowCount = 5
            .Resultats_CasseThermique4.RowCount = 4
            .Resultats_DTU39P3.RowCount = 16
            .Resultats_DTU39P3_1.RowCount = 16
            Data_Check_visible()
            ' The grids the readers fill, and the titles of the wind grids, are hidden in the designer until a
            ' run shows them.
            For Each grd As Control In New Control() {.Resultats_Temperature, .Resultats_CasseThermique1, .Resultats_CasseThermique2, .Resultats_CasseThermique3, .Resultats_CasseThermique4, .Resultats_DTU39P3, .Data__FacteurSolairedeBaie, .Data__FacteurSolairedeBaie1, .Data_Jointdescellement, .Data_Jointdescellement1, .Data_JointdescellementCollageVEC10, .Data_ContraintesetflechesVN00, .Data_ContraintesetflechesVN10, .Data_ContraintesetflechesVN11, .Data_ContraintesetflechesVN20, .Data_ContraintesetflechesVN21, .Data_ContraintesetflechesVN30, .Data_ContraintesetflechesVN31, .Label5, .Label3, .Label4}
                grd.Visible = True
            Next
            .Data__FacteurSolairedeBaie.RowCount = 8
            .Data__FacteurSolairedeBaie1.RowCount = 8
            .Data_Jointdescellement.RowCount = 4
            .Data_Jointdescellement1.RowCount = Val(.cboNbVerre.Text) + 2
            Title_Data_Jointdescellement2()
            Title_Data_ContraintesetflechesVN00()
            Title_Data_ContraintesetflechesVN10()
            Title_Data_ContraintesetflechesVN11()
            Title_Data_ContraintesetflechesVN20()
            Title_Data_ContraintesetflechesVN21()
            Title_Data_ContraintesetflechesVN30()
            Title_Data_ContraintesetflechesVN31()
            .Data_ContraintesetflechesVN00.RowCount = 5
            For Each grd As DataGridView In New DataGridView() {.Data_ContraintesetflechesVN10, .Data_ContraintesetflechesVN11, .Data_ContraintesetflechesVN20, .Data_ContraintesetflechesVN21, .Data_ContraintesetflechesVN30, .Data_ContraintesetflechesVN31}
                grd.RowCount = 1
            Next
            Title_Data_JointdescellementCollageVEC12()
            Title_Data_JointdescellementCollageVEC21()
            Title_Data_JointdescellementCollageVEC22()
            Title_Data_JointdescellementCollageVEC31()
            Title_Data_JointdescellementCollageVEC32()
            For Each grd As DataGridView In New DataGridView() {.Data_JointdescellementCollageVEC10, .Data_JointdescellementCollageVEC11, .Data_JointdescellementCollageVEC12, .Data_JointdescellementCollageVEC21, .Data_JointdescellementCollageVEC22, .Data_JointdescellementCollageVEC31, .Data_JointdescellementCollageVEC32}
                grd.RowCount = 4
            Next
        End With
    End Sub

    ''' <summary>
    ''' Reads the report chosen by the print options (as Read_data does) into the grids of the
    ''' checked calculation types. A missing report leaves the grids empty.
    ''' </summary>
    Public Sub Get_Data_Table()
        Dim Fichier As String
        If Option_ImpressionDetails = 1 Then
            Fichier = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        ElseIf Option_ImpressionSynthese = 1 Then
            Fichier = PATHTEMP & "\Donnees_Resultats\Note_Calc.txt"
        ElseIf Option_ImpressionResultats = 1 Then
            Fichier = PATHTEMP & "\Donnees_Resultats\Resultats_Simple.txt"
        Else
            Fichier = PATHTEMP & "\Donnees_Resultats\Donnees_et_Resultats_detail.txt"
        End If
        If Not File.Exists(Fichier) Then Exit Sub

        With FrmPrincipale
            Try
                If .chkTypesDeCalculs03.Checked Then Read_Text_ID_Mod_Tmax(Fichier)
                If .chkTypesDeCalculs08.Checked Or .chkTypesDeCalculs12.Checked Then Read_Text_ID_Mod_Casse_Therm(Fichier)
                If .chkTypesDeCalculs07.Checked Then Read_Text_ID_Mod_Fs_Baie(Fichier)
                If .chkTypesDeCalculs10.Checked Then Read_Text_ID_Mod_Joint_scellmt(Fichier)
                If .chkTypesDeCalculs11.Checked Then Read_Text_ID_Mod_Joint_Scellm_Collage_VEC(Fichier)
                If .chkTypesDeCalculs00.Checked Then Read_Text_ID_Labels(Fichier, "I_Carac_energ", New Label() {.Label_Energetiques, .Label_Energetiques1, .Label_Energetiques2, .Label_ResultEnergetiques2, .Label_Energetiques3, .Label_ResultEnergetiques3})
                If .chkTypesDeCalculs01.Checked Then Read_Text_ID_Labels(Fichier, "Mod_Coeff_U", New Label() {.Label_CoefficientUVitrage_Title, .Label_CoefficientUVitrage})
                If .chkTypesDeCalculs02.Checked Then Read_Text_ID_Labels(Fichier, "Mod_Fs_Vit", New Label() {.Label_FacteurSolaireVitrage, .Label_FacteurSolaireVitrage1})
                If .chkTypesDeCalculs05.Checked Then Read_Text_ID_Labels(Fichier, "Mod_Carac_lum", New Label() {.Label_Lumineuses, .Label_Lumineuses1, .Label_Lumineuses2, .Label_ResultLumineuses2})
                ' The stress and deflection grids are filled by the report reader of UserControl1.
                If .chkTypesDeCalculs09.Checked Then Call New UserControl1().Read_Text_ID232344444444444444()
            Catch ex As Exception
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Reads the first section S of the report into the labels, one block per label through
    ''' Read_with_string: a block ends at an empty line or at the closing marker.
    ''' </summary>
    Public Sub Read_Text_ID_Labels(ByVal sFileName As String, ByVal S As String, ByVal labels() As Label)
        Using sr As New StreamReader(sFileName)
            Dim Temp As String = sr.ReadLine
            Do Until Temp Is Nothing Or Temp = S
                Temp = sr.ReadLine
            Loop
            If Temp Is Nothing Then Exit Sub
            For Each lbl As Label In labels
                Read_with_string(lbl, Temp, S, sr)
            Next
        End Using
    End Sub

End Module
