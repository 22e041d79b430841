/*
 * Defines the three log categories Info, Fehler and Warnung as an enum.
 */
namespace SFDL.Core
{
    public enum LogType
    {
        Info,
        Fehler,
        Warnung
    }
}
