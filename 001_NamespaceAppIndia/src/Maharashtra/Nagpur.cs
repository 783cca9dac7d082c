/*
 * Returns a fixed greeting beside Mumbai in the Maharashtra namespace.
 */
namespace NamespaceApp.India.Maharashtra
{
    public class Nagpur
    {
        public string getmsg()
        {
            return "welcome nagpur";
        }
    }
}
