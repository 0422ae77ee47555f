/*
 * Checks that ConnManager.EnableConnection answers false both for non-GUID text and for a freshly
 * generated braced GUID.
 */
using System;
using comaddp;
using Xunit;

public class ConnManagerTests
{
    [Fact]
    public void MalformedGuidAnswersFalse()
    {
        Assert.False(ConnManager.EnableConnection("not-a-guid", true));
    }

    [Fact]
    public void ValidGuidWithoutConnectionManagerAnswersFalse()
    {
        Assert.False(ConnManager.EnableConnection("{" + Guid.NewGuid() + "}", false));
    }
}
