' Reads and writes single key values in an INI file section through the Windows private profile
' API; reads fall back to strDefault when the key is absent.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Module MdlTranduction
	
	Public Function ReadIniFileTranslation(ByVal strIniFile As String, ByVal strSection As String, ByVal strKey As String, Optional ByVal strDefault As String = "") As String
		
		
		Dim n As Short
		Dim RetVal As String
		RetVal = New String(Chr(0), 255)
		n = GetPrivateProfileString(strSection, strKey, strDefault, RetVal, Len(RetVal), strIniFile)
		' n is how many characters the API copied into the 255-character buffer, so Left drops the
		' null padding.
		ReadIniFileTranslation = Left(RetVal, n)
		
	End Function
	
	Public Function WriteIniFileTranslation(ByVal strIniFile As String, ByRef strSection As String, ByRef strKey As String, ByRef v As String) As Integer
		
		WriteIniFileTranslation = WritePrivateProfileString(strSection, strKey, v, strIniFile)
		
	End Function
End Module
