' Saves the rows of the main form's condition grid to a text file: each routine deletes any
' existing file at the path, reopens it for append, writes quoted header lines, then writes one
' comma-separated line per grid row. EnregistrerData writes two labels read from the form and
' builds each row's quoted key by joining its first three cells with underscores, writing empty
' cells as a single space. Enregistrer_Cond_Spec writes one fixed title and takes each row's
' quoted key from a fixed label table by row position, writing empty cells as "999". Both routines
' record the target path in CheminDuFichier just before the row loop, close the file number
' whether the loop succeeds or fails, and rethrow any error to the caller.
Imports VB = Microsoft.VisualBasic

Module ConditionSpecifique
    ''' <summary>
    ''' Module-wide path of the last file either routine started writing; it is assigned after the
    ''' header lines and before any row is written, so it already holds the new path even when the
    ''' row loop later fails.
    ''' </summary>
    Public CheminDuFichier As String
    ''' <summary>
    ''' Overwrites NomFic with the two form labels, a blank line and every grid row; the grid must
    ''' have at least nine columns, because cells 0 to 8 are read for each row.
    ''' </summary>
    Public Sub EnregistrerData(ByRef NomFic As String)
        Dim Cpt As Integer
        Dim fic As Object
        ' Eleven slots are declared, but only indexes 0 to 8 are filled, one per grid column.
        Dim DataChaine(10) As Object
        Dim ExisteFic As Boolean
        Dim NumeroFichier As Object

        ' FreeFile returns a file number not currently open, which FileOpen binds to NomFic and
        ' every Print and FileClose below reuses.
        NumeroFichier = FreeFile()

        ExisteFic = FileExistCondition(NomFic)
        ' Deleting first makes the Append open below start from an empty file, so each save
        ' replaces the previous content instead of adding to it.
        If ExisteFic = True Then
            Kill(NomFic)
        End If

        ' FileOpen and the three header Print calls come before the Try, so the Catch below only
        ' covers the row loop.
        FileOpen(NumeroFichier, NomFic, VB.OpenMode.Append)
        ' Donnée pour recupérer le pays et la ville
        Print(NumeroFichier, Chr(34) & FrmPrincipale.lblConditionClim01.Text & Chr(34) & vbCrLf)
        Print(NumeroFichier, Chr(34) & FrmPrincipale.lblCityCountry.Text & Chr(34) & vbCrLf)
        ' A blank line separates the header labels from the data rows.
        Print(NumeroFichier, vbCrLf)

        CheminDuFichier = NomFic
        Try
            ' Cpt runs from 0 to RowCount - 1; with zero rows the loop body never runs and the
            ' file holds only the header.
            For Cpt = 0 To FrmPrincipale.T_MSFlexGridCondition.RowCount - 1

                ' IIf evaluates both branches, so the cell is read twice; an empty value is
                ' written as a single space so that no field in the line is left empty.
                DataChaine(0) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(0).Value = "", " ", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(0).Value)
                DataChaine(1) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(1).Value = "", " ", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(1).Value)
                DataChaine(2) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(2).Value = "", " ", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(2).Value)
                DataChaine(3) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(3).Value = "", " ", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(3).Value)
                DataChaine(4) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(4).Value = "", " ", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(4).Value)
                DataChaine(5) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(5).Value = "", " ", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(5).Value)
                DataChaine(6) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(6).Value = "", " ", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(6).Value)
                DataChaine(7) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(7).Value = "", " ", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(7).Value)
                DataChaine(8) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(8).Value = "", " ", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(8).Value)
                ' For cells "A", "", "C", "1", "2", "3", "4", "5", "6" the line is "A_
                ' _C",1,2,3,4,5,6 followed by CR LF: only the joined key is quoted, and the six
                ' values stay unquoted.
                fic = Chr(34) & DataChaine(0) & "_" & DataChaine(1) & "_" & DataChaine(2) & Chr(34) & "," & DataChaine(3) & "," & DataChaine(4) & "," & DataChaine(5) & "," & DataChaine(6) & "," & DataChaine(7) & "," & DataChaine(8) & Chr(13) & Chr(10)
                Print(NumeroFichier, fic)
            Next
            ' Closing here on success and in the Catch on failure releases the file number on both
            ' paths.
            FileClose(NumeroFichier)
        Catch Exp As System.Exception
            FileClose(NumeroFichier)
            ' Throw with no argument rethrows the original exception with its stack trace once the
            ' file is closed.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Overwrites NomFic with a fixed title, a blank line and one line per grid row labelled from
    ''' the table below; cells 3 to 8 of each row become the written values.
    ''' </summary>
    Public Sub Enregistrer_Cond_Spec(ByRef NomFic As String)
        Dim Cpt As Integer
        Dim fic As Object
        Dim DataChaine(10) As Object
        Dim ExisteFic As Boolean
        Dim NumeroFichier As Object

        NumeroFichier = FreeFile()

        ' As in EnregistrerData, an existing file is deleted so the Append open starts empty.
        ExisteFic = FileExistCondition(NomFic)
        If ExisteFic = True Then
            Kill(NomFic)
        End If

        ' Seventy-eight entries: index 0 is the file title and indexes 1 to 77 label grid rows 0
        ' to 76 in order, each label holding three underscore-separated parts where " - " marks a
        ' part with no value; a grid with more than 77 rows makes ListOngletCondSpec(Cpt + 1) go
        ' out of range inside the Try, so the file is closed and the error rethrown.
        Dim ListOngletCondSpec(77) As String

        ListOngletCondSpec(0) = "Conditions climatiques spécifiques à déterminer en fonction d'une inclinaison donnée et d'une altitude donnée"
        ListOngletCondSpec(1) = "Facteur solaire_ - _ - "
        ListOngletCondSpec(2) = "Coefficient U_ - _ - "
        ListOngletCondSpec(3) = "Châssis coulissant_ - _ - "
        ListOngletCondSpec(4) = "Fs Baies THS_ - _Eté"
        ListOngletCondSpec(5) = "Fs Baies THS_ - _Hiver"
        ListOngletCondSpec(6) = "Températures maximales-Joint de scellement_Nord_Printemps"
        ListOngletCondSpec(7) = "Températures maximales-Joint de scellement_Nord_Eté"
        ListOngletCondSpec(8) = "Températures maximales-Joint de scellement_Nord_Automne"
        ListOngletCondSpec(9) = "Températures maximales-Joint de scellement_Nord_Hiver"
        ListOngletCondSpec(10) = "Températures maximales-Joint de scellement_Nord Est_Printemps"
        ListOngletCondSpec(11) = "Températures maximales-Joint de scellement_Nord Est_Eté"
        ListOngletCondSpec(12) = "Températures maximales-Joint de scellement_Nord Est_Automne"
        ListOngletCondSpec(13) = "Températures maximales-Joint de scellement_Nord Est_Hiver"
        ListOngletCondSpec(14) = "Températures maximales-Joint de scellement_Est_Printemps"
        ListOngletCondSpec(15) = "Températures maximales-Joint de scellement_Est_Eté"
        ListOngletCondSpec(16) = "Températures maximales-Joint de scellement_Est_Automne"
        ListOngletCondSpec(17) = "Températures maximales-Joint de scellement_Est_Hiver"
        ListOngletCondSpec(18) = "Températures maximales-Joint de scellement_Sud Est_Printemps"
        ListOngletCondSpec(19) = "Températures maximales-Joint de scellement_Sud Est_Eté"
        ListOngletCondSpec(20) = "Températures maximales-Joint de scellement_Sud Est_Automne"
        ListOngletCondSpec(21) = "Températures maximales-Joint de scellement_Sud Est_Hiver"
        ListOngletCondSpec(22) = "Températures maximales-Joint de scellement_Sud_Printemps"
        ListOngletCondSpec(23) = "Températures maximales-Joint de scellement_Sud_Eté"
        ListOngletCondSpec(24) = "Températures maximales-Joint de scellement_Sud_Automne"
        ListOngletCondSpec(25) = "Températures maximales-Joint de scellement_Sud_Hiver"
        ListOngletCondSpec(26) = "Températures maximales-Joint de scellement_Sud Ouest_Printemps"
        ListOngletCondSpec(27) = "Températures maximales-Joint de scellement_Sud Ouest_Eté"
        ListOngletCondSpec(28) = "Températures maximales-Joint de scellement_Sud Ouest_Automne"
        ListOngletCondSpec(29) = "Températures maximales-Joint de scellement_Sud Ouest_Hiver"
        ListOngletCondSpec(30) = "Températures maximales-Joint de scellement_Ouest_Printemps"
        ListOngletCondSpec(31) = "Températures maximales-Joint de scellement_Ouest_Eté"
        ListOngletCondSpec(32) = "Températures maximales-Joint de scellement_Ouest_Automne"
        ListOngletCondSpec(33) = "Températures maximales-Joint de scellement_Ouest_Hiver"
        ListOngletCondSpec(34) = "Températures maximales-Joint de scellement_Nord Ouest_Printemps"
        ListOngletCondSpec(35) = "Températures maximales-Joint de scellement_Nord Ouest_Eté"
        ListOngletCondSpec(36) = "Températures maximales-Joint de scellement_Nord Ouest_Automne"
        ListOngletCondSpec(37) = "Températures maximales-Joint de scellement_Nord Ouest_Hiver"
        ListOngletCondSpec(38) = "Températures maximales-Joint de scellement_Conditions forfaitaires_Printemps"
        ListOngletCondSpec(39) = "Températures maximales-Joint de scellement_Conditions forfaitaires_Eté"
        ListOngletCondSpec(40) = "Températures maximales-Joint de scellement_Conditions forfaitaires_Automne"
        ListOngletCondSpec(41) = "Températures maximales-Joint de scellement_Conditions forfaitaires_Hiver"
        ListOngletCondSpec(42) = "Casse thermique régime Transitoire_ - _Printemps"
        ListOngletCondSpec(43) = "Casse thermique régime Transitoire_ - _Eté"
        ListOngletCondSpec(44) = "Casse thermique régime Transitoire_ - _Automne"
        ListOngletCondSpec(45) = "Casse thermique régime Transitoire_ - _Hiver"
        ListOngletCondSpec(46) = "Casse thermique régime Permanent_Nord_Printemps"
        ListOngletCondSpec(47) = "Casse thermique régime Permanent_Nord_Eté"
        ListOngletCondSpec(48) = "Casse thermique régime Permanent_Nord_Automne"
        ListOngletCondSpec(49) = "Casse thermique régime Permanent_Nord_Hiver"
        ListOngletCondSpec(50) = "Casse thermique régime Permanent_Nord Est_Printemps"
        ListOngletCondSpec(51) = "Casse thermique régime Permanent_Nord Est_Eté"
        ListOngletCondSpec(52) = "Casse thermique régime Permanent_Nord Est_Automne"
        ListOngletCondSpec(53) = "Casse thermique régime Permanent_Nord Est_Hiver"
        ListOngletCondSpec(54) = "Casse thermique régime Permanent_Est_Printemps"
        ListOngletCondSpec(55) = "Casse thermique régime Permanent_Est_Eté"
        ListOngletCondSpec(56) = "Casse thermique régime Permanent_Est_Automne"
        ListOngletCondSpec(57) = "Casse thermique régime Permanent_Est_Hiver"
        ListOngletCondSpec(58) = "Casse thermique régime Permanent_Sud Est_Printemps"
        ListOngletCondSpec(59) = "Casse thermique régime Permanent_Sud Est_Eté"
        ListOngletCondSpec(60) = "Casse thermique régime Permanent_Sud Est_Automne"
        ListOngletCondSpec(61) = "Casse thermique régime Permanent_Sud Est_Hiver"
        ListOngletCondSpec(62) = "Casse thermique régime Permanent_Sud_Printemps"
        ListOngletCondSpec(63) = "Casse thermique régime Permanent_Sud_Eté"
        ListOngletCondSpec(64) = "Casse thermique régime Permanent_Sud_Automne"
        ListOngletCondSpec(65) = "Casse thermique régime Permanent_Sud_Hiver"
        ListOngletCondSpec(66) = "Casse thermique régime Permanent_Sud Ouest_Printemps"
        ListOngletCondSpec(67) = "Casse thermique régime Permanent_Sud Ouest_Eté"
        ListOngletCondSpec(68) = "Casse thermique régime Permanent_Sud Ouest_Automne"
        ListOngletCondSpec(69) = "Casse thermique régime Permanent_Sud Ouest_Hiver"
        ListOngletCondSpec(70) = "Casse thermique régime Permanent_Ouest_Printemps"
        ListOngletCondSpec(71) = "Casse thermique régime Permanent_Ouest_Eté"
        ListOngletCondSpec(72) = "Casse thermique régime Permanent_Ouest_Automne"
        ListOngletCondSpec(73) = "Casse thermique régime Permanent_Ouest_Hiver"
        ListOngletCondSpec(74) = "Casse thermique régime Permanent_Nord Ouest_Printemps"
        ListOngletCondSpec(75) = "Casse thermique régime Permanent_Nord Ouest_Eté"
        ListOngletCondSpec(76) = "Casse thermique régime Permanent_Nord Ouest_Automne"
        ListOngletCondSpec(77) = "Casse thermique régime Permanent_Nord Ouest_Hiver"

        ' FileOpen and the header lines sit before the Try, so the Catch below only covers the row
        ' loop.
        FileOpen(NumeroFichier, NomFic, VB.OpenMode.Append)
        ' The quoted title from index 0 is the only header label; no form label is written here,
        ' unlike EnregistrerData.
        Print(NumeroFichier, Chr(34) & ListOngletCondSpec(0) & Chr(34) & vbCrLf)
        Print(NumeroFichier, vbCrLf)
        ' Assigned before the loop, as in EnregistrerData.
        CheminDuFichier = NomFic
        Try
            For Cpt = 0 To FrmPrincipale.T_MSFlexGridCondition.RowCount - 1
                ' Empty cells become "999" here instead of a space, so every written field holds a
                ' value.
                DataChaine(0) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(0).Value = "", "999", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(0).Value)
                DataChaine(1) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(1).Value = "", "999", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(1).Value)
                DataChaine(2) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(2).Value = "", "999", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(2).Value)
                DataChaine(3) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(3).Value = "", "999", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(3).Value)
                DataChaine(4) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(4).Value = "", "999", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(4).Value)
                DataChaine(5) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(5).Value = "", "999", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(5).Value)
                DataChaine(6) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(6).Value = "", "999", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(6).Value)
                DataChaine(7) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(7).Value = "", "999", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(7).Value)
                DataChaine(8) = IIf(FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(8).Value = "", "999", FrmPrincipale.T_MSFlexGridCondition.Rows(Cpt).Cells(8).Value)
                ' The key comes from the label table, not from the grid: for row 3, label 4 "Fs
                ' Baies THS_ - _Eté" is used, and cells "10", "", "12", "13", "14", "15" give "Fs
                ' Baies THS_ - _Eté",10,999,12,13,14,15 then CR LF.
                fic = Chr(34) & ListOngletCondSpec(Cpt + 1) & Chr(34) & "," & DataChaine(3) & "," & DataChaine(4) & "," & DataChaine(5) & "," & DataChaine(6) & "," & DataChaine(7) & "," & DataChaine(8) & Chr(13) & Chr(10)
                Print(NumeroFichier, fic)
            Next
            ' Closing here on success and in the Catch on failure releases the file number on both
            ' paths.
            FileClose(NumeroFichier)
        Catch Exp As System.Exception
            FileClose(NumeroFichier)
            ' The error is rethrown to the caller once the file number has been released.
            Throw
        End Try
    End Sub

End Module
