/*
 * Completion page. The first OpenHtmlFile call writes the corporation, offices and start month
 * from AppProperty to a new HTML file in the temp folder and keeps its path; later calls open that
 * same file again with Process.Start.
 */
using System;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Input;
using WelroNo.Commands;
using WelroNo.Data;
using WelroNo.Data.Db.Entities;
using WelroNo.Data.Form;
using WelroNo.Models;

namespace WelroNo.ViewModels
{
    /// <summary>
    /// 申込み完了ページ。申込み内容を HTML に書き出して開く。
    /// </summary>
    public class Step05PageViewModel : ViewModelBase
    {
        /// <summary>
        /// 書き出した HTML のパス（一度だけ書き出す）
        /// </summary>
        private string _htmlFilePath;

        public ICommand OpenResultFileCommand { get; } = new OpenResultFileCommand();

        public Step05PageViewModel()
        {
            this.PageHeader.Title = "申込み完了";
            this.PageHeader.Discription = "スマート伝送の申込みを送信しました。申込み内容を開いて印刷し、お手元に保管してください。";
        }

        public void OpenHtmlFile()
        {
            // Because the path is cached, a later call shows the content as it stood at the first
            // call, even if AppProperty has changed since.
            if (_htmlFilePath == null)
            {
                _htmlFilePath = WriteHtmlFile(AppProperty.Corporation(), AppProperty.OfficeList(), AppProperty.StartYearMonth());
            }
            Process.Start(_htmlFilePath);
        }

        /// <summary>
        /// 申込み内容を一時フォルダーの新しい HTML ファイルに書き出し、そのパスを返す。
        /// 書類必着日は利用開始月の前月末日とする。
        /// </summary>
        public string WriteHtmlFile(Corporation corp, OfficeDetailViewViewModelList officeList, string startYearMonth)
        {
            // The timestamp, to the second, gives each write its own file name.
            var path = Path.Combine(Path.GetTempPath(), $"{PathUtility.Escape(corp.CorporationName)}_{DateTime.Now:yyyyMMdd_HHmmss}.html");
            // Parses the month string Step03 builds, which gives the first day of that month; one
            // day earlier is the last day of the month before. For example, a March start gives
            // the end of February, the 28th or 29th depending on the year.
            var start = DateTime.ParseExact(startYearMonth, "yyyy年MM月", CultureInfo.InvariantCulture);
            new HtmlWriter(corp).WriteToHtml(path, officeList.Select(o => o.ToOffice()).ToList(), startYearMonth, start.AddDays(-1).ToString("yyyy年MM月dd日"));
            return path;
        }
    }
}
