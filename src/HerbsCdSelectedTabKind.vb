''' <summary>
''' Members are 0 and 1 in declaration order; reordering swaps them.
''' </summary>
Public Enum HerbsCdSelectedTabKind
    사용자
    기준처방
End Enum
