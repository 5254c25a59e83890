/*
 * Looks up a document kind's naming rule and initial folder in a CSV under an environment folder,
 * and builds a converted file name by appending pieces to a string the caller passes by reference.
 * Getfnamepath reads 文書の種類.csv through Master.StackDBlist, matches each row's first
 * comma-separated column against DocKindName, and reports the outcome in Result as a numeric code.
 * Each Edit method appends one piece to EditCvtFname, so the order of calls sets the order of the
 * pieces.
 */
using System;
using System.Collections.Generic;
using System.IO;
using StackMasterlist;


namespace stfEditFname
{
    public class stfEditFname
    {
        /// <summary>
        /// Shared reader that loads a CSV file into a list of lines; Getfnamepath uses it for the
        /// document kind table.
        /// </summary>
        public StackMasterlist.StackMasterlist Master = new StackMasterlist.StackMasterlist();

        string copyright = "copyright Sample Software";
       
        #region "フォルダ設定情報取得メソッド"
        public void Getfnamepath(string EnvPath,string DocKindName,ref string 設定済み命名規則 , ref string 設定済み初期フォルダ, ref int Result)
        {
            List<string> linelist = new List<string>();

            // Result codes: 10 missing argument, 11 no environment folder, 12 no kind CSV, 13 kind
            // not listed, 14 no kind folder, 15 no item definition CSV, 90 exception, 0 success.
            Result = 99;

            try
            {
                if (string.IsNullOrEmpty(EnvPath))
                {
                    Result = 10; 
                    return;
                }
                if (string.IsNullOrEmpty(DocKindName))
                {
                    Result  = 10;
                    return;
                }
                    
                if (Directory .Exists (EnvPath) == false)
                {
                    Result = 11; 
                    return;
                }
                   
                string strDP = EnvPath + @"\文書の種類.csv";
                if (File.Exists(strDP) == false )
                {
                     Result = 12;
                    return;
                }
                   
                // Fills linelist with the file's rows, which the loop below reads as kind,rule or
                // kind,rule,folder.
                Master.StackDBlist (strDP, ref linelist);

                bool find = false;
                string[] chklist;
                for (int i = 0; i <= linelist.Count - 1; i++)
                {
                    chklist = linelist[i].Split(',');
                    if (chklist.Length > 0)
                    {
                        // The first row whose first column equals DocKindName wins; the break
                        // means any later rows with the same kind are ignored.
                        if (DocKindName == chklist[0])
                        {
                            find = true;
                            // A matching row with one column, or with more than three, still
                            // counts as found but leaves both ref outputs as the caller passed
                            // them.
                            if (chklist.Length == 2)
                                設定済み命名規則 = chklist[1];
                            if (chklist.Length == 3)
                            {
                                設定済み命名規則 = chklist[1];
                                設定済み初期フォルダ = chklist[2];
                            }
                            // Success is set here but is overwritten by 14 or 15 if the kind's
                            // folder or its item definition file is missing.
                            Result = 0;
                            break;
                        }
                    }
                }
                if (find == false)
                {
                    Result = 13; 
                    return;
                }
                    

                string strdk = EnvPath + @"\" + DocKindName;
                if (Directory.Exists(strdk) == false)
                {
                    Result = 14;
                    return;
                }

                string itemdef = strdk + @"\項目定義_" + DocKindName + ".csv";
                if (File.Exists(itemdef) == false)
                {
                    Result = 15;
                    return;
                }
                   
            }             catch (Exception)            {                Result = 90;

            }
        }
        #endregion

        #region "変換ストリング編集メソッド"
        public void EditString(string TargetItem,string KeyType,ref string EditCvtFname)
        {

        }
        #endregion

        #region "固定文字列編集メソッド"
        public void EditFixedStr(string TargetItem,ref string EditCvtFname)
        {
            // Every @ is removed before appending, so "@ABC@" appends "ABC"; a null TargetItem
            // throws.
            EditCvtFname = EditCvtFname + TargetItem.Replace ("@","");
        }
        #endregion

        #region "文書登録日編集メソッド"
        public void  EditRegDate(string DateFormat,string  TimeStamp,ref string EditCvtFname)
        {
            string[] tslist = new string[10];
            tslist = TimeStamp.Split('-');
            // TimeStamp must split into exactly three parts on '-', otherwise nothing is appended;
            // for "AAAA-BBBB-CCCC", {yyyymmdd} appends "AAAABBBB" and {yyyy-mmdd} appends
            // "AAAA-BBBB". An unknown format also appends nothing.
            if (tslist.Length == 3)
            {
                switch (DateFormat)
                {
                    case "{yyyy-mmdd-HHMMSS}":
                        EditCvtFname = EditCvtFname + TimeStamp;
                        break;
                    case "{yyyymmdd}":
                        EditCvtFname = EditCvtFname + tslist[0] + tslist[1];
                        break;
                    case "{yyyy-mmdd}":
                        EditCvtFname = EditCvtFname + tslist[0] + "-" + tslist[1];
                        break;
                    default:
                        break;

                }
            }
            
        }
        #endregion

        #region "文書の種類編集メソッド"
        public void EditDocKind(string DocKindName, ref string EditCvtFname)
        {
            EditCvtFname = EditCvtFname + DocKindName;
        }
        #endregion

        #region "カウンタ編集メソッド"
        public void  EditCounter()
        {

        }
        #endregion
    }

    

    

}
