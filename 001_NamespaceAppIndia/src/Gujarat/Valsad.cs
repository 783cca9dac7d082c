/*
 * Returns a fixed greeting; each call allocates nothing, since string literals are interned.
 */
namespace NamespaceApp.India.Gujarat
{
    public class Valsad
    {
        public string getmsg()
        {
            return "welcome valsad";
        }
    }
}
