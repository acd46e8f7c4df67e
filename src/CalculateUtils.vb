''' <summary>
''' Divides kumak by amount, rounded to two places; returns 0 unless both are positive.
''' </summary>
Public Class CalculateUtils
    Public Shared Function GetDanga(amount As Double, kumak As Double) As Double
        If amount <= 0 OrElse kumak <= 0 Then Return 0
        Return Math.Round(kumak / amount, 2)
    End Function
End Class
