using System;
using System.Collections.Generic;
using System.IO;
using EnvDTE;
using EnvDTE80;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace EvteRio.Utils
{
    class iGridToolBox2005Installer : IOleMessageFilter
    {
		[DllImport("ole32.dll")]
		private static extern int CoRegisterMessageFilter(IOleMessageFilter newFilter, out IOleMessageFilter oldFilter);

        [STAThread]
        static int Main( string[] args)
        {
            /// Arguments Format Description
            /// <iGridToolBox2005Installer> <action> <tabName> <libPath>
            /// action can be i and u which stands for Install and Uninstall respectively
            /// tabName specifies the name of the tab to be installed/uninstalled
            /// libPath is required for install. It specifies the path of the dll to be installed in the tab
            /// 
            /// examples of how to call this application from a .cmd file:
            /// iGridToolBox2005Installer.exe i vstab:iGrid.NET dll:f:\ProjectsVS2005\EvteRio.ToolBox\Source\iGrid.NET\bin\Debug\iGrid.netfw.dll
            /// iGridToolBox2005Installer.exe u vstab:iGrid.NET

            try
            {
                Action action = Action.None;

                List<string> libPaths = new List<string>();
                string tabName = null;

                for (int i=0;i<args.Length;i++)
                {
                    string arg = args[i].Trim();
                    // Keywords and prefixes match case-insensitively. Values are cut from the
                    // trimmed original, so the tab name and path keep their case.
                    string lowerArg = arg.ToLower();

                    if (lowerArg == "i")
                    { // install arg
                        // A second action argument, even a repeat of the same one, is rejected.
                        if (action != Action.None)
                        {
                            MessageBox.Show("InvalideArgument:\n" + arg, Application.ProductName,
                                            MessageBoxButtons.OK, MessageBoxIcon.Error);
                            return 1;
                        }
                        else action = Action.Install;
                    }
                    else
                    if (lowerArg == "u")
                    { // uninstall arg
                        if (action != Action.None)
                        {
                            MessageBox.Show("InvalideArgument:\n" + arg, Application.ProductName,
                                            MessageBoxButtons.OK, MessageBoxIcon.Error);
                            return 1;
                        }
                        else action = Action.Uninstall;
                    }
                    else
                    if (lowerArg.Length >= 4 && lowerArg.Substring(0,4)=="dll:")
                    { // Dll path arg
                        // A dll: argument whose file does not exist shows an error but does not
                        // stop parsing. It is only fatal if no valid path remains for install, and
                        // then the check below fails.
                        string dllPath = arg.Substring(4, arg.Length - 4);
                        if (!File.Exists(dllPath))
                        {
                            MessageBox.Show("InvalideArgument:\n" + arg, Application.ProductName,
                                            MessageBoxButtons.OK, MessageBoxIcon.Error);
                        }
                        else
                        {
                            libPaths.Add(dllPath);
                        }
                    }
                    else
                    if (lowerArg.Length >= 6 && lowerArg.Substring(0,6)=="vstab:")
                    { // VS 2005 tab name arg
                        if (tabName != null)
                        {
                            MessageBox.Show("InvalideArgument:\n" + arg, Application.ProductName,
                                            MessageBoxButtons.OK, MessageBoxIcon.Error);
                            return 1;
                        }
                        else tabName = arg.Substring(6, arg.Length - 6);
                    }
                    else
                    { // Invalide argument
                        MessageBox.Show("InvalideArgument:\n" + arg, Application.ProductName,
                                        MessageBoxButtons.OK, MessageBoxIcon.Error);
                        return 1;
                    }
                }
                if (action == Action.None)
                {
                    MessageBox.Show("Action Not Specified", Application.ProductName,
                        MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return 1;
                }
                // A library path is required for install only; Uninstall never uses it.
                if (action == Action.Install && libPaths.Count == 0)
                {
                    MessageBox.Show("Path Not Specified", Application.ProductName,
                        MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return 1;
                }
                if (tabName == null)
                {
                    MessageBox.Show("Tab Name Not Specified", Application.ProductName,
                        MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return 1;
                }


                iGridToolBox2005Installer installer = new iGridToolBox2005Installer();
                // The message filter must be in place before the IDE is created. Otherwise calls
                // the busy IDE rejects fail at once instead of being retried by RetryRejectedCall.
                installer.Register();
                try
                {
                    if (action == Action.Install)
                    {
                        installer.Install(libPaths.ToArray(), tabName);
                    }
                    else
                        installer.Uninstall(tabName);
                }
                finally
                {
                    // Revoke in finally so the filter is taken off even when Install or Uninstall
                    // throws.
                    installer.Revoke();

                    // Drop the DTE runtime callable wrapper and any COM proxies still held, so the
                    // IDE instance started by GetDTE can shut down once this process lets go of
                    // it.
                    GC.Collect();
                    GC.WaitForPendingFinalizers();
                }
            }
			catch 
			{
				// Any exception, including COM failures, ends with exit code 1 and no message box.
				return 1;
			}

            return 0;
        }

        private void Install( string[] libPaths, string tabName)
        {
            // Create an instance of the VS2005 IDE.
            EnvDTE.DTE dte = GetDTE();
            try
            {
                // GetTempFileName creates an empty file. Its base name gives a folder name under
                // the temp path that is unlikely to clash. Both are deleted after Close below.
                string tempFile = Path.GetTempFileName();
                string rndFilename = Path.GetFileNameWithoutExtension(tempFile);
                string tempSolDir = String.Format("{0}{1}", Path.GetTempPath(), rndFilename);

                Solution2 sln = dte.Solution as Solution2;
                try
                {
                    string strProjTempPath;

                    // Try CSharp
                    // In previous version of VS is wasn't CSharp but Csharp!!
                    strProjTempPath = sln.GetProjectTemplate("WindowsApplication.zip", "CSharp");
                    // If the C# template is not installed, the Visual Basic one is used. Both
                    // calls return a path used only to host the temporary project.
                    if (strProjTempPath == null)
                        strProjTempPath = sln.GetProjectTemplate("WindowsApplication.zip", "VisualBasic");


                    // The toolbox only accepts a .NET component item while a project is open. So a
                    // throwaway Windows Forms project is created in a temp folder first and the
                    // solution is closed unsaved afterwards.
                    sln.AddFromTemplate(strProjTempPath,
                                        tempSolDir,				// Project Dir
                                        "iGrid.NET.ToolBox.2005.Installation.DummyProj",  // Project Name
                                        false);					// Exclude

                    Window w = dte.Windows.Item(Constants.vsWindowKindToolbox);
                    ToolBox tb = (ToolBox)w.Object;

                    ToolBoxTab tab;

                    // Test if tab exists, if not add it
                    try
                    {
                        // Item throws when no tab has this name. That is treated as "not found" so
                        // a new tab is created below.
                        tab = tb.ToolBoxTabs.Item(tabName);
                    }
                    catch
                    {
                        tab = null;
                    }

                    if (tab == null)
                        tab = tb.ToolBoxTabs.Add(tabName);

                    // Activate the tab
                    tab.Activate();

                    foreach (string libPath in libPaths)
                    {
                        // Every path reaching here passed File.Exists during argument parsing.
                        tab.ToolBoxItems.Add(tabName, libPath, vsToolBoxItemFormat.vsToolBoxItemFormatDotNETComponent);
                    }
                }
                finally
                {
                    dte.Solution.Close(false);
                    File.Delete(tempFile);
                    if (Directory.Exists(tempSolDir))
                        Directory.Delete(tempSolDir, true);
                }
            }
            finally
            {
                ReleaseDTE(dte);
            }

       }
 
        private void Uninstall(string tabName)
        {
            // Create an instance of the VS2005 IDE.
            EnvDTE.DTE dte = GetDTE();
            try
            {
                Window w = dte.Windows.Item(Constants.vsWindowKindToolbox);
                ToolBox tb = (ToolBox)w.Object;

                ToolBoxTab tab;

                // Test if tab exists, if not exit
                try
                {
                    // A missing tab is not an error. Uninstall returns quietly and the process
                    // still exits with 0.
                    tab = tb.ToolBoxTabs.Item(tabName);
                }
                catch
                {
                    return;
                }
                // The tab is activated before Delete, as in Install.
                tab.Activate();
                tab.Delete();
            }
            finally
            {
                ReleaseDTE(dte);
            }
        }


        private EnvDTE.DTE GetDTE()
        {
            // This ProgID starts the 2005 IDE. CreateInstance throws if it is not registered, and
            // Main turns that into exit code 1.
            Type type = Type.GetTypeFromProgID("VisualStudio.DTE.8.0");
            return (EnvDTE.DTE)Activator.CreateInstance(type, true);
        }

        private void ReleaseDTE(EnvDTE.DTE dte)
        {
            Marshal.ReleaseComObject(dte);
        }

        private void Register()
        {
		    IOleMessageFilter oldFilter;
		    // This object becomes the thread's message filter. Main is STAThread, so the filter
		    // applies to the IDE calls made on this thread.
		    CoRegisterMessageFilter(this, out oldFilter);
        }

        private void Revoke()
        {
		    IOleMessageFilter oldFilter ;
		    CoRegisterMessageFilter(null, out oldFilter);
        }


        /// <summary>
        /// Incoming calls are always accepted. 0 means the call is handled.
        /// </summary>
        public int HandleInComingCall(int dwCallType, IntPtr hTaskCaller, int dwTickCount, IntPtr lpInterfaceInfo)
        {
            // Return the flag SERVERCALL_ISHANDLED.  
            return 0;
        }

        public int RetryRejectedCall(IntPtr hTaskCallee, int dwTickCount, int dwRejectType)
        {
            // flag = SERVERCALL_RETRYLATER.  
            if (dwRejectType == 2)
            {
                // Retry the thread call immediately if return >=0 & 
                // <100.  
                return 200;
            }
            // Too busy; cancel call.  
            return -1;
        }

        public int MessagePending(IntPtr hTaskCallee, int dwTickCount, int dwPendingType)
        {
            // Return the flag PENDINGMSG_WAITDEFPROCESS.  
            return 2;
        }
    }

    /// <summary>
    /// None stays only until an i or u argument is seen. Main rejects it after parsing.
    /// </summary>
    enum Action
    {
        None,
        Install,
        Uninstall
    }

}
