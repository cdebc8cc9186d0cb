' Stand-in for the ATVINTERFACESLib COM type library, which no package registry serves.
' It declares only the types that src/ names; no line of src/ calls a member of them.

''' <summary>
''' Stand-in for the type library's ATVObject; src/ names the type and calls no member.
''' </summary>
Public Interface ATVObject
End Interface

Namespace ATVConst

    ''' <summary>
    ''' Stand-in for the source of a value; src/ names the type and uses no member.
    ''' </summary>
    Public Enum ATVDataSource
        None = 0
    End Enum

    ''' <summary>
    ''' Stand-in for a value's engine input status; src/ names the type and uses no member.
    ''' </summary>
    Public Enum ATVEngineStatus
        None = 0
    End Enum

End Namespace
