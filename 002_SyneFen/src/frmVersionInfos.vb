''' <summary>
''' Shows a grid of version notes read from a tab-separated text file in the current language, with
''' a title built from the version values. On load, the grid gets three columns and its widths, then
''' the rows are filled, then alignment, title and translation are applied.
''' </summary>
Public Class frmVersionInfos
	Inherits System.Windows.Forms.Form
	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	Private Sub CmdFermer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFermer.Click
		Me.Close()
	End Sub
	
	Private Sub frmVersionInfos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Columns 0 to 2 must exist before RempVersionInfos sets headers and adds three-value
        ' rows; otherwise the indexing throws, the error is caught and the grid stays empty.
        T_grdVersionInfos.ColumnCount = 3
		SizeCells_VersionInfos()
		RempVersionInfos()
		CenterCells_VersionInfos()
        Me.lblTitle.Text = "Vitrages Décision " & "version VD " & numberVersion & Revision & dateVersion
		Call LoadTanslation(Me, culture)
	End Sub

	Private Sub SizeCells_VersionInfos()
		T_grdVersionInfos.Columns(0).Width = 100
		T_grdVersionInfos.Columns(1).Width = 100
	End Sub

	Private Sub CenterCells_VersionInfos()
		T_grdVersionInfos.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
	End Sub

	Public Sub RempVersionInfos()
		Try
			Dim resultat As Short
			Dim nomFichier As String
			' Any Langage value other than the four listed falls back to the French file.
			If Langage = "Français" Then
				nomFichier = My.Application.Info.DirectoryPath & "\Langages\Français\VersionInfos_FR.txt"
			ElseIf Langage = "Anglais" Then
				nomFichier = My.Application.Info.DirectoryPath & "\Langages\Anglais\VersionInfos_EN.txt"
			ElseIf Langage = "Allemand" Then
				nomFichier = My.Application.Info.DirectoryPath & "\Langages\Allemand\VersionInfos_DE.txt"
			ElseIf Langage = "Espagnol" Then
				nomFichier = My.Application.Info.DirectoryPath & "\Langages\Espagnol\VersionInfos_ES.txt"
			Else
				nomFichier = My.Application.Info.DirectoryPath & "\Langages\Français\VersionInfos_FR.txt"
			End If
			' The returned line count is not used here.
			resultat = RemplirTableVersionInfos(nomFichier)
		Catch ex As System.Exception
		End Try
	End Sub

	''' <summary>
	''' The first line gives the three column headers and each later line becomes one row. Returns
	''' lines read including the header, e.g. a header plus 4 data lines gives 5. A missing file or
	''' a line with fewer than three tab-separated fields returns 0, and rows already added stay.
	''' </summary>
	Private Function RemplirTableVersionInfos(ByRef NomFic As String) As Short
		Dim nbLignes As Short
		Dim ligne As String = ""
		Dim champs As Object
		Dim numFic As Short = FreeFile()
		Try
			FileOpen(numFic, NomFic, OpenMode.Input)
			ligne = LineInput(numFic)
			champs = Split(ligne, vbTab)
			T_grdVersionInfos.Columns(0).HeaderText = champs(0)
			T_grdVersionInfos.Columns(1).HeaderText = champs(1)
			T_grdVersionInfos.Columns(2).HeaderText = champs(2)
			nbLignes = 0
			Do While Not EOF(numFic)
				ligne = LineInput(numFic)
				champs = Split(ligne, vbTab)
				T_grdVersionInfos.Rows.Add(New Object() {champs(0), champs(1), champs(2)})
				nbLignes = nbLignes + 1
			Loop
			RemplirTableVersionInfos = nbLignes + 1
		Catch ex As System.Exception
		Finally
			' Runs even after a failure, so the file number from FreeFile is released.
			FileClose(numFic)
		End Try
	End Function

End Class
