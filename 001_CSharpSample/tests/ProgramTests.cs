/*
 * Runs the built sample program under mono as a separate process and compares its whole standard
 * output line by line with the expected readings. The test hands the program a fresh temporary
 * data directory through the STUBS_DATA environment variable.
 */
using System;
using System.Diagnostics;
using System.IO;
using Xunit;

namespace CSharpSample.Tests
{
    public class ProgramTests
    {
        [Fact]
        public void PrintsEachReadingOfTheDataFileAndZeroForASensorItLacks()
        {
            string data = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
            // Seven readings are given, and V2 and V4 to V7 are left out, so the expected output
            // shows '0' for each of those.
            File.WriteAllText(Path.Combine(data, "Hardware Monitor.txt"), "T1 41.5\nT2 38\nV1 1.2\nV3 3.31\nV8 12.5\nF1 2400\nF2 1850\n");
            var start = new ProcessStartInfo("mono", "CSharpSample.exe")
            {
                WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory,
                RedirectStandardInput = true,
                RedirectStandardOutput = true,
                UseShellExecute = false,
            };
            start.EnvironmentVariables["STUBS_DATA"] = data;
            using (Process program = Process.Start(start))
            {
                // ReadToEnd returns only once the process closes its output, so this input line
                // has to be sent first.
                program.StandardInput.WriteLine();
                string output = program.StandardOutput.ReadToEnd();
                Assert.True(program.WaitForExit(10000));
                // Split keeps empty strings, so the two trailing ones mean the output ends with a
                // blank line after the last separator.
                Assert.Equal(new[] {
                    "Temp1:   '41.5' ", "Temp2:      '38' ",
                    "V1:   '1.2' ", "V2:   '0' ", "V3:   '3.31' ", "V4:   '0' ",
                    "V5:   '0' ", "V6:   '0' ", "V7:   '0' ", "V8:   '12.5' ",
                    "========================================", "",
                    "Fan1:   '2400' ", "Fan2:   '1850' ",
                    "========================================", "", "" },
                    output.Split('\n'));
            }
            Directory.Delete(data, true);
        }
    }
}
