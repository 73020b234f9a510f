/*
 * Runs the two AI-to-file console programs as mono child processes, each under util-linux script
 * so that Console.ReadKey has a terminal. ConsoleRun collects their output into a buffer that
 * background reads fill under a lock. Its WaitFor polls that buffer with a regex and Type writes
 * one key to the pseudo-terminal. The tests answer the module-type prompt, check the messages and
 * exit code, and compare ai_data.dat byte for byte with USBDASK.RawSample.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using Xunit;

// The AI-to-file consoles read keys with Console.ReadKey, so each runs under a pseudo-terminal
// (util-linux script) in a folder of its own, and the test types its keys.
public sealed class ConsoleRun : IDisposable
{
    readonly Process process;
    readonly StringBuilder output = new StringBuilder();
    /// <summary>
    /// Each run gets its own folder under the temp path, so ai_data.dat from one test cannot be
    /// read by another.
    /// </summary>
    public readonly string Folder = Path.Combine(Path.GetTempPath(), "ai-" + Guid.NewGuid().ToString("N"));

    public ConsoleRun(string exe, string modules = null)
    {
        Directory.CreateDirectory(Folder);
        // With -q the banner is suppressed, -f flushes output at once, -e makes script exit with
        // the child's code, and -c gives the command. The typescript itself goes to /dev/null.
        var start = new ProcessStartInfo("script", "-qfec \"mono " + Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe) + "\" /dev/null")
        {
            WorkingDirectory = Folder, UseShellExecute = false,
            RedirectStandardInput = true, RedirectStandardOutput = true,
        };
        // Gives the pseudo-terminal a terminal type for the child to use.
        start.EnvironmentVariables["TERM"] = "xterm";
        if (modules != null)
            start.EnvironmentVariables["USBDASK_MODULES"] = modules;
        process = Process.Start(start);
        // Output lines arrive on a pool thread, so appends and reads share one lock on the
        // builder.
        process.OutputDataReceived += (s, e) => { lock (output) output.AppendLine(e.Data); };
        process.BeginOutputReadLine();
    }

    public string Output { get { lock (output) return output.ToString(); } }

    /// <summary>
    /// Matches against all output gathered so far, so a line printed before the call still counts.
    /// After 20 s the exception carries the whole output for diagnosis.
    /// </summary>
    public Match WaitFor(string pattern)
    {
        var deadline = DateTime.Now.AddSeconds(20);
        for (Match m; DateTime.Now < deadline; Thread.Sleep(50))
            if ((m = Regex.Match(Output, pattern)).Success)
                return m;
        throw new TimeoutException("no \"" + pattern + "\" in:\n" + Output);
    }

    public void Type(char key)
    {
        process.StandardInput.Write(key);
        // Flushes so the key reaches script at once instead of waiting in the stream buffer.
        process.StandardInput.Flush();
    }

    public int ExitCode()
    {
        // Because of script's -e, this is the exit code of the mono program itself.
        Assert.True(process.WaitForExit(20000), Output);
        return process.ExitCode;
    }

    public byte[] Data() => File.ReadAllBytes(Path.Combine(Folder, "ai_data.dat"));

    public void Dispose()
    {
        if (!process.HasExited)
            process.Kill();
        // Deletes the folder recursively, together with any ai_data.dat written in it.
        Directory.Delete(Folder, true);
    }
}

public class ConsoleTests
{
    // Sample i of channel 0 of a USB-1902 at the 50 kS/s that a scan interval of 1600 gives.
    static void AssertSignal(byte[] data, int samples)
    {
        // Each sample is a 16-bit little-endian value, so 20480 samples must give 40960 bytes.
        Assert.Equal(samples * 2, data.Length);
        for (int i = 0; i < samples; i++)
            Assert.Equal((short)USBDASK.RawSample(1, 0, i / 50000.0), BitConverter.ToInt16(data, i * 2));
    }

    [Fact]
    public void OneShotWritesSampleNumberSamplesOfChannel0()
    {
        using (var run = new ConsoleRun("ai.exe"))
        {
            run.WaitFor("Module Type\\?");
            run.Type('1');
            run.WaitFor("Last 20480 samples had been written to ai_data.dat file...");
            run.WaitFor("Press any key to exit");
            AssertSignal(run.Data(), 20480);
            run.Type('x');
            Assert.Equal(0, run.ExitCode());
        }
    }

    [Fact]
    public void DoubleBufferAppendsEachHalfThenTheLastCountOnAKey()
    {
        using (var run = new ConsoleRun("C1902_AI_DBFtoFile.exe"))
        {
            run.WaitFor("Module Type\\?");
            run.Type('3');
            run.WaitFor("Buffer0 Half Ready...");
            run.WaitFor("Buffer1 Half Ready...");
            run.Type('x');
            // Group 1 is the sample count that the final partial write reports.
            int last = int.Parse(run.WaitFor("Last (\\d+) samples of Buffer(\\d) had been written to ai_data.dat file").Groups[1].Value);
            run.WaitFor("Press any key to exit");
            // Every "Half Ready" line is one full half of 20480 samples appended to the file. For
            // example, 3 halves and a last count of 100 give 61540 samples.
            int halves = Regex.Matches(run.Output, "Half Ready").Count;
            Assert.InRange(last, 0, 20480);
            AssertSignal(run.Data(), halves * 20480 + last);
            run.Type('x');
            Assert.Equal(0, run.ExitCode());
        }
    }

    [Theory]
    [InlineData("ai.exe")]
    [InlineData("C1902_AI_DBFtoFile.exe")]
    public void KeyOtherThanAModuleTypeIsRefused(string exe)
    {
        using (var run = new ConsoleRun(exe))
        {
            run.WaitFor("Module Type\\?");
            run.Type('7');
            run.WaitFor("Invalid Module Type !");
            // Exit code 1 marks a rejected module type.
            Assert.Equal(1, run.ExitCode());
        }
    }

    [Theory]
    [InlineData("ai.exe")]
    [InlineData("C1902_AI_DBFtoFile.exe")]
    public void ModuleTypeThatNoModuleHasEndsTheProgram(string exe)
    {
        // No module of type 2 is listed, so the program must stop with code 2 before creating the
        // data file.
        using (var run = new ConsoleRun(exe, "6:0,1:3"))
        {
            run.WaitFor("Module Type\\?");
            run.Type('2');
            run.WaitFor("No active USB_190x USB module");
            Assert.Equal(2, run.ExitCode());
            Assert.False(File.Exists(Path.Combine(run.Folder, "ai_data.dat")));
        }
    }
}
