using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;

// Runs an installer's Main on an STA thread; a timer on that thread notes and closes each message box.
static class InstallerRun
{
    public static int Main(string assembly, List<string> shown, params string[] args)
    {
        MethodInfo main = Assembly.Load(assembly).GetType("EvteRio.Utils.iGridToolBox2005Installer")
            .GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic);
        int exit = -1;
        Thread thread = new Thread(() =>
        {
            using (var timer = new System.Windows.Forms.Timer { Interval = 200 })
            {
                timer.Tick += (s, e) =>
                {
                    foreach (Form box in Application.OpenForms.Cast<Form>().Where(f => !f.InvokeRequired).ToList())
                    {
                        // Mono's message box form keeps its text in this field.
                        shown.Add((string)box.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(box));
                        box.Close();
                    }
                };
                timer.Start();
                exit = (int)main.Invoke(null, new object[] { args });
            }
        });
        thread.SetApartmentState(ApartmentState.STA);
        thread.Start();
        thread.Join();
        return exit;
    }
}
