/*
 * Sends one e-mail described by the parameter file maildata.txt in the working directory and logs
 * the outcome to the database. Send reads the parameter file and builds a SQL Server connection
 * string from one of two config file formats, chosen by m_configtype. It stores that string in the
 * static connectionstring field. SetSMTPServer then reads SMTP settings through the same field, so
 * it must run only after the string is set. Any exception along the way becomes a -1 result and,
 * where the database is reachable, an error row in the event log.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Net.Mail;
using System.Net;
using System.Text;
using System.IO;


namespace MailSender
{
    public static class MailSender
    {
        /// <summary>
        /// Fallback SMTP settings; only the first row is read.
        /// </summary>
        const string SQL_SELECT_BLANKMAIL = "SELECT * FROM istBlankMail";
        /// <summary>
        /// Preferred SMTP settings, used when the first row has a non-empty host.
        /// </summary>
        const string SQL_SELECT_OWN_SMTP = "SELECT center_SMTPHost, center_SMTPPort, center_SMTPUser, center_SMTPPassword, center_SMTPSSL FROM istCenterInsuranceSending";
        private static String connectionstring = "";

        /// <summary>
        /// Returns 0 when the mail was sent and the success row was written, and -1 otherwise;
        /// Program passes this value on as the process exit code.
        /// </summary>
        public static int Send()
        {
            int ret = 0;
            MailMessage mail = null;
            FileParam paramfile = null;

            try
            {
                paramfile = new FileParam("maildata.txt");
                paramfile.ReadParamFile();

                // The comparison is exact and case-sensitive; any other value, including an empty
                // field, throws and ends in the error path.
                if (paramfile.m_configtype == "NU3")
                {
                    NuSQLConfig nusqlconfig = ReadNu3Config(paramfile.configfilename);
                    connectionstring = GetConnectionString(nusqlconfig.SQLHostname,
                                                                nusqlconfig.SQLPort,
                                                                nusqlconfig.SQLLogin,
                                                                nusqlconfig.GetSQLpassword(),
                                                                nusqlconfig.SQLEncryption,
                                                                nusqlconfig.SQLDatabase,
                                                                nusqlconfig.SQLTimeOut);
                }
                else if (paramfile.m_configtype == "Agent")
                {
                    iAgentConfig agentconfig = ReadAgentConfig(paramfile.configfilename);
                    // The Agent config has no port, so 0 is passed and the data source holds the
                    // host name alone.
                    connectionstring = GetConnectionString(agentconfig.SQLHostname,
                                                                0,
                                                                agentconfig.SQLLogin,
                                                                agentconfig.GetSQLpassword(),
                                                                agentconfig.SQLEncryption,
                                                                agentconfig.SQLDatabase,
                                                                agentconfig.SQLTimeOut);
                }
                else
                    throw new Exception("Invalid configtype");

                mail = new MailMessage();
                mail.From = new MailAddress(paramfile.m_from);

                string[] emails = paramfile.m_to.Split(new string[] { ";" }, StringSplitOptions.None);
                foreach (string email in emails)
                {
                    if (email != "")
                        mail.To.Add(email);
                }

                string[] bcc_emails = paramfile.m_bcc.Split(new string[] { ";" }, StringSplitOptions.None);
                foreach (string email in bcc_emails)
                {
                    if (email != "")
                        mail.Bcc.Add(email);
                }

                mail.Subject = paramfile.m_subject;
                mail.Body = paramfile.m_text;
                // An empty path means no attachment; a path to a file that does not exist throws
                // here, before anything is sent.
                if (paramfile.m_attachmentpath != "")
                    mail.Attachments.Add(new Attachment(paramfile.m_attachmentpath));

                mail.IsBodyHtml = false;
                mail.Priority = MailPriority.Normal;
                // When neither table yields a server, SetSMTPServer returns null and this call
                // throws, which sends control to the error path.
                SetSMTPServer().Send(mail);

                ret = 0;
                // Logging comes after sending, so a failure to write the success row still turns
                // the result into -1 and triggers an error-log attempt, even though the mail has
                // gone out.
                Logger log = new Logger(new SqlConnection(connectionstring), paramfile.office_TechId, paramfile.user_TechId, paramfile.m_eventtype_success, paramfile.m_eventtype_error, paramfile.m_event_functionname);
                log.LogSuccess(paramfile.m_subject, paramfile.m_to);
            }
            catch (Exception ex)
            {
                ret = -1;
                // Without a readable config there is no database to log to: the run still ends with -1.
                try
                {
                    // The inner try swallows any logging failure, so Send returns its code instead
                    // of throwing.
                    Logger log = new Logger(new SqlConnection(connectionstring), paramfile.office_TechId, paramfile.user_TechId, paramfile.m_eventtype_success, paramfile.m_eventtype_error, paramfile.m_event_functionname);
                    log.LogError(ex);
                }
                catch (Exception)
                {
                }
            }
            finally
            {
                mail = null;
            }

            return ret;
        }

        /// <summary>
        /// Builds a SQL-login connection string. A non-zero port is appended after a comma: server
        /// "db01" with port 1433 gives data source "db01,1433", while port 0 leaves just "db01".
        /// </summary>
        private static String GetConnectionString(string server, int port, string username, string password, bool encrypt, string database, int connectiontimeout)
        {
            SqlConnectionStringBuilder builder = new SqlConnectionStringBuilder();

            if (port != 0)
                builder.DataSource = server + "," + Convert.ToString(port);
            else
                builder.DataSource = server;

            builder.InitialCatalog = database;
            builder.IntegratedSecurity = false;
            builder.UserID = username;
            builder.Password = password;
            builder.Encrypt = encrypt;
            builder.ConnectTimeout = connectiontimeout;

            return builder.ToString();
        }

        /// <summary>
        /// Reads the whole file as text, lets NuSQLConfig decode it, and closes the reader and
        /// stream on every path; a missing file or a wrong header propagates to Send.
        /// </summary>
        private static NuSQLConfig ReadNu3Config(String conffilename)
        {
            FileStream fs = null;
            StreamReader sr = null;
            try
            {
                NuSQLConfig config = new NuSQLConfig(new NuSQLConfigDS());

                fs = new FileStream(conffilename, FileMode.Open);
                sr = new StreamReader(fs);

                String str = sr.ReadToEnd();
                config.FromString(str);

                return config;
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                if (!ReferenceEquals(sr, null))
                {
                    sr.Close();
                }
                if (!ReferenceEquals(fs, null))
                {
                    fs.Close();
                }
            }
        }

        /// <summary>
        /// Same flow as ReadNu3Config, but decoding into an iAgentConfig, whose settings have no
        /// port.
        /// </summary>
        private static iAgentConfig ReadAgentConfig(String conffilename)
        {
            FileStream fs = null;
            StreamReader sr = null;
            try
            {
                iAgentConfig config = new iAgentConfig(new iAgentConfigDS());

                fs = new FileStream(conffilename, FileMode.Open);
                sr = new StreamReader(fs);

                String str = sr.ReadToEnd();
                config.FromString(str);

                return config;
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                if (!System.Object.ReferenceEquals(sr, null))
                {
                    sr.Close();
                }
                if (!System.Object.ReferenceEquals(fs, null))
                {
                    fs.Close();
                }
            }
        }

        /// <summary>
        /// Reads both SMTP tables. It prefers the center row when its host is non-empty, otherwise
        /// falls back to the first istBlankMail row, and returns null if that table is empty too.
        /// Credentials are always set, with an empty user and password when none are stored.
        /// </summary>
        private static SmtpClient SetSMTPServer()
        {
            SqlDataAdapter daSmtp = new SqlDataAdapter(SQL_SELECT_BLANKMAIL, connectionstring);
            DataTable dtSmtp = new DataTable("istBlankMail");
            daSmtp.Fill(dtSmtp);

            SqlDataAdapter daSmtpOwn = new SqlDataAdapter(SQL_SELECT_OWN_SMTP, connectionstring);
            DataTable dtSmtpOwn = new DataTable("istCenterInsuranceSending");
            daSmtpOwn.Fill(dtSmtpOwn);

            string smtp_host;
            int smtp_port;
            string smtp_user = "";
            string smtp_password = "";
            bool smtp_ssl;

            if (dtSmtpOwn.Rows.Count > 0 && Convert.ToString(dtSmtpOwn.Rows[0]["center_SMTPHost"]) != "")
            {
                smtp_host = Convert.ToString(dtSmtpOwn.Rows[0]["center_SMTPHost"]);
                smtp_port = Convert.ToInt32(dtSmtpOwn.Rows[0]["center_SMTPPort"]);
                smtp_user = Convert.ToString(dtSmtpOwn.Rows[0]["center_SMTPUser"]);
                smtp_password = Convert.ToString(dtSmtpOwn.Rows[0]["center_SMTPPassword"]);
                smtp_ssl = Convert.ToBoolean(dtSmtpOwn.Rows[0]["center_SMTPSSL"]);
            }
            else
            {
                if (dtSmtp.Rows.Count > 0)
                {
                    smtp_host = Convert.ToString(dtSmtp.Rows[0]["blankmail_SMTPServer"]);
                    smtp_port = Convert.ToInt32(dtSmtp.Rows[0]["blankmail_SMTPPort"]);

                    if (dtSmtp.Rows[0]["blankmail_SMTPUser"] != System.DBNull.Value)
                    {
                        // This table keeps the user name and password as binary columns holding
                        // UTF-16 text; a null column leaves the empty default.
                        smtp_user = Encoding.Unicode.GetString((byte[])dtSmtp.Rows[0]["blankmail_SMTPUser"]);
                    }
                    if (dtSmtp.Rows[0]["blankmail_SMTPPassword"] != System.DBNull.Value)
                    {
                        smtp_password = Encoding.Unicode.GetString((byte[])dtSmtp.Rows[0]["blankmail_SMTPPassword"]);
                    }
                    smtp_ssl = Convert.ToBoolean(dtSmtp.Rows[0]["blankmail_SMTPUseSSL"]);

                }
                else
                    return null;
            }

            SmtpClient smtpclient = new SmtpClient(smtp_host, smtp_port);
            // The default credentials of the running account are not used, so only the
            // NetworkCredential below is offered to the server.
            smtpclient.UseDefaultCredentials = false;

            NetworkCredential basicAuthenticationInfo =
                new NetworkCredential(smtp_user, smtp_password);
            smtpclient.Credentials = basicAuthenticationInfo;

            smtpclient.EnableSsl = smtp_ssl;

            return smtpclient;
        }

    }
}
