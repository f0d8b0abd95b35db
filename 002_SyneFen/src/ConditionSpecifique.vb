' Holds program-wide public Boolean flags, each False until other code sets it.
Partial Module ConditionSpecifique

    Public flagFirstLoad As Boolean
    Public flagSelectlocation As Boolean

    Public flagSelectMapworld As Boolean
    Public flagOpenFile As Boolean

End Module
