using System;
using System.Runtime.InteropServices;

namespace PIODA_Ns
{
    /// <summary>
    /// The PIODA driver functions that the sample calls. Return values are error codes:
    /// 0 for no error, 20 when the device or function is not found.
    /// </summary>
    public static class PIODA
    {
        [DllImport("PIODA.dll", EntryPoint = "PIODA_DriverInit")]
        public static extern UInt16 DriverInit();

        [DllImport("PIODA.dll", EntryPoint = "PIODA_DriverClose")]
        public static extern void DriverClose();

        /// <summary>Counts the boards of the card ID; board numbers then refer to them, from 0.</summary>
        [DllImport("PIODA.dll", EntryPoint = "PIODA_SearchCard")]
        public static extern UInt16 SearchCard(out UInt16 wTotalBoards, UInt32 dwPIOCardID);

        /// <summary>Returns 0 for a board that is not there.</summary>
        [DllImport("PIODA.dll", EntryPoint = "PIODA_GetBaseAddress")]
        public static extern UInt32 GetBaseAddress(UInt16 wBoardNo);

        [DllImport("PIODA.dll", EntryPoint = "PIODA_CalVoltage")]
        public static extern UInt16 CalVoltage(UInt16 wBoardNo, UInt16 wChannel, float fValue);

        [DllImport("PIODA.dll", EntryPoint = "PIODA_CalCurrent")]
        public static extern UInt16 CalCurrent(UInt16 wBoardNo, UInt16 wChannel, float fValue);
    }
}
