/*
 * Holds the application-wide session: one shared instance, the logged-in user, the user's offices
 * and the selected office. The constructor hooks the user's login and logout events. On login the
 * user's offices are copied into Offices, the first one is selected unless auto-login mode is on,
 * and a temporary work directory is created. On logout Offices is cleared and that directory is
 * deleted. Changing the selected office updates each office's selected flag and raises
 * SelectedOfficeChanged when the office id differs.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel.DataAnnotations;
using System.IO;
using System.Linq;
using System.Threading.Tasks;
using SeltaLor.Behaviors;
using SeltaLor.Infrastructure;
using SeltaLor.Models;
using SeltaLorProvider;
using SeltaLorProvider.Json;
using SeltaLorProvider.Transmission;

namespace SeltaLor.ViewModels
{
    /// <summary>
    /// セッションクラス
    /// </summary>
    public class Session : ValidatableViewModelBase
    {
        /// <summary>
        /// Protected, so callers use the shared Instance; a subclass can still be created and
        /// installed through the protected Instance setter.
        /// </summary>
        protected Session()
        {
            CanSendPlainFile = true;                                                // 平文送信設定を既定値オンに設定

            user.LoggedIn += UserLoggedIn;                                          // ログイン時
            user.LoggedOut += UserLoggedOut;                                        // ログアウト時
        }

        /// <summary>
        /// 選択営業所の一覧を更新
        /// </summary>
        public async Task RefreshListsAsync()
        {
            // Refreshes every office in Offices, not only the selected one, one office after
            // another. Offices must be set, which happens at login. A failure in any refresh stops
            // the loop and passes to the caller.
            foreach (var office in Offices)
            {
                // 既読テーブル更新
                var noticeParameter = new NoticeRefreshParameter(User.AccessToken, office.Id);
                // For each office the notice, progress and service-end refreshes run in this
                // order, and each is awaited before the next starts.
                await new NoticePost().RefreshAsync(noticeParameter).ConfigureAwait(false);

                // 進捗予定表テーブル更新
                var progressParameter = new ProgressRefreshParameter(User.AccessToken, office.Id);
                await new ProgressPost().RefreshAsync(progressParameter).ConfigureAwait(false);

                // 表示対象のサービス終了情報テーブル項目更新
                var serviceEndParameter = new ServiceEndRefreshParameter(User.AccessToken, office.Id);
                await new ServiceEndPost().RefreshAsync(serviceEndParameter).ConfigureAwait(false);
            }
        }

        /// <summary>
        /// SelectedOfficeの変更を通知
        /// </summary>
        public event EventHandler SelectedOfficeChanged;

        /// <summary>
        /// ユーザー関連情報
        /// </summary>
        private readonly User user = new User();

        /// <summary>
        /// ユーザー認証情報（可能なら常時適用、但し読み取りのみ対応）
        /// </summary>
        public virtual IAuthorized User
        {
            // User and Unauthorized return the same object through two different interfaces.
            get { return user; }
        }
        /// <summary>
        /// ユーザー認証情報（未ログイン状態のみ適用、但し読み取りのみ対応）
        /// </summary>
        public virtual IUnauthorized Unauthorized
        {
            get { return user; }
        }
        /// <summary>
        /// ユーザー認証情報の有無
        /// </summary>
        public bool IsAuthorized { get { return user.IsAuthorized; } }

        /// <summary>
        /// セッションの単一インスタンス
        /// </summary>
        public static Session Instance
        {
            get { return instance; }
            protected set { instance = value; }
        }
        private static Session instance = new Session();

        #region プロパティ
        /// <summary>
        /// 作業フォルダーパス
        /// </summary>
        public string WorkDirectory { get; protected set; }
        /// <summary>
        /// 平文送信可否
        /// </summary>
        public bool CanSendPlainFile { get; set; }
        /// <summary>
        /// 運転者所属の営業所一覧
        /// </summary>
        public BatchedObservableCollection<Office> Offices
        {
            get { return offices; }
            set
            {
                // Assigning a different collection, including null at logout, clears
                // SelectedOffice.
                if (SetAndRaisePropertyChangedAndValidateAnnotations(ref offices, value))
                    SelectedOffice = null;
            }
        }
        private const string WorkDirectoryPrefix = "SeltaLor_";                      // 作業フォルダープレフィックス
        private BatchedObservableCollection<Office> offices;
        /// <summary>
        /// 選択営業所
        /// </summary>
        public Office SelectedOffice
        {
            get { return selectedOffice; }
            set
            {
                // The old id is read before the assignment below overwrites selectedOffice.
                var beforeId = (selectedOffice != null) ? selectedOffice.Id : null;

                if (SetAndRaisePropertyChangedAndValidateAnnotations(ref selectedOffice, value))
                {
                    RefreshIsSelected();
                    // The event fires only when the id changes. Swapping in another Office object
                    // with the same id updates the property and the selection flags but raises no
                    // SelectedOfficeChanged. Ids are compared with !=.
                    if (beforeId != ((value != null) ? value.Id : null) && SelectedOfficeChanged != null)
                        SelectedOfficeChanged(this, EventArgs.Empty);
                }
            }
        }
        private Office selectedOffice;
        /// <summary>
        /// 進捗予定表の月情報
        /// </summary>
        public ReadOnlyCollection<DateTime> ProgressTargetMonths
        {
            get { return progressTargetMonths; }
            set
            {
                SetAndRaisePropertyChangedAndValidateAnnotations(ref progressTargetMonths, value);
            }
        }
        private ReadOnlyCollection<DateTime> progressTargetMonths;
        /// <summary>
        /// 自動ログインモードで起動中か
        /// </summary>
        public bool IsAutoLoginMode { get; set; }

        /// <summary>
        /// クレーム受注モードで起動中か
        /// </summary>
        /// <remarks>
        /// クレーム受注モードになった場合は選択営業所を空欄にする
        /// </remarks>
        public virtual bool IsClaimMode
        {
            get { return isClaimMode; }
            set
            {
                // Entering claim mode clears the selection; leaving it keeps whatever office is
                // selected.
                if (SetAndRaisePropertyChanged(ref isClaimMode, value))
                    if (value)
                        SelectedOffice = null;
            }
        }
        private bool isClaimMode;
        #endregion

        #region イベント
        /// <summary>
        /// ユーザーがログインした時
        /// </summary>
        private void UserLoggedIn(object sender, EventArgs eventArgs)
        {
            // A fresh collection is built so the Offices setter sees a change and resets the
            // selection before a new one is picked.
            var collection = new BatchedObservableCollection<Office>();
            collection.AddRange(user.Offices);
            Offices = collection;

            // In auto-login mode no office is selected here. Otherwise the first office is
            // selected, or null when the list is empty.
            if (!IsAutoLoginMode)
                SelectedOffice = Offices.FirstOrDefault();

            // Each login gets its own folder under the system temp path, named with the prefix
            // plus a string from FileUtility.BuildUniquePathString.
            WorkDirectory = Path.Combine(Path.GetTempPath(), WorkDirectoryPrefix + FileUtility.BuildUniquePathString(false));
            Directory.CreateDirectory(WorkDirectory);
        }
        /// <summary>
        /// ユーザーがログアウトした時
        /// </summary>
        private void UserLoggedOut(object sender, EventArgs eventArgs)
        {
            Offices = null;

            FileUtility.DeleteAsPossible(WorkDirectory);
        }
        #endregion
        #region 補助処理
        /// <summary>
        /// Office.SetIsSelectedを呼び出す
        /// </summary>
        protected void RefreshIsSelected()
        {
            // Before login Offices is null, so there is nothing to mark.
            if (Offices == null)
                return;

            // Each office is flagged by comparing it with SelectedOffice using ==, so with no
            // selection every office is marked unselected.
            foreach (var office in Offices)
                office.SetIsSelected(office == SelectedOffice);
        }
        #endregion
    }
}
