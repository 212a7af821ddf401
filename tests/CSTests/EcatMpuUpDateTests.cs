/*
 * Runs the update program under mono as its own process, paired with an MpuBoard process, and
 * checks its exit code and error file. Update makes a fresh temp folder holding system.ini and
 * starts MpuBoard with the board argument. It reads MpuBoard's first output line as the port for
 * FZ_COM1, points FZ_DATA_DIR and FZ_DRIVE_E at the folder and preloads libptyserial.so. It then
 * waits for the update and kills MpuBoard whatever happens.
 */
using System;
using System.Diagnostics;
using System.IO;
using Xunit;

namespace CSTests
{
    /// <summary>082 EcatMpuUpDate as its start runs it (EcatMpuUpDate.exe mode) on the T9 model, over the
    /// MPU board stand-in's pseudo-terminal (FZ_COM1) with the port's modem lines preloaded, and its error
    /// file in the folder FZ_DRIVE_E names.</summary>
    public class EcatMpuUpDateTests
    {
        static readonly string Bin = AppDomain.CurrentDomain.BaseDirectory;

        /// <summary>
        /// errorFile is set before any process starts, so a test can inspect it however the run
        /// ends; the return value is the update's exit code.
        /// </summary>
        static int Update(string mode, string board, out string errorFile)
        {
            string folder = Path.Combine(Path.GetTempPath(), "ecat-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(folder);
            File.WriteAllText(Path.Combine(folder, "system.ini"), "[SystemInfo]\nModelCode=8\n");
            errorFile = Path.Combine(folder, "ErrorOut.txt");
            using (var mpu = Process.Start(new ProcessStartInfo(Path.Combine(Bin, "MpuBoard"), board) { UseShellExecute = false, RedirectStandardOutput = true }))
            {
                try
                {
                    var start = new ProcessStartInfo("mono", "\"" + Path.Combine(Bin, "EcatMpuUpDate.exe") + "\" " + mode) { UseShellExecute = false };
                    start.EnvironmentVariables["FZ_DATA_DIR"] = folder;
                    // ReadLine blocks until MpuBoard prints its first line, so the update is only
                    // started once the port name is known.
                    start.EnvironmentVariables["FZ_COM1"] = mpu.StandardOutput.ReadLine();
                    start.EnvironmentVariables["FZ_DRIVE_E"] = folder + "/";
                    start.EnvironmentVariables["LD_PRELOAD"] = Path.Combine(Bin, "libptyserial.so");
                    using (var update = Process.Start(start))
                    {
                        // If the update is still running after 60 s, the assertion throws; the
                        // finally block still kills MpuBoard.
                        Assert.True(update.WaitForExit(60000));
                        return update.ExitCode;
                    }
                }
                finally
                {
                    // Killing in finally keeps MpuBoard from outliving a failed assertion or a
                    // failed start.
                    mpu.Kill();
                }
            }
        }

        [Fact]
        public void UpdateLinksToTheBootLoaderAndEndsWithoutError()
        {
            string errorFile;
            Assert.Equal(0, Update("1", "", out errorFile));
            Assert.False(File.Exists(errorFile));
        }

        [Fact]
        public void RefusedLinkEndsTheUpdateWithAnErrorInTheErrorFile()
        {
            string errorFile;
            // With the board started as "refuse", the run must end with 255, and only the end of
            // the file's first line is compared.
            Assert.Equal(255, Update("2", "refuse", out errorFile));
            Assert.EndsWith(" : MPU link error -3", File.ReadAllLines(errorFile)[0]);
        }
    }
}
