' Shows an about box: reads one string from Coordonnees.INI, splits it into single characters and
' appends fixed character positions to three labels. OK closes the box, and the version-info
' button closes it and opens another form.
Option Strict Off
Option Explicit On
Friend Class frmAPropoDeSyneFen
	Inherits System.Windows.Forms.Form
	
	
	Private Sub frmAPropoDeSyneFen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim Nom_Fichier, mStr, mes As String
		Dim i As Short
        Nom_Fichier = "Coordonnees.INI"
		Dim Path_Renamed As String
        Path_Renamed = PATHTEMP & "\Init"
		Dim mSection As String
        mSection = "TELDERO"
		ReadWriteINI.mKey = "AffichageMessage"
        mStr = ReadWriteINI.INIRead1(Path_Renamed & "\" & Nom_Fichier, mSection, ReadWriteINI.mKey, "")
        mes = mStr
        Dim Tmp() As String
		' Tmp keeps index 0 unused, so Tmp(i) holds the i-th character, matching Mid's 1-based
		' positions.
		ReDim Tmp(Len(mes))
		For i = 1 To Len(mes)
            Tmp(i) = Mid(mes, i, 1)
		Next i
		
		On Error GoTo ErrorHandler
        LoadTanslation(Me, culture)
        lblTitle.Text = "Vitrages Décision version VD " & numberVersion & Revision & dateVersion
        utili.Text = utili.Text & numberVersion
        ' Characters 4–9 go to No, 10–11 to Lab_Noserie and 12–13 to Lab_code. A string shorter
        ' than 13 characters overruns Tmp here, and that error is caught by ErrorHandler.
        No.Text = "" & No.Text & Tmp(4) & Tmp(5) & Tmp(6) & Tmp(7) & Tmp(8) & Tmp(9)
        Lab_Noserie.Text = Lab_Noserie.Text & Tmp(10) & Tmp(11)
        Lab_code.Text = Lab_code.Text & Tmp(12) & Tmp(13)
		
		Exit Sub
		
		
ErrorHandler: 
        MsgBox(CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.OkOnly, textVersion)
        Exit Sub
	End Sub
	

	
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
	End Sub

    Private Sub cmdInfosVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInfosVersion.Click
        ' The new form is shown only after this box has been closed.
        Me.Close()
        My.Forms.frmVersionInfos.Show()
    End Sub
End Class
