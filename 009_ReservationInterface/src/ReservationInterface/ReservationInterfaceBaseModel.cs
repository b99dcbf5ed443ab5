/*
 * Base class for the import models. The constructor loads the import user and office of the active
 * center. The class offers key lookups against the database and against in-memory assistant
 * tables, which throw ResException when nothing is found unless a default is given. It also
 * empties a model and its children recursively and copies a parent row's ID into child rows
 * through the parent's child mappings.
 */
using CaltaVik;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using System.Windows.Forms;

namespace ReservationInterface
{
	public class ReservationInterfaceBaseModel: AbstractModel
	{
		/// <summary>
		/// Only the first active center's import user is used, and only if that user is active.
		/// </summary>
		private const string SQL_GETCENTERIMPORTUSEROFFICETECHID = 
			"SELECT user_office_TechId, user_TechId FROM istUser WHERE user_SysActive = 1 AND " + 
			"user_TechId = (SELECT TOP 1 center_ImportUser_TechId FROM istCenter WHERE center_SysActive = 1)";

		private const string CENTERIMPORTUSERTECHID_NOTSET = "Importáló felhasználó nincs beállítva";

		protected int ImportUserTechId
		{
			get 
			{ 
				if ( importuserTable.Rows.Count > 0)
					return (int)importuserTable.Rows[0]["user_TechId"];
				else
					throw new ResException(CENTERIMPORTUSERTECHID_NOTSET);
			}
		}

		protected int ImportOfficeTechId
		{
			get 
			{ 
				if ( importuserTable.Rows.Count > 0)
					return (int)importuserTable.Rows[0]["user_office_TechId"];
				else
					throw new ResException(CENTERIMPORTUSERTECHID_NOTSET);
			}
		}

		/// <summary>
		/// Rows marked Deleted are left out, so loops and lookups see only live rows.
		/// </summary>
		public DataRow [] TableCurrentRows
		{ 
			get 
			{ return this.Table.Select("", "", DataViewRowState.CurrentRows);}
		} 

		protected DataTable centerTable;
		protected ReservationInterfaceBaseModel parentModel;
		private DataTable importuserTable = new DataTable();

		public ReservationInterfaceBaseModel(SqlConnection conn): this(conn, null, null)
		{}

		public ReservationInterfaceBaseModel(SqlConnection conn, 
			DataTable centerTable, 
			ReservationInterfaceBaseModel parent) : base(conn)
		{
			this.centerTable = centerTable;
			this.parentModel = parent;

			FillAssistantTable(SQL_GETCENTERIMPORTUSEROFFICETECHID, importuserTable);
		}

		/// <summary>
		/// A defaultvalue of -1 means throw when no row is found, so -1 can never come back as a
		/// default. CashReceiptModel passes 0 to get 0 instead.
		/// </summary>
		protected int GetKeyFromDatabase(string sql, 
			string fieldname, 
			string exceptionmessage,
			int defaultvalue
			)
		{
			DataTable keytable = new DataTable();
			Globals.ExecuteReader(sql, Connection, keytable, true, null, -1);
			if (keytable.Rows.Count > 0)
				return (int)keytable.Rows[0][fieldname];
			else
				if (defaultvalue == -1)
					throw new ResException(exceptionmessage);
				else
					return defaultvalue;
		}

		protected int GetKeyFromDatabase(string sql, 
			string fieldname, 
			string exceptionmessage
			)
		{
			return GetKeyFromDatabase(sql, fieldname, exceptionmessage, -1);
		}

		protected void ExamineForeignKeys(string foreignkeyfieldname, string errormessage )
		{
			// A key of -1 or lower is treated as not yet set. Any such row aborts with the given
			// message.
			foreach (DataRow row in TableCurrentRows)
				if ((int)row[foreignkeyfieldname] <= -1)
					throw new ResException(errormessage);
		}

		protected void FillAssistantTable(string sql, DataTable table)
		{
			// The table is emptied and its changes accepted first, so refilling does not pile up
			// old rows.
			table.Clear();
			table.AcceptChanges();
			Globals.ExecuteReader(sql, Connection, table, true, null, -1);
		}

		protected object LookupInAssistantTable(
			string filter,
			DataTable table,
			string errormessage,
			string fieldname,
			object defaultvalue
			)
		{
			// A null default means throw, so null cannot be returned as a fallback.
			if (table.Select(filter).Length > 0)
				return table.Select(filter)[0][fieldname];
			else
				if (defaultvalue == null)
					throw new ResException(errormessage);
				else
					return defaultvalue;

		}

		protected object LookupInAssistantTable(
			string filter,
			DataTable table,
			string errormessage,
			string fieldname
			)
		{
			return LookupInAssistantTable(filter, table, errormessage, fieldname, null);
		}


		protected DataRow GetDataRowFromAssistantTable(
			string filter,
			DataTable table,
			string errormessage
			)
		{
				// The filter must match exactly one row. Zero rows throws with the caller's
				// message, and more than one throws a fixed message.
				DataRow [] rows = table.Select(filter);
				if (rows.Length == 0)
					throw new ResException(errormessage);
				if (rows.Length > 1)
					throw new ResException("GetDataRowFromAssistantTable() több sor");
				return rows[0];
		}

		public virtual void SetFieldsFromParentRow(DataRow parentRow)
		{}

		public void ClearModelAndChildrenTables()
		{
			this.Table.Clear();
			this.Table.AcceptChanges();
			// Recursion clears the whole child tree, each level through its own Children.
			foreach (ReservationInterfaceBaseModel model in Children.Keys)
				model.ClearModelAndChildrenTables();
		}

		protected void FilteredLoadChildrenTable(string id)
		{
			foreach(DictionaryEntry entry in Children)
				((ReservationInterfaceBaseModel)entry.Key).FilteredLoad(((ChildMapping)entry.Value).ForeignKeyName + " = " + id, "", null);
		}

		protected void ReSetForeignKeys()
		{
			if (parentModel == null)
				return;

			ChildMapping mapping = null;
			// The mapping is found by comparing references with the parent's Children keys.
			// Without a mapping nothing is copied. Each row then receives the value from the
			// parent's first current row, and a parent with no current rows makes [0] throw.
			foreach (System.Collections.DictionaryEntry entry in parentModel.Children)
			{
				if (this == (AbstractModel)entry.Key)
				{
					mapping = (ChildMapping)entry.Value;
				}
			}
			if (mapping != null)
			{
				foreach (DataRow row in TableCurrentRows)
					row[mapping.ForeignKeyName] = parentModel.TableCurrentRows[0][mapping.IdName];
			}
		}
	}
}
