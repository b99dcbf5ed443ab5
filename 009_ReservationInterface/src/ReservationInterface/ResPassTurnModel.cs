/*
 * Links every passenger of a reservation to every turn of it by generating rows in
 * istReservationPassengerTurn at save time, then writes them through stored procedures. It reads
 * the current rows of ResPassModel and ResTurnModel, so both must hold their rows and UniIds
 * before Save. Save builds the link rows, resets and checks the three foreign keys, then calls the
 * base save. Init must have run first so the adapter commands exist.
 */
using System;

using System.Data;
using System.Data.SqlClient;

namespace ReservationInterface
{
    /// <summary>A foglalás-utas kapcsolótábla modellje. A foglalásnak kötelező legalább egy utast hozzárendelni.
    /// </summary>
    public class ResPassTurnModel: ReservationInterfaceBaseModel
    {
        private ResTurnModel resTurnModel;
        private ResPassModel resPassModel;

        public ResPassTurnModel(SqlConnection conn, ReservationDS resds, ReservationInterfaceBaseModel parent, ResTurnModel rtm, ResPassModel rpm):
            base(conn, null, parent)
        {
            base.Table = resds.istReservationPassengerTurn;
            resTurnModel = rtm;
            resPassModel = rpm;
        }

        public override void Init()
        {
            base.Init();

            // 
            // dataAdapter
            // 
            base.DataAdapter.SelectCommand = new SqlCommand();
            base.DataAdapter.SelectCommand.CommandText = "[istReservationPassengerTurnSP_Select]";
            base.DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
            base.DataAdapter.SelectCommand.Connection = Connection;
            base.DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
            // This parameter has no source column, so the caller must set the reservation tech id
            // before filling.
            base.DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@respassturn_res_TechId", SqlDbType.Int, 4));

            base.DataAdapter.InsertCommand = new SqlCommand();
            base.DataAdapter.InsertCommand.CommandText = "[istReservationPassengerTurnSP_Insert]";
            base.DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
            base.DataAdapter.InsertCommand.Connection = Connection;
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
            // Each insert parameter takes its value from the row column named in its fourth
            // argument.
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_SysActive", SqlDbType.Bit, 1, "respassturn_SysActive"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_res_TechId", SqlDbType.Int, 4, "respassturn_res_TechId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_respass_UniId", SqlDbType.Int, 4, "respassturn_respass_UniId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_resturn_UniId", SqlDbType.Int, 4, "respassturn_resturn_UniId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_accom_UniId", SqlDbType.Int, 4, "respassturn_accom_UniId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_roomtype_UniId", SqlDbType.Int, 4, "respassturn_roomtype_UniId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_supply_UniId", SqlDbType.Int, 4, "respassturn_supply_UniId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_transtype_UniId", SqlDbType.Int, 4, "respassturn_transtype_UniId"));

            base.DataAdapter.DeleteCommand = new SqlCommand();
            base.DataAdapter.DeleteCommand.CommandText = "[istReservationPassengerTurnSP_Delete]";
            base.DataAdapter.DeleteCommand.CommandType = CommandType.StoredProcedure;
            base.DataAdapter.DeleteCommand.Connection = Connection;
            base.DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
            // Delete uses the Original version of respassturn_UniId, which is the key as stored.
            base.DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@Original_respassturn_UniId", SqlDbType.Int, 4, ParameterDirection.Input, false, ((System.Byte)(0)), ((System.Byte)(0)), "respassturn_UniId", DataRowVersion.Original, null));

            //FilterAdapters
            // 
            base.FilterDataAdapter.SelectCommand = new SqlCommand();
            // The @columns, @filters and @sort names are part of the command text, and no
            // parameters are added for them here.
            base.FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservationPassengerTurn where respassturn_SysActive = 1 AND @filters order by @sort";
            base.FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
            base.FilterDataAdapter.SelectCommand.Connection = Connection;
        }

        /// <summary>
        /// Builds the cross product of passengers and turns: 3 passengers and 2 turns give 6 rows,
        /// and zero of either gives none. New rows are added to whatever the table already holds.
        /// </summary>
        private void CreatePassengerTurnRows()
        {
            //reservationpassengerturn table a modellnek
            ReservationDS.istReservationPassengerTurnDataTable respassturntemptable = (ReservationDS.istReservationPassengerTurnDataTable)base.Table;
            ReservationDS.istReservationPassengerTurnRow respassturntemprow;

            //utas rowok lekérése
            ReservationDS.istReservationPassengerRow respassrow;
            DataRow[] passengerrows = resPassModel.TableCurrentRows;

            //turnus rowok lekérése
            ReservationDS.istReservationTurnRow resturnrow;
            DataRow[] turnrows;

            //végigmegy az utaslistán
            for (int i = 0; i < passengerrows.Length; i++)
            {
                respassrow = (ReservationDS.istReservationPassengerRow)passengerrows[i];

                //végigmegy az utasturnus listán
                turnrows = resTurnModel.TableCurrentRows;
                for (int j = 0; j < turnrows.Length; j++)
                {
                    resturnrow = (ReservationDS.istReservationTurnRow)turnrows[j];

                    respassturntemprow = respassturntemptable.NewistReservationPassengerTurnRow();
                    // SysActive is set explicitly because the insert procedure receives it as a
                    // parameter.
                    respassturntemprow.respassturn_SysActive = true;
                    respassturntemprow.respassturn_respass_UniId = respassrow.respass_UniId;
                    respassturntemprow.respassturn_resturn_UniId = resturnrow.resturn_UniId;
                    // Accommodation, room type, supply and transport type ids start at 0 on every
                    // generated row.
                    respassturntemprow.respassturn_accom_UniId = 0;
                    respassturntemprow.respassturn_roomtype_UniId = 0;
                    respassturntemprow.respassturn_supply_UniId = 0;
                    respassturntemprow.respassturn_transtype_UniId = 0;

                    // Adding the row marks it as Added, so an adapter update sends it through the
                    // insert command.
                    respassturntemptable.AddistReservationPassengerTurnRow(respassturntemprow);

                }

            }
        }

        public override void Save()
        {
            // Rows are created first so that ReSetForeignKeys and the three checks below cover
            // them.
            CreatePassengerTurnRows();
            ReSetForeignKeys();
            // Each check names one key column with its own error text: reservation, passenger and
            // turn link.
            ExamineForeignKeys("respassturn_res_TechId", "Hiba az utasturnus-foglalás kötésben");
            ExamineForeignKeys("respassturn_respass_UniId", "Hiba az utasturnus-utas kötésben");
            ExamineForeignKeys("respassturn_resturn_UniId", "Hiba az utasturnus-turnus kötésben");
            base.Save();
        }
    }
}
