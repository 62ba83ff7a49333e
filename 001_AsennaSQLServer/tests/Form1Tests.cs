using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

namespace AsennaSQLServer.Tests
{
    public class Form1Tests
    {
        const string Instances = @"Software\Microsoft\Microsoft SQL Server\Instance Names\SQL";

        // Shows the form and pumps messages until its Shown handlers have run (Shown comes through the
        // message queue; this handler is added after Form1's own, so it runs after Form1_Shown).
        static void ShowAndPump(Form form)
        {
            bool shown = false;
            form.Shown += (sender, e) => shown = true;
            form.Show();
            PumpUntil(() => shown);
            Assert.True(shown);
        }

        // Pumps messages until done() holds, for at most 30 s.
        static void PumpUntil(Func<bool> done)
        {
            for (DateTime until = DateTime.Now.AddSeconds(30); !done() && DateTime.Now < until; )
                Application.DoEvents();
        }

        [Fact]
        public void Shown_ClosesOnFailedDownload_RunsSetupAndDeletesIt_ThenClosesOnceInstanceExists()
        {
            string setup = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "SQLEXPR_x86_ENU.exe");
            // Mono keeps HKLM under MONO_REGISTRY_PATH; set before anything reads the registry,
            // and inherited by the setup that Form1 starts.
            string registry = Path.Combine(Path.GetTempPath(), "AsennaSQLServer.Tests." + Guid.NewGuid().ToString("N"));
            string previous = Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH");
            Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", registry);
            try
            {
                Assert.Null(Registry.LocalMachine.OpenSubKey(Instances));

                // With no setup in Documents, Form1 downloads it; through a proxy port that nothing
                // listens on, the download fails: the form closes and leaves no setup behind.
                var port = new TcpListener(IPAddress.Loopback, 0);
                port.Start();
                port.Stop();
                IWebProxy proxy = WebRequest.DefaultWebProxy;
                WebRequest.DefaultWebProxy = new WebProxy("127.0.0.1", ((IPEndPoint)port.LocalEndpoint).Port);
                try
                {
                    var failed = new Form1();
                    ShowAndPump(failed);
                    PumpUntil(() => failed.IsDisposed);
                    Assert.True(failed.IsDisposed);
                    Assert.False(File.Exists(setup));
                }
                finally
                {
                    WebRequest.DefaultWebProxy = proxy;
                }

                // The setup stand-in goes where Form1 looks for it.
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SQLEXPR_x86_ENU.exe"), setup);
                using (var form = new Form1())
                    ShowAndPump(form);

                Assert.False(File.Exists(setup));
                using (RegistryKey key = Registry.LocalMachine.OpenSubKey(Instances))
                    Assert.Equal("MSSQL11.KORJAAMOSQL", key?.GetValue("KORJAAMOSQL"));
                Assert.NotEmpty(Directory.GetFileSystemEntries(registry));

                var again = new Form1();
                ShowAndPump(again);
                Assert.True(again.IsDisposed);
            }
            finally
            {
                if (File.Exists(setup)) File.Delete(setup);
                if (Directory.Exists(registry)) Directory.Delete(registry, true);
                Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", previous);
            }
        }
    }
}
