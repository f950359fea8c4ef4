/*
 * Offers the three months after today as start choices, formatted "yyyy年MM月", and preselects the
 * earliest. A January run lists February, March and April, rolling into the next year as needed.
 * Step05 parses that exact format back into a date.
 */
using System;
using System.Collections.Generic;

namespace WelroNo.ViewModels
{
    /// <summary>
    /// 利用開始年月の選択ページ。翌月から3か月分を選択肢とする。
    /// </summary>
    public class Step03PageViewModel : ViewModelBase
    {
        public List<string> StartYearMonthList { get; } = new List<string>();

        public string SelectedStartYearMonth { get; set; }

        public Step03PageViewModel()
        {
            this.PageHeader.Title = "申込みフォーム入力 - 利用開始年月の選択";
            this.PageHeader.Discription = "スマート伝送の利用開始年月を選択してください。";

            for (int i = 1; i <= 3; i++)
            {
                StartYearMonthList.Add(DateTime.Today.AddMonths(i).ToString("yyyy年MM月"));
            }
            SelectedStartYearMonth = StartYearMonthList[0];
        }
    }
}
