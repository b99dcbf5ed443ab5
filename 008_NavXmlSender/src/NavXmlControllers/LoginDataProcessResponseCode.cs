/*
 * Lists result codes for processing login data, one value per outcome.
 */
namespace NavXmlSender.NavXmlControllers
{
    public enum LoginDataProcessResponseCode
    {
        LOGIN_OR_PASSWORD_INVALID,
        SIGNKEY_INVALID,
        CHANGEKEY_INVALID,
        LOGINDATA_VALID,
        LOGINDATA_EMPTY,
        OTHER_ERROR
    }
}
