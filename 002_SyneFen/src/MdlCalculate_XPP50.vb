Option Strict Off
Option Explicit On

''' <summary>
''' Helpers of the XP P50 screens called as MdlCalculate_XPP50.* (the Ug calculation itself is in
''' MdlCalculate_Ug_XPP50).
''' </summary>
Module MdlCalculate_XPP50

    ''' <summary>
    ''' Same test as FileExistCondition (ConditionSpecifique).
    ''' </summary>
    Public Function GetFileExist(ByVal path As String) As Boolean
        Return FileExistCondition(path)
    End Function

End Module
