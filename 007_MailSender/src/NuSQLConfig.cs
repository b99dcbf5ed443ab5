/*
 * Holds SQL Server connection settings in the first row of a konfigT table inside a supplied
 * DataSet and exposes them as properties, with defaults for DBNull columns. FromString fills that
 * table from a config text: after a fixed header, it reverses a pairwise XOR transform to get XML
 * and loads it with ReadXml. Setters mark the object unsaved, while CreateNew resets the basic
 * fields and marks it saved. Every property reads Rows[0], so the table must hold a row; the
 * constructor adds one, and after FromString it must come from the XML.
 */
using System;
using System.IO;
using System.Data;	
using System.Xml;

public class NuSQLConfig
{
	private DataSet ds;

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Az SQL szerver címe")]
    public String SQLHostname{
        get{
            return (String)ds.Tables["konfigT"].Rows[0]["sql_hostname"];
        }
        set{
            ds.Tables["konfigT"].Rows[0]["sql_hostname"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Az SQL szerver portja")]
    public int SQLPort
    {
        // A DBNull port falls back to 1433, which GetConnectionString then appends to the host.
        get{
            if ( ds.Tables["konfigT"].Rows[0]["sql_port"] != System.DBNull.Value )
                return (int)ds.Tables["konfigT"].Rows[0]["sql_port"];
            else
                return 1433;
        }
        set{
            ds.Tables["konfigT"].Rows[0]["sql_port"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Az SQL adatbázis neve")]
    public String SQLDatabase{
        get{
            if ( ds.Tables["konfigT"].Rows[0]["sql_database"] != System.DBNull.Value )
                return (String)ds.Tables["konfigT"].Rows[0]["sql_database"];
            else
                return "";
        }
        set{
            ds.Tables["konfigT"].Rows[0]["sql_database"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Az SQL szerver belépési neve")]
    public String SQLLogin
    {
        get{
            return (String)ds.Tables["konfigT"].Rows[0]["sql_login"];
        }
        set{
            ds.Tables["konfigT"].Rows[0]["sql_login"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Az SQL szerver jelszava")]
    public String SQLPassword
    {
        // Shows one '*' per character of the stored password, so "abc" reads as "***";
        // GetSQLpassword returns the real text.
        get{
            String ret = "";
            for(int i=1; i <= GetSQLpassword().Length; i++)
            {
                ret += "*";
            }
            return ret;
        }
        set{
            ds.Tables["konfigT"].Rows[0]["sql_password"] = value;
            saved = false;
        }
    }


    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Titkosított kapcsolat az SQL szerverhez.")]
    public bool SQLEncryption
    {
        // A DBNull column means an encrypted connection.
        get{
            if ( ds.Tables["konfigT"].Rows[0]["sql_encryption"] == System.DBNull.Value )
                return true;
            else
                return (bool)ds.Tables["konfigT"].Rows[0]["sql_encryption"];
        }
        set{
            ds.Tables["konfigT"].Rows[0]["sql_encryption"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Időkorlát mérete.")]
    public int SQLTimeOut
    {
        // A DBNull timeout gives 0, which Send passes on as the connect timeout.
        get {
            if ( ds.Tables["konfigT"].Rows[0]["sql_timeout"] == System.DBNull.Value )
                return 0;
            else
                return (int)ds.Tables["konfigT"].Rows[0]["sql_timeout"];
        }
        set {
            ds.Tables["konfigT"].Rows[0]["sql_timeout"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("DataAdapter időkorlát mérete.")]
    public int DATimeOut
    {
        get {
            if ( ds.Tables["konfigT"].Rows[0]["da_timeout"] == System.DBNull.Value )
                return 60;
            else
                return (int)ds.Tables["konfigT"].Rows[0]["da_timeout"];
        }
        set {
            ds.Tables["konfigT"].Rows[0]["da_timeout"] = value;
            saved = false;
        }
    }
    public String GetSQLpassword()
	{
        return (String)ds.Tables["konfigT"].Rows[0]["sql_password"];
	}

	public class ConfigfileFormatException : System.ApplicationException
	{
		public ConfigfileFormatException(string msg):base(msg)
		{
		}
	}



	public bool saved = false;

	public NuSQLConfig(DataSet newds)
	{
		ds = newds;

        // The DataSet must already contain a konfigT table with these columns; login and password
        // are filled with empty strings before CreateNew runs its setters.
        DataRow row = ds.Tables["konfigT"].NewRow();
        row["sql_login"] = "";
        row["sql_password"] = "";
        row["autologin_login"] = "";
        row["autologin_password"] = "";
        ds.Tables["konfigT"].Rows.Add(row);
		// CreateNew's setters clear saved and it sets saved back to true at the end, so a new
		// object starts out saved.
		CreateNew();
	}

	
	public void FromString(String str)
	{
		// The header is checked literally, and its five characters are skipped before decoding.
		if( !(str.StartsWith( "NUSQL" )) )
		{
			throw new NuSQLConfig.ConfigfileFormatException("Wrong init string");
		}

		// Torzitas
		int a,prev_a;
		String enc_str;
		bool first;
		a=0; prev_a = 0;
		enc_str=null;
		first = true;
		// Characters are taken in pairs: the first is a key, and the second XORed with it gives
		// one output character, so codes 1 and 64 give 65. An odd final character is dropped, and
		// an empty payload leaves enc_str null.
		foreach(char actchar in str.Substring(5))
		{
			a = (int)actchar;
			if(first)
			{
				prev_a = a;
				first = false;
			}
			else
			{
				enc_str = enc_str + (char)(a ^ prev_a);
				first = true;
			}
		}

		//Dataset letrehozasa
        StringReader read = new StringReader( enc_str );
        // Existing rows, including the one added by the constructor, are removed, so only rows
        // from the XML remain; DTDs are rejected and no resolver is used while reading.
        ds.Tables["konfigT"].Rows.Clear();
        XmlReaderSettings xmlsettings = new XmlReaderSettings();
        xmlsettings.DtdProcessing = DtdProcessing.Prohibit;
        xmlsettings.XmlResolver = null;
        ds.ReadXml(XmlReader.Create(read, xmlsettings));
	}

	public void CreateNew()
	{
		SQLHostname="";
		SQLLogin="";
		SQLPassword="";

		saved = true;
	}

}
