' Lets the user enter a venetian blind's data and append it to a user file. The Leave handlers
' fill each dependent box with 100 minus two entered values and send focus back when the result is
' negative. The save button copies the form into shared SV_ variables, checks the required boxes,
' and then either writes one tab-separated record through EnregisterBaseUtil or, when
' Check_Venetian_Exist reports True, asks the user before calling cmdSaisieDuStore04's handler.
' The colour combo sets SV_hexColor separately, so that value must already be set when the record
' is written.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Security
Imports VB6 = Microsoft.VisualBasic.Compatibility
Partial Public Class frmSaisieDuStore_XPP50
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Keeps txtStore08 equal to 100 minus txtStore03 and txtStore07, following the sum rule shown
	''' in the message below.
	''' </summary>
	Private Sub txtStore07_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore07.Leave
		' Val returns 0 for text that does not start with a number. For example, 40 and 35 give
		' 25, while 70 and 40 give -10.
		txtStore08.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore03.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore07.Text)))
		
		' A negative remainder means the two entries add up to more than 100. The user is warned
		' and focus goes back to the last box edited.
		If Val(Récup_Enregistrement_Params.getNum(txtStore08.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Te + Re2 + Ae2 = 100", MsgBoxStyle.OkOnly, TradText030)
			
			txtStore07.Focus()
		End If
	End Sub
	
	''' <summary>
	''' txtStore10 feeds two remainders: txtStore12 with txtStore11, and txtStore14 with txtStore13.
	''' Both are recomputed before either is checked.
	''' </summary>
	Private Sub txtStore10_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore10.Leave
		txtStore12.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore11.Text)))
		txtStore14.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore13.Text)))
		
		' Because of the Else, at most one warning is shown. txtStore14 is only checked when
		' txtStore12 is not negative.
		If Val(Récup_Enregistrement_Params.getNum(txtStore12.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore10.Focus()
		Else
			If Val(Récup_Enregistrement_Params.getNum(txtStore14.Text)) < 0 Then
				MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
				txtStore10.Focus()
			End If
		End If
	End Sub
	
	''' <summary>
	''' Only txtStore12 depends on txtStore11, so only that remainder is recomputed and checked.
	''' </summary>
	Private Sub txtStore11_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore11.Leave
		txtStore12.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore11.Text)))
		
		If Val(Récup_Enregistrement_Params.getNum(txtStore12.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Tl + Rl1 + Al1 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore11.Focus()
		End If
	End Sub
	
	''' <summary>
	''' Only txtStore14 depends on txtStore13, so only that remainder is recomputed and checked.
	''' </summary>
	Private Sub txtStore13_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStore13.Leave
		txtStore14.Text = Récup_Enregistrement_Params.getNum(100 - Val(Récup_Enregistrement_Params.getNum(txtStore10.Text)) - Val(Récup_Enregistrement_Params.getNum(txtStore13.Text)))
		
		If Val(Récup_Enregistrement_Params.getNum(txtStore14.Text)) < 0 Then
			MsgBox(TradText276 & Récup_Enregistrement_Params.getCommon & "Tl + Rl2 + Al2 = 100", MsgBoxStyle.OkOnly, TradText030)
			txtStore13.Focus()
		End If
	End Sub
	
	''' <summary>
	''' Appends one record built from the SV_ variables, so the caller must fill them first. The
	''' path is formed from PATHTEMP and the name in cboFilename.
	''' </summary>
	Public Sub EnregisterBaseUtil()
        Dim fichier As String = PATHTEMP & "\" & "Base Utilisateur" & "\" & "Stores" & "\" & "Venitien" & "\" & cboFilename.Text & ".vdd"

        If (Not System.IO.File.Exists(fichier)) Then
            ' Create the file.
            Dim fs As FileStream = File.Create(fichier)
            fs.Close()
        End If

        ' FreeFile supplies an unused file number for the legacy FileOpen, Print and FileClose
        ' calls.
        Dim numFich As Short = FreeFile()
        FileOpen(numFich, PATHTEMP & "\" & "Base Utilisateur" & "\" & "Stores" & "\" & "Venitien" & "\" & cboFilename.Text & ".vdd", OpenMode.Append)

        ' Writes 20 tab-separated fields, the last two fixed at "0". Print adds no line end, so
        ' the explicit vbCrLf ends the record and the next append starts on a new line.
        Print(numFich, SV_fab & Chr(9) & SV_gamme & Chr(9) & SV_designation & Chr(9) & SV_Teinte & Chr(9) & SV_TrE & Chr(9) & SV_ReE_1 & Chr(9) & SV_EmnE_1 & Chr(9) & SV_ReE_2 & Chr(9) & SV_EmnE_2 & Chr(9) & SV_TrL & Chr(9) & SV_ReL_1 & Chr(9) & SV_ReL_2 & Chr(9) & SV_Epaisseur & Chr(9) & SV_Poids & Chr(9) & SV_Ouv & Chr(9) & SV_RAF & Chr(9) & SV_Certif & Chr(9) & SV_hexColor & Chr(9) & "0" & Chr(9) & "0" & vbCrLf)

        FileClose(numFich)

    End Sub

    ''' <summary>
    ''' All values are copied from the form before validation, so the SV_ variables change even when
    ''' the save is then refused.
    ''' </summary>
    Private Sub cmdSaisieDuStore00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaisieDuStore00.Click
        Try
            Dim msg As Integer, fichier As String

            SV_fab = cboFabricant.Text
            SV_gamme = cboGamme.Text
            SV_designation = cboDesignation.Text

            SV_Ouv = Val(Récup_Enregistrement_Params.getNum(txtStore02.Text))
            SV_Teinte = CboStore05.Text
            ' Weight, thickness, RAF and certification are not entered on this form, so fixed
            ' zeros are stored.
            SV_Poids = 0
            SV_Epaisseur = 0
            SV_RAF = "0"
            SV_Certif = "0"

            SV_TrE = Val(Récup_Enregistrement_Params.getNum(txtStore03.Text))
            SV_ReE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore04.Text))
            SV_AbE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore05.Text))
            SV_EmnE_1 = Val(Récup_Enregistrement_Params.getNum(txtStore06.Text))
            SV_ReE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore07.Text))
            SV_AbE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore08.Text))
            SV_EmnE_2 = Val(Récup_Enregistrement_Params.getNum(txtStore09.Text))


            SV_TrL = Val(Récup_Enregistrement_Params.getNum(txtStore10.Text))
            SV_ReL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore11.Text))
            SV_AbL_1 = Val(Récup_Enregistrement_Params.getNum(txtStore12.Text))
            SV_ReL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore13.Text))
            SV_AbL_2 = Val(Récup_Enregistrement_Params.getNum(txtStore14.Text))

            ' Or evaluates every test, and any single empty box stops the save with TradText274.
            Select Case True
                'Cas ou aucune saisie a été effectuée 
                Case cboFabricant.Text = "" Or cboGamme.Text = "" Or cboDesignation.Text = "" Or CboStore05.Text = "" Or txtStore02.Text = "" Or txtStore03.Text = "" Or txtStore04.Text = "" Or txtStore05.Text = "" Or txtStore06.Text = "" Or txtStore07.Text = "" Or txtStore08.Text = ""
                    MsgBox(TradText274, , "XP P50-777")

                    Exit Sub
            End Select


            ' Must match the path built in EnregisterBaseUtil, since this check decides whether
            ' that method is reached.
            fichier = PATHTEMP & "\" & "Base Utilisateur" & "\" & "Stores" & "\" & "Venitien" & "\" & cboFilename.Text & ".vdd"


            If Check_Venetian_Exist(fichier) Then

                msg = MessageBox.Show(TradText467, "XP P50-777", MessageBoxButtons.YesNo)
                ' MessageBox.Show returns DialogResult.Yes, which has the same value, 6, as vbYes.
                ' On No nothing is written.
                If msg = vbYes Then
                    cmdSaisieDuStore04.Focus()
                    cmdSaisieDuStore04_Click(sender, e)
                End If
            Else
                ' Runs only after all the SV_ assignments above, because it reads them directly.
                EnregisterBaseUtil()
                MsgBox(TradText275, , "XP P50-777")
            End If

        Catch Exc As Exception
            ' Any exception shows its own message.
            MsgBox(Exc.Message, , "XP P50-777")
        End Try

    End Sub

    ''' <summary>
    ''' Index 1 to 19 each pick a fixed colour code. This handler is the only place shown that sets
    ''' SV_hexColor.
    ''' </summary>
    Private Sub CboStore05_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboStore05.SelectedIndexChanged

        Select Case CboStore05.SelectedIndex
            Case 1
                SV_hexColor = "#FAEBD7"
            Case 2
                SV_hexColor = "#DDDDDA"
            Case 3
                SV_hexColor = "#D3D3D3"
            Case 4
                SV_hexColor = "#757D70"
            Case 5
                SV_hexColor = "#666666"
            Case 6
                SV_hexColor = "#464646"
            Case 7
                SV_hexColor = "#000000"
            Case 8
                SV_hexColor = "#FFFFCC"
            Case 9
                SV_hexColor = "#FFFF00"
            Case 10
                SV_hexColor = "#DCFF85"
            Case 11
                SV_hexColor = "#F26C4F"
            Case 12
                SV_hexColor = "#FF0000"
            Case 13
                SV_hexColor = "#980000"
            Case 14
                SV_hexColor = "#CCFFCC"
            Case 15
                SV_hexColor = "#90EE90"
            Case 16
                SV_hexColor = "#006400"
            Case 17
                SV_hexColor = "#87CEFA"
            Case 18
                SV_hexColor = "#0000FF"
            Case 19
                SV_hexColor = "#00008B"
            ' Covers index 0, no selection (-1), and any index above 19.
            Case Else
                SV_hexColor = "#FFFFFF"
        End Select

    End Sub

End Class
