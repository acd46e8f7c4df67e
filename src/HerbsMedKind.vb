''' <summary>
''' User is 0 and Base is 1; declaration order fixes these values.
''' </summary>
Public Enum HerbsMedKind
    User
    Base
End Enum
