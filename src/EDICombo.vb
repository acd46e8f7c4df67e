Imports FarPoint.Win.Spread

''' <summary>
''' Members are 0, 1 and 2 in order; reordering shifts them.
''' </summary>
Public Enum EDICombo
    구분
    조회구분
    종류
End Enum
