' The program keeps its state in globals and default form instances, so the tests run one at a time, each in a
' fresh user profile made by Profile.Fresh.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Profile

    ' Points %APPDATA% at a new empty folder and runs the program's start (MyApplication Startup), which lays
    ' out the user profile and sets the globals. Returns the new profile folder.
    Public Function Fresh() As String
        Dim home As String = Path.Combine(Path.GetTempPath(), "sf_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        Dim start = GetType(SyneFen.My.MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        start.Invoke(New SyneFen.My.MyApplication(), New Object() {Nothing, Nothing})
        Return Path.Combine(home, "SyneFen", "v5.2", "Profile")
    End Function

End Module
