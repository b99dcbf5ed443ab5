/*
 * Lists two version values, v2 and v3.
 */
namespace NavXmlSender
{
    public enum NavXmlNavVersion
    {
        v2,
        v3
    }
}
