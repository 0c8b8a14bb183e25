/*
 * Dispatches a console command named by the first argument; for "requestconfirmations" it passes
 * six more arguments to Dcs.RequestConfirmations and, if that returns false, writes the returned
 * text to the INI file under Dcs/Result and exits with 1.
 */
using NetRepository;
using System;
using System.Runtime.InteropServices;
using System.Text;

namespace NetCommand
{
    class Program
    {
        static int Main(string[] args)
        {
            // Lowercasing makes the command name case-insensitive, so RequestConfirmations also
            // matches.
            string fnc = args[0].ToLower();
            if (fnc == "requestconfirmations")
            {
                string dcsAddr = args[1];
                string sendText = args[2];
                string iniPath = args[3];
                string section = args[4];
                string key = args[5];
                string portNo = args[6];

                StringBuilder resultText = new StringBuilder();

                if (!Dcs.RequestConfirmations(dcsAddr, sendText, iniPath, section, key, portNo, resultText))
                {
                    KernelDll.WritePrivateProfileString("Dcs", "Result", resultText.ToString(), iniPath);

                    return 1;
                }

                return 0;
            }

            // Any other command name exits with 2, distinct from success 0 and failure 1.
            return 2;
        }
    }

    static class KernelDll
    {
        [DllImport("kernel32", CharSet = CharSet.Unicode)]
        internal static extern long WritePrivateProfileString(string section, string key, string value, string filePath);
    }
}
