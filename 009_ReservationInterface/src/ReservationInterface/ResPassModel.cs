/*
 * Handles the passenger rows of a reservation as a child of a parent model. Init wires select,
 * insert, update and delete stored procedures, plus a filter query limited to active passengers.
 * Save marks a main passenger (when enabled), copies the parent reservation's key into every row,
 * rejects rows whose key is still -1 or lower, and then lets the base class write the changes.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using CaltaVik;

namespace ReservationInterface
{
	public class ResPassModel: ReservationInterfaceBaseModel
	{
		/// <summary>
		/// When false, Save leaves every respass_Main value as it was.
		/// </summary>
		private bool setmainpass = true;

		/// <summary>
		/// No center table is passed; the parent model supplies the reservation key at save time.
		/// </summary>
		public ResPassModel(SqlConnection conn, ReservationDS resds, ReservationInterfaceBaseModel parent, bool _setmainpass): base(conn, null, parent)
		{
			Table = resds.istReservationPassenger;
			setmainpass = _setmainpass;
		}

		public override void Init()
		{
			base.Init();

			// SelectCommand
			DataAdapter.SelectCommand = new System.Data.SqlClient.SqlCommand();
			DataAdapter.SelectCommand.CommandText = "[mwReservationPassengerSP_Select]";
			DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.SelectCommand.Connection = Connection;
			DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
			// This parameter is bound to no source column, so its value is not taken from a row.
			DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@respass_res_TechId", SqlDbType.Int, 4));

			// InsertCommand
			DataAdapter.InsertCommand = new SqlCommand();
			DataAdapter.InsertCommand.CommandText = "[mwReservationPassengerSP_Insert]";
			DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.InsertCommand.Connection = Connection;
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_pass_TechId", SqlDbType.Int, 4, "respass_pass_TechId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_res_TechId", SqlDbType.Int, 4, "respass_res_TechId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_Name", SqlDbType.NVarChar, 100, "respass_Name"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_DateOfBirth", SqlDbType.DateTime, 8, "respass_DateOfBirth"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_Main", SqlDbType.Bit, 1, "respass_Main"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_WebId", SqlDbType.NVarChar, 50, "respass_WebId"));

			// UpdateCommand
			DataAdapter.UpdateCommand = new SqlCommand();
			DataAdapter.UpdateCommand.CommandText = "[mwReservationPassengerSP_Update]";
			DataAdapter.UpdateCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.UpdateCommand.Connection = Connection;
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
			// Rows are identified by their original UniId version, so an edited UniId still
			// updates the stored row.
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@Original_respass_UniId", SqlDbType.Int, 4, ParameterDirection.Input, false, ((System.Byte)(0)), ((System.Byte)(0)), "respass_UniId", DataRowVersion.Original, null));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@respass_pass_TechId", SqlDbType.Int, 4, "respass_pass_TechId"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@respass_res_TechId", SqlDbType.Int, 4, "respass_res_TechId"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@respass_Name", SqlDbType.NVarChar, 100, "respass_Name"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@respass_DateOfBirth", SqlDbType.DateTime, 8, "respass_DateOfBirth"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@respass_Main", SqlDbType.Bit, 1, "respass_Main"));
            DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@respass_WebId", SqlDbType.NVarChar, 50, "respass_WebId"));

			// DeleteCommand
			DataAdapter.DeleteCommand = new SqlCommand();
			DataAdapter.DeleteCommand.CommandText = "[istReservationPassengerSP_Delete]";
			DataAdapter.DeleteCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.DeleteCommand.Connection = Connection;
			DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
			// Delete sends only the original UniId and none of the other columns.
			DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@Original_respass_UniId", SqlDbType.Int, 4, ParameterDirection.Input, false, ((System.Byte)(0)), ((System.Byte)(0)), "respass_UniId", DataRowVersion.Original, null));

			// FilterDataAdapter.SelectCommand
			FilterDataAdapter.SelectCommand = new System.Data.SqlClient.SqlCommand();
			// Filtered loads only ever return passengers with respass_SysActive = 1.
			FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservationPassenger where respass_SysActive = 1 AND @filters order by @sort";
			FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
			FilterDataAdapter.SelectCommand.Connection = Connection;
		}

		// a forráskódból beolvasott utasok közül csak egy lesz a foglalásnak fő utasa!!!
		private void SetMainPassenger()
		{
			// Only the current row with the highest respass_UniId is set to true, and the other
			// rows are not reset. For UniIds 3, 5 and -1, the row with 5 becomes main.
			if (setmainpass)
				if (Table.Select("", "respass_UniId DESC", DataViewRowState.CurrentRows).Length > 0)		
				{
					Table.Select("", "respass_UniId DESC", DataViewRowState.CurrentRows)[0]["respass_Main"] = true;	
				}
		}

		public override void Save()
		{
			// Order matters here: ExamineForeignKeys throws on any key at or below -1, so the
			// parent key has to be copied in before the check.
			SetMainPassenger();

			// a respass_res_TechId-ket beállítja a parentModel (ResModel) foglalásrekordja szerint
			ReSetForeignKeys();

			// ellenőrzés: a fields ForeignKeyból lesz-e idegenkulcs
			ExamineForeignKeys("respass_res_TechId", "Hiba a foglalás-utas kötésben");

			base.Save ();
		}
	}
}
