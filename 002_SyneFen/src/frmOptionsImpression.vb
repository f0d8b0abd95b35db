' Print options form with three check boxes that act as a single choice (details, synthesis,
' results). Validating writes each box state to the CLIENT section of Coordonnees.INI under
' PATHTEMP\Init, then hides the form and records the choice in TEMP1. Loading resets the boxes to
' the first choice and then loads the translation; it does not read the INI back.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic



Friend Class frmOptionsImpression
    Inherits System.Windows.Forms.Form

    '@@@@ Variables globales de Me @@@@
    Dim mName As String
    ''' <summary>
    ''' The fields mPath, mSection and mName are filled by both Load and the validation handler to
    ''' build the INI path and section.
    ''' </summary>
    Dim mPath As String
    Dim mSection As String
    Dim mKey As String
    Dim mValue1 As String

    '************   Contrôle des options   *******************
    Private Sub Chk_Choix_Impression00_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_Choix_Impression00.CheckStateChanged
        ' Checking any box clears the other two, which raises their handlers; those act only on
        ' Checked, so there is no loop. Unchecking the checked box leaves all three unchecked.
        If Chk_Choix_Impression00.CheckState = System.Windows.Forms.CheckState.Checked Then
            Chk_Choix_Impression00.CheckState = System.Windows.Forms.CheckState.Checked
            Chk_Choix_Impression01.CheckState = System.Windows.Forms.CheckState.Unchecked
            Chk_Choix_Impression02.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
    End Sub
    Private Sub Chk_Choix_Impression01_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_Choix_Impression01.CheckStateChanged
        If Chk_Choix_Impression01.CheckState = System.Windows.Forms.CheckState.Checked Then
            Chk_Choix_Impression00.CheckState = System.Windows.Forms.CheckState.Unchecked
            Chk_Choix_Impression01.CheckState = System.Windows.Forms.CheckState.Checked
            Chk_Choix_Impression02.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
    End Sub
	Private Sub Chk_Choix_Impression02_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_Choix_Impression02.CheckStateChanged
		If Chk_Choix_Impression02.CheckState = System.Windows.Forms.CheckState.Checked Then
			Chk_Choix_Impression00.CheckState = System.Windows.Forms.CheckState.Unchecked
			Chk_Choix_Impression01.CheckState = System.Windows.Forms.CheckState.Unchecked
			Chk_Choix_Impression02.CheckState = System.Windows.Forms.CheckState.Checked
		End If
	End Sub


    ''' <summary>
    ''' Hides without writing the INI, so the boxes keep their state for the next Show of this
    ''' instance.
    ''' </summary>
    Private Sub Cmd_Retour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Retour.Click
        Me.Hide()
    End Sub

    Private Sub Cmd_ValidationOption_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_ValidationOption.Click
        '---------------------------------- Ecriture dans l'INI
        Dim mResult As String
        ' This local hides the field of the same name, so the keys written below do not change the
        ' form-level mKey.
        Dim mKey As String

        mName = "Coordonnees.INI"
        mPath = PATHTEMP & "\Init"
        mSection = "CLIENT"

        mKey = ("ImpressionDetails")
        ' CStr of a CheckState gives its numeric value, so the INI receives "1" for Checked and
        ' "0" for Unchecked. Each write rebuilds the full path from mPath and mName.
        mResult = INIWrite(mSection, mKey, CStr((Chk_Choix_Impression00.CheckState)), mPath & "\" & mName)

        mKey = ("ImpressionSynthese")
        mResult = INIWrite(mSection, mKey, CStr((Chk_Choix_Impression01.CheckState)), mPath & "\" & mName)

        mKey = ("ImpressionResultats")
        mResult = INIWrite(mSection, mKey, CStr((Chk_Choix_Impression02.CheckState)), mPath & "\" & mName)

        '---------------------------------- Le choix a été exécuté
        MsgBox((TradText089), MsgBoxStyle.OkOnly, (TradText090))

        Me.Hide()

        ' The first checked box wins, giving 1, 2 or 3; if none is checked, TEMP1 keeps whatever
        ' value it had before.
        If (Chk_Choix_Impression00.CheckState = System.Windows.Forms.CheckState.Checked) Then
            TEMP1 = 1
        ElseIf (Chk_Choix_Impression01.CheckState = System.Windows.Forms.CheckState.Checked) Then
            TEMP1 = 2
        ElseIf (Chk_Choix_Impression02.CheckState = System.Windows.Forms.CheckState.Checked) Then
            TEMP1 = 3
        End If

    End Sub

    Private Sub frmOptionsImpression_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        mName = "Coordonnees.INI"
        mPath = PATHTEMP & "\Init"
        mSection = "CLIENT"

        mKey = ("ImpressionDetails")
        ' The default is always details checked and the other two cleared, whatever was saved in
        ' the INI earlier.
        Chk_Choix_Impression00.CheckState = System.Windows.Forms.CheckState.Checked

        mKey = ("ImpressionSynthese")
        Chk_Choix_Impression01.CheckState = System.Windows.Forms.CheckState.Unchecked

        mKey = ("ImpressionResultats")
        Chk_Choix_Impression02.CheckState = System.Windows.Forms.CheckState.Unchecked

        '--------------------------------------------------------
        On Error GoTo RecupInfos
        '--------------------------------------------------------

        If Langage = "Français" Then
            ' Each of the four listed languages makes the same LoadTanslation call with culture.
            ' Any other value makes no call, even when DefaultTranslation.def exists.
            LoadTanslation(Me, culture)
        ElseIf Langage = "Anglais" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Allemand" Then
            LoadTanslation(Me, culture)
        ElseIf Langage = "Espagnol" Then
            LoadTanslation(Me, culture)
        ElseIf Not ((Dir(My.Application.Info.DirectoryPath & "\" & "DefaultTranslation.def")) = Nothing) Then
        End If


        '*************************************************************
        Exit Sub
' Any error raised after On Error is shown as its number and description, with textVersion as the
' title. The default box states set above stay in place.
RecupInfos:
        '*************************************************************
        MsgBox(CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.OkOnly, (textVersion))

    End Sub
End Class
