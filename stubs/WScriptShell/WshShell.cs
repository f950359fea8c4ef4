// Stand-in for the Windows Script Host shell object (ProgId "WScript.Shell"), which is COM and
// can't be had here. Only what the programs call: CreateShortcut, and a shortcut's TargetPath,
// IconLocation and Save. A saved shortcut is a small text file at the .lnk path, holding its
// target and icon, not a Windows shell link.
using System.IO;
using System.Runtime.InteropServices;

namespace WScriptShell
{
    [ProgId("WScript.Shell")]
    public class WshShell
    {
        public WshShortcut CreateShortcut(string path) => new WshShortcut { FullName = path };
    }

    public class WshShortcut
    {
        public string FullName { get; set; }
        public string TargetPath { get; set; }
        public string IconLocation { get; set; }

        public void Save() =>
            File.WriteAllLines(FullName, new[] { "[InternetShortcut]", "URL=file://" + TargetPath, "IconFile=" + IconLocation });
    }
}
