' Stand-in for updater.exe, the maker's update service (arguments: language code, 1, language, 'Coordonnees.ini path',
' force). The update service is not available: it always refuses, and writes no key and no file.
Module Programme
    Function Main(ByVal Args() As String) As Integer
        Console.Error.WriteLine("updater: update service not available; nothing is downloaded or written.")
        Return 1
    End Function
End Module
