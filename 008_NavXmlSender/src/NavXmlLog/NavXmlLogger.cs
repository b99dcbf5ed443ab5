/*
 * Writes log entries to the Windows event log and, through the LogNavXml stored procedure, to the
 * database. Event logging does nothing until ELog is assigned. Database logging packs a
 * NavXmlLogData into command parameters and runs it in its own transaction, with up to five
 * attempts. Failures never reach the caller; after the last attempt they end up only in the event
 * log.
 */
using System;


using System.Diagnostics;
using CaltaVik;
using NavXmlSender.NavXmlResponse;
using NavXmlSender.NavXmlParser;
using NavXmlSender.Log;
using NavXmlSender.NavXmlDto;
using System.Data.SqlClient;
using System.Data;

namespace NavXmlSender.NavXmlLog
{
    public class NavXmlLogger
    {
        /// <summary>
        /// Static and shared by all callers; while it is null, LogToService skips writing silently.
        /// </summary>
        public static EventLog ELog=null;
    
        public const string MESSAGE_ERROR_POSTFIX = " hiba";

        const string EVENTLOG_METHODNAME = "NavXmlSender";
        const int LOGTODATABASE_MAXRETRY = 5;

        

        public static void LogToService(string msg, EventLogEntryType type)
        {
            if (ELog!= null)
            {
                // Every entry is prefixed with the method name in parentheses, e.g.
                // "(NavXmlSender) message".
                ELog.WriteEntry("(" + EVENTLOG_METHODNAME + ") " + msg, type);
            }
        }


        protected static void LogToDatabase(NavXmlLogData logdata, SqlConnection conn, bool writetodatatable)
        {
            SqlCommand comm = new SqlCommand("LogNavXml", conn);
            comm.CommandTimeout = Globals.DataAdapterTimeout;
            comm.CommandType = CommandType.StoredProcedure;
            comm.Parameters.Add("@writetodatatable", SqlDbType.Bit, 1).Value = writetodatatable;
            comm.Parameters.Add("@user_TechId", SqlDbType.Int, 4).Value = logdata.User_TechId;                                       
            comm.Parameters.Add("@Operation", SqlDbType.NVarChar, 200).Value = logdata.Operation;
            // Size -1 maps to nvarchar(max), so long messages and full XML bodies aren't cut off.
            comm.Parameters.Add("@Message", SqlDbType.NVarChar, -1).Value = logdata.Message;
            comm.Parameters.Add("@MessageLong", SqlDbType.NVarChar, -1).Value = logdata.MessageLong;
            comm.Parameters.Add("@DataId", SqlDbType.Int, 4).Value = logdata.DataId.ToString();
            comm.Parameters.Add("@NavStatus", SqlDbType.NVarChar, 100).Value = logdata.Status;
            comm.Parameters.Add("@NavTransactionId", SqlDbType.NVarChar, 100).Value = logdata.TransactionId;
            comm.Parameters.Add("@NavIndex", SqlDbType.Int, 4).Value = logdata.Index.ToString();
            comm.Parameters.Add("@NavVersion", SqlDbType.NVarChar, 10).Value = logdata.NavVersion;
            comm.Parameters.Add("@InvoiceXml", SqlDbType.NVarChar, -1).Value = logdata.InvoiceXml;
            comm.Parameters.Add("@Request", SqlDbType.NVarChar, -1).Value = logdata.RequestMessage;
            comm.Parameters.Add("@Response", SqlDbType.NVarChar, -1).Value = logdata.ResponseMessage;

            RunCommandWithRetry(comm, NavXmlLogger.LOGTODATABASE_MAXRETRY);

        }

        /// <summary>
        /// Opens the command's connection, runs the command in a fresh transaction and commits it,
        /// retrying with no delay on any exception. The connection is opened and closed here on
        /// each attempt, so it is expected to be closed on entry.
        /// </summary>
        private static void RunCommandWithRetry(SqlCommand comm, int maxtrycount)
        {
            int trycount = 0;            
            bool done = false; // meg nem lett lefuttatva

            while (!done && trycount < maxtrycount)
            {                
                SqlTransaction tran = null;
                try
                {
                    comm.Connection.Open();
                    tran = comm.Connection.BeginTransaction();
            
                    comm.Transaction = tran;
                    comm.ExecuteNonQuery();

		    tran.Commit();
                    done = true; // sikeres futtatas
                }
                catch (Exception exc)
                {                    
                    // tran stays null when Open or BeginTransaction threw, so there is nothing to
                    // roll back.
                    if (tran != null)
                    {
                        tran.Rollback();
                    }
                    trycount++;

                    // Only the last failure is reported. With maxtrycount 5, attempts 1 to 4 fail
                    // silently and the fifth writes its exception to the event log.
                    if (trycount >= maxtrycount) { LogToService(exc.ToString(), EventLogEntryType.Error); }
                }
                finally
                {
                    // Closing here, after commit or rollback, lets the next attempt call Open
                    // again.
                    if (comm.Connection.State != ConnectionState.Closed)
                    {
                        comm.Connection.Close();
                    }
                    comm.Dispose();
                }
            }
        }


        /// <summary>
        /// Logs a failure with the same text as both the short and the long message; fields such as
        /// status and transaction id stay at their defaults.
        /// </summary>
        public static void LogException(SqlConnection conn, string operation, string message, string requestmessage="", string responsemessage="", int dataid=0)
        {

            NavXmlLogData logdata = new NavXmlLogData()
            {
                Operation = operation,

                DataId = dataid,
                Message = message,
                MessageLong = message,
                RequestMessage = requestmessage,
                ResponseMessage = responsemessage
            };


            LogToDatabase(logdata, conn, false);
        }
    }
}
