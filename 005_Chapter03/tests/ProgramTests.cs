/*
 * Runs the compiled program as a separate mono process and compares its non-empty output lines
 * with the expected ones.
 */
using System;
using System.Diagnostics;
using Xunit;

namespace Chapter_03.Tests
{
    public class ProgramTests
    {
        [Fact]
        public void CatThenDogEatAndSleepEachWithItsOwnOrTheBaseLine()
        {
            var start = new ProcessStartInfo("mono", "\"" + typeof(Program).Assembly.Location + "\"")
            {
                RedirectStandardOutput = true,
                UseShellExecute = false,
            };

            using (Process program = Process.Start(start))
            {
                // Reading all output before WaitForExit keeps a full redirected pipe from stalling
                // the child process.
                string output = program.StandardOutput.ReadToEnd();
                program.WaitForExit();

                // The order follows Main's calls: cat eats, cat sleeps, dog eats, dog sleeps.
                Assert.Equal(new[] { "Yum, Yum...Meow, Meow!", "Zzzzz", "Yum!", "Zzzzzz...woofwoofwoofwoof...zzzzzz!" },
                             output.Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries));
            }
        }
    }
}
