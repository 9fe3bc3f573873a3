''' <summary>
''' The rules the searches rest on, through Codes' public functions.
''' </summary>
Public Class RuleTests
    Private ReadOnly Codes As New rsegg.Codes()

    <Fact>
    Public Sub RandomStepKeepsTheLow32BitsAndTheUpperHalfIsUnsigned()
        Dim r = 1
        Codes.randomize(r)
        ' 1103539936 is 16838 * 65536 + 44768, so GetH16bit gives 16838.
        Assert.Equal(1103539936, r)
        Assert.Equal(16838, Codes.GetH16bit(r))

        r = -1
        Codes.randomize(r)
        Assert.Equal(-1103490554, r)
        ' Read as unsigned, -1103490554 is 3191476742, whose upper 16 bits are 48698, so the upper
        ' half is never negative.
        Assert.Equal(48698, Codes.GetH16bit(r))
    End Sub

    <Fact>
    Public Sub HiddenPowerLabelTakesTypeFromParityAndPowerFromTheSecondBit()
        Assert.Equal("(悪70)", Codes.HidPow(31, 31, 31, 31, 31, 31))
        Assert.Equal("(闘70)", Codes.HidPow(30, 30, 30, 30, 30, 30))
        Assert.Equal("(悪30)", Codes.HidPow(1, 1, 1, 1, 1, 1))
        Assert.Equal("(闘30)", Codes.HidPow(0, 0, 0, 0, 0, 0))
        ' 31 and 1 share odd parity and get the same type; 31 and 30 share the second bit and get
        ' the same power.
        Assert.Equal("(氷70)", Codes.HidPow(31, 31, 31, 31, 31, 30))
    End Sub

    <Fact>
    Public Sub NatureIsThePersonalityValueMod25WithTheUpperHalfFirst()
        ' The upper half counts as 65536, and 65536 mod 25 is 11; 25 wraps to the same index as 0.
        Assert.Equal("せっかち", Codes.NatureName(1, 0))
        Assert.Equal("がんばりや", Codes.NatureName(0, 25))
        Assert.Equal("ようき", Codes.NatureName(0, 13))
        Assert.Equal("きまぐれ", Codes.NatureName(0, 24))
    End Sub

    <Fact>
    Public Sub ShinyWhenTheXorIsBelowEight()
        ' The Xor of the four values is 7 here and 8 below, so the limit is strict.
        Assert.True(Codes.GetIfShiny(&H1234, &H1234, &H5678, &H567F))
        Assert.False(Codes.GetIfShiny(&H1234, &H1234, &H5678, &H5670))
    End Sub

    <Fact>
    Public Sub EggNeedsACheckValueStrictlyBelowTheFriendshipThreshold()
        ' 18 steps from this state the upper half is 0x8000, a check value of 50.
        Dim seed = -986793322
        Dim G, UID As Integer
        UID = -5
        rsegg.My.MyProject.Forms.Form1.Friendship.Text = "まずまず"
        Assert.False(Codes.IfEgg(seed, G, UID))
        Assert.Equal(50, G)
        ' When no egg is made, UID is left unchanged.
        Assert.Equal(-5, UID)

        rsegg.My.MyProject.Forms.Form1.Friendship.Text = "とっても"
        ' IfEgg reads Friendship from Form1's default instance, so this box decides the threshold.
        Assert.True(Codes.IfEgg(seed, G, UID))
        Assert.Equal(&H8001, UID)
    End Sub

    <Fact>
    Public Sub InheritanceDrawShiftsFromTheChosenSlotAndCanRepeatIt()
        ' From this state the three draws land on index 2 each time.
        Dim r = 93
        Dim iden1, iden2, iden3 As Integer
        Codes.GetIdenEV(r, iden1, iden2, iden3)
        ' Each draw is 2, but the results are 2, 3, 3: the later draws are moved on from slot 2,
        ' and the second and third can land on the same slot.
        Assert.Equal({2, 3, 3}, {iden1, iden2, iden3})
        Assert.Equal(2016854, r)
    End Sub
End Class
