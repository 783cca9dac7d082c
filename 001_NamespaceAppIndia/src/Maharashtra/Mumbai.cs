/*
 * Returns a fixed greeting; callers outside this namespace need a using directive or the full
 * name.
 */
namespace NamespaceApp.India.Maharashtra
{
    public class Mumbai
    {
        public string getmsg()
        {
            return "welcome mumbai";
        }
    }
}
