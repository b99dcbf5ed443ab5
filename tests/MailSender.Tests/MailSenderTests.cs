/*
 * Each test starts MailSender.exe under mono as a child process in a fresh temp folder. The folder
 * holds a generated config file and a maildata.txt written through FileParam. The test then checks
 * the exit status, the mail files in the maildir's new folder and the rows read back from
 * istEventLog. Settings come from environment variables, with local fallbacks. A GUID token in the
 * subject or function name lets each test find its own mail or log row among those left by other
 * tests and runs.
 */
using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.IO;
using System.Linq;
using Xunit;

namespace MailSender.Tests
{
    /// <summary>
    /// Runs MailSender.exe as its users do: `mono MailSender.exe` in a folder holding maildata.txt and
    /// the config file, against the database and the SMTP server that .ci/run starts.
    /// </summary>
    public class MailSenderTests
    {
        /// <summary>
        /// A variable that is set, even to an empty string, wins; only an unset variable gives the
        /// fallback.
        /// </summary>
        static string Env(string name, string fallback) => Environment.GetEnvironmentVariable(name) ?? fallback;

        /// <summary>
        /// A non-numeric SQLSERVER_STANDIN_PORT makes int.Parse throw while the class is
        /// initialised, so every test in the class fails.
        /// </summary>
        static readonly int SqlPort = int.Parse(Env("SQLSERVER_STANDIN_PORT", "14330"));
        static readonly string Database = Env("CALTAVIK_DB", "caltavik");
        static readonly string Login = Env("CALTAVIK_DB_USER", "caltavik");
        static readonly string Password = Env("CALTAVIK_DB_PASSWORD", "caltavik");
        /// <summary>
        /// With no variable set, this is /tmp/caltavik-servers/maildir/new.
        /// </summary>
        static readonly string Maildir = Path.Combine(Env("CALTAVIK_SERVERS_DIR", "/tmp/caltavik-servers"), "maildir", "new");

        static string ConnectionString =>
            $"Data Source=127.0.0.1,{SqlPort};Initial Catalog={Database};User ID={Login};Password={Password};Encrypt=False";

        /// <summary>A folder with the NUSQL config file that the desktop program writes (its NuSQLConfig).</summary>
        static string NewFolderWithConfig(string configname)
        {
            // The "N" format gives 32 hex digits with no hyphens, so every call gets its own
            // folder name.
            string folder = Path.Combine(Path.GetTempPath(), "mailsender-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(folder);
            System.Data.DataSet ds = new CaltaVik.NuSQLConfigDS();
            var config = new CaltaVik.NuSQLConfig(ref ds);
            config.SQLHostname = "127.0.0.1";
            config.SQLPort = SqlPort;
            config.SQLDatabase = Database;
            config.SQLLogin = Login;
            config.SQLPassword = Password;
            config.SQLEncryption = false;
            config.SQLTimeOut = 15;
            // The config object's ToString text is what MailSender later reads as the config file.
            File.WriteAllText(Path.Combine(folder, configname), config.ToString());
            return folder;
        }

        static FileParam MailData(string folder, string subject, string function)
        {
            var param = new FileParam(Path.Combine(folder, "maildata.txt"));
            // This must match the name given to NewFolderWithConfig; the agent test overrides it
            // together with m_configtype.
            param.configfilename = "nusql.cfg";
            param.office_TechId = 1;
            param.user_TechId = 1;
            param.m_from = "iroda@example.com";
            // The trailing ';' is kept as is in eventlog_Param2, as the first test checks.
            param.m_to = "ugyfel@example.com;";
            param.m_bcc = "konyveles@example.com";
            param.m_subject = subject;
            param.m_text = "Tisztelt Ügyfelünk!\r\nMellékelten küldjük a visszaigazolást.";
            // The tests read 901 back as the event type of a sent mail and 902 as the event type
            // of a failure.
            param.m_eventtype_success = 901;
            param.m_eventtype_error = 902;
            param.m_event_functionname = function;
            param.m_configtype = "NU3";
            return param;
        }

        static int RunMailSender(string folder)
        {
            string exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MailSender.exe");
            // The quotes keep an exe path with spaces as one argument. MailSender finds
            // maildata.txt in its working directory, so that is set to the test's folder.
            var start = new ProcessStartInfo("mono", "\"" + exe + "\"") { WorkingDirectory = folder, UseShellExecute = false };
            using (Process p = Process.Start(start))
            {
                // After 60 s WaitForExit returns false and the assert fails the test before
                // ExitCode is read.
                Assert.True(p.WaitForExit(60000), "MailSender.exe did not end");
                return p.ExitCode;
            }
        }

        [Fact]
        public void SendsTheMailOfMaildataLogsItAndDeletesTheFile()
        {
            string folder = NewFolderWithConfig("nusql.cfg");
            // The token makes the subject unique, so the Single at 441 can pick this run's mail
            // out of the shared maildir.
            string token = Guid.NewGuid().ToString("N");
            string subject = "Visszaigazolás " + token;
            string function = "MailSenderTest";
            File.WriteAllText(Path.Combine(folder, "visszaigazolas.txt"), "foglalás 2027/0042");
            FileParam param = MailData(folder, subject, function);
            param.m_attachmentpath = Path.Combine(folder, "visszaigazolas.txt");
            param.WriteParamFile();

            Assert.Equal(0, RunMailSender(folder));

            Assert.False(File.Exists(Path.Combine(folder, "maildata.txt")));
            // Single throws if no mail or more than one mail contains the token.
            string mail = Directory.GetFiles(Maildir).Select(File.ReadAllText).Single(m => m.Contains(token));
            Assert.Contains("To: ugyfel@example.com", mail);
            // The To header has only the To address, but this recipient header also lists the Bcc
            // address.
            Assert.Contains("X-RcptTo: ugyfel@example.com, konyveles@example.com", mail);
            Assert.Contains("visszaigazolas.txt", mail);
            using (var conn = new SqlConnection(ConnectionString))
            using (var cmd = new SqlCommand("SELECT eventlog_eventtype_UniId, eventlog_Param2 FROM istEventLog WHERE eventlog_Form = @f AND eventlog_Param1 = @s", conn))
            {
                cmd.Parameters.AddWithValue("@f", function);
                cmd.Parameters.AddWithValue("@s", subject);
                conn.Open();
                using (SqlDataReader rd = cmd.ExecuteReader())
                {
                    Assert.True(rd.Read());
                    Assert.Equal(901, Convert.ToInt32(rd[0]));
                    Assert.Equal("ugyfel@example.com;", rd[1]);
                    // A second row would mean the send was logged twice.
                    Assert.False(rd.Read());
                }
            }
        }

        [Fact]
        public void AnAgentConfigNamesTheServerWithItsPortInTheHostname()
        {
            string folder = NewFolderWithConfig("nusql.cfg");
            // the agent's config file (iAgentConfig) has no port field
            System.Data.DataSet ds = new CaltaVik.iAgentConfigDS();
            var config = new CaltaVik.iAgentConfig(ref ds);
            config.SQLHostname = "127.0.0.1," + SqlPort;
            config.SQLDatabase = Database;
            config.SQLLogin = Login;
            config.SQLPassword = Password;
            config.SQLEncryption = false;
            config.SQLTimeOut = 15;
            File.WriteAllText(Path.Combine(folder, "iagent.cfg"), config.ToString());
            string token = Guid.NewGuid().ToString("N");
            FileParam param = MailData(folder, "Agent " + token, "MailSenderAgentTest");
            // Both the file name and the config type must change together to make MailSender read
            // the agent config.
            param.configfilename = "iagent.cfg";
            param.m_configtype = "Agent";
            param.WriteParamFile();

            Assert.Equal(0, RunMailSender(folder));
            // Exactly one mail carrying the token must arrive.
            Assert.Single(Directory.GetFiles(Maildir).Where(f => File.ReadAllText(f).Contains(token)));
        }

        [Fact]
        public void AFailureAfterTheConfigIsReadIsLoggedAsAnError()
        {
            string folder = NewFolderWithConfig("nusql.cfg");
            // The GUID is needed here because the query below filters by eventlog_Form alone.
            string function = "MailSenderFailTest " + Guid.NewGuid().ToString("N");
            FileParam param = MailData(folder, "Hiányzó melléklet", function);
            // This file is never created, so the run fails on the attachment after the config has
            // been read.
            param.m_attachmentpath = Path.Combine(folder, "nincs-ilyen.pdf");
            param.WriteParamFile();

            // This is the same status an unreadable config gives, so only the 902 row shows that
            // the failure came after the config was read.
            Assert.Equal(255, RunMailSender(folder));
            using (var conn = new SqlConnection(ConnectionString))
            using (var cmd = new SqlCommand("SELECT eventlog_eventtype_UniId, eventlog_Param1 FROM istEventLog WHERE eventlog_Form = @f", conn))
            {
                cmd.Parameters.AddWithValue("@f", function);
                conn.Open();
                using (SqlDataReader rd = cmd.ExecuteReader())
                {
                    Assert.True(rd.Read());
                    Assert.Equal(902, Convert.ToInt32(rd[0]));
                    // Param1 holds the exception text, which begins with its type name.
                    Assert.StartsWith("System.IO.FileNotFoundException", (string)rd[1]);
                    Assert.False(rd.Read());
                }
            }
        }

        [Fact]
        public void AConfigFileThatCannotBeReadEndsTheRunWithMinusOne()
        {
            string folder = NewFolderWithConfig("nusql.cfg");
            // The generated config is replaced with a bare <konfigT/> element that MailSender
            // cannot read as a config.
            File.WriteAllText(Path.Combine(folder, "nusql.cfg"), "<konfigT/>");
            MailData(folder, "Nem megy ki", "MailSenderTest").WriteParamFile();

            // Main's -1 is the process exit status 255.
            Assert.Equal(255, RunMailSender(folder));
            // maildata.txt is removed even when the run ends because the config could not be read.
            Assert.False(File.Exists(Path.Combine(folder, "maildata.txt")));
        }
    }
}
