''' <summary>
''' Finds a term in the main form's document rich text box and selects, scrolls to and focuses the
''' match, or shows a not found message. The first button searches from the document start. The next
''' button and Search_Text resume just after the current selection start, so repeated calls step
''' forward through matches. Each path chooses case-sensitive or case-insensitive comparison from
''' the match-case box.
''' </summary>
Public Class Text_Search

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub 'New

#Region "Search in documents"

    Private Sub BSearch_Text_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSearch_Text.Click
        Dim index As Integer
        Dim startIndex As Integer = 1

        Dim Compare As CompareMethod

        ' Binary compares characters exactly, so case must match; Text ignores case.
        If chkMatchCase.Checked Then
            Compare = CompareMethod.Binary
        Else
            Compare = CompareMethod.Text
        End If

        index = InStr(startIndex, FrmPrincipale.UserControl11.rtbDoc.Text, txtSearchTerm.Text, Compare)

        ' Determine results
        If index = 0 Then
            MessageBox.Show("String: " & txtSearchTerm.Text.ToString & " not found", "No Matches", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' InStr returns a one-based position while Select is zero-based, so a match at
            ' position 5 selects from index 4.
            FrmPrincipale.UserControl11.rtbDoc.Select(index - 1, txtSearchTerm.Text.Length)
            FrmPrincipale.UserControl11.rtbDoc.ScrollToCaret()
            FrmPrincipale.UserControl11.Focus()
        End If

    End Sub

    Private Sub SearchNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchNext.Click
        Dim Compare As CompareMethod

        ' SelectionStart is zero-based, so adding 1 gives the current match's one-based start and
        ' adding 1 more skips past it. For example, a match selected at index 4 resumes at
        ' position 6 and is not found again. Past the end of the text InStr returns 0, so the
        ' search does not wrap to the top.
        Dim startIndex As Integer = FrmPrincipale.UserControl11.rtbDoc.SelectionStart + 2
        Dim index As Integer

        If chkMatchCase.Checked Then
            Compare = CompareMethod.Binary
        Else
            Compare = CompareMethod.Text
        End If

        ' Determine results
        index = InStr(startIndex, FrmPrincipale.UserControl11.rtbDoc.Text, txtSearchTerm.Text, Compare)

        If index = 0 Then
            MessageBox.Show("String: " & txtSearchTerm.Text.ToString & " not found", "No Matches", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            FrmPrincipale.UserControl11.rtbDoc.Select(index - 1, txtSearchTerm.Text.Length)
            FrmPrincipale.UserControl11.rtbDoc.ScrollToCaret()
            FrmPrincipale.UserControl11.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Works like the next button but searches for the given term instead of the search box text,
    ''' still using the match-case box.
    ''' </summary>
    Public Sub Search_Text(ByVal Textsearch As String)
        Dim Compare As CompareMethod

        Dim startIndex As Integer = FrmPrincipale.UserControl11.rtbDoc.SelectionStart + 2
        Dim index As Integer

        If chkMatchCase.Checked Then
            Compare = CompareMethod.Binary
        Else
            Compare = CompareMethod.Text
        End If

        ' Determine results
        index = InStr(startIndex, FrmPrincipale.UserControl11.rtbDoc.Text, Textsearch, Compare)

        If index = 0 Then
            MessageBox.Show("String: " & Textsearch & " not found", "No Matches", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            FrmPrincipale.UserControl11.rtbDoc.Select(index - 1, Textsearch.Length)
            FrmPrincipale.UserControl11.rtbDoc.ScrollToCaret()
            FrmPrincipale.UserControl11.Focus()
        End If

    End Sub

#End Region

End Class
