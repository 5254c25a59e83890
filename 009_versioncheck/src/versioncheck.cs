/*
 * Decides whether a newer release of an application exists by downloading a version text file and
 * comparing version numbers. Check_Conection must run first, because it stores the folder path in
 * inipath and saves the download there as latestversion.txt. check_VupStatus then splits the
 * caller's version string into V, L and R parts and reads the downloaded file through
 * get_latestversion. Only when that step yields "0" does it call check_latestversion, which
 * compares the three parts in order. Results pass back through ref object parameters and shared
 * private fields, and parsing or comparison errors are shown in message boxes rather than thrown.
 */
using System;
using System.Collections.Generic;
using Microsoft.VisualBasic;

namespace versioncheck
{
    public class versioncheck
    {
        public StackMasterlist.StackMasterlist Master = new StackMasterlist.StackMasterlist();    //class変数
        private string copyright = "copyright Contoso Works";
        private string inipath;
        /// <summary>
        /// Lines read from the downloaded file; only the first entry is used.
        /// </summary>
        List<string> lastversionlist;
        private string apcurrentV;
        private string apcurrentL;
        private string apcurrentR;
        private string aplatestName;
        private string aplatestV;
        private string aplatestL;
        private string aplatestR;
        /// <summary>
        /// Status code from get_latestversion: "0" once the latest version is parsed, "3" on a name
        /// mismatch, otherwise empty.
        /// </summary>
        private string Result;

        public void Check_Conection(object SysComPath, ref object InternetConectflag)
        {
            inipath = Convert.ToString(SysComPath);

            try
            {
                // The old copy is deleted first so that a failed download leaves no file, and
                // get_latestversion then returns an empty result instead of using stale data.
                if (System.IO.File.Exists(SysComPath + "\\latestversion.txt"))
                {
                    System.IO.File.Delete(SysComPath + "\\latestversion.txt");
                }
            }
            catch (Exception ex)
            {
            }
            try
            {
                new Microsoft.VisualBasic.Devices.Computer().Network.DownloadFile("https://www.vendor.example/download/client/version.txt", SysComPath + "\\latestversion.txt");

                InternetConectflag = true;
            }
            catch (Exception ex)
            {
                InternetConectflag = false;
            }
        }

        public void check_VupStatus(object apCurrentName, object apcurrentVersion, ref object vupstatus)
        {
            edit_apcurrentVersion(apcurrentVersion);
            // Stays false unless the comparison below runs and finds the current version older.
            vupstatus = false;

            object latestResult = Result;
            get_latestversion(apCurrentName, ref latestResult);
            Result = Convert.ToString(latestResult);

            if (Result == "0")
            {
                vupstatus = false;
                check_latestversion(apcurrentV, apcurrentL, apcurrentR, ref vupstatus);
            }
        }

        public void edit_apcurrentVersion(object apcurrentVersion)
        {
            try
            {
                apcurrentV = "";
                apcurrentL = "";
                apcurrentR = "";

                // Expects the form V<v>L<l>R<r>; for "V1L2R3" the splits give "1", "2" and "3".
                // Text before the V is dropped, and a missing letter throws an index error that
                // goes to the message box.
                string[] parts = Convert.ToString(apcurrentVersion).Split('V');
                parts = parts[1].Split('L');
                apcurrentV = parts[0];
                parts = parts[1].Split('R');
                apcurrentL = parts[0];
                apcurrentR = parts[1];
            }
            catch (Exception ex)
            {
                Interaction.MsgBox("現在のプログラムのVLR分解処理でエラーが発生しました。\r\nエラー内容：" + ex.Message + "\r\nエラーの対処を行ってから再度実行してください",
                    MsgBoxStyle.Critical, "edit_apcurrentVersion");
            }
        }

        public void get_latestversion(object apCurrentName, ref object Result)
        {
            aplatestName = "";
            aplatestV = "";
            aplatestL = "";
            aplatestR = "";
            Result = "";

            try
            {
                lastversionlist = new List<string>();
                string filePath = inipath + "\\latestversion.txt";
                if (!System.IO.File.Exists(filePath))
                {
                    return;
                }

                Master.StackDBlist(filePath, ref lastversionlist);
                if (lastversionlist.Count == 0)
                {
                    return;
                }

                // The first line holds the application name and its version separated by a space,
                // for example "App V1L2R3".
                string[] parts = lastversionlist[0].Split(' ');
                aplatestName = parts[0];
                if (!string.Equals(Convert.ToString(apCurrentName), aplatestName))
                {
                    Result = "3";
                    return;
                }

                parts = parts[1].Split('V');
                string latestV = parts[1];
                parts = latestV.Split('L');
                latestV = parts[0];
                parts = parts[1].Split('R');
                string latestL = parts[0];
                string latestR = parts[1];

                // If any part is non-numeric, Result stays empty and no comparison is made.
                if (!Information.IsNumeric(latestV))
                {
                    return;
                }
                if (!Information.IsNumeric(latestL))
                {
                    return;
                }
                if (!Information.IsNumeric(latestR))
                {
                    return;
                }

                aplatestV = latestV;
                aplatestL = latestL;
                aplatestR = latestR;
                // Boxed integer 0; check_VupStatus converts it to the string "0".
                Result = 0;
            }
            catch (Exception ex)
            {
                Interaction.MsgBox("最新バージョンの取得処理でエラーが発生しました。\r\nエラー内容：" + ex.Message + "\r\nエラーの対処を行ってから再度実行してください",
                    MsgBoxStyle.Critical, "get_latestversion");
            }
        }

        /// <summary>
        /// These parameters hide the same-named fields, but the latest values still come from the
        /// fields set by get_latestversion.
        /// </summary>
        public void check_latestversion(object apcurrentV, object apcurrentL, object apcurrentR, ref object vupstatus)
        {
            try
            {
                vupstatus = false;

                // V, then L, then R are compared as decimals, and the first unequal part decides.
                // Current 1.2.3 against latest 1.3.0: V is equal and L has 2 < 3, so the result is
                // true. Equal versions end false.
                int compareV = decimal.Compare(decimal.Parse(Convert.ToString(apcurrentV)), decimal.Parse(aplatestV));
                if (compareV != 0)
                {
                    vupstatus = compareV < 0;
                    return;
                }

                int compareL = decimal.Compare(decimal.Parse(Convert.ToString(apcurrentL)), decimal.Parse(aplatestL));
                if (compareL != 0)
                {
                    vupstatus = compareL < 0;
                    return;
                }

                if (decimal.Compare(decimal.Parse(Convert.ToString(apcurrentR)), decimal.Parse(aplatestR)) < 0)
                {
                    vupstatus = true;
                }
            }
            catch (Exception ex)
            {
                Interaction.MsgBox("最新バージョンとの比較処理でエラーが発生しました。\r\nエラー内容：" + ex.Message + "\r\nエラーの対処を行ってから再度実行してください",
                    MsgBoxStyle.Critical, "check_latestversion");
            }
        }
    }
}
