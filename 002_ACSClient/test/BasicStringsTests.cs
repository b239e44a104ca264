/*
 * Pins down BasicStrings' rules with xUnit facts: positions are 1-based, counts past the end are
 * clipped, and counts below one or positions outside 1 to length give an empty string.
 */
using ACSClient;
using Xunit;

public class BasicStringsTests
{
    [Fact]
    public void LeftTakesFirstCharacters()
    {
        Assert.Equal("ab", BasicStrings.Left("abcde", 2));
    }

    [Fact]
    public void RightTakesLastCharacters()
    {
        Assert.Equal("de", BasicStrings.Right("abcde", 2));
    }

    [Fact]
    public void MidTakesFromPositionToEnd()
    {
        Assert.Equal("cde", BasicStrings.Mid("abcde", 3));
    }

    [Fact]
    public void MidTakesCountFromPosition()
    {
        // Position 2 is 'b' because positions are 1-based, and taking 3 from there gives "bcd".
        Assert.Equal("bcd", BasicStrings.Mid("abcde", 2, 3));
    }

    [Fact]
    public void DotIsAFullStop()
    {
        Assert.Equal(".", BasicStrings.DOT);
    }

    [Fact]
    public void CountPastLengthGivesWholeString()
    {
        Assert.Equal("abc", BasicStrings.Left("abc", 4));
        Assert.Equal("abc", BasicStrings.Right("abc", 4));
    }

    [Fact]
    public void CountBelowOneGivesEmpty()
    {
        Assert.Equal("", BasicStrings.Left("abc", 0));
        Assert.Equal("", BasicStrings.Right("abc", -1));
        Assert.Equal("", BasicStrings.Mid("abc", 2, -1));
    }

    [Fact]
    public void PositionOutsideOneToLengthGivesEmpty()
    {
        Assert.Equal("", BasicStrings.Mid("abc", 0));
        // Position 4 is one past a 3-character string, and it gives an empty string because it is
        // outside 1 to length.
        Assert.Equal("", BasicStrings.Mid("abc", 4));
        Assert.Equal("", BasicStrings.Mid("abc", 0, 2));
        Assert.Equal("", BasicStrings.Mid("abc", 4, 1));
    }

    [Fact]
    public void CountPastEndIsClipped()
    {
        // Only 2 characters remain from position 4 of "12345", so the count of 10 is cut to 2.
        Assert.Equal("45", BasicStrings.Mid("12345", 4, 10));
    }
}
