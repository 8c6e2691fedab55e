/*
 * Starts 'System Ninja.exe' from the folder holding this executable, or shows a message box with
 * the path it checked if that file is not there.
 */
using System.IO;
using System.Reflection;
using System.Diagnostics;
using System.Windows.Forms;

namespace SystemNinjaShortcut
{
    class Program
    {
        static void Main(string[] args)
        {
            // Resolving from the entry assembly's own location means the working directory the
            // shortcut is run from has no effect.
            var exe    = Assembly.GetEntryAssembly().Location;
            var exeDir = Path.GetDirectoryName(exe);
            var target = Path.Combine(exeDir, "System Ninja.exe");

            if (File.Exists(target)) {
                Process.Start(target);
            }else {
                MessageBox.Show("Could not find 'System Ninja.exe' in: " + target);
            }
        }
    }
}
