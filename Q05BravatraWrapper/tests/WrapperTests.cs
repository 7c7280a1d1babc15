using System;
using System.Diagnostics;
using System.IO;
using Xunit;

// Runs the built wrapper as its users do, with the bravatra-real.exe stand-in beside it.
public class WrapperTests
{
    private const string Refused = "Q05 screen mirror USB target check failed.";

    private sealed class Run
    {
        public int ExitCode;
        public string Output, Error;
        public string[] Calls;
    }

    private static Run Wrapper(string expectedSerial, string devices, string arguments, string server = "")
    {
        string calls = Path.GetTempFileName();
        ProcessStartInfo info = new ProcessStartInfo("mono",
            "\"" + Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Q05BravatraWrapper.exe") + "\" " + arguments);
        info.UseShellExecute = false;
        info.RedirectStandardOutput = true;
        info.RedirectStandardError = true;
        info.EnvironmentVariables["Q05_EXPECTED_SERIAL"] = expectedSerial;
        info.EnvironmentVariables["BRAVATRA_DEVICES"] = devices;
        info.EnvironmentVariables["BRAVATRA_CALLS"] = calls;
        info.EnvironmentVariables["BRAVATRA_SERVER"] = server;
        using (Process process = Process.Start(info))
        {
            Run run = new Run();
            run.Output = process.StandardOutput.ReadToEnd();
            run.Error = process.StandardError.ReadToEnd();
            process.WaitForExit();
            run.ExitCode = process.ExitCode;
            run.Calls = File.ReadAllLines(calls);
            File.Delete(calls);
            return run;
        }
    }

    [Fact]
    public void ACommandReachesTheAuthorizedUsbDeviceWithDFirst()
    {
        Run run = Wrapper("Q05A", "Q05A device usb; Q05B device tcp", "shell \"ls -l\"");
        Assert.Equal(0, run.ExitCode);
        Assert.Equal(new[] { "-d get-serialno", "-d shell ls -l" }, run.Calls);
        Assert.Equal("Q05A runs: shell ls -l", run.Output.Trim());
    }

    [Fact]
    public void DevicesShowsOnlyTheAuthorizedLine()
    {
        Run run = Wrapper("Q05A", "Q05AB device tcp; Q05A device usb", "devices");
        Assert.Equal(0, run.ExitCode);
        Assert.Equal("List of devices attached\nQ05A\tdevice\n\n", run.Output.Replace("\r", ""));
        Run longForm = Wrapper("Q05A", "Q05AB device tcp; Q05A device usb", "devices -l");
        Assert.StartsWith("Q05A ", longForm.Output.Replace("\r", "").Split('\n')[1]);
    }

    [Theory]
    [InlineData("", "Q05A device usb", "shell ls")]
    [InlineData("Q05A", "Q05A device usb", "-s Q05B shell ls")]
    [InlineData("Q05A", "Q05A device usb", "-e shell ls")]
    [InlineData("Q05A", "Q05A device usb", "kill-server")]
    [InlineData("Q05A", "Q05B device usb", "shell ls")]
    [InlineData("Q05A", "Q05A device usb; Q05B device usb", "devices")]
    public void RefusalsExitOneWithTheMessage(string expectedSerial, string devices, string arguments)
    {
        Run run = Wrapper(expectedSerial, devices, arguments);
        Assert.Equal(1, run.ExitCode);
        Assert.Equal(Refused, run.Error.Trim());
        Assert.DoesNotContain(run.Calls, call => !call.EndsWith("get-serialno"));
    }

    [Fact]
    public void AServerKeepingTheIdentityQueryOpenEndsInTheTimeoutNotAHang()
    {
        string server = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString());
        Stopwatch watch = Stopwatch.StartNew();
        Run run = Wrapper("Q05A", "Q05A device usb", "shell ls", server);
        File.Delete(server);
        Assert.Equal(1, run.ExitCode);
        Assert.Equal(new[] { "-d get-serialno" }, run.Calls);
        Assert.InRange(watch.Elapsed.TotalSeconds, 0, 18);
    }

    [Fact]
    public void VersionPassesWithoutTheDeviceCheckAndWithoutD()
    {
        Run run = Wrapper("Q05A", "", "version");
        Assert.Equal(0, run.ExitCode);
        Assert.Equal(new[] { "version" }, run.Calls);
    }
}
