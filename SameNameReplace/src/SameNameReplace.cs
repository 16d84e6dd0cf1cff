/*
 * Given an existing file path, works out the next unused numbered path in the same folder and
 * reports the outcome through by-reference arguments. The name is split into a stem and an
 * optional four-digit counter after its last underscore. Counting starts one past that counter, or
 * at 2 when there is none, and stops at 9999. Result is 0 when the source file is absent or a free
 * name is found, 11 when every candidate exists, and 20 or 21 when splitting or probing throws.
 */
using System;
using System.Linq;
using Microsoft.VisualBasic.CompilerServices;

namespace SameNameReplace
{
    /// <summary>SameNameReplace / ロケーション遅延バインドクラス</summary>
    public class SameNameReplace
    {
        //==========================================================
        /// <summary>Copyright</summary>
        //==========================================================
        private string copyright;

        //==========================================================
        /// <summary>コンストラクタ</summary>
        //==========================================================
        public SameNameReplace()
        {
            // Copyright表示
            this.copyright = "copyright EXAMPLE SYSTEMS";
        }

        //************************************************************
        /// <summary>ファイル重複時に自動的にナンバリング / ロケーション遅延バインドメソッド</summary>
        /// <remarks>振出リンクでファイルを作成する際にすでにファイルが存在していたら</remarks>
        /// <remarks>末尾に連番（_0002 から _9999）を付けて保存します</remarks>
        /// <param name="BefFilefullPath">変更前のファイルフルパス</param>
        /// <param name="AftFilefullPath">変更後のファイルフルパス</param>
        /// <param name="Result">結果コード</param>
        public void TofileCountUp(object BefFilefullPath, ref object AftFilefullPath, ref object Result)
        {
            // Stays 0, with AftFilefullPath left untouched, when the source file does not exist.
            Result = 0;

            if (System.IO.File.Exists(Conversions.ToString(BefFilefullPath)))
            {
                // A working code that is always replaced before the method returns.
                Result = 10;

                string FileName = System.IO.Path.GetFileNameWithoutExtension(Conversions.ToString(BefFilefullPath));
                string FileNameWOC = "";
                string CountedNow = "";

                try
                {
                    int wkLastpos = FileName.LastIndexOf("_");
                    // A name starting with "_" gives position 0, which is handled like a name
                    // without "_", so the whole name is kept as the stem.
                    switch (wkLastpos)
                    {
                        case var s when s <= 0:
                            FileNameWOC = FileName;
                            CountedNow = "";
                            break;

                        case var s when s > 0:
                            FileNameWOC = FileName.Substring(0, wkLastpos);
                            CountedNow = FileName.Substring(wkLastpos + 1, FileName.Length - wkLastpos - 1);
                            // Only an exactly four-digit numeric tail counts as a counter. For
                            // example, "report_0003" gives stem "report" and counter "0003", while
                            // "my_file" keeps "my_file" whole as the stem and later yields
                            // "my_file_0002".
                            if ((CountedNow.Length == 4 & CountedNow.All(ch => ch >= '0' && ch <= '9')) == false)
                            {
                                FileNameWOC = FileName;
                                CountedNow = "";
                            }
                            break;
                    }
                }
                catch (Exception)
                {
                    Result = 20;
                    return;
                }

                //カウントアップ Start値生成
                int startCount;
                if (CountedNow == "")
                {
                    startCount = 2;
                }
                else
                {
                    // For example, "0003" parses to 3, so probing begins at 4. "9999" gives 10000,
                    // so the loop never runs and Result ends as 11.
                    startCount = int.Parse(CountedNow) + 1;
                }

                string DirPath = System.IO.Path.GetDirectoryName(Conversions.ToString(BefFilefullPath));
                string ExtCode = System.IO.Path.GetExtension(Conversions.ToString(BefFilefullPath));

                string wkFileName = "";

                try
                {
                    for (int i = startCount; i <= 9999; i++)
                    {
                        //重複ファイル名チェック
                        wkFileName = FileNameWOC + "_" + i.ToString().PadLeft(4, '0');

                        // The directory, padded name and original extension are joined with a
                        // backslash, so C:\a\report_0003.txt produces candidates such as
                        // C:\a\report_0004.txt.
                        string newFilefullpath = DirPath + "\\" + wkFileName + ExtCode;

                        // The first number whose path does not exist yet is taken. The file is not
                        // created here, so the name is not held for the caller.
                        if ((System.IO.File.Exists(newFilefullpath) == false))
                        {
                            //重複ファイル名が無かった場合
                            AftFilefullPath = newFilefullpath;

                            Result = 0;            //正常時
                            return;
                        }
                    }
                }
                catch (Exception)
                {
                    Result = 21;
                    return;
                }

                // Reached only when every candidate up to 9999 already exists, and AftFilefullPath
                // keeps its incoming value.
                Result = 11;                //重複ファイル名が存在していた場合
            }
        }
    }
}
