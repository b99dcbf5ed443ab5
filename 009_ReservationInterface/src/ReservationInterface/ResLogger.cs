/*
 * Writes one log entry about a reservation import through Globals.WriteToLog, keyed by three
 * strings built from the first row of the reservation table. For the add and modify success types,
 * the keys are number/subnumber, tech id and web number/web id. For any other type, the message
 * takes the first key's place. The same three keys, joined by "|", are also written as an Error
 * entry to the given EventLog.
 */
using CaltaVik;
using System.Diagnostics;
using System.Data;
using System.Data.SqlClient;

namespace ReservationInterface
{
    /// <summary>Loggere
    /// </summary>
    public class ResLogger
    {
        private const string EVENTLOGFORM = "Egyéni foglalás interfész";

        public static void Log(ReservationInterfaceEventType eventtype, DataTable restable, string message, EventLog elog)
        {
            string keyreserva = "";
            string keyvevoinfo = "";
            string keybackconnect = "";

            string res_Number = "";
            string res_SubNumber = "";
            string res_TechId = "";
            string res_WebReservationNumber = "";
            string res_WebReservationId = "";
            
            // With a null or empty table every field stays empty, so the third key becomes just
            // "/".
            if (restable != null && restable.Rows.Count > 0)
            {
                res_Number = restable.Rows[0]["res_Number"].ToString();
                res_SubNumber = restable.Rows[0]["res_SubNumber"].ToString();
                res_TechId = restable.Rows[0]["res_TechId"].ToString();
                res_WebReservationNumber = restable.Rows[0]["res_WebReservationNumber"].ToString();
                res_WebReservationId = restable.Rows[0]["res_WebReservationId"].ToString();
            }

            if (eventtype == ReservationInterfaceEventType.ReservationAddSuccess || eventtype == ReservationInterfaceEventType.ReservationModifySuccess)
            {                
                keyreserva = res_Number + "/" + res_SubNumber;
                keyvevoinfo = res_TechId;
                keybackconnect = res_WebReservationNumber + "/" + res_WebReservationId;
            }
            //hiba esetén
            else
            {
                keyreserva = message;
                keyvevoinfo = res_TechId;
                keybackconnect = res_WebReservationNumber + "/" + res_WebReservationId; 
                if (elog != null) elog.WriteEntry(keyreserva + "|" + keyvevoinfo + "|" + keybackconnect, EventLogEntryType.Error);
            }

            Globals.WriteToLog((int)eventtype, EVENTLOGFORM, keyreserva, keyvevoinfo, keybackconnect, "", null);
        }
    }
}
