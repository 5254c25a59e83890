/*
 * Tests the version check against a stored latest version rather than a download: each test
 * instance writes a Shift_JIS file naming DocSearcsql V2L1R5 into a fresh folder and points the
 * checker's private ini folder at it. Vup turns the ref-object result of check_VupStatus into a
 * bool.
 */
using System.IO;
using System.Reflection;
using Xunit;

namespace LibTests
{
    public class VersioncheckTests
    {
        readonly versioncheck.versioncheck v = new versioncheck.versioncheck();

        // Check_Conection sets the ini folder and downloads latestversion.txt there: the test
        // sets the folder itself and writes the file instead of downloading it.
        public VersioncheckTests()
        {
            var dir = TestEnv.NewDir();
            TestEnv.WriteSjis(Path.Combine(dir, "latestversion.txt"), "DocSearcsql V2L1R5");
            // The field is private, so reflection sets it, and it must be set before any check
            // reads the file.
            typeof(versioncheck.versioncheck).GetField("inipath", BindingFlags.NonPublic | BindingFlags.Instance).SetValue(v, dir);
        }

        bool Vup(string version, string product = "DocSearcsql")
        {
            object status = null;
            v.check_VupStatus(product, version, ref status);
            return (bool)status;
        }

        [Fact]
        public void check_VupStatus_is_true_only_for_an_older_running_version()
        {
            // Older versions that differ in V, L or R are expected to give true, and equal or
            // newer ones false.
            Assert.True(Vup("V1L9R9"));
            Assert.True(Vup("V2L0R9"));
            Assert.True(Vup("V2L1R4"));
            Assert.False(Vup("V2L1R5"));
            Assert.False(Vup("V2L2R0"));
            Assert.False(Vup("V3L0R0"));
        }

        [Fact]
        public void get_latestversion_gives_3_for_another_product()
        {
            object result = null;
            v.get_latestversion("OtherProduct", ref result);
            Assert.Equal("3", result);
            Assert.False(Vup("V1L0R0", "OtherProduct"));
        }
    }
}
