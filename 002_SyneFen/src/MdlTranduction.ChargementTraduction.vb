Option Strict Off
Option Explicit On

Partial Module MdlTranduction

    ''' <summary>
    ''' Captions of a form's controls from the resource SyneFen.language, key
    ''' &lt;FormName&gt;_&lt;ControlName&gt;, through all containers. A control with no key keeps its
    ''' text (GetString gives Nothing). A combo box with a key &lt;FormName&gt;_&lt;ComboName&gt;_Items gets
    ''' those items, separated by "|", written in place (as ComboTranslation does), so the choice
    ''' stays and no SelectedIndexChanged is raised; entries past them (the makers' catalogues) stay.
    ''' </summary>
    Public Sub LoadTanslation(ByVal aForm As Form, ByVal culture As System.Globalization.CultureInfo)
        Dim aResourceManager As New System.Resources.ResourceManager("SyneFen.language", GetType(MdlTranduction).Assembly)
        Try
            TranslateControls(aResourceManager, aForm.Name, aForm.Controls, culture)
        Catch excep As Exception
        End Try
    End Sub

    Private Sub TranslateControls(ByVal rm As System.Resources.ResourceManager, ByVal formName As String, ByVal controls As Control.ControlCollection, ByVal culture As System.Globalization.CultureInfo)
        For Each c As Control In controls
            Dim s As String = rm.GetString(formName & "_" & c.Name, culture)
            If s IsNot Nothing Then c.Text = s
            If TypeOf c Is ComboBox Then
                Dim items As String = rm.GetString(formName & "_" & c.Name & "_Items", culture)
                If items IsNot Nothing Then
                    Dim cbo As ComboBox = CType(c, ComboBox)
                    Dim parts() As String = items.Split("|"c)
                    For i As Integer = 0 To parts.Length - 1
                        Microsoft.VisualBasic.Compatibility.VB6.Support.SetItemString(cbo, i, parts(i))
                    Next
                End If
            End If
            If TypeOf c Is DevComponents.DotNetBar.Bar Then TranslateItems(rm, formName, CType(c, DevComponents.DotNetBar.Bar).Items, culture)
            If TypeOf c Is DevComponents.DotNetBar.ExplorerBar Then TranslateItems(rm, formName, CType(c, DevComponents.DotNetBar.ExplorerBar).Groups, culture)
            If TypeOf c Is DevComponents.DotNetBar.TabControl Then TranslateItems(rm, formName, CType(c, DevComponents.DotNetBar.TabControl).Tabs, culture)
            If TypeOf c Is DevComponents.AdvTree.AdvTree Then TranslateItems(rm, formName, CType(c, DevComponents.AdvTree.AdvTree).Nodes, culture)
            TranslateControls(rm, formName, c.Controls, culture)
        Next
    End Sub

    ' Menu and toolbar items with their sub-items, explorer bar groups, tabs and tree nodes with their nodes,
    ' key <FormName>_<ItemName>, as for the controls.
    Private Sub TranslateItems(ByVal rm As System.Resources.ResourceManager, ByVal formName As String, ByVal items As IEnumerable, ByVal culture As System.Globalization.CultureInfo)
        For Each it As Object In items
            Dim s As String = rm.GetString(formName & "_" & it.Name, culture)
            If TypeOf it Is DevComponents.AdvTree.Node Then
                If s IsNot Nothing Then CType(it, DevComponents.AdvTree.Node).Text = s
                TranslateItems(rm, formName, CType(it, DevComponents.AdvTree.Node).Nodes, culture)
            Else
                If s IsNot Nothing Then it.Text = s
                If TypeOf it Is DevComponents.DotNetBar.BaseItem Then TranslateItems(rm, formName, CType(it, DevComponents.DotNetBar.BaseItem).SubItems, culture)
            End If
        Next
    End Sub

End Module
