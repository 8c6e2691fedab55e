using System;
using System.CodeDom.Compiler;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Microsoft.CSharp;
using Xunit;

public class LauncherTests
{
    const string LauncherName = "System Ninja Shortcut.exe";

    // A new folder holding the launcher, and this assembly so that the launcher's domain can run
    // ReadMessageBox.
    static string NewFolder()
    {
        // A GUID in "N" format gives each test its own empty folder.
        var dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
        Directory.CreateDirectory(dir);
        var here = AppDomain.CurrentDomain.BaseDirectory;
        File.Copy(Path.Combine(here, LauncherName), Path.Combine(dir, LauncherName));
        var self = typeof(LauncherTests).Assembly.Location;
        File.Copy(self, Path.Combine(dir, Path.GetFileName(self)));
        return dir;
    }

    // Starts the launcher as the entry assembly of a domain based in dir, on its own UI thread.
    static AppDomain Launch(string dir)
    {
        var domain = AppDomain.CreateDomain(dir, null, new AppDomainSetup { ApplicationBase = dir });
        // Marking the thread as background keeps a launcher that never returns from holding the
        // test process open.
        var thread = new Thread(() => domain.ExecuteAssembly(Path.Combine(dir, LauncherName))) { IsBackground = true };
        // Windows Forms needs a single-threaded apartment to show dialogs.
        thread.SetApartmentState(ApartmentState.STA);
        thread.Start();
        return domain;
    }

    // Runs in the launcher's domain: keeps the text of an open message box and closes it.
    static void ReadMessageBox()
    {
        foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
        {
            // Reflection reads this private field, and forms without it are skipped.
            var text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
            if (text == null) continue;
            // The text is stored in the launcher's domain, where the test reads it back with
            // GetData.
            AppDomain.CurrentDomain.SetData("message", text.GetValue(form));
            // The form belongs to the launcher's UI thread, so Close is marshalled there with
            // Invoke.
            form.Invoke((Action)form.Close);
        }
    }

    [Fact]
    public void WithoutTheMainProgramItShowsThePathItLookedFor()
    {
        var dir = NewFolder();
        var domain = Launch(dir);
        // Polls up to 100 times at 100 ms, about ten seconds, until a message is found.
        for (int i = 0; i < 100 && domain.GetData("message") == null; i++)
        {
            Thread.Sleep(100);
            domain.DoCallBack(ReadMessageBox);
        }
        Assert.Equal("Could not find 'System Ninja.exe' in: " + Path.Combine(dir, "System Ninja.exe"), domain.GetData("message"));
    }

    [Fact]
    public void WithTheMainProgramBesideItThatProgramStarts()
    {
        var dir = NewFolder();
        var marker = Path.Combine(dir, "started.txt");
        // The compiled program finds its output path through this variable, so it is set first.
        Environment.SetEnvironmentVariable("LAUNCH_MARKER", marker);
        var options = new CompilerParameters { GenerateExecutable = true, OutputAssembly = Path.Combine(dir, "System Ninja.exe") };
        var result = new CSharpCodeProvider().CompileAssemblyFromSource(options,
            "class P { static void Main() { System.IO.File.WriteAllText(System.Environment.GetEnvironmentVariable(\"LAUNCH_MARKER\"), System.AppDomain.CurrentDomain.BaseDirectory); } }");
        Assert.False(result.Errors.HasErrors);

        Launch(dir);
        // Waits up to about twenty seconds, and also while the file is still empty.
        for (int i = 0; i < 200 && (!File.Exists(marker) || File.ReadAllText(marker) == ""); i++) Thread.Sleep(100);
        Assert.Equal(dir, File.ReadAllText(marker).TrimEnd('/'));
    }
}
