''' <summary>
''' Builds a path for the given name inside PATHTEMP's Donnees_Resultats folder.
''' </summary>
Module Output_Text
    Sub Read_text(ByVal Name As String)
        Dim fic As String

        fic = PATHTEMP & "\Donnees_Resultats\"
        If Not Right(fic, 1) = "\" Then fic = fic & "\"

        fic = fic & Name

    End Sub

End Module
