/*
 * Keeps Windows from sleeping or turning off the display by calling kernel32's
 * SetThreadExecutionState with flags from EXECUTION_STATE, and returns the state that call
 * reports.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;

namespace SFDL.Core
{
    public class StandyHandler
    {
        [System.Runtime.InteropServices.DllImport("kernel32", CharSet = System.Runtime.InteropServices.CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        static extern EXECUTION_STATE SetThreadExecutionState(EXECUTION_STATE esflags);

        public EXECUTION_STATE PreventStandby()
        {
            EXECUTION_STATE previousState;
            try
            {
                // The combined flags equal 0x80000003, so both requests stay in force until
                // another call changes them.
                previousState = SetThreadExecutionState(EXECUTION_STATE.ES_DISPLAY_REQUIRED | EXECUTION_STATE.ES_SYSTEM_REQUIRED | EXECUTION_STATE.ES_CONTINUOUS);
            }
            catch (Exception ex)
            {
                // If this call throws, it retries with only ES_CONTINUOUS; a throw there reaches
                // the caller.
                ProjectData.SetProjectError(ex);
                previousState = SetThreadExecutionState(EXECUTION_STATE.ES_CONTINUOUS);
                ProjectData.ClearProjectError();
            }
            return previousState;
        }
    }

    public enum EXECUTION_STATE
    {
        ES_SYSTEM_REQUIRED = 1,
        ES_DISPLAY_REQUIRED = 2,
        /// <summary>
        /// This is 0x80000000 as a signed int.
        /// </summary>
        ES_CONTINUOUS = -2147483648,
    }
}
