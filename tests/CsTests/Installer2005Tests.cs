/*
 * Runs Main from the iGridToolBox2005Installer assembly through InstallerRun, checking exit codes
 * and the message boxes shown. The shared Installers collection keeps xUnit from running these
 * tests in parallel with the 2008 ones.
 */
using System.Collections.Generic;
using Xunit;

[Collection("Installers")]
public class Installer2005Tests
{
    [Fact]
    public void BadArgumentsShowTheirMessagesAndExitWith1()
    {
        var shown = new List<string>();
        Assert.Equal(1, InstallerRun.Main("iGridToolBox2005Installer", shown));
        Assert.Equal(1, InstallerRun.Main("iGridToolBox2005Installer", shown, "i", "vstab:T", "dll:/nonexistent/a.dll"));
        // Both calls add to one list, so the first call's message comes before the second call's
        // two.
        Assert.Equal(new[] { "Action Not Specified", "InvalideArgument:\ndll:/nonexistent/a.dll", "Path Not Specified" }, shown);
    }

    [Fact]
    public void UninstallWithOnlyATabNamePassesTheArgumentChecks()
    {
        var shown = new List<string>();
        InstallerRun.Main("iGridToolBox2005Installer", shown, "u", "vstab:T");
        // An empty list means Main showed no message box here.
        Assert.Empty(shown);
    }
}
