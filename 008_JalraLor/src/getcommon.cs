/*
 * Loads three folder paths from a Shift_JIS SystemCommon.ini into the public fields sysenv,
 * sysdata and syslog. Common opens the file, retrying while other I/O errors occur, buffers every
 * line, releases the file, then scans the buffer for the three keys. A missing folder or file
 * shows a critical message box and returns with the fields untouched, so they stay null unless
 * Common has run and found the key.
 */
using Microsoft.VisualBasic;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Threading;

namespace JalraLor
{


    //***************************************************************************
    // GetCommon クラス
    //***************************************************************************
    public class getcommon
    {
        // 権利
        private string copyright;

        // データベース空間フォルダ
        public string sysdata;

        // システム空間フォルダ
        public string sysenv;

        // ログフォルダ
        public string syslog;

        /// <summary>
        /// 権利情報を保持
        /// </summary>
        public getcommon()
        {
            // Copyright
            this.copyright = "copyright PRIBERIX SYSTEM SOLUTION";
        }

        /// <summary>
        /// SystemCommon.iniからフォルダを取得する
        /// </summary>
        public void Common(string SysComPath)
        {
            // The name is joined with a backslash, so "C:\Sys" yields "C:\Sys\SystemCommon.ini".
            string FileName = SysComPath + @"\SystemCommon.ini";

            FileStream FStrmCommonini;

            StreamReader SRdrCommonini = null;

            string strLine;

            // 1行のデータ格納用バッファ
            List<string> strBuf;

            // エラー対応変数
            int RetryCount = 0;

            // Commonini一部取得

            while (true)
            {
                #region "SystemCommon.iniのオープン処理"
                // The loop ends only through the break after a successful open or a return from a
                // catch.
                try
                {
                    // FileをOpen
                    FStrmCommonini = new FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.Read);

                    // Fileを読み込み
                    SRdrCommonini = new StreamReader(FStrmCommonini, Encoding.GetEncoding("shift_jis"));
                }
                catch (DirectoryNotFoundException)
                {
                    Information.Err().Clear();
                    Interaction.MsgBox(FileName + " というフォルダが存在しませ" + "\r\n\r\n" + "動作環境設定を行ってから一旦プログラムを終了後、再度実行して下さい。", MsgBoxStyle.Critical, "SystemCommon");
                    return;
                }
                catch (FileNotFoundException)
                {
                    Information.Err().Clear();
                    Interaction.MsgBox(FileName + " というフォルダが存在しません" + "\r\n\r\n" + "動作環境設定を行ってから一旦プログラムを終了後、再度実行して下さい。", MsgBoxStyle.Critical, "SystemCommon");
                    return;
                }
                catch (IOException ex)
                {
                    // The two catches above must precede this one because their exception types
                    // derive from IOException, which would otherwise absorb them.
                    Information.Err().Clear();

                    // The first 60 failures each wait 3 seconds, about three minutes in all, and
                    // the 61st failure gives up.
                    RetryCount = RetryCount + 1;

                    // 最大60回まで試した場合Exit
                    if (RetryCount > 60)
                    {
                        Interaction.MsgBox(FileName + "　" + "のOpen処理でエラーが発生しました。" + "\r\n" + "エラー内容：" + ex.Message + "\r\n" + "エラーの対処を行ってから再度実行してください", MsgBoxStyle.Critical, "SystemCommon");
                        return;
                    }

                    Thread.Sleep(3000);
                    Information.Err().Clear();
                    continue;
                }

                #endregion

                break;
            }

            if (RetryCount > 0)
            {
                RetryCount = 0;
            }

            // ReadLine returns null at end of file, ending the buffering loop; an empty file
            // leaves the buffer empty and all fields unset.
            strLine = SRdrCommonini.ReadLine();
            strBuf = new List<string>();

            while (strLine != null)
            {
                // 1行をバッファへ格納
                strBuf.Add(strLine);

                // 次の行を読み込む
                strLine = SRdrCommonini.ReadLine();
            }

            // The reader is closed before parsing so the file is not held open while the lines are
            // scanned.
            SRdrCommonini.Close();
            SRdrCommonini.Dispose();


            // 保存パスフォルダ取り出し
            for (int i = 0, loopTo = strBuf.Count - 1; i <= loopTo; i++)
            {
                // Comparing lengths tests whether the key appears anywhere in the line, not only
                // at its start; a later matching line overwrites an earlier one.
                if (strBuf[i].Length != strBuf[i].Replace("SystemEnvFolder=", "").Length)
                {
                    sysenv = strBuf[i].Replace("SystemEnvFolder=", "");
                    // For example, SystemEnvFolder="D:\Env" becomes D:\Env once the key and every
                    // double quote are removed.
                    sysenv = sysenv.Replace(@"""", "");
                }

                if (strBuf[i].Length != strBuf[i].Replace("SystemDataFolder=", "").Length)
                {
                    sysdata = strBuf[i].Replace("SystemDataFolder=", "");
                    sysdata = sysdata.Replace(@"""", "");
                }

                if (strBuf[i].Length != strBuf[i].Replace("SystemLogFolder=", "").Length)
                {
                    syslog = strBuf[i].Replace("SystemLogFolder=", "");
                    syslog = syslog.Replace(@"""", "");
                }

            }

        }
    }
}
