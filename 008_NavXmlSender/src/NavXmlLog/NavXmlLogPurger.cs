/*
 * Purges the send log by running the stored procedure LogNavXml_Purge in a transaction on the
 * caller's connection. The procedure's scalar result is read as the deleted row count. After
 * commit, a success entry is logged only when rows were deleted; on any failure the transaction is
 * rolled back and an error entry is logged. PurgeLog opens and closes the connection itself, so it
 * expects the connection closed on entry.
 */
using NavXmlSender.NavXmlDto;
using System;
using System.Data.SqlClient;
using System.Data;

namespace NavXmlSender.NavXmlLog
{
    public class NavXmlLogPurger : NavXmlLogger
    {
        #region PRIVATE CONSTANTS

        private const string MESSAGE_LOGPURGE = "NAV feladás log törlés";

        #endregion

        #region PRIVATE FIELDS

        /// <summary>
        /// This connection is used for the purge and for both log writes.
        /// </summary>
        private SqlConnection conn;

        #endregion

        #region CONSTRUCTORS

        public NavXmlLogPurger(SqlConnection c)
        {
            this.conn = c;
        }

        #endregion


        #region PUBLIC METHODS

        public void PurgeLog()
        {
            var comm = new SqlCommand("LogNavXml_Purge", conn);
            comm.CommandTimeout = CaltaVik.Globals.DataAdapterTimeout;
            comm.CommandType = CommandType.StoredProcedure;

            SqlTransaction trans = null;

            int deletedrows = 0;
            try
            {                
                comm.Connection.Open();

                trans = comm.Connection.BeginTransaction();
                comm.Transaction = trans;
                // The cast needs an int in the first cell; no row (null) or DBNull throws and
                // leads to a rollback.
                deletedrows = (int)comm.ExecuteScalar();

                trans.Commit();

                // A run that deletes nothing leaves no log entry.
                if (deletedrows > 0)
                {
                    // This runs after Commit, so the log write is outside the purge transaction.
                    LogPurgeOk(conn, deletedrows);
                }
            }
            catch (Exception ex)
            {
                // trans is still null if Open or BeginTransaction failed, so there is nothing to
                // roll back.
                if (trans != null)
                {
                    trans.Rollback();
                }
                LogPurgeError(ex, conn);
            }
            finally
            {
                // The check covers failures before or after Open, so the connection is closed only
                // if it was opened.
                if (!(comm.Connection.State == ConnectionState.Closed))
                {
                    comm.Connection.Close();
                }
                comm.Dispose();
            }
        }

        #endregion

        #region PRIVATE METHODS

        /// <summary>
        /// For example, 42 deleted rows give "Deleted rows count: 42" as the long message.
        /// </summary>
        private void LogPurgeOk(SqlConnection conn, int deletedrowscount)
        {
            var nlog = new NavXmlLogData()
            {
                Operation = MESSAGE_LOGPURGE,
                Message = "Törölt sorok száma: " + deletedrowscount.ToString(),
                MessageLong = "Deleted rows count: " + deletedrowscount.ToString()
            };

            NavXmlLogger.LogToDatabase(nlog, conn, false);
        }

        private void LogPurgeError(Exception ex, SqlConnection conn)
        {
            var nlog = new NavXmlLogData()
            {
                Operation = "NAV feladás log törlés hiba",
                Message = ex.Message,
                MessageLong = ex.ToString()
            };

            NavXmlLogger.LogToDatabase(nlog, conn, false);
        }

        #endregion
    }
}
