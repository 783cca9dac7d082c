/*
 * Returns its own fixed greeting; it shares getmsg's name with Baroda but no base type.
 */
namespace NamespaceApp.India.Gujarat
{
    public class Surat
    {
        public string getmsg()
        {
            return "welcome surat";
        }
    }
}
