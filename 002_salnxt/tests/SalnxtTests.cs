/*
 * Checks salnxt with xUnit: parse.typeofq turns text into a question word or returns it as is, and
 * smalltalker.asker gives a line for 1 or 2 and "FAIL123" for other numbers.
 */
using salnxt;

public class SalnxtTests
{
    [Theory]
    [InlineData("What is this?", "what")]
    [InlineData("who are you", "who")]
    [InlineData("When do we go", "when")]
    [InlineData("so where is it", "where")]
    [InlineData("How are you", "how")]
    [InlineData("how and what", "what")]
    public void TypeofqNamesTheFirstQuestionWordFound(string text, string expected)
    {
        Assert.Equal(expected, parse.typeofq(text));
    }

    [Theory]
    [InlineData("hello there")]
    [InlineData("WHAT IS THIS")]
    public void TypeofqReturnsOtherTextUnchanged(string text)
    {
        Assert.Equal(text, parse.typeofq(text));
    }

    [Fact]
    public void AskerHasALineForOneAndTwo()
    {
        Assert.Equal("There are 10 types of people in this world. Those who understand binary and those who  don't.", smalltalker.asker(1));
        Assert.Equal("There are 3 types of people in the world. Those who can count an those who can't.", smalltalker.asker(2));
    }

    [Theory]
    [InlineData(0)]
    [InlineData(3)]
    public void AskerFailsForOtherNumbers(int n)
    {
        Assert.Equal("FAIL123", smalltalker.asker(n));
    }
}
