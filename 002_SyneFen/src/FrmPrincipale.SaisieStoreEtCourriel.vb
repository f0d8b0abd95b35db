' Handles input on the main form's mechanical, obstacle and store fields, and builds a
' help-request email. Obstacle fields and txtStore05 are normalized through
' Récup_Enregistrement_Params.getNum and checked with IsNumeric, warning with TradText007 and
' TradText008. txtMecanique11 and txtMecanique12 refresh Ks_site_expo, then replay the handlers of
' whichever of chkMecanique02 to 04 are checked. When Test_Lame_store is True, txtStore01 to 03
' are clamped to txtStore00 when they exceed it, and lblStore26 shows TradText221. The email path
' runs Creer_Mail, then EmailCreate (opens temp.eml), then EmailWrite (writes headers and CLIENT
' contact entries, then closes the file), then RunShellExecute; Option Strict Off permits the
' implicit Integer-to-Boolean and Object-to-String conversions used there.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Math
Partial Public Class FrmPrincipale
	Inherits DevComponents.DotNetBar.Office2007Form
	
	
	''' <summary>
	''' Ks_site_expo is refreshed first, and only when the fourth entry (index 3) of cboMecanique00
	''' is selected. It is read from txtMecanique00, not from this box, and is updated before the
	''' checkbox handlers are replayed.
	''' </summary>
	Private Sub txtMecanique11_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique11.TextChanged
		' a) Vérification site exposé uniquement
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		' b) Mise à jour des resiances des barardeaux
		For i = 2 To 4
			' The loop with Select Case amounts to three checks in the fixed order 02, 03, 04.
			' CheckState = 1 is CheckState.Checked, so unchecked or indeterminate boxes are
			' skipped and their handlers are not replayed.
			Select Case i
				Case 2
					If chkMecanique02.CheckState = 1 Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = 1 Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = 1 Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
	End Sub
	
	''' <summary>
	''' Same steps as txtMecanique11_TextChanged, in the same order, triggered by txtMecanique12.
	''' </summary>
	Private Sub txtMecanique12_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMecanique12.TextChanged
		' a) Vérification site exposé uniquement
		If cboMecanique00.SelectedIndex = 3 Then
			Ks_site_expo = Récup_Enregistrement_Params.getNum(txtMecanique00.Text)
		End If
		' b) Mise à jour des resiances des barardeaux
		For i = 2 To 4
			Select Case i
				Case 2
					If chkMecanique02.CheckState = 1 Then chkMecanique02_CheckValueChanged(chkMecanique02, New System.EventArgs())
				Case 3
					If chkMecanique03.CheckState = 1 Then chkMecanique03_CheckValueChanged(chkMecanique03, New System.EventArgs())
				Case 4
					If chkMecanique04.CheckState = 1 Then chkMecanique04_CheckValueChanged(chkMecanique04, New System.EventArgs())
			End Select
		Next i
	End Sub
	
	''' <summary>
	''' Sanitizes on every key release. The text is replaced by getNum's result and the caret is put
	''' back at the end, because assigning Text otherwise moves it to the start of the box.
	''' </summary>
	Private Sub txtRe_obstacle00_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtRe_obstacle00.KeyUp
		txtRe_obstacle00.Text = Récup_Enregistrement_Params.getNum(txtRe_obstacle00.Text)
		txtRe_obstacle00.SelectionStart = Len(txtRe_obstacle00.Text)
		' '.' is swapped for ',' before IsNumeric, so with a comma-decimal culture '12.5' is
		' tested as '12,5'. An empty box is accepted without a message.
		If Not IsNumeric(Replace(txtRe_obstacle00.Text, ".", ",")) AndAlso txtRe_obstacle00.Text <> "" Then
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			Exit Sub
		End If
	End Sub
	
	''' <summary>
	''' Same sanitize-and-check sequence as txtRe_obstacle00, repeated for each obstacle field from
	''' 01 to 04.
	''' </summary>
	Private Sub txtRe_obstacle01_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtRe_obstacle01.KeyUp
		txtRe_obstacle01.Text = Récup_Enregistrement_Params.getNum(txtRe_obstacle01.Text)
		txtRe_obstacle01.SelectionStart = Len(txtRe_obstacle01.Text)
		If Not IsNumeric(Replace(txtRe_obstacle01.Text, ".", ",")) AndAlso txtRe_obstacle01.Text <> "" Then
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			Exit Sub
		End If
	End Sub
	
	Private Sub txtRe_obstacle02_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtRe_obstacle02.KeyUp
		txtRe_obstacle02.Text = Récup_Enregistrement_Params.getNum(txtRe_obstacle02.Text)
		txtRe_obstacle02.SelectionStart = Len(txtRe_obstacle02.Text)
		If Not IsNumeric(Replace(txtRe_obstacle02.Text, ".", ",")) AndAlso txtRe_obstacle02.Text <> "" Then
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			Exit Sub
		End If
	End Sub
	
	Private Sub txtRe_obstacle03_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtRe_obstacle03.KeyUp
		txtRe_obstacle03.Text = Récup_Enregistrement_Params.getNum(txtRe_obstacle03.Text)
		txtRe_obstacle03.SelectionStart = Len(txtRe_obstacle03.Text)
		If Not IsNumeric(Replace(txtRe_obstacle03.Text, ".", ",")) AndAlso txtRe_obstacle03.Text <> "" Then
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			Exit Sub
		End If
	End Sub
	
	Private Sub txtRe_obstacle04_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtRe_obstacle04.KeyUp
		txtRe_obstacle04.Text = Récup_Enregistrement_Params.getNum(txtRe_obstacle04.Text)
		txtRe_obstacle04.SelectionStart = Len(txtRe_obstacle04.Text)
		If Not IsNumeric(Replace(txtRe_obstacle04.Text, ".", ",")) AndAlso txtRe_obstacle04.Text <> "" Then
			MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
			Exit Sub
		End If
	End Sub
	
	''' <summary>
	''' Runs only when Test_Lame_store is True. It enables the three dependent inputs and their
	''' labels, then, if txtStore00 holds a number, shows the warning when any of txtStore01 to 03
	''' exceeds it and clears it otherwise. Example: txtStore00 = 100 and txtStore02 = 120 gives 100
	''' &lt; 120, so the warning shows. An empty or non-numeric txtStore00 leaves the label as it
	''' was.
	''' </summary>
	Private Sub txtStore00_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore00.TextChanged
		Dim mess267_1 As String = TradText221
        If Test_Lame_store = True Then
            txtStore01.Enabled = True
            txtStore02.Enabled = True
            txtStore03.Enabled = True
            lblStore04.Enabled = True
            lblStore05.Enabled = True
            lblStore06.Enabled = True
            If txtStore00.Text <> "" And IsNumeric(txtStore00.Text) = True Then
                ' Val reads only up to the first character it cannot parse and always treats '.'
                ' as the decimal point. IsNumeric above tests the raw text, while this comparison
                ' uses getNum's output.
                If Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) < Val(Récup_Enregistrement_Params.getNum(txtStore01.Text)) Or Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) < Val(Récup_Enregistrement_Params.getNum(txtStore02.Text)) Or Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) < Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) Then
                    lblStore26.Visible = True
                    lblStore26.Text = mess267_1
                Else
                    lblStore26.Visible = False
                    lblStore26.Text = ""
                End If
            End If
        End If
    End Sub
	
	''' <summary>
	''' Clamps txtStore01 to txtStore00 when it is larger. Writing txtStore01.Text raises this
	''' handler again before the outer call continues: the nested call sees equal values and hides
	''' lblStore26, then the outer call shows the warning. Example: 100 and 150 end as 100 and 100
	''' with TradText221 visible. The label is decided by this field alone.
	''' </summary>
	Private Sub txtStore01_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore01.TextChanged
		Dim mess267_1 As String = TradText221
        If Test_Lame_store = True Then
            If IsNumeric(txtStore00.Text) = True And IsNumeric(txtStore01.Text) = True Then
                If Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) < Val(Récup_Enregistrement_Params.getNum(txtStore01.Text)) Then
                    txtStore01.Text = txtStore00.Text
                    lblStore26.Visible = True
                    lblStore26.Text = mess267_1
                Else
                    lblStore26.Visible = False
                    lblStore26.Text = ""
                End If
            End If
        End If
    End Sub
	
	''' <summary>
	''' Same clamp as txtStore01_TextChanged, applied to txtStore02 against txtStore00, including
	''' the nested call when the text is rewritten.
	''' </summary>
	Private Sub txtStore02_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore02.TextChanged
		Dim mess267_1 As String = TradText221
        If Test_Lame_store = True Then
            If IsNumeric(txtStore00.Text) = True And IsNumeric(txtStore02.Text) = True Then
                If Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) < Val(Récup_Enregistrement_Params.getNum(txtStore02.Text)) Then
                    txtStore02.Text = txtStore00.Text
                    lblStore26.Visible = True
                    lblStore26.Text = mess267_1
                Else
                    lblStore26.Visible = False
                    lblStore26.Text = ""
                End If
            End If
        End If
    End Sub
	
	
	''' <summary>
	''' Same clamp as txtStore01_TextChanged, applied to txtStore03 against txtStore00.
	''' </summary>
	Private Sub txtStore03_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore03.TextChanged
		Dim mess267_1 As String = TradText221
        If Test_Lame_store = True Then
            If IsNumeric(txtStore00.Text) = True And IsNumeric(txtStore03.Text) = True Then
                If Val(Récup_Enregistrement_Params.getNum(txtStore00.Text)) < Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) Then
                    txtStore03.Text = txtStore00.Text
                    lblStore26.Visible = True
                    lblStore26.Text = mess267_1
                Else
                    lblStore26.Visible = False
                    lblStore26.Text = ""
                End If
            End If
        End If
    End Sub
	
	''' <summary>
	''' Same sanitizing as the txtRe_obstacle KeyUp handlers, but on TextChanged. Assigning Text
	''' here raises this handler again whenever getNum returns a different string, and the nested
	''' call repeats the check.
	''' </summary>
	Private Sub txtStore05_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore05.TextChanged
		Dim mess267_1 As String = TradText221
        txtStore05.Text = Récup_Enregistrement_Params.getNum(txtStore05.Text)
        txtStore05.SelectionStart = Len(txtStore05.Text)
        If Not IsNumeric(Replace(txtStore05.Text, ".", ",")) AndAlso txtStore05.Text <> "" Then
            MsgBox(TradText007, MsgBoxStyle.OkOnly, TradText008)
            Exit Sub
        End If
    End Sub
    '$$$$$$$$Procedure pour la criation du fichier .eml de demande d'aide$$$$$$$$
	Public Sub Creer_Mail()
		
		' Picks the mail path from FrmChoixMessagerie. CheckChoixMessagerie2 takes precedence and
		' opens a mailto link. Otherwise, CheckChoixMessagerie1 writes PATHTEMP\Init\temp.eml and
		' opens it with its associated application. With neither box checked, nothing happens.
		Dim hFile As Integer
		Dim sTmpFile As String
		
        Dim email As EmailInfo
		' Si Messagerie Outlook
		If FrmChoixMessagerie.CheckChoixMessagerie2.CheckState = 1 Then
			' The mailto URI carries only the recipient, so no subject or contact details travel
			' on this path, and ShellExecute's return value is not read.
			ShellExecute(Me.Handle.ToInt32, "Open", "mailto: support-vd@helpdesk.example", vbNullString, vbNullString, SW_SHOWNORMAL)
			
		ElseIf FrmChoixMessagerie.CheckChoixMessagerie1.CheckState = 1 Then 
			' Si Messagerie MAPI
			sTmpFile = PATHTEMP + "\Init\temp.eml"
			
			
			' sAddrTo must be non-empty, because EmailWrite returns False before writing the
			' subject or body when it is empty. The subject appends textVersion, and sName becomes
			' the attachment name in the headers.
			email.sAddrFrom = "Vitrages Décision"
			email.sAddrTo = " support-vd@helpdesk.example"
			email.sAddrCC = ""
			email.sAddrBCC = ""
			email.sSubject = "Demande aide " & textVersion
			email.sMessage = ""
			email.sPriority = 1
			email.sName = "Coordonnees.ini"
			email.sPJ = PATHTEMP + "\Init\Coordonnees.INI"
			
			'##### Create the email file and open it
			hFile = EmailCreate(sTmpFile)
			' FreeFile returns a number from 1 up, so this Integer test passes whenever FileOpen
			' did not throw; a failure to open surfaces as an exception, not as zero. The file is
			' launched only after EmailWrite returns True, by which point it has been closed.
			If hFile Then
				If EmailWrite(hFile, email) Then
					RunShellExecute("Open", sTmpFile, vbNullString, vbNullString, SW_SHOWNORMAL)
				End If
			End If
			
		End If
	End Sub
	
	''' <summary>
	''' Opens sTmpFile for output, which replaces any earlier temp.eml, and returns the handle. The
	''' file stays open until EmailWrite closes it, so the two must be called in this order with the
	''' same handle.
	''' </summary>
	Private Function EmailCreate(ByRef sTmpFile As Object) As Integer
		Dim hFile As Integer
		
		hFile = FreeFile
		FileOpen(hFile, sTmpFile, OpenMode.Output)
			  EmailCreate = hFile
	End Function
	
	''' <summary>
	''' Reads eleven entries from section CLIENT of PATHTEMP\Init\Coordonnees.INI, each formatted as
	''' 'Key : value'. It then writes the headers, a blank line and those entries as the body,
	''' closes the handle and returns True. Example: Ville = V gives the body line 'Ville : V'; the
	''' licence is read under the key NumdeLicence, which is also the label written.
	''' </summary>
	Private Function EmailWrite(ByVal hFile As Integer, ByRef email As EmailInfo) As Boolean
        Dim NomUtilisateur, Entreprise, Adresse1, Adresse2, CodePostal As String
		Dim Ville, Pays, Tel, Fax, e_mail, NumLicence As String
        Dim FichierInit, RepertoireInit, Paragraphe, Entree As String
		FichierInit = "Coordonnees.INI"
		RepertoireInit = PATHTEMP + "\Init"
        Paragraphe = "CLIENT"
		
		'*****NomdeUtilisateur
		Entree = "NomdeUtilisateur"
        NomUtilisateur = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****Entreprise
		Entree = "Entreprise"
		Entreprise = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****Adresse1
		Entree = "Adresse1"
		Adresse1 = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****Adresse2
		Entree = "Adresse2"
		Adresse2 = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****CodePostal
		Entree = "CodePostal"
		CodePostal = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****Ville
		Entree = "Ville"
		Ville = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****Pays
		Entree = "Pays"
		Pays = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****Tel
		Entree = "Tel"
		Tel = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****Fax
		Entree = "Fax"
		Fax = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****email
		Entree = "email"
		e_mail = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		'**************************************************************************
		'*****NumLicence
		Entree = "NumdeLicence"
		NumLicence = Entree & " : " & INIRead1(RepertoireInit & "\" & FichierInit, Paragraphe, Entree, "")
		
		' Add a customized header to avoid problems
		PrintLine(hFile, "From: <" & email.sAddrFrom & ">")
		' Len returns an Integer that converts to Boolean, so only an empty recipient takes the
		' Else branch, which returns False after only the From line has been written.
		If Len(email.sAddrTo) Then
			PrintLine(hFile, "To: """ & email.sAddrTo & """")
		Else
			EmailWrite = False
			Exit Function
		End If
		If Len(email.sAddrCC) Then PrintLine(hFile, "CC: """ & email.sAddrCC & """")
		If Len(email.sAddrBCC) Then PrintLine(hFile, "BCC: """ & email.sAddrBCC & """")
		PrintLine(hFile, "Subject: " & email.sSubject)
		PrintLine(hFile, "X-Priority:" & email.sPriority)
		' These headers declare the content as an attachment named sName, so the body written
		' below is that part's content.
		PrintLine(hFile, "Content-Type: application/x-msdownload; name=" & email.sName)
		PrintLine(hFile, "Content-Transfert-Encoding: base64")
		PrintLine(hFile, "Content-Disposition: attachment; filename=" & email.sName)
		' X-Unsent: 1 marks the message as an unsent draft, so mail clients that honour it open
		' the file ready for editing and sending.
		PrintLine(hFile, "X-Unsent: 1")
		' This empty line ends the header block; everything after it is the body.
		PrintLine(hFile, "")
		PrintLine(hFile, NomUtilisateur & vbCrLf & Entreprise & vbCrLf & Adresse1 & vbCrLf & Adresse2 & vbCrLf & CodePostal & vbCrLf & Ville & vbCrLf & Pays & vbCrLf & Tel & vbCrLf & Fax & vbCrLf & e_mail & vbCrLf & NumLicence)
		
		' Closing here flushes the handle opened by EmailCreate; Creer_Mail launches the file only
		' after this point.
		FileClose(hFile)
		
		EmailWrite = True
	End Function
	
	' ***************************************************************************************
	' Routine		: RunShellExecute
	' Description	: Shell to and execute file
	'                 Use API ShellExecute()
	' Parameters	: sAddrTopic -	Action to perform:
	'					"Open"		Opens the document
	'					"Print"		Prints the document
	'					"Explore"	Explores the folder of the document
	'					vbNullString All else fails
	'			      sFile	-		File name
	'			      sParams -	Parameters if file is an executable. Else, vbNullstring
	'			      sDirectory -	default directory
	'			      nShowCmd -	How was the target file opened
	'					Constant	Value	Explanation
	'					SW_HIDE		   &H0 	Hides the window and activates another window.
	'					SW_MAXIMIZE	   &H3 	Maximizes the specified window.
	'					SW_MINIMIZE	   &H6 	Minimizes the specified window
	'					             	 	and activates the next top-level
	'					             	 	window in the Z order.
	'					SW_RESTORE	   &H9 	Activates and displays the
	'					              	 	window.
	'					              	 	If the window is minimized or
	'					              	 	maximized, Windows restores it to
	'					              	 	its original size and position.
	'					SW_SHOW		   &H5 	Activates the window and displays
	'					             	 	it in its current size and
	'					            	 	position.
	'					SW_SHOWMAXIMIZED &H3
	'					SW_SHOWMINIMIZED &H2
	'					SW_SHOWNORMAL	 &H1
	' Date			: 08/11/2002
	' ***************************************************************************************
	Private Sub RunShellExecute(ByRef sAddrTopic As String, ByRef sFile As Object, ByRef sParams As Object, ByRef sDirectory As Object, ByRef nShowCmd As Integer)
		
		' Calls ShellExecute with no owner window (handle 0), converting the Object arguments with
		' CStr. The result is stored in retval and not examined, so a failed launch produces no
		' message.
		Dim retval As Integer
		
		retval = ShellExecute(0, sAddrTopic, CStr(sFile), CStr(sParams), CStr(sDirectory), CInt(nShowCmd))
	End Sub
	
	''' <summary>
	''' Each click handler enables the three dependent inputs and their labels without checking
	''' Test_Lame_store, unlike txtStore00_TextChanged, and none of these handlers disables them
	''' again.
	''' </summary>
	Private Sub txtStore00_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore00.Click
		txtStore01.Enabled = True
		txtStore02.Enabled = True
		txtStore03.Enabled = True
		lblStore04.Enabled = True
		lblStore05.Enabled = True
		lblStore06.Enabled = True
	End Sub
	
	Private Sub txtStore01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore01.Click
		txtStore01.Enabled = True
		txtStore02.Enabled = True
		txtStore03.Enabled = True
		lblStore04.Enabled = True
		lblStore05.Enabled = True
		lblStore06.Enabled = True
	End Sub

	Private Sub txtStore02_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore02.Click
		txtStore01.Enabled = True
		txtStore02.Enabled = True
		txtStore03.Enabled = True
		lblStore04.Enabled = True
		lblStore05.Enabled = True
		lblStore06.Enabled = True
	End Sub
	
	Private Sub txtStore03_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore03.Click
		txtStore01.Enabled = True
		txtStore02.Enabled = True
		txtStore03.Enabled = True
		lblStore04.Enabled = True
		lblStore05.Enabled = True
		lblStore06.Enabled = True
	End Sub
	
	''' <summary>
	''' txtStore04 and txtStore05 are not among the controls enabled here, but clicking either one
	''' enables the same group.
	''' </summary>
	Private Sub txtStore04_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore04.Click
		txtStore01.Enabled = True
		txtStore02.Enabled = True
		txtStore03.Enabled = True
		lblStore04.Enabled = True
		lblStore05.Enabled = True
		lblStore06.Enabled = True
	End Sub
	
	Private Sub txtStore05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore05.Click
		txtStore01.Enabled = True
		txtStore02.Enabled = True
		txtStore03.Enabled = True
		lblStore04.Enabled = True
		lblStore05.Enabled = True
		lblStore06.Enabled = True
	End Sub
End Class
