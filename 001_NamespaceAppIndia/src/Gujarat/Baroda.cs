/*
 * Returns a fixed lowercase welcome string from getmsg, which needs no arguments.
 */
namespace NamespaceApp.India.Gujarat
{
    public class Baroda
    {
        public string getmsg()
        {
            return "welcome baroda";
        }
    }
}
