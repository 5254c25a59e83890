/*
 * Tests stfEditFname in two ways. Getfnamepath looks a document kind up in 文書の種類.csv of an
 * environment folder and returns its naming rule, its optional initial folder and a result code.
 * EditFixedStr and EditRegDate each append a piece to a file name held in a ref string.
 */
using System.IO;
using Xunit;

namespace LibTests
{
    public class StfEditFnameTests
    {
        readonly stfEditFname.stfEditFname f = new stfEditFname.stfEditFname();
        string rule, folder;

        int Get(string env, string kind)
        {
            // rule and folder are reset to "-" before each call, so an output the method leaves
            // untouched shows as "-". For 請求書 the line has no third field, and folder stays "-".
            rule = "-"; folder = "-";
            int r = -1;
            f.Getfnamepath(env, kind, ref rule, ref folder, ref r);
            return r;
        }

        [Fact]
        public void Getfnamepath_gives_the_rule_and_the_initial_folder_of_the_kind()
        {
            var env = TestEnv.NewDir();
            TestEnv.WriteSjis(Path.Combine(env, "文書の種類.csv"), @"見積書,見積_rule,C:\ini\見積", "請求書,請求_rule");
            foreach (var kind in new[] { "見積書", "請求書" })
            {
                Directory.CreateDirectory(Path.Combine(env, kind));
                // Each kind also gets its own folder holding a 項目定義 file, since without them the
                // call gives 14 or 15 rather than 0.
                TestEnv.WriteSjis(Path.Combine(env, kind, "項目定義_" + kind + ".csv"), "KeyItem1,取引先,Torihiki,T,10,H,L");
            }
            Assert.Equal(0, Get(env, "見積書"));
            Assert.Equal(("見積_rule", @"C:\ini\見積"), (rule, folder));
            Assert.Equal(0, Get(env, "請求書"));
            Assert.Equal(("請求_rule", "-"), (rule, folder));
        }

        [Fact]
        public void Getfnamepath_gives_a_code_for_each_missing_piece()
        {
            var env = TestEnv.NewDir();
            // Codes are checked in the order the pieces appear. 10 is a null or empty folder or
            // kind, 11 a missing environment folder, 12 no 文書の種類.csv, 13 a kind not listed, 14 no
            // folder for the kind and 15 no item definition file in it.
            Assert.Equal(10, Get(null, "請求書"));
            Assert.Equal(10, Get(env, ""));
            Assert.Equal(11, Get(Path.Combine(env, "none"), "請求書"));
            Assert.Equal(12, Get(env, "請求書"));
            TestEnv.WriteSjis(Path.Combine(env, "文書の種類.csv"), "請求書,請求_rule");
            Assert.Equal(13, Get(env, "領収書"));
            Assert.Equal(14, Get(env, "請求書"));
            Directory.CreateDirectory(Path.Combine(env, "請求書"));
            Assert.Equal(15, Get(env, "請求書"));
        }

        [Fact]
        public void EditFixedStr_appends_the_text_without_its_at_marks()
        {
            var name = "請求書_";
            f.EditFixedStr("@控え@", ref name);
            Assert.Equal("請求書_控え", name);
        }

        [Fact]
        public void EditRegDate_appends_the_time_stamp_in_the_chosen_format()
        {
            string Edit(string format, string stamp)
            {
                var name = "A_";
                f.EditRegDate(format, stamp, ref name);
                return name;
            }
            Assert.Equal("A_2024-0105-123456", Edit("{yyyy-mmdd-HHMMSS}", "2024-0105-123456"));
            Assert.Equal("A_20240105", Edit("{yyyymmdd}", "2024-0105-123456"));
            Assert.Equal("A_2024-0105", Edit("{yyyy-mmdd}", "2024-0105-123456"));
            // An unknown format appends nothing. So does a stamp not in the yyyy-mmdd-HHMMSS form,
            // as the next line shows.
            Assert.Equal("A_", Edit("{other}", "2024-0105-123456"));
            Assert.Equal("A_", Edit("{yyyymmdd}", "20240105123456"));
        }
    }
}
