using System;
using System.Data.SqlClient;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Runtime.Serialization;
using System.Threading;
using NavXmlSender;
using Xunit;

namespace NavXmlSender.Tests
{
    /// <summary>
    /// Runs the API's stand-in (stubs/NavOnlineInvoice) on a free local port with one technical
    /// user, and hands out the settings of that user.
    /// </summary>
    public class ApiStandIn
    {
        public const string Login = "techuser1";
        public const string Password = "Jelszo-1";
        public const string TaxNumber = "12345678";
        public const string SignKey = "ab-cd-ef-sign-key-0001";
        public const string ChangeKey = "CHANGEKEY0001234";

        public string Url { get; }

        /// <summary>
        /// The stand-in's data folder: users.txt and the accepted requests under transactions/.
        /// </summary>
        public string Folder { get; }

        public ApiStandIn()
        {
            string folder = Folder = Path.Combine(Path.GetTempPath(), "navstandin-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(folder);
            File.WriteAllText(Path.Combine(folder, "users.txt"),
                string.Join("\t", Login, Password, TaxNumber, SignKey, ChangeKey) + "\n");

            TcpListener probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            int port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();

            string exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NavOnlineInvoice.exe");
            Thread server = new Thread(() => AppDomain.CreateDomain("NavOnlineInvoice").ExecuteAssembly(exe, new[] { port.ToString(), folder }));
            server.IsBackground = true;
            server.Start();
            Url = "http://127.0.0.1:" + port;

            for (int i = 0; i < 100; i++)
            {
                try
                {
                    using (new TcpClient("127.0.0.1", port))
                    {
                        return;
                    }
                }
                catch (SocketException)
                {
                    Thread.Sleep(100);
                }
            }
        }

        /// <summary>
        /// The settings NavXmlConfig loads from the centre, here set directly (no database).
        /// </summary>
        public NavXmlConfig Config(string password = Password, string signkey = SignKey)
        {
            NavXmlConfig config = (NavXmlConfig)FormatterServices.GetUninitializedObject(typeof(NavXmlConfig));
            config.NavXmlUserLogin = Login;
            config.NavXmlUserPassword = password;
            config.NavXmlUserXmlSignKey = signkey;
            config.NavXmlUserChangeKey = ChangeKey;
            config.NavXmlTaxNumber = TaxNumber;
            config.NavXmlRequestIdPrefix = "CENTER1";
            config.IsTest = true;
            config.NavXmlURL = Url;
            return config;
        }

        /// <summary>
        /// The log's connection: no database here, so the loggers' writes fail and are dropped.
        /// </summary>
        public static SqlConnection NoDatabase()
        {
            return new SqlConnection("Data Source=127.0.0.1,9;Initial Catalog=none;User ID=none;Password=none;Connect Timeout=1");
        }
    }

    [CollectionDefinition("api stand-in")]
    public class ApiStandInCollection : ICollectionFixture<ApiStandIn>
    {
    }
}
