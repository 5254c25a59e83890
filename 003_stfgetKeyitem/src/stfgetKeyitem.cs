/*
 * Reads and edits a comma-separated document-kind list (文書の種類.csv) and a per-kind item definition
 * list stored under an environment folder, reporting status through a ref int Result. StackKeyitem
 * checks the paths, loads the kind list, confirms the kind is listed, then loads 項目定義_<kind>.csv.
 * It also saves the environment path in EnvFolderPath, which GetSetFileName reuses, so
 * StackKeyitem must run first. In each kind row, column 0 holds the kind name, column 1 the format
 * file name and column 2 the ini folder. The two Put methods rewrite one column of the matching
 * rows and write the whole list back over 文書の種類.csv.
 */
using System;
using System.Collections.Generic;
using StackMasterlist;
using System.IO;
using Microsoft.VisualBasic;
using PutMasterlist;


namespace stfgetKeyitem
{
    public class stfgetKeyitem
    {

        /// <summary>
        /// Every file load in this class goes through Master, and every write-back goes through
        /// PutMasterlist.
        /// </summary>
        public StackMasterlist.StackMasterlist Master;
        public PutMasterlist.PutMasterlist PutMasterlist;
        private string copyright;
        /// <summary>
        /// Set by GetSetFileName from column 1 of the first matching kind row; it stays "" when no
        /// row matches.
        /// </summary>
        public string SetFileName;
        public string SetIniFolder;
        /// <summary>
        /// KeyDsp through KeyAlign hold columns 1 to 6 of the row matched by GetKeyitemDef, and
        /// each call resets them all to "".
        /// </summary>
        public string KeyDsp;
        public string KeyName;
        public string KeyType;
        public string KeyWidth;
        public string Keyime;
        public string KeyAlign;
        /// <summary>
        /// Written only by StackKeyitem and read by GetSetFileName, which links the two calls.
        /// </summary>
        private string EnvFolderPath;
        public stfgetKeyitem()
        {
            this.Master = new StackMasterlist.StackMasterlist();
            PutMasterlist = new PutMasterlist.PutMasterlist();
            this.copyright = "copyright PRIBERIX SYSTEM SOLUTION";
        }

        /// <summary>
        /// 環境フォルダの文書の種類.CSV／項目定義_****.CSVをスタックする
        /// </summary>
        /// <param name="EnvPath">環境フォルダのフォルダパス</param>
        /// <param name="DocKindName">文書名</param>
        /// <param name="DocKindlist">文書の種類データリストのスタック場所</param>
        /// <param name="ItemDeflist">項目定義リストのスタック場所</param>
        /// <param name="Result">OK=0以外　エラーコード10:フォルダパスまたは文書名が空白 11：フォルダが存在しない 12：文書の種類.CSVが存在しない 
        /// 13：文書が存在しない 14：文書フォルダが存在しない 15：項目定義.csvが存在しない 90:システムエラー</param>
        public void StackKeyitem(string EnvPath, string DocKindName, ref List<string> DocKindlist, ref List<string> ItemDeflist, ref int Result)
        {
            // New lists replace the caller's. After an early error the caller gets empty lists,
            // but after codes 13 to 15 DocKindlist is already filled.
            DocKindlist = new List<string>();
            ItemDeflist = new List<string>();
            EnvFolderPath = EnvPath;
            // Every path below overwrites this: 0 on success, 10 to 15 for a failed check, 90 for
            // an exception.
            Result = 99;

            try
            {
                // Only an empty string gives 10 here. A null EnvPath falls through to
                // Directory.Exists, which returns false, giving 11.
                if (EnvPath == "") { Result = 10; return; }
                if (DocKindName == "") { Result = 10; return; }

                if (Directory.Exists(EnvPath) == false) { Result = 11; return; }
                string chk_path = EnvPath + "\\" + "文書の種類.csv";
                if (File.Exists(chk_path) == false) { Result = 12; return; }
                Master.StackDBlist(chk_path, ref DocKindlist);
                string[] wkDoc;
                bool isDocKind = false;

                // The kind name is compared, case-sensitively, only with the first column of each
                // row.
                for (int i = 0; i <= DocKindlist.Count - 1; i++)
                {
                    wkDoc = DocKindlist[i].Split(',');
                    if (wkDoc.Length > 0)
                    {
                        if (DocKindName == wkDoc[0])
                        {
                            isDocKind = true;
                            break;
                        }
                    }
                }
                if (isDocKind==false) { Result = 13; return; }
                string doc_path = EnvPath + "\\" + DocKindName;
                if (Directory.Exists(doc_path) == false) { Result = 14; return; }
                // For example, EnvPath "C:\env" and kind "Invoice" give
                // C:\env\Invoice\項目定義_Invoice.csv.
                string item_path = doc_path + "\\" + "項目定義_" + DocKindName + ".csv";
                if (File.Exists(item_path) == false) { Result = 15; return; }
                Master.StackDBlist(item_path, ref ItemDeflist);
                Result = 0;
            }
            catch (Exception ex){Result = 90;}

        }

        /// <summary>
        /// SetFileName変数に書式ファイル名をセットします
        /// </summary>
        /// <param name="DocKindName">文書名</param>
        /// <param name="DocKindlist">文書の種類データリストのスタック場所</param>
        /// <param name="Result">処理結果コード  0:正常
        ///                                     20 文書名がマスターと一致しない
        ///                                     90 システムエラー</param>
        public void GetSetFileName(string DocKindName, ref List<string> DocKindlist ,ref int Result)
        {
            SetFileName = "";
            Result = 0;

            {
                // The caller's list is handed to StackDBlist again, with the file path that
                // StackKeyitem last checked, so the scan below works on this reload rather than on
                // the list as passed.
                string chk = EnvFolderPath + "\\" + "文書の種類.csv";

                Master.StackDBlist(chk, ref DocKindlist);
            }

            // 文書名から書式セット名を引っぱる
            try
            {
                for (int i = 0; i <= DocKindlist.Count - 1; i++)
                {
                    string[] wk = DocKindlist[i].Split(',');
            		// Rows with fewer than two columns are skipped. The first matching row wins
            		// and returns with Result still 0.
            		if (wk.Length < 2)
                    {
						continue;
            		}

                    if (DocKindName == wk[0])
                    {
                        SetFileName = wk[1];
                        return;
                    }
                }
            	
            	// Reached only when no row matched.
            	Result = 20;
            }
            catch (Exception ex)
            {
                Result = 90;
                return;
            }

        }



        /// <summary>
        /// 項目定義から 表示名・項目名・項目形式・項目幅・IME・項目寄せ　を取得する
        /// </summary>
        /// <param name="ItemDeflist">項目定義リストのスタック場所</param>
        /// <param name="ItemNo">項目番号</param>
        /// <param name="Result">結果格納場所 0=OK 30:ItemNo が空白 31:ItemNoが数値外 32:項目定義の列数が不正</param>
        public void GetKeyitemDef(string DocKindName ,List<string> ItemDeflist,string ItemNo, ref int Result)
        {
            Result = 0;
            KeyDsp = "";
            KeyName = "";
            KeyType = "";
            KeyWidth = "";
            Keyime = "";
            KeyAlign = "";

            try
            {
                // IsNumeric also accepts forms like "03", and those match only a row labelled
                // KeyItem03, not KeyItem3.
                if(ItemNo=="") { Result = 30; return; }
                if(Information.IsNumeric(ItemNo) == false) { Result = 31; return; }

                for (int i = 0; i <= ItemDeflist.Count - 1; i++)
                {
                    string[] wk = ItemDeflist[i].Split(',');

                    // Each row scanned before the match must have exactly seven columns, or the
                    // search stops with 32. Rows after the match are never checked.
                    if (wk.Length != 7)
                    {
                        Result = 32;
                        return;
                    }
                    // For example, ItemNo "2" matches "KeyItem2,Code,CODE,TEXT,10,off,left", so
                    // KeyDsp becomes "Code" and KeyAlign becomes "left". If no row matches, Result
                    // stays 0 and all fields stay "".
                    if ("KeyItem" + ItemNo == wk[0])
                    {
                        KeyDsp = wk[1];
                        KeyName = wk[2];
                        KeyType = wk[3];
                        KeyWidth = wk[4];
                        Keyime = wk[5];
                        KeyAlign = wk[6];
                        break;
                    }

                }
          }
            catch (Exception ex) { }
        }





        // 文書の種類から.iniファイル保存先フォルダパスを取得します。

        public void GetiniFolder(string EnvPath,string DocKindName, ref List<string> DocKindlist, ref int Result)
        {
            this.SetIniFolder = "";

            string[] wk;

            // The list is used as given, without reloading. The loop does not stop at a match, so
            // the last matching row with three or more columns decides SetIniFolder.
            for (int i = 0; i <= DocKindlist.Count-1; i++)
            {
                wk = DocKindlist[i].Split(',');
                if (DocKindName == wk[0])
                {
                    // A matching row with only one or two columns leaves SetIniFolder unchanged.
                    switch (wk.Length)
                    {
                        case 0:
                        case 1:
                        case 2:
                            break;
                        default:
                            this.SetIniFolder = wk[2];
                            break;
                    }
                }
            }


        }

        /// <summary>
        /// 書式ファイルの[環境定義　が記載されたパスを上書き登録する
        /// </summary>
        /// <param name="EnvPath">環境フォルダのフォルダパス</param>
        /// <param name="DocKindName">Envの文書</param>
        /// <param name="DocKindlist">文書の種類データリスト</param>
        /// <param name="FnameDefine">環境定義が登録された書式ファイルのフォルダパス</param>
        /// <param name="Result">処理結果コード 0:Success</param>
        public void PutDocKind_FnameDefine(string EnvPath, string DocKindName ,ref List<string> DocKindlist,string FnameDefine,ref int Result)
        {
            string[] wk;
            // Every row whose first column matches is rewritten, not just the first one.
            for(int i = 0; i <= DocKindlist.Count-1; i++)
            {
                wk = DocKindlist[i].Split(',');
                if(DocKindName == wk[0])
                {
                    // Column 1 becomes FnameDefine, column 2 is kept (or left empty if absent),
                    // and any later columns are dropped. For example, "Invoice,old.fmt,C:\ini,x"
                    // becomes "Invoice,new.fmt,C:\ini".
                    switch (wk.Length)
                    {
                        case 0:
                            continue;
                        case 1:
                            DocKindlist[i] = wk[0] + "," + FnameDefine + ",";
                            break;
                        case 2:
                            DocKindlist[i] = wk[0] + "," + FnameDefine + ",";
                            break;
                        default:
                            DocKindlist[i] = wk[0] + "," + FnameDefine + "," + wk[2];
                            break;
                    }

                }
            }

            string chk_path = EnvPath + "\\" + "文書の種類.csv";
            // The whole list, edited rows included, replaces the file it was read from, and Result
            // is then set to 0.
            this.PutMasterlist.PutDBlist(chk_path, DocKindlist);  // もとのパスに上書きする
            Result = 0;
        }


        /// <summary>
        /// 書式ファイルの[ini folder が記載されたパスを上書き登録する
        /// </summary>
        /// <param name="EnvPath">環境フォルダのフォルダパス</param>
        /// <param name="DocKindName">Envの文書</param>
        /// <param name="DocKindlist">文書の種類データリスト</param>
        /// <param name="IniFolder">階層がわかるiniファイルが保存されているディレクトリ</param>
        /// <param name="Result">処理結果コード 0:Success</param>
        public void PutDocKind_iniFolder(string EnvPath,string DocKindName, ref List<string> DocKindlist, string IniFolder, ref int Result)
        {
            string[] wk;
            for (int i = 0; i <= DocKindlist.Count-1; i++)
            {
                wk = DocKindlist[i].Split(',');
                if (DocKindName == wk[0])
                {
                    // Column 1 is kept (empty if absent) and column 2 becomes IniFolder. For
                    // example, "Invoice" becomes "Invoice,,C:\ini", and "Invoice,a.fmt,old,x"
                    // becomes "Invoice,a.fmt,C:\ini".
                    switch (wk.Length)
                    {
                        case 0:
                            continue;
                        case 1:
                            DocKindlist[i] = wk[0] + ",," + IniFolder;
                            break;
                        case 2:
                            DocKindlist[i] = wk[0] + "," + wk[1] + "," + IniFolder;
                            break;
                        default:
                            DocKindlist[i] = wk[0] + "," + wk[1] + "," + IniFolder;
                            break;
                    }

                }
            }

            string chk_path = EnvPath + "\\" + "文書の種類.csv";
            // Same write-back as PutDocKind_FnameDefine: the full list overwrites 文書の種類.csv in
            // EnvPath.
            this.PutMasterlist.PutDBlist(chk_path, DocKindlist);
            Result = 0;
        }

    }
}
