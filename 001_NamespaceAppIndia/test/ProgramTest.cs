/*
 * Checks that Main writes six greetings in the given order by capturing the console output into a
 * string.
 */
using System;
using System.IO;
using Xunit;

namespace NamespaceApp.Tests
{
    public class ProgramTest
    {
        [Fact]
        public void MainWritesTheSixGreetings()
        {
            var output = new StringWriter();
            Console.SetOut(output);
            Program.Main();
            // RemoveEmptyEntries drops the empty piece after the final newline, so exactly six
            // entries remain.
            Assert.Equal(new[] { "welcome baroda", "welcome surat", "welcome valsad", "welcome vapi", "welcome mumbai", "welcome nagpur" },
                output.ToString().Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries));
        }
    }
}
