''' <summary>
''' Checks that GetDanga gives 0 when either input is not positive, and otherwise a per-gram price
''' rounded to two places: 1000 over 3 gives 333.33.
''' </summary>
Public Class CalculateUtilsTests
    <Fact>
    Public Sub GetDanga_IsZeroForNonPositiveInputs_ElseRoundedPerGram()
        Assert.Equal(0, brariTo.CalculateUtils.GetDanga(0, 1000))
        Assert.Equal(0, brariTo.CalculateUtils.GetDanga(300, -1))
        Assert.Equal(333.33, brariTo.CalculateUtils.GetDanga(3, 1000))
    End Sub
End Class
