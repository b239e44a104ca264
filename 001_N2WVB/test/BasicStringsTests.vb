''' <summary>
''' Pins down BasicStrings with fixed inputs: ordinary Left, Right and Mid calls, the DOT value, and
''' edge cases where counts or positions fall outside the string.
''' </summary>
Public Class BasicStringsTests
    <Fact>
    Public Sub LeftTakesFirstCharacters()
        Assert.Equal("ab", BasicStrings.Left("abcde", 2))
    End Sub

    <Fact>
    Public Sub RightTakesLastCharacters()
        Assert.Equal("de", BasicStrings.Right("abcde", 2))
    End Sub

    <Fact>
    Public Sub MidTakesFromPositionToEnd()
        Assert.Equal("cde", BasicStrings.Mid("abcde", 3))
    End Sub

    <Fact>
    Public Sub MidTakesCountFromPosition()
        ' Mid positions are one-based, so position 2 starts at "b" and a count of 3 gives "bcd".
        Assert.Equal("bcd", BasicStrings.Mid("abcde", 2, 3))
    End Sub

    <Fact>
    Public Sub DotIsAFullStop()
        Assert.Equal(".", BasicStrings.DOT)
    End Sub

    <Fact>
    Public Sub CountPastLengthGivesWholeString()
        Assert.Equal("abc", BasicStrings.Left("abc", 4))
        Assert.Equal("abc", BasicStrings.Right("abc", 4))
    End Sub

    <Fact>
    Public Sub CountBelowOneGivesEmpty()
        Assert.Equal("", BasicStrings.Left("abc", 0))
        ' A negative count is expected to give an empty string, like zero does.
        Assert.Equal("", BasicStrings.Right("abc", -1))
        Assert.Equal("", BasicStrings.Mid("abc", 2, -1))
    End Sub

    <Fact>
    Public Sub PositionOutsideOneToLengthGivesEmpty()
        Assert.Equal("", BasicStrings.Mid("abc", 0))
        ' Position 4 is one past the end of "abc", so Mid is expected to give an empty string.
        Assert.Equal("", BasicStrings.Mid("abc", 4))
        Assert.Equal("", BasicStrings.Mid("abc", 0, 2))
        Assert.Equal("", BasicStrings.Mid("abc", 4, 1))
    End Sub

    <Fact>
    Public Sub CountPastEndIsClipped()
        ' From position 4 only "45" remains, so the count of 10 is clipped to those 2 characters.
        Assert.Equal("45", BasicStrings.Mid("12345", 4, 10))
    End Sub
End Class
