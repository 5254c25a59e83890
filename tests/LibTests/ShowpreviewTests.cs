/*
 * Tests showpreview in two ways. StackKeyWordLayout fills six ref values from the seven-field line
 * of one key item in an item definition CSV. getKeyWidth gives a display width from a key's type,
 * character count and input mode.
 */
using System.IO;
using Xunit;

namespace LibTests
{
    public class ShowpreviewTests
    {
        readonly stfKeyPreview.showpreview p = new stfKeyPreview.showpreview();

        [Fact]
        public void StackKeyWordLayout_takes_the_seven_field_line_of_the_item()
        {
            var file = Path.Combine(TestEnv.NewDir(), "項目定義_請求書.csv");
            // The first KeyItem2 line has only three fields, so the expected values come from the
            // later, complete KeyItem2 line.
            TestEnv.WriteSjis(file, "KeyItem1,取引先,Torihiki,T,10,H,L", "KeyItem2,金額,Kingaku", "KeyItem2,金額,Kingaku,K,8,D,R");
            object dsp = null, name = null, type = null, chr = null, ime = null, align = null;
            p.StackKeyWordLayout(file, "KeyItem2", ref dsp, ref name, ref type, ref chr, ref ime, ref align);
            Assert.Equal(new object[] { "金額", "Kingaku", "K", "8", "D", "R" }, new[] { dsp, name, type, chr, ime, align });
        }

        [Fact]
        public void StackKeyWordLayout_leaves_the_values_when_the_file_is_missing()
        {
            // dsp starts as "keep" so the test can show that a missing file leaves the ref values
            // as they were.
            object dsp = "keep", name = null, type = null, chr = null, ime = null, align = null;
            p.StackKeyWordLayout(Path.Combine(TestEnv.NewDir(), "none.csv"), "KeyItem1", ref dsp, ref name, ref type, ref chr, ref ime, ref align);
            Assert.Equal("keep", dsp);
        }

        object Width(string type, string chr, string ime)
        {
            object w = null;
            p.getKeyWidth("KeyItem1", type, chr, ime, ref w);
            return w;
        }

        [Fact]
        public void getKeyWidth_uses_the_rule_of_the_key_type()
        {
            Assert.Equal(146, Width("T", "10", "H"));  // 全角: (10-1)*14+20
            Assert.Equal(272, Width("T", "25", "H"));
            Assert.Equal(90, Width("T", "10", "D"));   // 数字入力の文字: 数値の幅
            // Traced: (5-1)*7+20 = 48. In the next line, 15 gives (15-1)*7+20 = 118, plus 14 makes
            // 132.
            Assert.Equal(48, Width("N", "5", "D"));    // (5-1)*7+20
            Assert.Equal(132, Width("N", "15", "D"));  // 15..22 は +14
            Assert.Equal(202, Width("N", "30", "D"));
            Assert.Equal(48, Width("K", "4", "D"));
            Assert.Equal(160, Width("K", "25", "D"));
            // A key type other than T, N or K leaves the width null.
            Assert.Null(Width("X", "10", "H"));
        }
    }
}
