/*
 * Tests pin LogType's numeric values and the flags that a repeated PreventStandby call returns.
 */
using SFDL.Core;
using Xunit;

public class CoreTests
{
    [Fact]
    public void LogTypeValuesStayInDeclarationOrder()
    {
        Assert.Equal(0, (int)LogType.Info);
        Assert.Equal(1, (int)LogType.Fehler);
        Assert.Equal(2, (int)LogType.Warnung);
    }

    [Fact]
    public void PreventStandbyKeepsSystemAndDisplayAwake()
    {
        var handler = new StandyHandler();
        // Only the second call's return is asserted, and this call's result is discarded.
        handler.PreventStandby();
        Assert.Equal(EXECUTION_STATE.ES_DISPLAY_REQUIRED | EXECUTION_STATE.ES_SYSTEM_REQUIRED | EXECUTION_STATE.ES_CONTINUOUS, handler.PreventStandby());
    }
}
