/*
 * Records exceptions as they happen. Each call opens, appends to and closes the file, and an
 * IOException from the write is swallowed so that logging does not fail the caller.
 */
using System;
using System.IO;
using FcDalriroMedicineNoteProvider.Properties;

namespace FcDalriroMedicineNoteProvider.Util {
	/// <summary>
	/// ログ出力（設定 DalriroLog が True の時、実行ファイルのフォルダの EmnLog.txt へ追記）
	/// </summary>
	static class LogUtils {
		public static void putException(Exception ex) {
			if(!Settings.Default.DalriroLog) return;
			try {
				File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EmnLog.txt"), DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss ") + ex + Environment.NewLine);
			} catch(IOException) {
			}
		}
	}
}
