/*
 * Checks the three result codes of cvtADdate.ConvertDate: a date it can read gives 0 with the date
 * as zero-padded yyyy/MM/dd, an empty string gives 1, and other text gives 2.
 */
using Xunit;

namespace LibTests
{
    public class CvtADdateTests
    {
        [Fact]
        public void ConvertDate_gives_the_date_and_its_codes()
        {
            var c = new cvtADdate.cvtADdate();
            object outDate = null, result = null;
            c.ConvertDate("2024/1/5", ref outDate, ref result);
            Assert.Equal("2024/01/05", outDate);
            Assert.Equal(0, result);
            c.ConvertDate("", ref outDate, ref result);
            Assert.Equal(1, result);
            c.ConvertDate("not a date", ref outDate, ref result);
            Assert.Equal(2, result);
        }
    }
}
