/*
 * Parses one hexadecimal HID from the command line, asks ResourceAccesor for its four codes, and
 * prints whether a match was found along with the codes.
 */
using System;
using Velbelor.Licensing.Resource;

namespace Velbelor.Licensing.Resource.Example
{
    /// <summary>Prints what ResourceAccesor.ReadInfoWithHID answers for an HID given in hex.</summary>
    internal static class Program
    {
        private static int Main(string[] args)
        {
            if (args.Length != 1)
            {
                Console.Error.WriteLine("usage: Velbelor.Licensing.Resource.Example <HID in hex>");
                // Exit code 2 marks wrong usage, apart from 0 on a completed lookup.
                return 2;
            }
            string s1, s2, s3, s4;
            // Convert.ToUInt32 with base 16 throws on text that is not hex or that exceeds 32
            // bits.
            bool found = new ResourceAccesor().ReadInfoWithHID(Convert.ToUInt32(args[0], 16), out s1, out s2, out s3, out s4);
            Console.WriteLine("Found: {0}", found);
            Console.WriteLine("Codes: [{0}] [{1}] [{2}] [{3}]", s1, s2, s3, s4);
            return 0;
        }
    }
}
