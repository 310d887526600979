/*
 * Runs a built program under mono from the test output folder and writes the given text to its
 * standard input. It returns everything the program printed and fails the test if the exit code is
 * not 0.
 */
using System.Diagnostics;
using System.IO;

using Xunit;

namespace CSharpTests
{
    /// <summary>Starts a program of the code base as its user does: mono, the exe, stdin answered.</summary>
    static class ProgramRun
    {
        public static string Output(string exe, string input = "")
        {
            var start = new ProcessStartInfo("mono", Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, exe))
            {
                UseShellExecute = false,
                RedirectStandardInput = true,
                RedirectStandardOutput = true,
            };
            using (var process = Process.Start(start))
            {
                process.StandardInput.Write(input);
                // Closing stdin means a program that reads past the supplied input gets end of
                // stream instead of waiting forever.
                process.StandardInput.Close();
                // Reading all output before WaitForExit stops a full pipe from blocking the child
                // while the test waits for it.
                string output = process.StandardOutput.ReadToEnd();
                process.WaitForExit();
                Assert.Equal(0, process.ExitCode);
                return output;
            }
        }
    }
}
