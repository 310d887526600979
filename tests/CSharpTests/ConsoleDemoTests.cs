/*
 * Starts two console programs through ProgramRun and checks their standard output. The first is
 * sent "x" as its key press and must print its boxing results before the closing prompt. The
 * second must print only "True".
 */
using Xunit;

namespace CSharpTests
{
    public class ConsoleDemoTests
    {
        [Fact]
        public void NullableDemoPrintsBoxingResultsAndWaitsForAKey()
        {
            string output = ProgramRun.Output("NullableDemo.exe", "x");
            Assert.Contains("Hat locNullOfInt einen Wert: False", output);
            Assert.Contains("Ist locObj Nothing? True", output);
            Assert.EndsWith("Taste drücken zum Beenden!\n", output);
        }

        [Fact]
        public void SingletonGetInstanceReturnsTheOneInstance()
        {
            Assert.Equal("True\n", ProgramRun.Output("Singleton.exe"));
        }
    }
}
