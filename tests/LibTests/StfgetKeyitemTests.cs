/*
 * Tests stfgetKeyitem in three ways. It loads an environment's kind list and one kind's item
 * definitions into ref lists. It copies a kind's rule, ini folder and one item's fields into its
 * public fields. It rewrites 文書の種類.csv, which is read back through StackMasterlist.StackDBlist.
 * Codes are 0 on success, 10 to 15 for missing pieces, 20 for an unknown kind, and 30 to 32 for a
 * bad item number or a short definition line.
 */
using System.Collections.Generic;
using System.IO;
using Xunit;

namespace LibTests
{
    public class StfgetKeyitemTests
    {
        readonly stfgetKeyitem.stfgetKeyitem k = new stfgetKeyitem.stfgetKeyitem();
        /// <summary>
        /// xUnit makes a new instance for each test, so these lists start empty in every test;
        /// StackKeyitem fills them through ref.
        /// </summary>
        List<string> kinds = new List<string>(), items = new List<string>();

        // 環境フォルダ: 文書の種類.csv, 請求書\項目定義_請求書.csv
        static string MakeEnv()
        {
            var env = TestEnv.NewDir();
            TestEnv.WriteSjis(Path.Combine(env, "文書の種類.csv"), @"見積書,見積_rule,C:\ini\見積", "請求書,請求_rule");
            Directory.CreateDirectory(Path.Combine(env, "請求書"));
            TestEnv.WriteSjis(Path.Combine(env, "請求書", "項目定義_請求書.csv"), "KeyItem1,取引先,Torihiki,T,10,H,L");
            return env;
        }

        int Stack(string env, string kind)
        {
            int r = -1;
            k.StackKeyitem(env, kind, ref kinds, ref items, ref r);
            return r;
        }

        static List<string> ReadBack(string env)
        {
            var got = new List<string>();
            new StackMasterlist.StackMasterlist().StackDBlist(Path.Combine(env, "文書の種類.csv"), ref got);
            return got;
        }

        [Fact]
        public void StackKeyitem_reads_the_kind_list_and_the_item_definitions()
        {
            Assert.Equal(0, Stack(MakeEnv(), "請求書"));
            // Lines are kept whole, not split into fields, in both lists.
            Assert.Equal(new[] { @"見積書,見積_rule,C:\ini\見積", "請求書,請求_rule" }, kinds);
            Assert.Equal(new[] { "KeyItem1,取引先,Torihiki,T,10,H,L" }, items);
        }

        [Fact]
        public void StackKeyitem_gives_a_code_for_each_missing_piece()
        {
            var env = TestEnv.NewDir();
            // Same order of codes as Getfnamepath: empty input, missing folder, missing list file,
            // unlisted kind, missing kind folder, missing item definition file.
            Assert.Equal(10, Stack("", "請求書"));
            Assert.Equal(10, Stack(env, ""));
            Assert.Equal(11, Stack(Path.Combine(env, "none"), "請求書"));
            Assert.Equal(12, Stack(env, "請求書"));
            TestEnv.WriteSjis(Path.Combine(env, "文書の種類.csv"), "見積書,見積_rule", "請求書,請求_rule");
            Assert.Equal(13, Stack(env, "領収書"));
            Assert.Equal(14, Stack(env, "請求書"));
            Directory.CreateDirectory(Path.Combine(env, "請求書"));
            Assert.Equal(15, Stack(env, "請求書"));
        }

        [Fact]
        public void GetSetFileName_takes_the_rule_of_the_kind_or_gives_20()
        {
            var env = MakeEnv();
            // Filling kinds first is needed, since GetSetFileName is given that list to search. An
            // unlisted kind empties SetFileName and gives 20.
            Stack(env, "請求書");
            int r = -1;
            k.GetSetFileName("請求書", ref kinds, ref r);
            Assert.Equal(("請求_rule", 0), (k.SetFileName, r));
            k.GetSetFileName("領収書", ref kinds, ref r);
            Assert.Equal(("", 20), (k.SetFileName, r));
            TestEnv.WriteSjis(Path.Combine(env, "文書の種類.csv"), "見積書", "請求書,請求_rule");
            k.GetSetFileName("請求書", ref kinds, ref r);
            Assert.Equal(("請求_rule", 0), (k.SetFileName, r));
        }

        [Fact]
        public void GetKeyitemDef_fills_the_item_or_gives_30_31_32()
        {
            var defs = new List<string> { "KeyItem1,取引先,Torihiki,T,10,H,L", "KeyItem2,金額,Kingaku,K,8,D,R" };
            int r = -1;
            // Item number "2" selects the KeyItem2 line, and its fields two to seven go to KeyDsp,
            // KeyName, KeyType, KeyWidth, Keyime and KeyAlign.
            k.GetKeyitemDef("請求書", defs, "2", ref r);
            Assert.Equal(0, r);
            Assert.Equal(new[] { "金額", "Kingaku", "K", "8", "D", "R" }, new[] { k.KeyDsp, k.KeyName, k.KeyType, k.KeyWidth, k.Keyime, k.KeyAlign });
            // A number with no matching line still gives 0, with the fields left empty.
            k.GetKeyitemDef("請求書", defs, "3", ref r);
            Assert.Equal((0, "", ""), (r, k.KeyName, k.KeyType));
            // An empty number gives 30 and a number not in ASCII digits ("二") gives 31. A matching
            // line with six fields instead of seven gives 32.
            k.GetKeyitemDef("請求書", defs, "", ref r);
            Assert.Equal(30, r);
            k.GetKeyitemDef("請求書", defs, "二", ref r);
            Assert.Equal(31, r);
            k.GetKeyitemDef("請求書", new List<string> { "KeyItem1,取引先,Torihiki,T,10,H" }, "1", ref r);
            Assert.Equal(32, r);
        }

        [Fact]
        public void GetiniFolder_takes_the_third_field_only_when_there_is_one()
        {
            var list = new List<string> { @"見積書,見積_rule,C:\ini\見積", "請求書,請求_rule" };
            int r = 0;
            // The third field becomes SetIniFolder when the line has one. A two-field line gives
            // an empty string.
            k.GetiniFolder("", "見積書", ref list, ref r);
            Assert.Equal(@"C:\ini\見積", k.SetIniFolder);
            k.GetiniFolder("", "請求書", ref list, ref r);
            Assert.Equal("", k.SetIniFolder);
        }

        [Fact]
        public void PutDocKind_FnameDefine_rewrites_the_rule_and_keeps_the_ini_folder()
        {
            var env = TestEnv.NewDir();
            var list = new List<string> { @"見積書,見積_rule,C:\ini\見積", "請求書" };
            int r = -1;
            // The rule replaces the second field and a third field is kept. A line holding only
            // the kind gains the rule plus an empty ini field, hence the trailing comma expected
            // below.
            k.PutDocKind_FnameDefine(env, "見積書", ref list, "新_rule", ref r);
            k.PutDocKind_FnameDefine(env, "請求書", ref list, "請求_rule", ref r);
            Assert.Equal(0, r);
            Assert.Equal(new[] { @"見積書,新_rule,C:\ini\見積", "請求書,請求_rule," }, ReadBack(env));
        }

        [Fact]
        public void PutDocKind_iniFolder_rewrites_the_ini_folder_and_keeps_the_rule()
        {
            var env = TestEnv.NewDir();
            var list = new List<string> { "見積書,見積_rule", "請求書" };
            int r = -1;
            // The ini folder goes in as the third field. A line with no rule gets an empty rule
            // field first, giving "請求書,,E:\ini".
            k.PutDocKind_iniFolder(env, "見積書", ref list, @"D:\ini", ref r);
            k.PutDocKind_iniFolder(env, "請求書", ref list, @"E:\ini", ref r);
            Assert.Equal(0, r);
            Assert.Equal(new[] { @"見積書,見積_rule,D:\ini", @"請求書,,E:\ini" }, ReadBack(env));
        }
    }
}
