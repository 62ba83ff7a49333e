// The smallest stand-in for Visual Basic's My.MyProject.Computer.Registry that Form1.cs calls.
// GetValue answers as on .NET: null when the key is missing (Mono's RegistryProxy gives the default).
using Microsoft.Win32;

namespace AsennaSQLServer.My
{
    internal static class MyProject
    {
        internal static readonly MyComputer Computer = new MyComputer();
    }

    internal sealed class MyComputer
    {
        internal readonly MyRegistry Registry = new MyRegistry();
    }

    internal sealed class MyRegistry
    {
        public object GetValue(string keyName, string valueName, object defaultValue)
        {
            int slash = keyName.IndexOf('\\');
            RegistryKey hive;
            switch (keyName.Substring(0, slash).ToUpperInvariant())
            {
                case "HKEY_LOCAL_MACHINE": hive = Microsoft.Win32.Registry.LocalMachine; break;
                case "HKEY_CURRENT_USER": hive = Microsoft.Win32.Registry.CurrentUser; break;
                default: hive = Microsoft.Win32.Registry.Users; break;
            }
            using (RegistryKey key = hive.OpenSubKey(keyName.Substring(slash + 1)))
                return key == null ? null : key.GetValue(valueName, defaultValue);
        }
    }
}
