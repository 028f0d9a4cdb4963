/*
 * Runs as a command-line tool that adds or removes a Visual Studio toolbox tab by driving a DTE
 * automation object over COM. Main reads the arguments (one of i or u, any number of dll:path
 * entries, and one vstab:name) and validates them. It then registers this class as the thread's
 * OLE message filter around the Install or Uninstall call. Install refuses to run while a devenv
 * process exists. It opens a throwaway project so the toolbox will take components, recreates the
 * tab and adds each assembly, then closes the project and deletes its files. The exit code is 0 on
 * success and 1 on any validation failure or exception.
 */
using System;
using System.Collections.Generic;
using EnvDTE;
using EnvDTE80;
using System.Runtime.InteropServices;

namespace EvteRio.Utils
{
    /// <summary>
    /// Implements IOleMessageFilter so that calls to the automation server rejected as busy are
    /// retried instead of failing at once.
    /// </summary>
    class iGridToolBox2005Installer : IOleMessageFilter
    {
        /// <summary>
        /// Registering a filter applies to the calling thread; passing null removes it. The
        /// previous filter is returned but never used here.
        /// </summary>
        [DllImport("ole32.dll")]
        private static extern int CoRegisterMessageFilter(IOleMessageFilter newFilter, 
            out IOleMessageFilter oldFilter);

        /// <summary>
        /// Message filters only work on a single-threaded apartment thread, so Main must run as
        /// STA.
        /// </summary>
        [STAThread]
        static int Main(string[] args)
        {
            try
            {
                Action action = Action.None;
                List<string> libPathList = new List<string>();
                string tabName = null;

                // Arguments may come in any order. For example, "i dll:C:\a.dll vstab:My Tab"
                // gives Install, one path and the tab "My Tab". Prefixes are matched
                // case-insensitively, but the path and tab name keep their original case because
                // they come from the trimmed arg, not argLower.
                for (int i = 0; i < args.Length; i++)
                {
                    string arg = args[i].Trim();
                    string argLower = arg.ToLower();

                    if (argLower == "i")
                    {
                        // i and u exclude each other, and a repeat of the same one is also
                        // rejected.
                        if (action != Action.None)
                        {
                            System.Windows.Forms.MessageBox.Show(null, "InvalideArgument:\n" 
                                + arg, System.Windows.Forms.Application.ProductName, 
                                System.Windows.Forms.MessageBoxButtons.OK, 
                                System.Windows.Forms.MessageBoxIcon.Error);
                            return 1;
                        }

                        action = Action.Install;
                    }
                    else if (argLower == "u")
                    {
                        if (action != Action.None)
                        {
                            System.Windows.Forms.MessageBox.Show(null, "InvalideArgument:\n" 
                                + arg, System.Windows.Forms.Application.ProductName, 
                                System.Windows.Forms.MessageBoxButtons.OK, 
                                System.Windows.Forms.MessageBoxIcon.Error);
                            return 1;
                        }

                        action = Action.Uninstall;
                    }
                    else if (argLower.Length >= 4 && argLower.Substring(0, 4) == "dll:")
                    {
                        string filePath = arg.Substring(4, arg.Length - 4);
                        // A missing file is reported but skipped rather than fatal. Path Not
                        // Specified still fires later if no valid path remains for install.
                        if (!System.IO.File.Exists(filePath))
                        {
                            System.Windows.Forms.MessageBox.Show(null, "InvalideArgument:\n" 
                                + arg, System.Windows.Forms.Application.ProductName, 
                                System.Windows.Forms.MessageBoxButtons.OK, 
                                System.Windows.Forms.MessageBoxIcon.Error);
                            continue;
                        }

                        libPathList.Add(filePath);
                    }
                    else if (argLower.Length >= 6 && argLower.Substring(0, 6) == "vstab:")
                    {
                        // Only one vstab argument is allowed. "vstab:" alone yields an empty,
                        // non-null name that passes the later null check.
                        if (tabName != null)
                        {
                            System.Windows.Forms.MessageBox.Show(null, "InvalideArgument:\n" 
                                + arg, System.Windows.Forms.Application.ProductName, 
                                System.Windows.Forms.MessageBoxButtons.OK, 
                                System.Windows.Forms.MessageBoxIcon.Error);
                            return 1;
                        }

                        tabName = arg.Substring(6, arg.Length - 6);
                    }
                    else
                    {
                        System.Windows.Forms.MessageBox.Show(null, "InvalideArgument:\n" 
                            + arg, System.Windows.Forms.Application.ProductName,
                            System.Windows.Forms.MessageBoxButtons.OK, 
                            System.Windows.Forms.MessageBoxIcon.Error);
                        return 1;
                    }
                }

                if (action == Action.None)
                {
                    System.Windows.Forms.MessageBox.Show(null, "Action Not Specified", 
                        System.Windows.Forms.Application.ProductName, 
                        System.Windows.Forms.MessageBoxButtons.OK, 
                        System.Windows.Forms.MessageBoxIcon.Error);
                    return 1;
                }

                // Uninstall needs no paths, so any dll: arguments are parsed but ignored in that
                // case.
                if (action == Action.Install && libPathList.Count == 0)
                {
                    System.Windows.Forms.MessageBox.Show(null, "Path Not Specified", 
                        System.Windows.Forms.Application.ProductName, 
                        System.Windows.Forms.MessageBoxButtons.OK, 
                        System.Windows.Forms.MessageBoxIcon.Error);
                    return 1;
                }

                if (tabName == null)
                {
                    System.Windows.Forms.MessageBox.Show(null, "Tab Name Not Specified", 
                        System.Windows.Forms.Application.ProductName, 
                        System.Windows.Forms.MessageBoxButtons.OK, 
                        System.Windows.Forms.MessageBoxIcon.Error);
                    return 1;
                }

                // The filter is registered before the first DTE call and revoked in the finally
                // block, even when Install or Uninstall throws.
                iGridToolBox2005Installer installer = new iGridToolBox2005Installer();
                installer.Register();
                try
                {
                    if (action == Action.Install)
                    {
                        installer.Install(libPathList.ToArray(), tabName);
                    }
                    else
                    {
                        installer.Uninstall(tabName);
                    }

                }
                finally
                {
                    installer.Revoke();
                    // Forces collection of any remaining COM wrappers and waits for their
                    // finalizers before the process exits.
                    GC.Collect();
                    GC.WaitForPendingFinalizers();
                }
            }
            catch
            {
                // Every exception, including the running-Visual-Studio check, ends here with exit
                // code 1 and no message box.
                return 1;
            }

            return 0;
        }

        private void Install(string[] libPaths, string tabName)
        {
            // Must run before any DTE is created; it throws when a devenv process exists, and Main
            // turns that into exit code 1.
            this.CheckVisualStudioRunning();

            Register();

            try
            {
                DTE dte = GetDTE();

                try
                {
                    // GetTempFileName creates an empty file on disk, so it is deleted in the
                    // innermost finally along with the folder.
                    string tempFilePath = System.IO.Path.GetTempFileName();
                    string tempFileName = System.IO.Path.GetFileNameWithoutExtension(tempFilePath);
                    // The temp file's name without its extension gives a unique folder name under
                    // the temp path for the dummy project. Both are deleted when it is closed.
                    string tempDir = string.Format("{0}{1}", System.IO.Path.GetTempPath(), tempFileName);

                    // Cast to Solution2 because GetProjectTemplate is only on that interface.
                    Solution2 solution = dte.Solution as Solution2;

                    try
                    {
                        // create dummy solution
                        string templatePath = solution.GetProjectTemplate(
                            "WindowsApplication.zip", "CSharp");

                        // Falls back to the Visual Basic template when the C# lookup returns null.
                        if (templatePath == null)
                        {
                            templatePath = solution.GetProjectTemplate(
                                "WindowsApplication.zip", "VisualBasic");
                        }

                        // Passing false for Exclusive adds the project to the current solution
                        // instead of closing it first.
                        solution.AddFromTemplate(templatePath, tempDir,
                            "VToolBoxInstaller.DummyProj", false);

                        Window window = dte.Windows.Item(EnvDTE.Constants.vsWindowKindToolbox);
                        ToolBox toolBox = window.Object as ToolBox;
                        ToolBoxTab tab = null;
                        // Deletes any tab with the same name so a reinstall starts empty. Item
                        // throws when no such tab exists; the catch treats that as "none". Either
                        // way tab ends up null and a fresh tab is added.
                        try
                        {
                            tab = toolBox.ToolBoxTabs.Item(tabName);
                            tab.Delete();
                            tab = null;
                        }
                        catch
                        {
                            tab = null;
                        }

                        if (tab == null)
                        {
                            tab = toolBox.ToolBoxTabs.Add(tabName);
                        }
                        // The tab is activated before items are added to it.
                        tab.Activate();

                        foreach (string libPath in libPaths)
                        {
                            // Each assembly is added as a .NET component, with the tab name passed
                            // as the item name argument.
                            tab.ToolBoxItems.Add(tabName, libPath,
                                vsToolBoxItemFormat.vsToolBoxItemFormatDotNETComponent);
                        }
                    }
                    finally
                    {
                        // close the dummy solution
                        dte.Solution.Close(false);
                        // Runs only after the solution is closed without saving, so the project
                        // files are no longer in use when they are deleted.
                        System.IO.File.Delete(tempFilePath);
                        if (System.IO.Directory.Exists(tempDir))
                        {
                            System.IO.Directory.Delete(tempDir, true);
                        }
                    }
                }
                finally
                {
                    // Releases the DTE wrapper and collects garbage before the message filter is
                    // revoked in the outer finally.
                    this.ReleaseDTE(dte);
                    GC.Collect();
                    GC.WaitForPendingFinalizers();
                }
            }
            finally
            {
                Revoke();
            }
        }

        private void CheckVisualStudioRunning()
        {
            // Throws on the first pass, so the loop never repeats and acts as a single check.
            while(System.Diagnostics.Process.GetProcessesByName("devenv").Length != 0)
            {
                throw new Exception("An instance of MS Visual Studio .NET is currently running.\r\n");
            }
        }

        /// <summary>
        /// Unlike Install, this neither checks for running devenv processes nor opens a dummy
        /// project.
        /// </summary>
        private void Uninstall(string tabName)
        {
            DTE dte = GetDTE();
            try
            {
                Window window = dte.Windows.Item(EnvDTE.Constants.vsWindowKindToolbox);
                ToolBox toolBox = window.Object as ToolBox;
                ToolBoxTab existingTab = null;
                try
                {
                    existingTab = toolBox.ToolBoxTabs.Item(tabName);
                }
                catch
                {
                    // A missing tab makes uninstall a silent success; the finally still releases
                    // the DTE.
                    return;
                }

                existingTab.Activate();
                existingTab.Delete();
            }
            finally
            {
                ReleaseDTE(dte);
            }
        }

        private EnvDTE.DTE GetDTE()
        {
            Type t = System.Type.GetTypeFromProgID("VisualStudio.DTE.9.0");
            // GetTypeFromProgID returns null for an unregistered ProgID, and CreateInstance then
            // throws, which Main reports as exit code 1.
            return System.Activator.CreateInstance(t, true) as EnvDTE.DTE;
        }

        private void ReleaseDTE(EnvDTE.DTE dte)
        {
            // Decrements the runtime callable wrapper's reference count so the COM object can be
            // freed.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(dte);
        }

        private void Register()
        {
            IOleMessageFilter oldFilter;
            CoRegisterMessageFilter(this, out oldFilter);
        }

        private void Revoke()
        {
            IOleMessageFilter oldFilter;
            CoRegisterMessageFilter(null, out oldFilter);
        }

        public int HandleInComingCall(int dwCallType, IntPtr hTaskCaller,
            int dwTickCount, IntPtr lpInterfaceInfo)
        {
            // Returning 0 (SERVERCALL_ISHANDLED) accepts every incoming call.
            return 0;
        }

        public int RetryRejectedCall(IntPtr hTaskCallee, int dwTickCount, int dwRejectType)
        {
            // Type 2 is SERVERCALL_RETRYLATER: returning 200 retries the call after 200 ms. Any
            // other rejection returns -1, which cancels the call so it fails.
            if (dwRejectType == 2)
            {
                return 200;
            }

            return -1;
        }

        public int MessagePending(IntPtr hTaskCallee, int dwTickCount, int dwPendingType)
        {
            // Returning 2 (PENDINGMSG_WAITDEFPROCESS) lets default message processing continue
            // while an outgoing call waits.
            return 2;
        }
    }

    /// <summary>
    /// None is the default until an i or u argument sets the action; it also detects duplicate
    /// action arguments.
    /// </summary>
    enum Action
    {
        None,
        Install,
        Uninstall
    }

    /// <summary>
    /// Managed declaration of the COM message filter interface. PreserveSig keeps each int result
    /// as the raw return value instead of turning it into an exception.
    /// </summary>
    [ComImport(), InterfaceType(ComInterfaceType.InterfaceIsIUnknown),
    Guid("00000016-0000-0000-C000-000000000046")]
    interface IOleMessageFilter
    {
        [PreserveSig]
        int HandleInComingCall(int dwCallType, IntPtr hTaskCaller,
            int dwTickCount, IntPtr lpInterfaceInfo);
        [PreserveSig]
        int RetryRejectedCall(IntPtr hTaskCallee, int dwTickCount, int dwRejectType);
        [PreserveSig]
        int MessagePending(IntPtr hTaskCallee, int dwTickCount, int dwPendingType);
    }
}
