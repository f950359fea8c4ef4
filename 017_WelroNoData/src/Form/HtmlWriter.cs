/*
 * Writes an application summary as a single HTML page. WriteToHtml writes a head with inline CSS,
 * a notice block containing the deadline text, a table for the Corporation passed to the
 * constructor, and then a heading and table for each office. Every table row goes through
 * WriteHtmlTableRecord, which HTML-encodes both cells. The only state is the Corporation property,
 * set once in the constructor and read on every WriteToHtml call.
 */
using WelroNo.Data.Db.Entities;
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Web;

namespace WelroNo.Data.Form
{
    /// <summary>
    /// HTMLファイル書き込みクラス
    /// </summary>
    public class HtmlWriter
    {
        /// <summary>
        /// 法人情報
        /// </summary>
        public Corporation Corporation { get; private set; }

        /// <summary>
        /// コンストラクタ
        /// </summary>
        /// <param name="corp">法人情報</param>
        public HtmlWriter(Corporation corp)
        {
            // 法人情報を保存
            Corporation = corp;
        }

        /// <summary>
        /// HTMLファイルを書き出し
        /// </summary>
        /// <param name="filePath">ファイルパス</param>
        /// <param name="officeList">事業所情報一覧</param>
        /// <param name="startYearMonth">利用開始年月</param>
        /// <param name="mailedNoLateThanDate">書類必着日</param>
        public void WriteToHtml(string filePath, List<Office> officeList, string startYearMonth, string mailedNoLateThanDate)
        {
            try
            {
                // The file is opened in append mode, so writing twice to the same path leaves two
                // complete html documents in one file instead of replacing the first.
                using (var sw = new StreamWriter(filePath, true, Encoding.UTF8))
                {
                    sw.WriteLine("<html>");
                    sw.WriteLine("<head>");
                    // The first td of each row is the label cell, bold on a pale green fill.
                    // page-break makes each section heading start a new printed page, and
                    // ul.asterisk replaces bullets with a ※ marker and a hanging indent.
                    sw.WriteLine("<style type=\"text/css\">" +
                                    "body{line-height:24px;} " +
                                    ".header {text-align:center;} " +
                                    "table {border-collapse: collapse; margin-bottom:20px;} " +
                                    "td {padding:10px; border:1px solid #000;} " +
                                    "tr > td:first-child {background-color:#CCFFCC; font-weight:bold;}" +
                                    ".page-break{page-break-before:always;} " +
                                    ".announce {border:1px solid #000; padding: 12px 8px;} " +
                                    ".announce h2 {margin: 0;} " +
                                    ".announce h2 span {color: red;} " +
                                    "ul.asterisk li {list-style-type: none;text-indent: -1em;} " +
                                    "ul.asterisk li:before {display: inline;content:\"※\";}" +
                                    "</style>");
                    // Asks Internet Explorer to render in its latest document mode rather than a
                    // compatibility mode.
                    sw.WriteLine("<meta http-equiv=\"X-UA-Compatible\" content=\"IE=edge\">");
                    sw.WriteLine("<title>スマート伝送申込み内容</title>");
                    sw.WriteLine("</head>");
                    sw.WriteLine("<body>");
                    sw.WriteLine("<div class=\"header\">");
                    sw.WriteLine("<h1>スマート伝送申込み内容</h1>");
                    // DateTime.Now is local time, formatted with a four-digit year and a two-digit
                    // month and day, so the application date is the moment the file is written.
                    sw.WriteLine(string.Format("<p>申込日 : {0:yyyy年MM月dd日}</p>", DateTime.Now));
                    sw.WriteLine("</div>");
                    sw.WriteLine("<p>スマート伝送のお申込みありがとうございました。</br>申込内容は以下の通りです。</br>お手元の控えとして利用開始まで保管しておいてください。</p>");
                    sw.WriteLine("<p>■注意事項■</p>");
                    sw.WriteLine("<p>スマート伝送のお申し込みには、この他に下記書類の送付が必要になります。</br>期日必着にてお手配下さいますようお願い申し上げます。</p>");
                    sw.WriteLine("<div class=\"announce\">");
                    // A format pattern does not apply to a string argument, so the deadline
                    // appears exactly as the caller's string and must already be formatted.
                    sw.WriteLine("<h2>郵送必要書類 <span>※※" + String.Format("{0:yyyy年MM月dd日}", mailedNoLateThanDate) + "必着※※</span></h2>");
                    sw.WriteLine("<ul>");
                    sw.WriteLine("<li>委任状（<a href=http://www.support-portal.example/support/1376.html>ユーザーサポートページよりダウンロード可）</a></li>");
                    sw.WriteLine("<li>国保連発行の「電子請求登録に関するお知らせ」のコピー</li>");
                    sw.WriteLine("</ul>");
                    sw.WriteLine("<ul class=\"asterisk\">");
                    sw.WriteLine("<li>月額利用料 800円（税抜）/事業所番号毎のお支払いは、口座振替となります。</br>");
                    sw.WriteLine("別途口座振替用紙など、必要書類をお送りします。</br>");
                    sw.WriteLine("お手元に届きましたら、お手数ですがご記入の上ご返送くださいますようお願い申し上げます。</br>");
                    sw.WriteLine("なお、すでに料金をお支払済みのお客様ついては、ご返送の必要はございません。</li>");
                    sw.WriteLine("</ul>");
                    sw.WriteLine("</div>");
                    sw.WriteLine("<p>お申込みフォーム内容の変更/修正には、別途お手続きが必要になります。</br>");
                    sw.WriteLine("詳細は、弊社までお問い合わせくださいますようお願い申し上げます。</p>");
                    sw.WriteLine("<p>必要書類到着確認後、順次お手続きを進めます。</p>");

                    // The corporation section comes first and starts on a new printed page.
                    // Corporation must be non-null here, because its properties are read directly.
                    sw.WriteLine("<h2 class=\"page-break\">法人情報</h2>");
                    // 法人
                    WriteHtmlTableForCorporation(sw, Corporation);

                    // 事業所
                    foreach (var office in officeList)
                    {
                        // Each office gets its own page, in list order. An empty officeList leaves
                        // only the corporation table after the notice.
                        sw.WriteLine(String.Format("<h2 class=\"page-break\">事業所情報 - {0}</h2>", office.Title));
                        WriteHtmlTableForOffice(sw, office, startYearMonth);
                    }

                    sw.WriteLine("</body>");
                    sw.WriteLine("</html>");
                    sw.Flush();
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// 法人情報TABLEタグ書き込み
        /// </summary>
        /// <param name="sw">書き込み対象</param>
        /// <param name="corp">法人情報</param>
        private void WriteHtmlTableForCorporation(StreamWriter sw, Corporation corp)
        {
            // Writes thirteen label and value rows in a fixed order, each value being a property
            // of corp.
            sw.WriteLine("<table>");

            WriteHtmlTableRecord(sw, "法人名", corp.CorporationName);
            WriteHtmlTableRecord(sw, "法人名フリガナ", corp.CorporationNameKana);
            WriteHtmlTableRecord(sw, "法人代表者姓", corp.RepresentativeLastName);
            WriteHtmlTableRecord(sw, "法人代表者名", corp.RepresentativeFirstName);
            WriteHtmlTableRecord(sw, "法人代表者姓カナ", corp.RepresentativeLastNameKana);
            WriteHtmlTableRecord(sw, "法人代表者名カナ", corp.RepresentativeFirstNameKana);
            WriteHtmlTableRecord(sw, "法人電話番号", corp.TelephoneNumber);
            WriteHtmlTableRecord(sw, "法人FAX番号", corp.FaxNumber);
            WriteHtmlTableRecord(sw, "法人郵便番号", corp.ZipCode);
            WriteHtmlTableRecord(sw, "法人都道府県", corp.Prefecture);
            WriteHtmlTableRecord(sw, "法人市区町村", corp.City);
            WriteHtmlTableRecord(sw, "法人市区町村以下", corp.Address);
            WriteHtmlTableRecord(sw, "法人建物・部屋番号", corp.BuildingNameAndRoomNumber);

            sw.WriteLine("</table>");
        }

        /// <summary>
        /// 事業所情報TABLEタグ書き込み
        /// </summary>
        /// <param name="sw">書き込み対象</param>
        /// <param name="office">事業所情報</param>
        /// <param name="startYearMonth">利用開始年月</param>
        private void WriteHtmlTableForOffice(StreamWriter sw, Office office, string startYearMonth)
        {
            // Writes seventeen rows. 利用開始年月 comes from the startYearMonth argument, which is the
            // same for every office, not from the Office itself.
            sw.WriteLine("<table>");

            WriteHtmlTableRecord(sw, "事業所名", office.Title);
            WriteHtmlTableRecord(sw, "事業所名フリガナ", office.TitleKana);
            WriteHtmlTableRecord(sw, "事業所番号", office.OfficeNumber);
            WriteHtmlTableRecord(sw, "国保連発行ユーザーID", office.KokuhorenUserId);
            // AreaClass, and Prefecture further down, must be non-null, because their Name is read
            // directly.
            WriteHtmlTableRecord(sw, "地域区分", office.AreaClass.Name);
            WriteHtmlTableRecord(sw, "利用開始年月", startYearMonth);
            WriteHtmlTableRecord(sw, "事業所担当者姓", office.RepresentativeLastName);
            WriteHtmlTableRecord(sw, "事業所担当者名", office.RepresentativeFirstName);
            WriteHtmlTableRecord(sw, "事業所担当者姓カナ", office.RepresentativeLastNameKana);
            WriteHtmlTableRecord(sw, "事業所担当者名カナ", office.RepresentativeFirstNameKana);
            WriteHtmlTableRecord(sw, "事業所電話番号", office.TelephoneNumber);
            WriteHtmlTableRecord(sw, "事業所FAX番号", office.FaxNumber);
            WriteHtmlTableRecord(sw, "事業所郵便番号", office.ZipCode);
            WriteHtmlTableRecord(sw, "事業所都道府県", office.Prefecture.Name);
            WriteHtmlTableRecord(sw, "事業所市区町村", office.City);
            WriteHtmlTableRecord(sw, "事業所市区町村以下", office.Address);
            WriteHtmlTableRecord(sw, "事業所建物・部屋番号", office.BuildingNameAndRoomNumber);

            sw.WriteLine("</table>");
        }

        /// <summary>
        /// TABLEタグのレコード分を書き込み
        /// </summary>
        /// <param name="sw">書き込み対象</param>
        /// <param name="key">キー</param>
        /// <param name="value">値</param>
        private void WriteHtmlTableRecord(StreamWriter sw, string key, string value)
        {
            // Both cells are HTML-encoded, so a value such as A&B <x> is written as A&amp;B
            // &lt;x&gt; and cannot open tags inside the cell.
            sw.WriteLine(string.Format("<tr><td>{0}</td><td>{1}</td></tr>", HttpUtility.HtmlEncode(key), HttpUtility.HtmlEncode(value)));
        }
    }
}
