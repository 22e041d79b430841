using SFDL.Core;
using Xunit;

public class JobTests
{
    [Fact]
    public void LogTypeValuesStayInDeclarationOrder()
    {
        Assert.Equal(0, (int)LogType.Info);
        Assert.Equal(1, (int)LogType.Fehler);
        Assert.Equal(2, (int)LogType.Warnung);
    }
}
