''' <summary>
''' Members are 0 and 1 in declaration order; reordering swaps them.
''' </summary>
Public Enum CallPlace
    진료실
    탕제실
End Enum
