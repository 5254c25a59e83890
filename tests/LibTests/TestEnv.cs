using System;
using System.IO;
using System.Text;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace LibTests
{
    /// <summary>
    /// HOME and XDG_CONFIG_HOME point to a temporary folder for the whole run, so ApplicationData
    /// ($HOME/.config under Mono) is the tests' own. Touch Home in a test class's constructor before anything
    /// reads HOME.
    /// </summary>
    public static class TestEnv
    {
        public static readonly string Home = MakeHome();

        static string MakeHome()
        {
            var dir = Path.Combine(Path.GetTempPath(), "docsearch-libtests-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            Environment.SetEnvironmentVariable("HOME", dir);
            // Mono keeps the HOME it read first, so ApplicationData follows XDG_CONFIG_HOME here.
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(dir, ".config"));
            return dir;
        }

        /// <summary>A new empty folder under the test HOME.</summary>
        public static string NewDir()
        {
            var dir = Path.Combine(Home, Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            return dir;
        }

        /// <summary>Writes the lines in Shift_JIS, as the program's text files are.</summary>
        public static void WriteSjis(string path, params string[] lines)
        {
            File.WriteAllLines(path, lines, Encoding.GetEncoding("shift_jis"));
        }
    }
}
