' The program keeps its state in globals and default form instances, so the tests run one at a time, each in a
' fresh user profile made by Profile.Fresh.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Profile

    ' Points %APPDATA% at a new empty folder and runs the program's start (MyApplication Startup), which lays
    ' out the user profile and sets the globals. Returns the new profile folder.
    Public Function Fresh() As String
        Messages.Clear()
        If Watch IsNot Nothing Then Watch.Dispose()
        Watch = New Timer With {.Interval = 200}
        Watch.Start()
        Dim home As String = Path.Combine(Path.GetTempPath(), "sf_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        Start()
        ' A new program has not filled the climate grid yet (a climate choice in an earlier test sets this).
        SyneFen.ConditionSpecifique.flagFirstLoad = False
        Return Path.Combine(home, "SyneFen", "v5.2", "Profile")
    End Function

    ' Runs the program's start (MyApplication Startup) again, in the profile of the last Fresh.
    Public Sub Start()
        Dim startup = GetType(SyneFen.My.MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        startup.Invoke(New SyneFen.My.MyApplication(), New Object() {Nothing, Nothing})
    End Sub

    ' Texts of the message boxes (or names of the other modal windows) the program showed since Fresh. A test
    ' has no one to answer them, so the watch closes each one (it ticks inside the window's own message loop).
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents Watch As Timer

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If box.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                box.Close()
            ElseIf box.Modal Then
                Messages.Add(box.Name)
                box.Close()
            End If
        Next
    End Sub

    ' Opens a new main window as the splash screen does; its Load starts a new project from the default file.
    Public Function MainWindow() As SyneFen.FrmPrincipale
        SyneFen.My.MyProject.Forms.FrmPrincipale = Nothing
        Dim f As SyneFen.FrmPrincipale = SyneFen.My.MyProject.Forms.FrmPrincipale
        f.frmPrincipale_ChangeColor()
        f.Show()
        Return f
    End Function

    ' Picks the glass (or interlayer) named nom in a chooser's catalogue grid and presses its OK, as the user does.
    Public Sub ChoisirVerre(ByVal controle As SyneFen.uctlFormVerreTemplate, ByVal nom As String)
        Application.DoEvents()
        Dim ligne As DataGridViewRow = controle.T_grdBase.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(2).Value) = nom)
        controle.T_grdBase.CurrentCell = ligne.Cells(2)
        ligne.Selected = True
        Handler(controle, "cmdOkRecherche_Click", controle.cmdOkRecherche)
    End Sub

    ' Sets two layers in a wall layers window (frmPanComplexe or its XP P50 twin), as the user does: Brique pleine
    ' (0.84) 200 mm gives 0.24 and Laine de verre (0.04) 40 mm gives 1.00, so the total resistance shows 1.24.
    Public Sub DeuxCouches(ByVal p As Form)
        Dim c = Function(nom As String) p.Controls.Find(nom, True)(0)
        Assert.True(p.Visible)
        CType(c("UpDown1"), NumericUpDown).Value = 2
        CType(c("CboNatureObstacle00"), ComboBox).SelectedItem = "Brique pleine"
        c("txtEpaisseur00").Text = "200"
        CType(c("CboNatureObstacle01"), ComboBox).SelectedItem = "Laine de verre"
        c("txtEpaisseur01").Text = "40"
        Assert.Equal("1.24", c("txtRTotale").Text)
    End Sub

    ' Runs a window's event handler (most are Private), as a click on its control does.
    Public Sub Handler(ByVal window As Object, ByVal name As String, ByVal sender As Object)
        window.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(window, New Object() {sender, EventArgs.Empty})
    End Sub

    ' Runs a handler whose event passes its own arguments (mouse, grid cell), also one a base class holds.
    Public Sub Appel(ByVal window As Object, ByVal name As String, ByVal sender As Object, ByVal e As EventArgs)
        Dim t As Type = window.GetType()
        Do While t.GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public) Is Nothing
            t = t.BaseType
        Loop
        t.GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(window, New Object() {sender, e})
    End Sub

    ' Runs an action with one of the program's own files moved out of its folder, then puts it back.
    Public Sub SansProgramme(ByVal nom As String, ByVal action As Action)
        Dim programme As String = Path.Combine(Path.GetDirectoryName(GetType(SyneFen.FrmPrincipale).Assembly.Location), nom)
        File.Move(programme, programme & ".absent")
        Try
            action()
        Finally
            File.Move(programme & ".absent", programme)
        End Try
    End Sub

    ' Runs an action whose file dialog the user answers by typing fichier and clicking Open; the watch, which
    ' would cancel the dialog, waits until then.
    Public Sub DansLeDialogue(ByVal fichier As String, ByVal action As Action)
        Watch.Stop()
        Dim champ As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim choisir As EventHandler = Sub(s, e)
                                          For Each d As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "DialogForm").ToArray()
                                              Dim dialogue As FileDialog = d.GetType().GetField("owner", champ).GetValue(d)
                                              CType(GetType(FileDialog).GetField("fileNameComboBox", champ).GetValue(dialogue), ComboBox).Text = fichier
                                              Watch.Start()
                                              CType(GetType(FileDialog).GetField("openSaveButton", champ).GetValue(dialogue), Button).PerformClick()
                                          Next
                                      End Sub
        AddHandler Application.Idle, choisir
        Try
            action()
        Finally
            RemoveHandler Application.Idle, choisir
        End Try
    End Sub

End Module
