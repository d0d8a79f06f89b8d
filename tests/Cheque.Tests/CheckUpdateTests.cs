using System;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.Data.SQLite;
using System.IO;
using System.Net;
using System.Net.Security;
using System.Net.Sockets;
using System.Reflection;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Threading;
using CheckUpdate;
using Ionic.Zip;
using Microsoft.CSharp;
using Xunit;

namespace Cheque.Tests
{
    // CheckUpdate's Main runs in a temporary working folder holding a fresh `data` and a tiny Cheque.exe that
    // writes the file "started"; the update server is a small HTTPS answer on 127.0.0.1 reached through http_proxy
    // (CONNECT), with a certificate made by openssl that this process alone trusts.
    [Collection("Working directory")]
    public class CheckUpdateTests : IDisposable
    {
        private static readonly Type Program = typeof(NumberProcess).Assembly.GetType("CheckUpdate.Program");
        private static readonly string Here = Path.GetDirectoryName(typeof(CheckUpdateTests).Assembly.Location);
        private static readonly string TinyCheque = Path.Combine(Path.GetTempPath(), "cheque-tests-tiny", "Cheque.exe");
        private static readonly TcpListener Server = new TcpListener(IPAddress.Loopback, 0);
        private static readonly List<string> Asked = new List<string>();
        private static string _pair;
        private static byte[] _zip;
        private static X509Certificate2 _cert;
        private string _dir;

        static CheckUpdateTests()
        {
            Directory.CreateDirectory(Path.GetDirectoryName(TinyCheque));
            new CSharpCodeProvider().CompileAssemblyFromSource(new CompilerParameters { GenerateExecutable = true, OutputAssembly = TinyCheque },
                "class C { static void Main() { System.IO.File.WriteAllText(\"started\", \"\"); } }");
            using (var zip = new ZipFile())
            {
                zip.AddEntry("readme.txt", "release 3.1");
                var ms = new MemoryStream();
                zip.Save(ms);
                _zip = ms.ToArray();
            }
            string pem = Path.Combine(Path.GetDirectoryName(TinyCheque), "server"), pfx = pem + ".pfx";
            foreach (var args in new[] { "req -x509 -newkey rsa:2048 -nodes -days 2 -subj /CN=updates.example -addext subjectAltName=DNS:updates.example -keyout " + pem + ".key -out " + pem + ".crt",
                "pkcs12 -export -in " + pem + ".crt -inkey " + pem + ".key -out " + pfx + " -passout pass: -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1" })
                using (var openssl = System.Diagnostics.Process.Start(new System.Diagnostics.ProcessStartInfo("openssl", args) { UseShellExecute = false, RedirectStandardError = true }))
                    openssl.WaitForExit();
            _cert = new X509Certificate2(pfx, "");
            ServicePointManager.ServerCertificateValidationCallback = (sender, cert, chain, errors) => cert.GetCertHashString() == _cert.GetCertHashString();
            Server.Start();
            // Mono reads http_proxy once, at the first web request of the process.
            Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" + ((IPEndPoint)Server.LocalEndpoint).Port);
            new Thread(Serve) { IsBackground = true }.Start();
        }

        private static void Serve()
        {
            while (true)
                using (var client = Server.AcceptTcpClient())
                {
                    Stream stream = client.GetStream();
                    var reader = new StreamReader(stream);
                    string line = reader.ReadLine();
                    while (!string.IsNullOrEmpty(reader.ReadLine())) { }
                    if (line.StartsWith("CONNECT "))
                    {
                        stream.Write(Encoding.ASCII.GetBytes("HTTP/1.0 200 OK\r\n\r\n"), 0, 19);
                        var tls = new SslStream(stream);
                        tls.AuthenticateAsServer(_cert);
                        stream = tls;
                        reader = new StreamReader(stream);
                        line = line.Split(' ')[1] + " " + reader.ReadLine();
                        while (!string.IsNullOrEmpty(reader.ReadLine())) { }
                    }
                    lock (Asked) Asked.Add(line);
                    byte[] body = line.Contains("GetUpdateFiles") ? _zip : Encoding.ASCII.GetBytes(_pair);
                    byte[] head = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK\r\nConnection: close\r\nContent-Length: " + body.Length + "\r\n\r\n");
                    stream.Write(head, 0, head.Length);
                    stream.Write(body, 0, body.Length);
                }
        }

        // Runs CheckUpdate's Main with the server answering `pair`; returns the folder and what setting_tb then holds.
        private string RunMain(string pair, out string version)
        {
            string dir = _dir = Path.Combine(Path.GetTempPath(), "checkupdate-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            File.Copy(TinyCheque, Path.Combine(dir, "Cheque.exe"));
            File.WriteAllText(Path.Combine(dir, "readme.txt"), "old");
            using (var c = new SQLiteConnection("data source = " + Path.Combine(dir, "data")))
            {
                c.Open();
                new SQLiteCommand(File.ReadAllText(Path.Combine(Here, "../../../../CheckUpdate/data.sql")), c).ExecuteNonQuery();
            }
            _pair = "\"" + pair + "\"";
            lock (Asked) Asked.Clear();
            string before = Environment.CurrentDirectory;
            var connection = (SQLiteConnection)Program.GetField("Connection", BindingFlags.NonPublic | BindingFlags.Static).GetValue(null);
            try
            {
                Environment.CurrentDirectory = dir;
                Program.GetMethod("Main", BindingFlags.NonPublic | BindingFlags.Static).Invoke(null, new object[] { new string[0] });
            }
            finally
            {
                connection.Close(); // the static connection is opened by every run of Main
                Environment.CurrentDirectory = before;
            }
            using (var c = new SQLiteConnection("data source = " + Path.Combine(dir, "data")))
            {
                c.Open();
                version = (string)new SQLiteCommand("select Version || ',' || versionNumber from setting_tb", c).ExecuteScalar();
            }
            for (int i = 0; i < 100 && !File.Exists(Path.Combine(dir, "started")); i++) Thread.Sleep(100);
            Assert.True(File.Exists(Path.Combine(dir, "started")), "Cheque.exe was not started");
            return dir;
        }

        public void Dispose() => Directory.Delete(_dir, true);

        [Fact]
        public void Main_SameNumberOnTheServer_StartsChequeAndChangesNothing()
        {
            string dir = RunMain("3.0,30", out string version);
            Assert.Equal("3.0,30", version);
            Assert.Equal("old", File.ReadAllText(Path.Combine(dir, "readme.txt")));
            Assert.StartsWith("updates.example:443 GET /api/ChequeChap/ChequeChap3_CurrentVersion ", Assert.Single(Asked));
        }

        [Fact]
        public void Main_HigherNumberOnTheServer_ExtractsTheReleaseRecordsTheVersionAndStartsCheque()
        {
            string dir = RunMain("3.1,31", out string version);
            Assert.Equal("3.1,31", version);
            Assert.Equal("release 3.1", File.ReadAllText(Path.Combine(dir, "readme.txt")));
            Assert.False(File.Exists(Path.Combine(dir, "Updates.zip")));
            Assert.StartsWith("updates.example:443 GET /api/ChequeChap/ChequeChap3_GetUpdateFiles?serialNumber= ", Asked[1]);
        }

        // Only the number after the comma counts, and any other number than setting_tb's, lower too, updates.
        [Theory]
        [InlineData("3.9,30", "3.0,30")]
        [InlineData("2.9,29", "2.9,29")]
        public void Main_ComparesOnlyTheNumberForEquality(string pair, string recorded)
        {
            RunMain(pair, out string version);
            Assert.Equal(recorded, version);
        }
    }
}
