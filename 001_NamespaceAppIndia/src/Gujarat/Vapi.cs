/*
 * Returns a fixed greeting that never varies with state or input.
 */
namespace NamespaceApp.India.Gujarat
{
    public class Vapi
    {
        public string getmsg()
        {
            return "welcome vapi";
        }
    }
}
