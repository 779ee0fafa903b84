// Stand-in for the Windows registry editor's export, run as regedit.exe /E "<file.reg>" "<key>".
// It writes the key and all its subkeys, read through Microsoft.Win32.Registry (under Mono the
// file store in ~/.mono/registry that the program itself uses), to a .reg file in the usual
// "Windows Registry Editor Version 5.00" text form. Exit code 0; 1 if the key doesn't exist.
using System;
using System.IO;
using System.Linq;
using System.Text;
using Microsoft.Win32;

static class Program
{
    static int Main(string[] args)
    {
        if (args.Length < 3 || !args[0].Equals("/E", StringComparison.OrdinalIgnoreCase))
        {
            Console.Error.WriteLine("usage: regedit /E <file.reg> <key>");
            return 1;
        }
        // Mono keeps a program's registry changes in memory and writes them to the store on disk
        // 3 seconds after the first change; the caller does not wait for this export either, so
        // give its latest changes time to land before reading them.
        System.Threading.Thread.Sleep(3500);
        string path = args[2].TrimEnd('\\');
        int cut = path.IndexOf('\\');
        string rootName = cut < 0 ? path : path.Substring(0, cut);
        RegistryKey root = Root(rootName);
        if (root == null) return 1;
        using (RegistryKey key = cut < 0 ? root : root.OpenSubKey(path.Substring(cut + 1)))
        {
            if (key == null) return 1;
            var text = new StringBuilder("Windows Registry Editor Version 5.00\r\n\r\n");
            Export(key, root.Name + (cut < 0 ? "" : path.Substring(cut)), text);
            File.WriteAllText(args[1], text.ToString(), Encoding.Unicode);
        }
        return 0;
    }

    static RegistryKey Root(string name)
    {
        switch (name.ToUpperInvariant())
        {
            case "HKEY_CURRENT_USER": case "HKCU": return Registry.CurrentUser;
            case "HKEY_LOCAL_MACHINE": case "HKLM": return Registry.LocalMachine;
            case "HKEY_CLASSES_ROOT": case "HKCR": return Registry.ClassesRoot;
            case "HKEY_USERS": case "HKU": return Registry.Users;
            case "HKEY_CURRENT_CONFIG": case "HKCC": return Registry.CurrentConfig;
        }
        return null;
    }

    static void Export(RegistryKey key, string name, StringBuilder text)
    {
        text.Append("[" + name + "]\r\n");
        foreach (string value in key.GetValueNames())
        {
            string left = value == "" ? "@" : Quote(value);
            text.Append(left + "=" + Data(key, value) + "\r\n");
        }
        text.Append("\r\n");
        foreach (string sub in key.GetSubKeyNames().OrderBy(s => s, StringComparer.OrdinalIgnoreCase))
            using (RegistryKey child = key.OpenSubKey(sub))
                Export(child, name + "\\" + sub, text);
    }

    static string Data(RegistryKey key, string value)
    {
        object o = key.GetValue(value, null, RegistryValueOptions.DoNotExpandEnvironmentNames);
        switch (key.GetValueKind(value))
        {
            case RegistryValueKind.DWord: return "dword:" + ((int)o).ToString("x8");
            case RegistryValueKind.QWord: return "hex(b):" + Hex(BitConverter.GetBytes((long)o));
            case RegistryValueKind.Binary: return "hex:" + Hex((byte[])o);
            case RegistryValueKind.ExpandString: return "hex(2):" + Hex(Encoding.Unicode.GetBytes(o + "\0"));
            case RegistryValueKind.MultiString:
                return "hex(7):" + Hex(Encoding.Unicode.GetBytes(string.Concat(((string[])o).Select(s => s + "\0")) + "\0"));
            default: return Quote(Convert.ToString(o));
        }
    }

    static string Quote(string s) { return "\"" + s.Replace("\\", "\\\\").Replace("\"", "\\\"") + "\""; }

    static string Hex(byte[] b) { return string.Join(",", b.Select(x => x.ToString("x2"))); }
}
