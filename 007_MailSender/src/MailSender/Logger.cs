/*
 * Writes one row per event into the istEventLog table, tagged with the office and user ids and the
 * event ids handed over at construction. LogSuccess records the subject and recipient list under
 * the success event id. LogError spreads the exception text over up to four parameter columns
 * under the error event id. Both go through LogToNu3, which opens the connection, inserts, then
 * closes and disposes it, so each Logger in Send is used for a single write.
 */
using System;
using System.Data.SqlClient;


namespace MailSender
{
    class Logger
    {
        /// <summary>
        /// Width limit for the parameter columns: any value of 200 characters or more is cut to its
        /// first 199.
        /// </summary>
        const int PARAMLENGTH = 200;
        private SqlConnection connection;

        private int office_TechId;
        private int user_TechId;
        private int eventtype_success;
        private int eventtype_error;
        private string event_functionname;

        public Logger(SqlConnection conn, int office_TechId, int user_TechId, int eventtype_success, int eventtype_error, string event_functionname)
        {
            this.connection = conn;
            this.office_TechId = office_TechId;
            this.user_TechId = user_TechId;
            this.eventtype_success = eventtype_success;
            this.eventtype_error = eventtype_error;
            this.event_functionname = event_functionname;
        }

        public void LogSuccess(string subject, string to)
        {
            LogToNu3(eventtype_success, event_functionname, subject, to, "", "");
        }

        public void LogError(Exception ex)
        {
            string event_param1 = "";
            string event_param2 = "";
            string event_param3 = "";
            string event_param4 = "";

            // Line breaks are removed, and the text is cut into chunks starting at offsets 0, 200,
            // 400 and 600, each at most 199 characters. Example: a 450-character message gives
            // param1 = characters 0–198, param2 = 200–398 and param3 = the last 50 from offset
            // 400, leaving param4 empty.
            string exmsg = ex.ToString().Replace(System.Environment.NewLine, "");
            if (exmsg.Length >= PARAMLENGTH) {
                event_param1 = exmsg.Substring(0, PARAMLENGTH - 1 );
                if (exmsg.Length >= PARAMLENGTH * 2) {
                    event_param2 = exmsg.Substring(PARAMLENGTH, PARAMLENGTH - 1);
                    if (exmsg.Length >= PARAMLENGTH * 3) {
                        event_param3 = exmsg.Substring(PARAMLENGTH * 2, PARAMLENGTH - 1);
                        if (exmsg.Length >= PARAMLENGTH * 4)
                            event_param4 = exmsg.Substring(PARAMLENGTH * 3, PARAMLENGTH - 1);
                        else
                            event_param4 = exmsg.Substring(PARAMLENGTH * 3);
                    }
                    else
                        event_param3 = exmsg.Substring(PARAMLENGTH * 2);
                }
                else
                    event_param2 = exmsg.Substring(PARAMLENGTH);
            }
            else
                event_param1 = exmsg;


            LogToNu3(eventtype_error, event_functionname, event_param1, event_param2, event_param3, event_param4);
        }

        public void LogToNu3(int eventid, string function, string param1 = "", string param2 = "", string param3 = "", string param4 = "")
        {
            SqlCommand cmd = new SqlCommand();
            String hivas;

            cmd.Connection = connection;

            // Truncation runs before the parameters are bound, so values from LogSuccess, such as
            // a long recipient list, also fit the 199-character limit.
            if (param1.Length >= PARAMLENGTH)
                param1 = param1.Substring(0, PARAMLENGTH - 1);

            if (param2.Length >= PARAMLENGTH)
                param2 = param2.Substring(0, PARAMLENGTH - 1);

            if (param3.Length >= PARAMLENGTH)
                param3 = param3.Substring(0, PARAMLENGTH - 1);

            if (param4.Length >= PARAMLENGTH)
                param4 = param4.Substring(0, PARAMLENGTH - 1);

            // Values are passed as SQL parameters rather than spliced into the text, so quotes in
            // a subject or exception message need no escaping.
            hivas = "INSERT INTO istEventLog (eventlog_eventtype_UniId, eventlog_office_TechId, eventlog_user_TechId, eventlog_Form, eventlog_Param1, eventlog_Param2, eventlog_Param3, eventlog_Param4) VALUES (" 
                + "@eventid, @office_TechId, @user_TechId, @function, @param1, @param2, @param3, @param4)";
            cmd.CommandText = hivas;
            cmd.Parameters.AddWithValue("@eventid", eventid);
            cmd.Parameters.AddWithValue("@office_TechId", office_TechId);
            cmd.Parameters.AddWithValue("@user_TechId", user_TechId);
            cmd.Parameters.AddWithValue("@function", function ?? "");
            cmd.Parameters.AddWithValue("@param1", param1);
            cmd.Parameters.AddWithValue("@param2", param2);
            cmd.Parameters.AddWithValue("@param3", param3);
            cmd.Parameters.AddWithValue("@param4", param4);

            try
            {
                cmd.Connection.Open();
                cmd.ExecuteNonQuery();
            }
            catch (Exception )
            {
                throw;
            }
            finally
            {
                // Runs even if Open or the insert throws, so the connection is not left open; the
                // exception still reaches the caller through the rethrow.
                cmd.Connection.Close();
                cmd.Connection.Dispose();
                cmd.Dispose();
            }
        }
    }
}
