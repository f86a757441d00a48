/*
 * xUnit tests requiring both UserName classes to return the process account, circles to follow
 * their radius, CircleCOM to be the unit circle, and three Test classes to return one sentence.
 */
using System;
using Geometry;
using Xunit;

public class LibrariesTests
{
    [Fact]
    public void BothUserNamesGiveTheAccountRunningTheProcess()
    {
        Assert.Equal(Environment.UserName, new UserNameVB.UserName().GetUserName());
        Assert.Equal(Environment.UserName, new UserNameCS.UserName().GetUserName());
    }

    [Fact]
    public void CircleAreaAndCircumferenceFollowTheRadius()
    {
        var circle = new Circle(2.0);
        // The third argument compares to 12 decimal places, which absorbs floating-point rounding
        // in π products.
        Assert.Equal(4.0 * Math.PI, circle.Area(), 12);
        Assert.Equal(4.0 * Math.PI, circle.Circumference(), 12);
        // Setting Radius after construction must change later results, so they cannot be fixed
        // when the circle is built.
        circle.Radius = 3.0;
        Assert.Equal(9.0 * Math.PI, circle.Area(), 12);
        Assert.Equal(6.0 * Math.PI, circle.Circumference(), 12);
    }

    [Fact]
    public void CircleComIsTheUnitCircle()
    {
        var circle = new CircleCOM();
        Assert.Equal(Math.PI, circle.Area(), 12);
        Assert.Equal(2.0 * Math.PI, circle.Circumference(), 12);
    }

    [Fact]
    public void TestsAnswerThisIsATest()
    {
        Assert.Equal("This is a test", new Test().a());
        Assert.Equal("This is a test", new Test2().Test());
        Assert.Equal("This is a test", new Test3().Test());
    }
}
