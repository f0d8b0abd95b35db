''' <summary>
''' Reads and writes keys in INI files through the Windows profile-string functions. Both INIRead
''' and INIWrite use a default .ini file named after the application, in the application's folder.
''' </summary>
Module ReadWriteINI
    Public mSection As String
    Public mKey As String
    Public mPath As String
    Public mName As String

    'Fonction d'ecriture Ini
    Private Declare Function WritePrivateProfileSection Lib "kernel32" Alias "WritePrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    'Cette fonction retourne le contenu d’une variable dans un fichier ini.
    Function INIRead(ByRef Entete As String, ByRef Variable As String, Optional ByRef Fichier As String = "") As String
        Dim temp As String
        Dim nbCar As Integer
        ' Fichier is ByRef, so a caller's variable passed as empty is replaced with the default
        ' path.
        Fichier = IIf(Fichier = "", My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".ini", Fichier)
        ' The 255-character buffer caps the value; the API returns how many characters it copied,
        ' and only those are kept.
        temp = New String(Chr(0), 255)
        nbCar = GetPrivateProfileString(Entete, Variable, "", temp, Len(temp), Fichier)
        temp = Left(temp, nbCar)
        INIRead = temp
    End Function

    Function INIRead1(ByVal strIniFile As String, ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String
        Dim intNumChars As Short
        Dim strTemp As String
        Dim strReturn As String
        ' Create a buffer, passing that to GetPrivateProfileString and 
        ' return the value read.  
        strTemp = Space(255)
        ' GetPrivateProfileString puts strDefault in the buffer when the key or section is absent.
        intNumChars = GetPrivateProfileString(strSection, strKey, strDefault, strTemp, 255, strIniFile)
        strTemp = Left(strTemp, intNumChars)
        strReturn = strTemp
        INIRead1 = strReturn
    End Function
    Function INIWrite(ByRef Entete As String, ByRef Variable As String, ByRef Valeur As String, Optional ByRef Fichier As String = "") As String
        Dim Retour
        ' Same default-path substitution as INIRead, also written back through ByRef.
        Fichier = IIf(Fichier = "", My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".ini", Fichier)
        Retour = WritePrivateProfileString(Entete, Variable, Valeur, Fichier)
    End Function

End Module
