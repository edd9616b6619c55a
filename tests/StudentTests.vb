''' <summary>
''' Average of scores 85 and 90 is (85 + 90) / 2 = 87.5.
''' </summary>
Public Class StudentTests

    <Fact>
    Public Sub AveragesTheTwoTests()
        Assert.Equal(87.5D, New Student("Ann", 85, 90).Average)
    End Sub

End Class
