/*
 * Carries the settings for one mail run in public fields and moves them through a text file of
 * fields joined by '|'. WriteParamFile lays the fields out in a fixed order and ReadParamFile
 * splits them back by position, so both methods must keep the same order of thirteen fields.
 * Reading consumes the file: it is deleted once read, whether parsing succeeded or not.
 */
using System;
using System.IO;

public class FileParam
{
    /// <summary>
    /// Split has no escaping, so no field may contain this character; a '|' inside the body text
    /// would shift every later field by one position.
    /// </summary>
    public const char SEPARATOR = '|';

    private string paramfilepath;

    public string configfilename = "";

    public int office_TechId = 0;
    public int user_TechId = 0;

    public string m_from = "";
    public string m_to = "";
    public string m_bcc = "";
    public string m_subject = "";
    public string m_text = "";
    public string m_attachmentpath = "";

    public int m_eventtype_success = 0;
    public int m_eventtype_error = 0;
    public string m_event_functionname = "";

    public string m_configtype = "";

    public FileParam(string paramfile)
    {
        paramfilepath = paramfile;
    }

    /// <summary>
    /// Expects at least thirteen fields. Fewer fields throw IndexOutOfRangeException, and a
    /// non-numeric id field throws FormatException from Convert.ToInt32; the file is deleted in
    /// either case.
    /// </summary>
    public void ReadParamFile()
    {
        FileStream fs = null;
        StreamReader sr = null;

        try
        {
            fs = new FileStream(paramfilepath, FileMode.Open);
            sr = new StreamReader(fs);

            String str = sr.ReadToEnd();

            String[] strs = str.Split( new char[] {SEPARATOR} );
            configfilename = strs[0];

            office_TechId = Convert.ToInt32(strs[1]);
            user_TechId = Convert.ToInt32(strs[2]);

            m_from = strs[3];
            m_to = strs[4];
            m_bcc = strs[5];
            m_subject = strs[6];
            m_text = strs[7];
            m_attachmentpath = strs[8];

            m_eventtype_success = Convert.ToInt32(strs[9]);
            m_eventtype_error = Convert.ToInt32(strs[10]);
            m_event_functionname = strs[11];

            m_configtype = strs[12];
        }
        catch (Exception )
        {
            throw;
        }
        finally
        {
            if (sr != null)
                sr.Close();
            if (fs != null)
                fs.Close();

            // Runs after the streams are closed and on every path, so a second ReadParamFile on
            // the same path fails with FileNotFoundException.
            System.IO.File.Delete(paramfilepath);
        }

    }

    public void WriteParamFile()
    {
        FileStream fs = null;
        StreamWriter sw = null;

        try
        {
            // FileMode.Create overwrites any existing file. A separator also follows the last
            // field, so the text ends in '|' and Split yields an empty fourteenth element that
            // ReadParamFile never reads.
            fs = new FileStream(paramfilepath, FileMode.Create);
            sw = new StreamWriter(fs);

            sw.Write(configfilename);
            sw.Write(SEPARATOR);

            sw.Write(Convert.ToString(office_TechId));
            sw.Write(SEPARATOR);
            sw.Write(Convert.ToString(user_TechId));
            sw.Write(SEPARATOR);

            sw.Write(m_from);
            sw.Write(SEPARATOR);
            sw.Write(m_to);
            sw.Write(SEPARATOR);
            sw.Write(m_bcc);
            sw.Write(SEPARATOR);
            sw.Write(m_subject);
            sw.Write(SEPARATOR);
            sw.Write(m_text);
            sw.Write(SEPARATOR);
            sw.Write(m_attachmentpath);
            sw.Write(SEPARATOR);

            sw.Write(Convert.ToString(m_eventtype_success));
            sw.Write(SEPARATOR);
            sw.Write(Convert.ToString(m_eventtype_error));
            sw.Write(SEPARATOR);

            sw.Write(m_event_functionname);
            sw.Write(SEPARATOR);

            sw.Write(m_configtype);
            sw.Write(SEPARATOR);
        }
        catch (Exception)
        {
            throw;
        }
        finally
        {
            if (sw != null)
                sw.Close();
            if (fs != null)
                fs.Close();
        }
    }

}
