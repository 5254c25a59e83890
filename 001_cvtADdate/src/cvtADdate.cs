/*
 * Parses the input as a date and rewrites it as yyyy/MM/dd, reporting the outcome through a
 * numeric result code instead of throwing.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace cvtADdate
{
    /// <summary>
    /// 和暦日付判定
    /// </summary>
    public class cvtADdate
    {
        private string copyright;

        /// <summary>
        /// 和暦日付判定
        /// </summary>
        public cvtADdate() {

            copyright = "copyright Example Software Works";
        }

        /// <summary>
        /// 和暦日付判定
        /// </summary>
        /// <param name="targetdate">変換対象日付</param>
        /// <param name="cvtdate">変換変更後日付</param>
        /// <param name="result">      0:正常変換
        ///                            1:空欄入力エラー、2:対象日付名得仕様エラー 3:その他エラー</param>
        public void ConvertDate(object targetdate, ref object cvtdate, ref object result)
        {
            DateTime Wdate;

            // The output is emptied first, so every early return and caught failure leaves it
            // empty.
            cvtdate = "";

            //対象日付未入力
            if (Operators.ConditionalCompareObjectEqual(targetdate, "", false))
            {
                result = 1;
                return;
            }

            try
            {
                // DateTime.Parse reads the text using the current culture's date conventions.
                Wdate = DateTime.Parse(Conversions.ToString(targetdate));
                // A single-digit month or day comes out zero-padded, because MM and dd are
                // two-digit fields.
                cvtdate = Strings.Format(Wdate, "yyyy/MM/dd");
                result = 0;
            }
            catch (ArgumentNullException ex)
            {
                // Registers the exception with the Visual Basic error state and then clears it, so
                // nothing is left pending.
                ProjectData.SetProjectError(ex);
                // A null input is reported with the same code as a blank one.
                result = 1;
                ProjectData.ClearProjectError();
            }
            catch (FormatException ex)
            {
                ProjectData.SetProjectError(ex);
                result = 2;
                ProjectData.ClearProjectError();
            }
            catch (Exception ex3)
            {
                ProjectData.SetProjectError(ex3);
                result = 3;
                ProjectData.ClearProjectError();
            }
        }
    }
}
