// Stand-in for the SQL Server Express setup program (SQLEXPR_x86_ENU.exe / SQLEXPR_x64_ENU.exe),
// a host program that can't be had here. Run with AsennaSQLServer's arguments
// (/ACTION=Install ... /INSTANCENAME=<name>) it registers the instance in the registry
// (HKLM\Software\Microsoft\Microsoft SQL Server\Instance Names\SQL), the key that
// AsennaSQLServer and ValraZo look for. It installs no database engine.
using System;
using Microsoft.Win32;

static class Program
{
    static int Main(string[] args)
    {
        string action = null, instance = null;
        foreach (string arg in args)
        {
            int eq = arg.IndexOf('=');
            if (eq < 0) continue;
            string name = arg.Substring(0, eq).TrimStart('/').ToUpperInvariant();
            string value = arg.Substring(eq + 1).Trim('"');
            if (name == "ACTION") action = value;
            else if (name == "INSTANCENAME") instance = value;
        }
        if (!string.Equals(action, "Install", StringComparison.OrdinalIgnoreCase) || string.IsNullOrEmpty(instance))
        {
            Console.Error.WriteLine("usage: /ACTION=Install /INSTANCENAME=<name> ...");
            return 1;
        }
        using (RegistryKey key = Registry.LocalMachine.CreateSubKey(@"Software\Microsoft\Microsoft SQL Server\Instance Names\SQL"))
            key.SetValue(instance, "MSSQL11." + instance);
        Console.WriteLine("Instance " + instance + " registered.");
        return 0;
    }
}
