/*
 * Exercises SFDL.Core: prints two PreventStandby results, throws and catches a wrapped
 * PluginDisabledException, then lists LogType values.
 */
using System;
using SFDL.Core;

var handler = new StandyHandler();
Console.WriteLine(handler.PreventStandby());
Console.WriteLine(handler.PreventStandby());

try
{
    throw new PluginDisabledException("The plug-in is disabled.", new InvalidOperationException("Switched off in the settings."));
}
catch (PluginDisabledException ex)
{
    Console.WriteLine(ex.Message + " " + ex.InnerException.Message);
}

// Each name is printed beside its underlying integer value.
foreach (var type in Enum.GetValues<LogType>())
    Console.WriteLine(type + " = " + (int)type);
