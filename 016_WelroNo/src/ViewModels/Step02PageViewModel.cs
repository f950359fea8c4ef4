/*
 * Holds the state of the office entry page: a list of office view models, each given the same list
 * of in-house office numbers read from AppProperty. On construction it reuses the office list
 * cached by AppProperty when returning from the form. Otherwise it starts with one empty entry, so
 * the list is never empty at first display. The page's add button calls AddOfficeDetailViewModel,
 * which stops at five entries. ValidateAll asks each entry to validate and returns the ones that
 * failed.
 */
using System;
using System.Collections.Generic;
using System.Text;
using WelroNo.Models;

namespace WelroNo.ViewModels
{
    public class Step02PageViewModel : ViewModelBase
    {
        /// <summary>
        /// 事業所追加最大
        /// </summary>
        private static int MAX_COUNT = 5;

        /// <summary>
        /// 事業所リスト（viewmodel）をプロパティとする
        /// </summary>
        public OfficeDetailViewViewModelList OfficeDetailViewViewModelList
        {
            get
            {
                return this._officeDetailViewViewModelList;
            }
            set
            {
                this._officeDetailViewViewModelList = value;
            }
        }
        /// <summary>
        /// 事業所リスト（viewmodel）
        /// </summary>
        private OfficeDetailViewViewModelList _officeDetailViewViewModelList = new OfficeDetailViewViewModelList();


        /// <summary>
        /// 自社事業所番号リスト
        /// </summary>
        private List<string> _inHouseOfficeNumberList = new List<string>();



        public Step02PageViewModel()
        {
            // PageHeaderのプロパティにセットする
            this.PageHeader.Title = "申込みフォーム入力 - 事業所情報の入力";

            StringBuilder sb = new StringBuilder();
            sb.AppendFormat("事業所情報を入力します。{0}", Environment.NewLine);
            sb.AppendFormat("このファーストケアで複数の自社事業所番号がある場合は、事業所リストの「追加」ボタンで入力欄を追加します。{0}", Environment.NewLine);
            sb.AppendFormat("入力内容の確認は、事業所リストで選択し切り替えます。{0}", Environment.NewLine);
            sb.AppendFormat("入力が完了したら「次へ進む」ボタンをクリックします。");
            this.PageHeader.Discription = sb.ToString();

            // 自社事業所番号をプロパティにセットする（viewmodelはDBにアクセスできないため）
            this._inHouseOfficeNumberList = AppProperty.InHouseOfficeNumber();

            // 事業所番号リストを入れ物に入れる
            OfficeDetailViewViewModelList formCacheOfficeList = AppProperty.OfficeList();

            // A non-null cache means the page is shown again, and its entries are reused as they
            // are.
            if (formCacheOfficeList != null)
            {
                // フォームから戻って再表示の場合 ※フォームで入力した事業所情報がCacheに保存される
                this.OfficeDetailViewViewModelList = formCacheOfficeList;
                // 自社事業所番号は、再取得・代入しておく
                foreach (OfficeDetailViewViewModel viewModel in this.OfficeDetailViewViewModelList)
                {
                    // Each entry receives the same list instance read in this constructor.
                    viewModel.InHouseOfficeNumberList = this._inHouseOfficeNumberList;
                }
            }
            else
            {
                // 初回起動時
                // 一か所以上セットしておかないとエラーになる
                // とりあえず、OfficeDetailViewModelを渡しておく
                OfficeDetailViewViewModel viewModel = new OfficeDetailViewViewModel();
                viewModel.InHouseOfficeNumberList = this._inHouseOfficeNumberList;
                viewModel.OfficeName = "事業所";
                this.OfficeDetailViewViewModelList.Add(viewModel);
            }
        }

        /// <summary>
        /// 事業所を5件まで追加する
        /// </summary>
        public void AddOfficeDetailViewModel()
        {
            // With MAX_COUNT of 5, a call at count 5 adds nothing and reports nothing to the
            // caller.
            if (this.OfficeDetailViewViewModelList.Count < Step02PageViewModel.MAX_COUNT)
            {
                OfficeDetailViewViewModel viewModel = new OfficeDetailViewViewModel();
                viewModel.OfficeName = string.Format("事業所");
                viewModel.InHouseOfficeNumberList = _inHouseOfficeNumberList;
                this.OfficeDetailViewViewModelList.Add(viewModel);
            }
        }


        /// <summary>
        /// Returns every entry whose Validate returned false, in list order; an empty result means
        /// all passed.
        /// </summary>
        public List<OfficeDetailViewViewModel> ValidateAll()
        {
            List<OfficeDetailViewViewModel> errors = new List<OfficeDetailViewViewModel>();
            foreach (OfficeDetailViewViewModel viewModel in OfficeDetailViewViewModelList)
            {
                // Validate is called on every entry, so a failing entry does not stop the others
                // from being checked.
                if (!viewModel.Validate())
                {
                    errors.Add(viewModel);
                }
            }
            return errors;
        }
    }
}
