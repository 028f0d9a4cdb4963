/*
 * Declares the COM callback interface that the installer implements and registers through
 * CoRegisterMessageFilter, so COM can call back into it while calls to the IDE are pending or
 * rejected.
 */
using System;
using System.Runtime.InteropServices;

namespace EvteRio.Utils
{
    [ComImport(), Guid("00000016-0000-0000-C000-000000000046"),
      InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    interface IOleMessageFilter
    {
        /// <summary>
        /// PreserveSig passes each int result straight back to COM instead of turning failure codes
        /// into exceptions.
        /// </summary>
        [PreserveSig]
        int HandleInComingCall(
            int dwCallType,
            System.IntPtr htaskCaller,
            int dwTickCount,
            System.IntPtr lpInterfaceInfo);

        [PreserveSig]
        int RetryRejectedCall(
            System.IntPtr htaskCallee,
            int dwTickCount,
            int dwRejectType);

        [PreserveSig]
        int MessagePending(
            System.IntPtr htaskCallee,
            int dwTickCount,
            int dwPendingType);
    }
}
