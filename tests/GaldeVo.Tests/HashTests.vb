''' <summary>
''' Checks GetHash against fixed values; case and slash direction must not change the hash.
''' </summary>
Public Class HashTests
    <Fact>
    Public Sub GetHashIsTheOneAtATimeHashOfTheLowercaseSlashedText()
        Assert.Equal(3078201489UI, Hash.GetHash("ADDER"))
        Assert.Equal(3684152628UI, Hash.GetHash("Models\Cars"))
        Assert.Equal(3684152628UI, Hash.GetHash("models/cars"))
    End Sub
End Class
