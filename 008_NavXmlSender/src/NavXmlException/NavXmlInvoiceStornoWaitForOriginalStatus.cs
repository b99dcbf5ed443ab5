namespace NavXmlSender.NavXmlException
{
    /// <summary>
    /// A stornó számla addig vár, amíg a stornózott számla végleges NAV státuszt kap
    /// </summary>
    public class NavXmlInvoiceStornoWaitForOriginalStatus : NavXmlException
    {
        public NavXmlInvoiceStornoWaitForOriginalStatus()
            : base("A stornózott számla még nem kapott végleges NAV státuszt, a stornó várakozik.")
        {
        }
    }
}
