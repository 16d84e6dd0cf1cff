/*
 * Loads settings from a Shift JIS text file named SystemCtl.ini in a given folder into public
 * string fields. SystemCtl opens the file, retrying while another process holds it, reads every
 * line into a list, and closes the reader. It then matches each line against fixed key prefixes.
 * Callers construct the object, call SystemCtl, then read the fields. A field whose key is absent
 * keeps its previous value, which is null on a fresh object.
 */
using System;
using System.Collections.Generic;
using System.Text;

namespace CynoLor
{
    public class GetSystemCtlini
    {
        private string copyright;
        /// <summary>
        /// Each field gets the text after its key prefix on a matching line of the file.
        /// </summary>
        public string CtlMode;
        public string CheckNewVersion;
        public string StorageRootPath;
        public string DBFolderPath;
        public string ScanFolderPath;
        public string SiirsakiFileName;
        public string KasyoCDFileName;
        public string ScanPop;

        public GetSystemCtlini()
        {
            copyright = "copyright Northwind Labs";
        }

        /// <summary>
        /// The folder and file name are joined with a backslash, so SysComPath should not end with
        /// one. If the file does not exist, nothing is read and no field changes.
        /// </summary>
        public void SystemCtl(string SysComPath)
        {
            string filePath = SysComPath + "\\SystemCtl.ini";
            if (System.IO.File.Exists(filePath))
            {
                System.IO.FileStream FS;
                System.IO.StreamReader sr = null;
                int SameFileOpenCount = 0;
                while (true)
                {
                    try
                    {
                        // FileShare.Read lets other readers share the file, but opening fails
                        // while another process has it open for writing.
                        FS = new System.IO.FileStream(filePath, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read);
                        sr = new System.IO.StreamReader(FS, System.Text.Encoding.GetEncoding("shift_jis"));
                    }
                    catch (System.IO.FileNotFoundException)
                    {
                        // A file or folder that disappears between the existence check and the
                        // open ends the method at once, with no retry.
                        return;
                    }
                    catch (System.IO.DirectoryNotFoundException)
                    {
                        return;
                    }
                    catch (System.IO.IOException exx)
                    {
                        System.IO.IOException IOerr = exx;
                        // Any other IO failure waits 3 seconds and tries again. The 61st failure
                        // shows a message box and gives up, so the total wait is about three
                        // minutes.
                        SameFileOpenCount += 1;
                        if (SameFileOpenCount > 60)
                        {
                            Microsoft.VisualBasic.Interaction.MsgBox(filePath + "　のOpen処理でエラーが発生しました。" + "\r\n" + "エラー内容：" + IOerr.Message + "\r\n" + "エラーの対処を行ってから再度実行してください", Microsoft.VisualBasic.MsgBoxStyle.Critical, "GetSystemctl SystemCtl");
                            return;
                        }
                        else
                        {
                            System.Threading.Thread.Sleep(3000);
                        }
                        continue;
                    }
                    break;
                }

                if (SameFileOpenCount > 0)
                {
                    SameFileOpenCount = 0;
                }

                string sLine = sr.ReadLine();
                List<string> arrText = new List<string>();
                while (sLine != null)
                {
                    arrText.Add(sLine);
                    sLine = sr.ReadLine();
                }

                // All lines are buffered and the reader is closed before parsing, so the file is
                // released before any field is set.
                sr.Close();
                sr.Dispose();
                string strData;
                int Length;

                var loopTo = arrText.Count - 1;
                for (int i = 0; i <= loopTo; i++)
                {
                    strData = arrText[i].ToString();
                    Length = strData.ToString().Length;
                    try
                    {
                        // A key only matches when its value is non-empty. A later line with the
                        // same key overwrites an earlier one.
                        if (strData.StartsWith("CtlMode=") & Length - 8 > 0)
                            CtlMode = strData.Substring(8, Length - 8);
                        if (strData.StartsWith("CheckNewVersion=") & Length - 16 > 0)
                            CheckNewVersion = strData.Substring(16, Length - 16);
                        // The three path values drop one character at each end, so
                        // StorageRootPath="D:\Store" yields D:\Store. A value shorter than two
                        // characters makes Substring throw, and the empty catch leaves that field
                        // unchanged.
                        if (strData.StartsWith("StorageRootPath=") & Length - 16 > 0)
                            StorageRootPath = strData.Substring(17, Length - 17 - 1);
                        if (strData.StartsWith("DBFolderPath=") & Length - 12 > 0)
                            DBFolderPath = strData.Substring(14, Length - 14 - 1);
                        if (strData.StartsWith("ScanFolderPath=") & Length - 16 > 0)
                            ScanFolderPath = strData.Substring(16, Length - 16 - 1);
                        if (strData.StartsWith("SiirsakiFileName=") & Length - 17 > 0)
                            SiirsakiFileName = strData.Substring(17, Length - 17);
                        if (strData.StartsWith("KasyoCDFileName=") & Length - 16 > 0)
                            KasyoCDFileName = strData.Substring(16, Length - 16);
                        if (strData.StartsWith("ScanPop=") & Length - 8 > 0)
                            ScanPop = strData.Substring(8, Length - 8);
                    }
                    catch (Exception)
                    {
                    }
                }
            }
        }
    }
}
