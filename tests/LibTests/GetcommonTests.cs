/*
 * Checks that getcommon.Common, given the program's ini folder path, reads the environment, data
 * and log folders from the SystemCommon section of SystemCommon.ini and drops the quotes around a
 * value.
 */
using System;
using System.IO;
using Xunit;

namespace LibTests
{
    public class GetcommonTests
    {
        public GetcommonTests()
        {
            // Touching TestEnv.Home runs its setup before the test. The test then writes the ini
            // file under Home/.config and expects the ApplicationData-based path given to Common
            // to lead there.
            _ = TestEnv.Home;
        }

        [Fact]
        public void Common_reads_the_three_folders_from_systemcommon_ini()
        {
            // the program's ini folder, as 002 names it
            var SysComPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + @"\Fenvibex\docsearchsqldb\ini";
            var dir = Path.Combine(TestEnv.Home, ".config", "Fenvibex", "docsearchsqldb", "ini");
            Directory.CreateDirectory(dir);
            TestEnv.WriteSjis(Path.Combine(dir, "SystemCommon.ini"),
                "[SystemCommon]",
                @"SystemEnvFolder=""C:\文書\env""",
                @"SystemDataFolder=""C:\文書\data""",
                @"SystemLogFolder=C:\文書\log");
            var c = new JalraLor.getcommon();
            c.Common(SysComPath);
            // The env and data values are quoted in the file and the log value is not, so both
            // forms are checked to give the bare folder.
            Assert.Equal(@"C:\文書\env", c.sysenv);
            Assert.Equal(@"C:\文書\data", c.sysdata);
            Assert.Equal(@"C:\文書\log", c.syslog);
        }
    }
}
