/*
 * Prints one greeting line per city class, four from the Gujarat namespace and then two from
 * Maharashtra, by writing what each new instance's getmsg returns.
 */
using System;

namespace NamespaceApp
{
    public class Program
    {
        public static void Main()
        {
            // The order of these six lines is the order ProgramTest expects.
            Console.WriteLine(new India.Gujarat.Baroda().getmsg());
            Console.WriteLine(new India.Gujarat.Surat().getmsg());
            Console.WriteLine(new India.Gujarat.Valsad().getmsg());
            Console.WriteLine(new India.Gujarat.Vapi().getmsg());
            Console.WriteLine(new India.Maharashtra.Mumbai().getmsg());
            Console.WriteLine(new India.Maharashtra.Nagpur().getmsg());
        }
    }
}
