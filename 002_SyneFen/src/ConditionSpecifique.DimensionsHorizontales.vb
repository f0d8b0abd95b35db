' Fills column 8 of condition grid rows 41 to 76 with each row's column 6 value minus 15.
Partial Module ConditionSpecifique
    Sub CondSpecTemin()
        Dim i As Short
        Dim Recherche As String
        Try
            For i = 42 To 77 Step 1
                Recherche = FrmPrincipale.T_MSFlexGridCondition.Rows(i - 1).Cells(6).Value ' col_gauche

                ' Val reads non-numeric text as 0, so that gives -15; for example, 120 becomes "
                ' 105", with the leading space that Str adds.
                FrmPrincipale.T_MSFlexGridCondition.Rows(i - 1).Cells(9 - 1).Value = Str(Val(Recherche) - 15) 'Dimension horizontale

            Next i
        Catch ex As Exception
        End Try
    End Sub
End Module
