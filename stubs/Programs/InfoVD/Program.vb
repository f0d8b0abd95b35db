' Stand-in for InfoVD.exe, the maker's licence information service (profile Init folder and program folder). The
' licence service is not available: it always refuses, and writes no key and no file.
Module Programme
    Function Main() As Integer
        Console.Error.WriteLine("InfoVD: licence service not available; no licence information is given.")
        Return 1
    End Function
End Module
