' Loads a condition file into the main form's condition grid, and copies values typed into
' frmCondRemplissage back into that grid. RecupererData reads the file line by line. It splits
' each of 77 data lines into nine fields and hands them to AfficherData, which writes them to grid
' row k-1. CopierValeur later overwrites columns 3 to 8 of one to four rows, chosen by the row
' number shown on frmCondRemplissage. FileExistCondition, AutosizeCol and ConnaitreDebut work on
' their own, checking a path, sizing MSFlexGrid columns and rounding an index to the start of a
' block of four.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.SQLite
Imports System.Runtime.InteropServices


Partial Module ConditionSpecifique
#Region " Déclaration des Variables ............................................................."
#End Region


    '|
    '|===========================================================================================
    '|                    RECUPERER 
    '|===========================================================================================
    '|
    Public Function RecupererData(ByRef Filename As String)
        Dim Monfichier As Short
        Dim Ligne As String
        Dim Country, CityCondition, Condition As String

        Dim ListesCondition, ListeDate, MyArray(9), Cpt As Object

        Try
            ' Monfichier is 0 until FreeFile returns a number, and the Catch tests for that before
            ' closing the file.
            Monfichier = FreeFile()
            FileOpen(Monfichier, Filename, OpenMode.Input)
            ' CheminDuFichier is set as soon as the file opens, so it keeps this path even if
            ' reading fails later.
            CheminDuFichier = Filename

            ' The first line is read and ignored.
            Ligne = LineInput(Monfichier)

            ' The second line goes to lblCityCountry with every double quote removed.
            Ligne = LineInput(Monfichier)

            FrmPrincipale.lblCityCountry.Text = Ligne.ToString().Replace(Chr(&H22), "")
            FrmPrincipale.lblCityCountry.Visible = True
            FrmPrincipale.lblConditionCountry.Visible = True

            ' The third line is skipped, so data rows start at the fourth line of the file.
            Ligne = LineInput(Monfichier)

            ' k runs from 1 to 77 and fills grid rows 0 to 76. If the file has fewer data lines,
            ' LineInput throws past the end, the Catch closes the file, and the rows already
            ' written stay in the grid.
            Dim k As Short = 1
            Do
                Ligne = LineInput(Monfichier)
                ' Split récupère l'ensemble des données de la ligne
                ListesCondition = Split(Ligne, Chr(&H22))
                ' Splitting on the double quote puts the quoted part in index 1 and the rest in
                ' index 2. For a line "a_b_c", 1, 2, 3, 4, 5, 6 this gives ListeDate = a, b, c and
                ' Cpt = "", " 1", " 2" up to " 6".
                ListeDate = Split(ListesCondition(1), "_")
                Cpt = Split(ListesCondition(2), ",")

                ' Récupère les sous-titres du tableau de condition
                MyArray(0) = ListeDate(0)
                MyArray(1) = ListeDate(1)
                MyArray(2) = ListeDate(2)

                ' Cpt(0) is the empty text between the closing quote and the first comma, so the
                ' six values are Cpt(1) to Cpt(6), with their spaces stripped.
                MyArray(3) = Replace(Cpt(1), " ", String.Empty)
                MyArray(4) = Replace(Cpt(2), " ", String.Empty)
                MyArray(5) = Replace(Cpt(3), " ", String.Empty)
                MyArray(6) = Replace(Cpt(4), " ", String.Empty)
                MyArray(7) = Replace(Cpt(5), " ", String.Empty)
                MyArray(8) = Replace(Cpt(6), " ", String.Empty)


                '' Fonction d'affichage du tableau de condition
                Call AfficherData(MyArray, k - 1)
                k = k + 1
            Loop Until k > 77
            FileClose(Monfichier)

        Catch ex As Exception
            ' Any failure ends the load without a message.
            If Monfichier <> 0 Then FileClose(Monfichier)
        End Try
    End Function

    ' Fonction présente ?
    Public Function FileExistCondition(ByRef Filename As String) As Boolean
        Dim buf As String
        Dim NomCourt As String
        Dim WholeLength As Short
        Dim ShortLength As Short
        Dim itm As Object

        ' Dir returns just the file name when the path exists, or an empty string when it does
        ' not.
        NomCourt = Dir(Filename)

        ' buf has not been assigned yet, so its length is 0. ShortLength then equals the whole
        ' length, and buf becomes the full Filename.
        ShortLength = Len(buf)
        WholeLength = Len(Filename)

        ShortLength = WholeLength - ShortLength

        buf = Mid(Filename, 1, ShortLength)

        itm = Dir(buf)
        ' With a missing file both NomCourt and itm are empty, so the loop is skipped and the
        ' result is False. Otherwise the first itm equals NomCourt and the result is True.
        Do While itm <> ""
            If itm = NomCourt Then
                FileExistCondition = True
                Exit Function
            End If
            itm = Dir()
        Loop

        FileExistCondition = False
    End Function

    '|
    '|=============================================================================================
    '|Fonction d'affichage 
    '|=============================================================================================
    '|
    Public Function AfficherData(ByRef MyArray() As Object, ByVal i As Short)

        ' Tableau de condition
        ' Affichage des éléments récupérés

        FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(0).Value = MyArray(0)
        ' Row i must already exist in T_MSFlexGridCondition. Column j of that row receives
        ' MyArray(j) for j from 0 to 8.
        FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(1).Value = MyArray(1)
        FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(2).Value = MyArray(2)

        FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(3).Value = MyArray(3)
        FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(4).Value = MyArray(4)
        FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(5).Value = MyArray(5)
        FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(6).Value = MyArray(6)
        FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(7).Value = MyArray(7)
        FrmPrincipale.T_MSFlexGridCondition.Rows(i).Cells(8).Value = MyArray(8)

    End Function

    ' Ajuste, en taille, le contenu du tableau
    Public Function AutosizeCol(ByRef Tableau As AxMSFlexGridLib.AxMSFlexGrid)
        Dim moLength, mcLength As Short
        Dim FixRow, Row, Col, longueur, FixCol As Short
        Dim text As String
        ' The loops cover every row and column the grid reports, so the fixed header cells count
        ' toward each width too.
        FixRow = Tableau.Rows

        FixCol = Tableau.Cols

        For Col = 0 To FixCol - 1

            moLength = 0
            For Row = 0 To FixRow - 1
                text = Tableau.TextMatrix(Row, Col)
                longueur = Len(text)

                If longueur > moLength Then
                    moLength = longueur
                End If
            Next

            ' Width is the longest text length plus 2, times 90. A column whose longest cell has 8
            ' characters gets 900, and an empty column gets 180.
            Tableau.ColWidth(Col) = (moLength + 2) * 90
        Next
    End Function

    Public Function ColorerMslfexCond()

    End Function

    ''' <summary>
    ''' Rounds an index down to the start of its block of four, with blocks starting at 6, 10, 14
    ''' and so on. For example, Index 13 gives 7, then 7 minus 3 gives 4, then 4 plus 6 gives 10.
    ''' </summary>
    Public Function ConnaitreDebut(ByRef Index As Short) As Short

        Dim numQuotiont As Short

        numQuotiont = (Index - 6)

        ' Above 77, an offset that is already a multiple of 4 is first moved back. Index 82 gives
        ' 76, which becomes 75, rounds to 72 and returns 78, while Index 80 gives 74 and also
        ' returns 78.
        If Index > 77 Then
            While numQuotiont Mod 4 = 0
                numQuotiont = numQuotiont - 1
            End While

        End If

        Dim Reste As Short
        ' Mod keeps the sign of numQuotiont, so small indexes still land on 6. Index 3 gives -3,
        ' then -3 minus -3 gives 0, and 0 plus 6 gives 6.
        Reste = numQuotiont Mod 4
        Reste = numQuotiont - Reste
        Dim Debut As Short
        Debut = Reste + 6
        ConnaitreDebut = Debut

    End Function

    '|
    '|=========================================================================================
    '| fonction qui permet d'afficher les zone de saisi dans le tableau de condition
    '|=========================================================================================
    Public Sub CopierValeur()
        Try
            Dim NumLigne As Short
            ' A label that is not a valid Short makes CShort throw, and the empty Catch then
            ' leaves the grid unchanged.
            NumLigne = CShort(frmCondRemplissage.LabelNumLigne.Text)

            ' Columns 3 to 7 are copied here and column 8 below. Columns 0 to 2 keep the values read
            ' from the file.
            If NumLigne = 0 Then
                ' Rows 0 to 2 each take a single row from the fields ending in 00.
                FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(3).Value = frmCondRemplissage.TextFlux00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(4).Value = frmCondRemplissage.TextHe00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(5).Value = frmCondRemplissage.TextHi00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(6).Value = frmCondRemplissage.TextTeMax00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(0).Cells(7).Value = frmCondRemplissage.TextTi00.Text


            ElseIf NumLigne = 1 Then
                FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(3).Value = frmCondRemplissage.TextFlux00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(4).Value = frmCondRemplissage.TextHe00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(5).Value = frmCondRemplissage.TextHi00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(6).Value = frmCondRemplissage.TextTeMax00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(1).Cells(7).Value = frmCondRemplissage.TextTi00.Text

            ElseIf NumLigne = 2 Then
                FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(3).Value = frmCondRemplissage.TextFlux00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(4).Value = frmCondRemplissage.TextHe00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(5).Value = frmCondRemplissage.TextHi00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(6).Value = frmCondRemplissage.TextTeMax00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(2).Cells(7).Value = frmCondRemplissage.TextTi00.Text

            ElseIf (NumLigne = 3) Or (NumLigne = 4) Then
                ' Row numbers 3 and 4 both update rows 3 and 4 together, from the 00 and 01
                ' fields.
                FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(3).Value = frmCondRemplissage.TextFlux00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(4).Value = frmCondRemplissage.TextHe00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(5).Value = frmCondRemplissage.TextHi00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(6).Value = frmCondRemplissage.TextTeMax00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(3).Cells(7).Value = frmCondRemplissage.TextTi00.Text

                FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(3).Value = frmCondRemplissage.TextFlux01.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(4).Value = frmCondRemplissage.TextHe01.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(5).Value = frmCondRemplissage.TextHi01.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(6).Value = frmCondRemplissage.TextTeMax01.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(4).Cells(7).Value = frmCondRemplissage.TextTi01.Text

            Else
                ' Any other number updates four rows starting one row above it. For NumLigne 10
                ' these are rows 9, 10, 11 and 12, from the fields ending in 00 to 03.
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne - 1).Cells(3).Value = frmCondRemplissage.TextFlux00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne - 1).Cells(4).Value = frmCondRemplissage.TextHe00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne - 1).Cells(5).Value = frmCondRemplissage.TextHi00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne - 1).Cells(6).Value = frmCondRemplissage.TextTeMax00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne - 1).Cells(7).Value = frmCondRemplissage.TextTi00.Text


                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne).Cells(3).Value = frmCondRemplissage.TextFlux01.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne).Cells(4).Value = frmCondRemplissage.TextHe01.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne).Cells(5).Value = frmCondRemplissage.TextHi01.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne).Cells(6).Value = frmCondRemplissage.TextTeMax01.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne).Cells(7).Value = frmCondRemplissage.TextTi01.Text

                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 1).Cells(3).Value = frmCondRemplissage.TextFlux02.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 1).Cells(4).Value = frmCondRemplissage.TextHe02.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 1).Cells(5).Value = frmCondRemplissage.TextHi02.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 1).Cells(6).Value = frmCondRemplissage.TextTeMax02.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 1).Cells(7).Value = frmCondRemplissage.TextTi02.Text


                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 2).Cells(3).Value = frmCondRemplissage.TextFlux03.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 2).Cells(4).Value = frmCondRemplissage.TextHe03.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 2).Cells(5).Value = frmCondRemplissage.TextHi03.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 2).Cells(6).Value = frmCondRemplissage.TextTeMax03.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 2).Cells(7).Value = frmCondRemplissage.TextTi03.Text

            End If

            ' From row number 42 up, column 8 of the same four rows also takes the TeMin fields.
            ' If NumLigne+2 is past the last row, the assignment throws, and only the cells
            ' written before it keep their new values.
            If NumLigne >= 42 Then
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne - 1).Cells(8).Value = frmCondRemplissage.TextTeMin00.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne).Cells(8).Value = frmCondRemplissage.TextTeMin01.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 1).Cells(8).Value = frmCondRemplissage.TextTeMin02.Text
                FrmPrincipale.T_MSFlexGridCondition.Rows(NumLigne + 2).Cells(8).Value = frmCondRemplissage.TextTeMin03.Text
            End If

        Catch ex As Exception
        End Try
    End Sub
End Module
