/*
 * Exports the selected tables of each configured database to CSV and delivers one folder or zip
 * archive per database into an output folder. Main checks the command-line arguments, stores the
 * edition, date bounds and server name in SqlLib's static fields, and maps each selected CSV file
 * name to a SqlLib query delegate. For each database it sets SqlLib._Db, runs every delegate and
 * writes the CSVs into a random temporary folder. It then zips and moves each database folder and
 * deletes the temporary folder. Each logged error sets mHasError, which End turns into the process
 * exit code.
 */
namespace IxreTia
{
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.IO;
    using System.Text;
    using System.Threading;
    using System.Linq;
    using static FCLib.fc;

    class Program
    {
        /// <summary>
        /// パラメータ数
        /// </summary>
        const int MST_PARM_CNT = 6;

        /// <summary>
        /// true判定をする文字列(1)
        /// </summary>
        const char TRUE_VALUE = '1';

        /********************************************************
         * パラメータ
         ********************************************************/
        /// <summary>
        /// 出力先ルートフォルダのパス
        /// </summary>
        static string mOutputPath = string.Empty;

        /// <summary>
        /// エラーログが出力されたか
        /// </summary>
        static bool mHasError = false;


        /******************************************************************
         * メイン処理
         * 
         * 【説明】
         * パラメータによって出力対象となるDBファイル,出力対象となるデータ種別,エンコード方式,圧縮方式(対象 | 非対象)を決定する。
         * また、外部ストレージなどに移す場合はフォルダごと圧縮して移行することを考慮し、そのまま圧縮できるように構成を工夫している。
         * 
         * 【出力構成】
         　●出力フォルダ　　　
            ├DB_Test1.zip
            │├riyousha.csv
            │└shokuin.csv
            ├DB_Test2.zip
            │├riyousha.csv
            │└shokuin.csv
            └DB_Test3.zip
             出力先などはすべてコマンドライン引数で指定する。

        ********************************************************************/
        static void Main(string[] args)
        {
            // 引数をログ出力
            for (int i = 0; i < args.Length; i++)
            {
                // Arguments are echoed as non-error logs, so they reach the console only.
                WriteLog("args[" + i + "]：" + args[i], false);
            }

            WriteLog(Environment.NewLine + "◆◆◆ 処理を開始しました ◆◆◆" + Environment.NewLine, false);

            // This is assigned before any error is logged, so error lines can be written into the
            // output folder. With no arguments it stays empty, and errors then go to the console
            // only.
            mOutputPath = args.Length > 0 ? args[0] : string.Empty;

            /********************************************************
             * コマンドライン引数チェック
             ********************************************************/
            if (args.Length < MST_PARM_CNT)
            {
                // MST_PARM_CNT counts the required leading arguments, args[0] through args[5];
                // arguments from args[6] on are optional.
                WriteLog("コマンドライン引数の数が不正です。(正：" + MST_PARM_CNT + "以上、誤：" + args.Length + ")", true);
                // End waits and then exits the process, so nothing below runs after a failed
                // check. This is what keeps args[0] to args[5] in range for the loop that follows.
                End();
            }

            for (int i = 0; i < MST_PARM_CNT; i++)
            {
                // Only the six required positions are checked here; optional arguments may be
                // blank.
                if (string.IsNullOrWhiteSpace(args[i]))
                {
                    WriteLog("値がNull、空文字、スペースのパラメータが混在しています。(第" + (i + 2) + "パラメータ)", true);
                    End();
                }
            }

            /********************************************************
            * 第3パラメータ：出力対象となるシステムの種類 "K" | "S"
            ********************************************************/
            SqlLib._Edition = args[1];

            // The edition must be exactly K or S. SqlLib._Edition is already set, but End stops
            // the run before any query uses it.
            if (SqlLib._Edition != Lib.居宅版STR && SqlLib._Edition != Lib.施設版STR)
            {
                WriteLog("第3パラメータに \"" + Lib.居宅版STR + "\", \"" + Lib.施設版STR + "\" 以外の値が設定されています。", true);
                End();
            }

            /********************************************************
            * 第4パラメータ：出力対象となるデータ種別群
            ********************************************************/
            char[] chArr = args[2].ToCharArray();

            // 「1」、「0」以外の値があったら処理を行わない
            IEnumerable<char> invalidChars = from x in chArr where x != '0' && x != '1' select x;

            // Every character must be 0 or 1, so 1a0 is rejected while 101 passes.
            if (invalidChars.Count() > 0)
            {
                WriteLog("第4パラメータに\"0\", \"1\" 以外の値が混在しています。(誤：" + string.Join("", chArr) + ")", true);
                End();
            }

            // 出力対象ファイル群をセットする。
            Dictionary<string, Func<DataTable>> outputfileList = new Dictionary<string, Func<DataTable>>();

            // 第4パラメータの各桁の値が1なら出力対象とする
            if(chArr.Length > 0 && chArr[0] == TRUE_VALUE) { outputfileList.Add("riyousha.csv", SqlLib.GetDataTable_M_利用者_個人); }
            // Each position of the flag string selects one file, starting at position 0 on the
            // line above. A string shorter than a position leaves that file and every later one
            // unselected, so 101 selects riyousha.csv and heya.csv only.
            if(chArr.Length > 1 && chArr[1] == TRUE_VALUE) { outputfileList.Add("shokuin.csv",SqlLib.GetDataTable_M_登録情報_職員); }
            if(chArr.Length > 2 && chArr[2] == TRUE_VALUE) { outputfileList.Add("heya.csv",SqlLib.GetDataTable_M_登録情報_部屋); }
            if(chArr.Length > 3 && chArr[3] == TRUE_VALUE) { outputfileList.Add("heya_yoyaku.csv",SqlLib.GetDataTable_T_部屋予約); }
            if(chArr.Length > 4 && chArr[4] == TRUE_VALUE) { outputfileList.Add("fukushiyogu.csv",SqlLib.GetDataTable_M_登録情報_福祉用具); }
            if(chArr.Length > 5 && chArr[5] == TRUE_VALUE) { outputfileList.Add("shokuin_group.csv",SqlLib.GetDataTable_T_日常業務_簡易メールグループ); }
            if(chArr.Length > 6 && chArr[6] == TRUE_VALUE) { outputfileList.Add("jigyosho.csv",SqlLib.GetDataTable_M_登録情報_サービス事業者); }
            if(chArr.Length > 7 && chArr[7] == TRUE_VALUE) { outputfileList.Add("keika_kiroku.csv",SqlLib.GetDataTable_T_経過記録); }
            if(chArr.Length > 8 && chArr[8] == TRUE_VALUE) { outputfileList.Add("shokuji_kiroku.csv",SqlLib.GetDataTable_T_日常業務_食事摂取記録); }
            if(chArr.Length > 9 && chArr[9] == TRUE_VALUE) { outputfileList.Add("vital_kiroku.csv",SqlLib.GetDataTable_T_日常業務_バイタル); }
            if(chArr.Length > 10 && chArr[10] == TRUE_VALUE) { outputfileList.Add("haisetsu_kiroku.csv",SqlLib.GetDataTable_T_日常業務_排泄記録); }
            if(chArr.Length > 11 && chArr[11] == TRUE_VALUE) { outputfileList.Add("nyuyoku_kiroku.csv",SqlLib.GetDataTable_T_日常業務_入浴記録); }
            if(chArr.Length > 12 && chArr[12] == TRUE_VALUE) { outputfileList.Add("chuijiko.csv",SqlLib.GetDataTable_T_利用者情報_注意事項); }
            if(chArr.Length > 13 && chArr[13] == TRUE_VALUE) { outputfileList.Add("yakusoku_shokujisen.csv",SqlLib.GetDataTable_M_約束食事箋); }
            if(chArr.Length > 14 && chArr[14] == TRUE_VALUE) { outputfileList.Add("shokujisen.csv",SqlLib.GetDataTable_T_予定管理_食事箋_連絡票); }
            if(chArr.Length > 15 && chArr[15] == TRUE_VALUE) { outputfileList.Add("gaishutsugaihaku.csv",SqlLib.GetDataTable_T_日常業務_外出外泊); }
            if(chArr.Length > 16 && chArr[16] == TRUE_VALUE) { outputfileList.Add("hihosho.csv",SqlLib.GetDataTable_M_利用者情報_被保険者証); }
            if(chArr.Length > 17 && chArr[17] == TRUE_VALUE) { outputfileList.Add("settei_sentaku.csv",SqlLib.GetDataTable_M_記録設定_選択項目); }
            if(chArr.Length > 18 && chArr[18] == TRUE_VALUE) { outputfileList.Add("settei_sentaku_keika.csv",SqlLib.GetDataTable_M_記録設定_経過記録); }
            if(chArr.Length > 19 && chArr[19] == TRUE_VALUE) { outputfileList.Add("shokichi_info.csv",SqlLib.GetDataTable_M_初期値情報); }

            // お薬手帳前提、ここから
            if(chArr.Length > 20 && chArr[20] == TRUE_VALUE) { outputfileList.Add("okusuritecho_user.csv",SqlLib.GetDataTable_M_EPARKお薬手帳連携_ユーザー情報); }
            // Position 21 also sets a SqlLib flag. Because it is set here, it is already in place
            // before any delegate runs in the database loop.
            if(chArr.Length > 21 && chArr[21] == TRUE_VALUE) {
                outputfileList.Add("okusuritecho_okusuritecho_detail.csv",SqlLib.GetDataTable_T_EPARKお薬手帳連携_お薬手帳詳細情報);
                   SqlLib._Okusuritecho_Detail_Flag = TRUE_VALUE;
               }
            if(chArr.Length > 22 && chArr[22] == TRUE_VALUE) { outputfileList.Add("okusuritecho_shohosen.csv",SqlLib.GetDataTable_T_EPARKお薬手帳連携_処方箋情報); }
            if(chArr.Length > 23 && chArr[23] == TRUE_VALUE) { outputfileList.Add("okusuritecho_yakuzai.csv",SqlLib.GetDataTable_T_EPARKお薬手帳連携_薬剤情報); }
            if(chArr.Length > 24 && chArr[24] == TRUE_VALUE) { outputfileList.Add("okusuritecho_kusurinoshiori.csv",SqlLib.GetDataTable_T_EPARKお薬手帳連携_くすりのしおり情報); }
            if(chArr.Length > 25 && chArr[25] == TRUE_VALUE) { outputfileList.Add("okusuritecho_shohosen_dr.csv",SqlLib.GetDataTable_T_EPARKお薬手帳連携_処方医師情報); }
            if(chArr.Length > 26 && chArr[26] == TRUE_VALUE) { outputfileList.Add("okusuritecho_yakkyoku.csv",SqlLib.GetDataTable_M_EPARKお薬手帳連携_薬局情報); }
            if(chArr.Length > 27 && chArr[27] == TRUE_VALUE) { outputfileList.Add("okusuritecho_kanjya.csv",SqlLib.GetDataTable_M_EPARKお薬手帳連携_患者情報); }
            // The keys double as the CSV file names that are written for every database.
            if(chArr.Length > 28 && chArr[28] == TRUE_VALUE) { outputfileList.Add("binary.csv",SqlLib.GetDataTable_T_バイナリ); }
            // お薬手帳前提、ここまで

            // 出力対象となるファイルの指定がなければプログラム終了
            if(outputfileList.Count == 0)
            {
                // A flag string made only of zeros, such as 000, selects nothing and ends the run.
                WriteLog("第4パラメータに0しか設定されていないため、出力対象ファイルがありません。(誤：" + string.Join("", chArr) + ")", true);
                End();
            }


            /********************************************************
             * 第5パラメータ：エンコード
             ********************************************************/

            string encoding;
            // The name is passed unchanged to Encoding.GetEncoding for each CSV. A bad name shows
            // up only there, as a failed write logged for every file.
            encoding = args[3];

            /********************************************************
             * 第６パラメータ：上書きフラグ
             ********************************************************/
            // 出力先フォルダに同名のフォルダがあった場合に上書きするか否か
            // trueの場合は上書きする
            bool isOverwrite = (args[4] == TRUE_VALUE.ToString()) ? true : false;

            /********************************************************
             * 第7パラメータ：圧縮形式
             * "1"ならzip圧縮する
             ********************************************************/
            string zipExt = string.Empty;
            // Only the exact string 1 turns zipping on, and the overwrite flag above follows the
            // same rule. zipExt serves as both the switch and the suffix of the delivered name.
            if (args[5] == TRUE_VALUE.ToString())
            {
                zipExt = ".zip";
            }

            /********************************************************
             * 第8パラメータ：PW None許容
             ********************************************************/
            // 圧縮ファイルを解凍する予定のストレージでパスワードが必要か
            string zipPassword = string.Empty;
            // A missing or blank args[6] leaves the archives without a password.
            if (args.Length > 6 && !string.IsNullOrWhiteSpace(args[6]))
            {
                // 引数から取得した暗号化済みパスワードを復号化して変数に格納
                zipPassword = TextCryption.Decrypt(args[6]);
            }

            /********************************************************
             * 第9パラメータ：出力対象の時間範囲
             ********************************************************/
            // 記録日時 From
            string dtFrom;
            // Each of the four date bounds is read only when enough arguments are given. An empty
            // value passes IsDateOrEmpty and is still copied into SqlLib, while a value that
            // cannot be parsed ends the run.
            if (args.Length > 7)
            {
                dtFrom = args[7];

                if (!Lib.IsDateOrEmpty(dtFrom))
                {
                    WriteLog("日付型に変換できません。（記録日時 From：" + dtFrom + ")", true);
                    End();
                }

                // The raw string is stored, not the parsed DateTime.
                SqlLib._DateTime_From = dtFrom;
            }

            // 記録日時 To
            string dtTo;
            if (args.Length > 8)
            {
                dtTo = args[8];

                if (!Lib.IsDateOrEmpty(dtTo))
                {
                    WriteLog("日付型に変換できません。（記録日時 To：" + dtTo + ")", true);
                    End();
                }

                SqlLib._DateTime_To = dtTo;
            }

            // 更新日時 From
            string uDtFrom;
            if (args.Length > 9)
            {
                uDtFrom = args[9];

                if (!Lib.IsDateOrEmpty(uDtFrom))
                {
                    WriteLog("日付型に変換できません。（更新日時 From：" + uDtFrom + ")", true);
                    End();
                }

                SqlLib._UpdateDateTime_From = uDtFrom;
            }

            // 更新日時 To
            string uDtTo;
            if (args.Length > 10)
            {
                uDtTo = args[10];

                if (!Lib.IsDateOrEmpty(uDtTo))
                {
                    WriteLog("日付型に変換できません。（更新日時 To：" + uDtTo + ")", true);
                    End();
                }

                SqlLib._UpdateDateTime_To = uDtTo;
            }

            /********************************************************
             * 【設定】処理対象サーバ名\インスタンス名の作成
             ********************************************************/
            string ds;
            // Without a ds entry, the server is this machine's name in upper case. The instance
            // name is always appended after a backslash, so machine pc01 with instance INST gives
            // PC01\INST.
            ds = IniFc.GetString("MSEE","ds");
            if (string.IsNullOrEmpty(ds))
            {
                ds = Environment.MachineName.ToUpper();
            }

            SqlLib._Ds = ds + @"\" + IniFc.GetString("MSEE","instance");

            /********************************************************
             * 出力フォルダ生成
             ********************************************************/
            if (!Directory.Exists(mOutputPath))
            {
                // A failure here is logged, but the run continues. The final moves into this
                // folder are then logged as failures too.
                try
                {
                    Directory.CreateDirectory(mOutputPath);
                }
                catch (Exception ex)
                {
                    WriteLog("メインフォルダの作成に失敗しました。[フォルダ：" + mOutputPath + "](" + ex.Message + ")", true);
                }
            }

            /********************************************************
             * 一時フォルダ生成
             ********************************************************/
            // Path.GetTempPath：Windowsのテンポラリフォルダの位置を取得
            // Path.GetRandomFileName：ランダムなフォルダ名を生成
            string tmpPath;
            // A random name under the system temp folder gives each run its own working area,
            // separate from earlier runs.
            tmpPath = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());

            try
            {
                // A failure here is only logged. Directory.CreateDirectory for each database
                // folder below also creates missing parent folders.
                Directory.CreateDirectory(tmpPath);
            }
            catch (Exception ex)
            {
                WriteLog("一時フォルダの作成に失敗しました。[フォルダ：" + tmpPath + "](" + ex.Message + ")", true);
            }

            string dbFolder;
            // A new map is built for each database so one database's tables never land in another
            // database's folder.
            Dictionary<string, DataTable> dicTable;

            /********************************************************
             * DB毎に処理 → 一時フォルダにテーブル毎にCSV出力
             ********************************************************/
            foreach (string db in Lib.GetDbList())
            {
                WriteLog(Environment.NewLine + "■" + db, false);

                // The delegates take no arguments, so this assignment must come before they are
                // invoked in the loop below.
                SqlLib._Db = db;
                dicTable = new Dictionary<string, DataTable>();

                // Every selected file is queried for every database: with three databases and two
                // flags set, six queries run and six CSVs are written.
                foreach (KeyValuePair<string, Func<DataTable>> entry in outputfileList)
                {
                    // The error field is cleared before each query so a message left by the
                    // previous file is not reported against this one.
                    SqlLib._Error = string.Empty;

                    // ファイル名, データ取得処理のセットを呼び出して、
                    // ファイルごとにデータを取得
                    dicTable.Add(entry.Key, entry.Value.Invoke());
                    // The returned table is stored even when an error was reported, so a CSV is
                    // still attempted for that file.
                    if (!string.IsNullOrEmpty(SqlLib._Error))
                    {
                        WriteLog(entry.Key + "：データ取得処理に失敗しました。[DB：" + db + "](" + SqlLib._Error + ")", true);
                    }
                }

                // 出力フォルダ生成 [一時フォルダ]\[DB名]
                dbFolder = tmpPath + "\\" + db;
                // Database names from the list are unique and the temp folder is new. An existing
                // folder is still logged as an error, and the CSVs are written into it, replacing
                // files of the same name.
                if (!Directory.Exists(dbFolder))
                {
                    try
                    {
                        Directory.CreateDirectory(dbFolder);
                    }
                    catch (Exception ex)
                    {
                        WriteLog("フォルダの作成に失敗しました。[フォルダ：" + dbFolder + "](" + ex.Message + ")", true);
                    }
                }
                else
                {
                    WriteLog("同じ名前のフォルダが既に存在します。[フォルダ：" + dbFolder + "]", true);
                }


                // CSV生成
                foreach (KeyValuePair<string, DataTable> entry in dicTable)
                {
                    // Each file goes to [temp]\[db]\[file name]. A failure of one file is logged
                    // and the remaining files are still written.
                    string ret = CsvLib.DtToCsv(entry.Key, entry.Value, dbFolder, encoding);

                    if (!string.IsNullOrEmpty(ret))
                    {
                        WriteLog("CSV出力処理に失敗しました。[ファイル：" + entry.Key + "](" + ret + ")", true);
                    }
                    else
                    {
                        WriteLog(entry.Key + "：出力完了", false);
                    }
                }
            }

            /********************************************************
             * 一時フォルダ圧縮 → 対象フォルダに移動
             ********************************************************/
            string dbName;
            string srcFullPath;
            string copiedFolderPath;
            // Only folders actually present in the temp folder are delivered, so a database whose
            // folder could not be created produces no output.
            foreach (string path in Directory.GetDirectories(tmpPath))
            {
                dbName = Path.GetFileName(path); // 例：DB_Test1
                // This names the same folder as path, rebuilt from the temp path and the folder
                // name.
                srcFullPath = tmpPath + "\\" + dbName;

                /********************************************************
                 * フォルダ圧縮
                 ********************************************************/
                if (!string.IsNullOrEmpty(zipExt))
                {
                    // When zipping fails, this database is skipped entirely and its folder is left
                    // for the final temp cleanup.
                    string zipRet = Lib.Zip(srcFullPath, zipPassword);
                    if (!string.IsNullOrEmpty(zipRet))
                    {
                        WriteLog("ファイル圧縮処理に失敗しました。(" + zipRet + ")", true);
                        continue;
                    }
                }

                /********************************************************
                 * フォルダ・ファイル移動
                 ********************************************************/

                // DB名ファイルの生成先のフルパス
                copiedFolderPath = mOutputPath + "\\" + dbName + zipExt;

                // フォルダ or ファイルがあるかどうかはzipExtの値次第
                bool isExists = false;
                // With zipping the target is a .zip file, and without it a folder, so the check
                // uses the matching API; DB1 with zipping looks for a file DB1.zip in the output
                // folder.
                if (string.IsNullOrEmpty(zipExt))
                {
                    // 存在し、上書きがfalseならスキップする
                    if (Directory.Exists(copiedFolderPath))
                    {
                        isExists = true;
                    }
                }
                else
                {
                    if (File.Exists(copiedFolderPath))
                    {
                        isExists = true;
                    }
                }

                // An existing target is removed only when overwriting is on. Otherwise this
                // database is skipped and logged as an error, which makes the exit code 1.
                if (isExists)
                {
                    if (isOverwrite)
                    {
                        // 前回移動した同名ファイル・フォルダを削除
                        try
                        {
                            if (string.IsNullOrEmpty(zipExt))
                            {
                                // The delete is recursive because a previously delivered folder
                                // still holds its CSV files.
                                Directory.Delete(copiedFolderPath, true);
                            }
                            else
                            {
                                File.Delete(copiedFolderPath);
                            }
                        }
                        catch(Exception ex)
                        {
                            WriteLog("前回出力ファイル削除処理に失敗しました。(" + ex.Message + ")削除対象ファイル：" + Environment.NewLine + copiedFolderPath, true);
                            // If the old target cannot be deleted, no move is tried and the
                            // earlier output stays as it was.
                            continue;
                        }
                    }
                    else
                    {
                        WriteLog("上書きオプションがfalseなのでスキップしました。(" + copiedFolderPath + ")", true);
                        continue;
                    }
                }

                // ファイルかフォルダか
                // （いずれも同じファイル名の場合があるが、zip拡張子は消さないこと）
                try
                {
                    // Zipped output moves the archive that was written beside the folder and keeps
                    // its .zip extension; unzipped output moves the folder itself.
                    if (string.IsNullOrEmpty(zipExt))
                    {
                        // 直接フォルダ
                        Directory.Move(srcFullPath, copiedFolderPath);
                    }
                    else
                    {
                        // zipファイル
                        File.Move(srcFullPath + zipExt, copiedFolderPath);
                    }
                    
                }
                catch(Exception ex)
                {
                    // After a failed move the data stays in the temp folder, which is deleted
                    // below, so this database has no output from this run.
                    WriteLog("ファイル移動処理に失敗しました。(" + ex.Message + ")" + Environment.NewLine + srcFullPath + zipExt + "　→　" + copiedFolderPath , true);
                }
            }

            /********************************************************
             * 一時フォルダ削除
             ********************************************************/
            try
            {
                // The recursive delete also removes unzipped database folders left beside moved
                // archives, and anything left by skipped or failed steps.
                Directory.Delete(tmpPath, true);
            }
            catch(Exception ex)
            {
                WriteLog("一時ファイルの削除に失敗しました。(" + ex.Message + ")", true);
            }

            /********************************************************
             * 終了
             ********************************************************/
            WriteLog(Environment.NewLine + "◆◆◆ すべての処理が完了しました◆◆◆", false);
            // This is reached even when individual steps failed. Errors appear in the log and in
            // the exit code.
            End();
        } // Main

        /// <summary>
        /// ログ出力メソッド
        /// ファイル名はIxreTia.logで出力
        /// </summary>
        /// <param name="msg">メッセージ</param>
        /// <param name="isError">エラーフラグ</param>
        static void WriteLog(string msg, bool isError)
        {
            // This only records that an error happened; the run goes on unless the caller also
            // calls End.
            if (isError) { mHasError = true; }
            // Error lines go to IxreTia.log inside the output folder. While mOutputPath is empty,
            // they reach the console only.
            LogLib.WriteLog(msg, mOutputPath, isError, "IxreTia.log");
        }

        /// <summary>
        /// 処理終了メソッド
        /// </summary>
        static void End()
        {
            // 2秒待機して終了
            Thread.Sleep(2000);
            // The exit code is 1 if any error was logged, otherwise 0.
            Environment.Exit(mHasError ? 1 : 0);
        }
    }
}
