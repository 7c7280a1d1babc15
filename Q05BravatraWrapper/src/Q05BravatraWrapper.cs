/*
 * Wraps a local copy of the device tool so that commands reach only one authorized USB device,
 * named by the Q05_EXPECTED_SERIAL environment variable. Main strips and checks the leading device
 * selectors, rejects commands outside screen mirroring, then runs a "-d get-serialno" query
 * through Capture to confirm the attached device. It then either filters the "devices" listing
 * down to that serial or reruns the command with "-d" added. Quote, Join and Info build every
 * child process the same way.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Text;
using System.Threading.Tasks;

internal class Q05BravatraWrapper
{
    static string Quote(string value)
    {
        // Backslashes are held back until the next character shows whether they need doubling,
        // which is the rule the standard Windows argument parser undoes. For example, a\"b becomes
        // "a\\\"b", and a trailing backslash in c:\d\ becomes "c:\d\\" so that it cannot escape
        // the closing quote.
        StringBuilder builder = new StringBuilder("\"");
        int slashCount = 0;
        foreach (char character in value)
        {
            if (character == '\\')
            {
                slashCount++;
            }
            else if (character == '\"')
            {
                builder.Append('\\', slashCount * 2 + 1);
                builder.Append('\"');
                slashCount = 0;
            }
            else
            {
                builder.Append('\\', slashCount);
                slashCount = 0;
                builder.Append(character);
            }
        }
        builder.Append('\\', slashCount * 2);
        builder.Append('\"');
        return builder.ToString();
    }

    /// <summary>
    /// Every value is quoted, so an empty string still reaches the child as its own "" argument.
    /// </summary>
    static string Join(List<string> values)
    {
        List<string> encoded = new List<string>();
        foreach (string value in values)
        {
            encoded.Add(Quote(value));
        }
        return string.Join(" ", encoded.ToArray());
    }

    static ProcessStartInfo Info(string exe, List<string> args)
    {
        ProcessStartInfo info = new ProcessStartInfo(exe, Join(args));
        info.UseShellExecute = false;
        info.CreateNoWindow = true;
        // The child runs from the tool's own folder rather than the caller's current directory.
        info.WorkingDirectory = Path.GetDirectoryName(exe);
        return info;
    }

    static string Capture(string exe, List<string> args)
    {
        ProcessStartInfo info = Info(exe, args);
        info.RedirectStandardOutput = true;
        info.RedirectStandardError = true;
        using (Process process = new Process())
        {
            process.StartInfo = info;
            process.Start();
            // Both streams are read while waiting, because a full, unread pipe would block the
            // child and the wait would never finish. The output gets its own limit, because a
            // background server that the child starts can keep the pipe open after it exits.
            Task<string> output = process.StandardOutput.ReadToEndAsync();
            process.StandardError.ReadToEndAsync();
            // The exit is awaited before the exit code is read, and a nonzero code throws without
            // using the output.
            if (!process.WaitForExit(10000)) { process.Kill(); throw new Exception("USB query timed out"); }
            if (process.ExitCode != 0) { throw new Exception("USB device identity unavailable"); }
            if (!output.Wait(10000)) { throw new Exception("USB query timed out"); }
            return output.Result;
        }
    }

    static int Main(string[] args)
    {
        try
        {
            string expectedSerial = Environment.GetEnvironmentVariable("Q05_EXPECTED_SERIAL");
            // An empty value, a value containing a colon, or one starting with "emulator-" is
            // refused, so only a plain serial can be authorized.
            if (string.IsNullOrEmpty(expectedSerial) || expectedSerial.IndexOf(':') >= 0 ||
                expectedSerial.StartsWith("emulator-", StringComparison.OrdinalIgnoreCase))
            {
                throw new Exception("Missing authorized USB vehicle");
            }
            string realBravatra = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bravatra-real.exe");
            List<string> remaining = new List<string>();
            // Only leading options are parsed. For example, a "-s" value must match the expected
            // serial, a "-t" value is skipped unchecked, and "-d" is dropped. The first other
            // argument starts the command, and it and everything after it are copied unparsed, so
            // ["-s","X","shell","ls"] leaves ["shell","ls"].
            for (int i = 0; i < args.Length; i++)
            {
                string value = args[i];
                if (value == "-s" || value == "--serial" || value == "-t" || value == "--transport-id")
                {
                    if (i + 1 >= args.Length) { throw new Exception("Invalid device selector"); }
                    if ((value == "-s" || value == "--serial") && args[i + 1] != expectedSerial)
                    {
                        throw new Exception("Requested device differs from authorized vehicle");
                    }
                    i++;
                }
                else if (value == "-d") { continue; }
                else if (value == "-e" || value == "-H" || value == "-P" || value == "-L")
                {
                    throw new Exception("Unsupported BRAVATRA connection selector");
                }
                else
                {
                    for (int j = i; j < args.Length; j++) { remaining.Add(args[j]); }
                    break;
                }
            }
            if (remaining.Count == 0) { throw new Exception("Missing BRAVATRA command"); }
            string command = remaining[0];
            if (command == "kill-server" || command == "connect" || command == "disconnect" ||
                command == "tcpip" || command == "reboot" || command == "root" || command == "unroot")
            {
                throw new Exception("Operation is outside the screen mirror scope");
            }
            // "version" and "start-server" skip the identity check and, further down, the added
            // "-d".
            if (command != "version" && command != "start-server")
            {
                // Capture throws on timeout or a nonzero exit, and either failure reaches the
                // catch below, just as a mismatching serial does.
                string actualSerial = Capture(realBravatra, new List<string>(new string[]{"-d","get-serialno"})).Trim();
                if (!string.Equals(actualSerial, expectedSerial, StringComparison.Ordinal))
                {
                    throw new Exception("Connected USB vehicle changed or more than one USB device is attached");
                }
            }
            if (command == "devices")
            {
                string output = Capture(realBravatra, remaining);
                // UTF-8 without a byte-order mark keeps stray bytes out of the listing that
                // callers parse.
                Console.OutputEncoding = new UTF8Encoding(false);
                Console.WriteLine("List of devices attached");
                // Only lines that start with the serial followed by a tab or a space are kept, so
                // other attached devices never appear under the reprinted header.
                foreach (string line in output.Split('\n'))
                {
                    string trimmed = line.Trim();
                    if (trimmed.StartsWith(expectedSerial + "\t", StringComparison.Ordinal) ||
                        trimmed.StartsWith(expectedSerial + " ", StringComparison.Ordinal))
                    {
                        Console.WriteLine(trimmed);
                    }
                }
                Console.WriteLine();
                return 0;
            }
            // The added "-d" makes the tool target the single USB device that the check above
            // confirmed.
            if (command != "version" && command != "start-server") { remaining.Insert(0, "-d"); }
            using (Process process = new Process())
            {
                // Output is not redirected here, so the child writes straight to this console, and
                // its exit code is passed back unchanged.
                process.StartInfo = Info(realBravatra, remaining);
                process.Start();
                process.WaitForExit();
                return process.ExitCode;
            }
        }
        catch (Exception)
        {
            // Every failure prints the same line and returns 1, and the exception's own message is
            // discarded.
            Console.Error.WriteLine("Q05 screen mirror USB target check failed.");
            return 1;
        }
    }
}
