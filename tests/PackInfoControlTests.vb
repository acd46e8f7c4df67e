''' <summary>
''' Checks that Packs follows Pack times Chongto, that the hour spinner's down button lowers yHour,
''' and that Clear restores the defaults.
''' </summary>
Public Class PackInfoControlTests
    <Fact>
    Public Sub TotalPacks_FollowPacksPerDayTimesDays_AndClearRestoresDefaults()
        Using c As New brariTo.packInfoControl()
            c.Pack = 3
            ' Chongto starts at 5, so 3 × 5 gives 15.
            Assert.Equal(15, c.Packs)
            c.Chongto = 10
            Assert.Equal(30, c.Packs)
            c.PackCc = 120
            c.yMinute = 10
            c.yHour = 1
            c.seHour.DownButton()
            Assert.Equal(0, c.yHour)
            c.Clear()
            Assert.Equal({2, 5, 10, 30}, {c.Pack, c.Chongto, c.Packs, c.yMinute})
            Assert.Equal(0, c.PackCc)
            Assert.Equal("매", c.yUsage)
        End Using
    End Sub
End Class
