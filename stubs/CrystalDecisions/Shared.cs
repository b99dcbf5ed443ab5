// Stand-in for Crystal Reports (CrystalDecisions.Shared, not served): the shared value types that
// 001_CaltaVik (isfPrintView.vb, Globals.vb) uses with the stand-in ReportDocument.
using System.Collections.Generic;

namespace CrystalDecisions.Shared
{
    public enum ExportFormatType
    {
        CrystalReport,
        RichText,
        WordForWindows,
        Excel,
        PortableDocFormat
    }

    public enum SortDirection
    {
        DescendingOrder,
        AscendingOrder
    }

    /// <summary>Page margins in twips (1/1440 inch), as the report keeps them.</summary>
    public struct PageMargins
    {
        public int leftMargin;
        public int topMargin;
        public int rightMargin;
        public int bottomMargin;
    }

    public abstract class ParameterValue
    {
    }

    public class ParameterDiscreteValue : ParameterValue
    {
        public object Value { get; set; }
    }

    public class ParameterValues : List<ParameterValue>
    {
    }

    /// <summary>A parameter with its current values, as the report holds it.</summary>
    public class ParameterField
    {
        public ParameterField()
        {
            CurrentValues = new ParameterValues();
        }

        public string Name { get; set; }
        /// <summary>The subreport the parameter belongs to; empty for the main report.</summary>
        public string ReportName { get; set; }
        public ParameterValues CurrentValues { get; set; }
    }

    public class ParameterFields : List<ParameterField>
    {
    }
}
