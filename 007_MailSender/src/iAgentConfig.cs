/*
 * Holds connection, tool-path and debug settings for the Agent config type in the first row of a
 * konfigT table inside a supplied DataSet. Properties read and write that row and return fixed
 * defaults for DBNull columns, and every setter clears saved. FromString expects the same header
 * and pairwise XOR encoding as NuSQLConfig, decodes the rest to XML and replaces the table's rows
 * with it. Send uses only the host, database, login, password, encryption and timeout values, and
 * no port, since this class offers none.
 */
using System;
using System.IO;
using System.Data;	
using System.Xml;

public class iAgentConfig
{
	private DataSet ds;

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Az SQL szerver címe")]
    public String SQLHostname{
        get{
            // Read with a direct cast, so a DBNull host throws InvalidCastException, unlike the
            // properties that check for DBNull first.
            return (String)ds.Tables["konfigT"].Rows[0]["sql_hostname"];
        }
        set{
            ds.Tables["konfigT"].Rows[0]["sql_hostname"] = value;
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
        get{
            String ret = "";
            // One '*' per password character, so a five-character password reads as "*****";
            // GetSQLpassword gives the stored text.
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
        get{
            // A DBNull column means an encrypted connection, matching NuSQLConfig.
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
    System.ComponentModel.Description("SQL kapcsolat csomagmérete.")]
    public int SQLPacketSize
    {
        get{
            // Defaults to 0 when unset; Send does not pass this value into the connection string.
            if ( ds.Tables["konfigT"].Rows[0]["sql_packetsize"] == System.DBNull.Value )
                return 0;
            else
                return (int)ds.Tables["konfigT"].Rows[0]["sql_packetsize"];
        }
        set{
            ds.Tables["konfigT"].Rows[0]["sql_packetsize"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Időkorlát mérete.")]
    public int SQLTimeOut
    {
        get{
            if ( ds.Tables["konfigT"].Rows[0]["sql_timeout"] == System.DBNull.Value )
                return 0;
            else
                return (int)ds.Tables["konfigT"].Rows[0]["sql_timeout"];
        }
        set{
            ds.Tables["konfigT"].Rows[0]["sql_timeout"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("SQL"),
    System.ComponentModel.Description("Osql.Exe elérési útvonal. Ha nem jó a default: c:\\Program Files\\Microsoft SQL Server\\80\\Tools\\Binn\\osql.exe")]
    public String OsqlURL
    {
        get{
            if ( ds.Tables["konfigT"].Rows[0]["osql_url"] == System.DBNull.Value )
                return "";
            else
                return (String)ds.Tables["konfigT"].Rows[0]["osql_url"];
        }
        set{
            ds.Tables["konfigT"].Rows[0]["osql_url"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("Debug"),
    System.ComponentModel.Description("Debug mód.")]
    public bool DebugMode
    {
        get{
            if ( ds.Tables["konfigT"].Rows[0]["debug"] == System.DBNull.Value )
                return false;
            else
                return (bool)ds.Tables["konfigT"].Rows[0]["debug"];
        }
        set{
            ds.Tables["konfigT"].Rows[0]["debug"] = value;
            saved = false;
        }
    }

    [System.ComponentModel.Category("Nutra"),
    System.ComponentModel.Description("Nutra kontrol csatorna elérése.")]
    public String ControlChannel
    {
        get
        {
            // Read with Convert.ToString instead of a cast, so a non-string column value is also
            // accepted.
            if (ds.Tables["konfigT"].Rows[0]["control_channel"] == System.DBNull.Value)
                return "";
            else
                return Convert.ToString(ds.Tables["konfigT"].Rows[0]["control_channel"]);
        }
        set
        {
            ds.Tables["konfigT"].Rows[0]["control_channel"] = value;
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

	public iAgentConfig(DataSet newds)
	{
		ds = newds;

        // Unlike NuSQLConfig, the row is added with no preset values; CreateNew then fills host,
        // login and password with empty strings and sets saved to true.
        DataRow row = ds.Tables["konfigT"].NewRow();
        ds.Tables["konfigT"].Rows.Add(row);
		CreateNew();
	}

	
	public void FromString(String str)
	{
		// The same "NUSQL" header is required, so text in either config format passes this check.
		if( !(str.StartsWith( "NUSQL" )) )
		{
			throw new iAgentConfig.ConfigfileFormatException("Wrong init string");
		}

		// Torzitas
		int a,prev_a;
		String enc_str;
		bool first;
		a=0; prev_a = 0;
		enc_str=null;
		first = true;
		// Each pair of characters yields one: the second XORed with the first, so codes 7 and 2
		// give 5. A trailing unpaired character is ignored, and an empty payload leaves enc_str
		// null, which StringReader rejects.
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
        // Clearing first drops the constructor's placeholder row, so afterwards Rows[0] is the
        // first row from the XML; if the XML holds none, every property getter throws.
        ds.Tables["konfigT"].Rows.Clear();
        // DTD processing is prohibited and no resolver is set, so external entities and references
        // are not loaded while reading.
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
