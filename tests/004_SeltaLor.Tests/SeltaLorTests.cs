/*
 * Checks the session, the facade's account events, token renewal and the service-end pager with no
 * window, against the WebStandIn fixture that xUnit builds once for the class and disposes after
 * its last test. All tests share Session.Instance, but each seeds its own account under a fresh
 * corporation id, so accounts never collide. The constructor runs before every test: it swaps the
 * two window services for factories that give null and turns auto-login mode off before any login
 * is attempted.
 */
using System;
using System.IO;
using System.Linq;
using System.Threading;
using SeltaLor.Services;
using SeltaLor.ViewModels;
using SeltaLorProvider;
using SeltaLorProvider.Json;
using SeltaLorProvider.Tests;
using Unity;
using Xunit;

namespace SeltaLor.Tests
{
    /// <summary>
    /// What runs without a window (WPF is not there under Mono, so the window services resolve to nothing).
    /// One class: the session is one for the whole process.
    /// </summary>
    public class SeltaLorTests : IClassFixture<WebStandIn>
    {
        /// <summary>
        /// Session.Instance is one object for the whole process, so a token or selected office left
        /// by one test is still there in the next; each test logs in itself before reading any of
        /// it.
        /// </summary>
        Session session => Session.Instance;

        public SeltaLorTests()
        {
            // Factories returning null make any resolve of these interfaces yield null instead of
            // building a window-backed service.
            UnityInjector.Container.RegisterFactory<IApplicationInfoService>(c => null);
            UnityInjector.Container.RegisterFactory<IMessageBoxService>(c => null);
            // Set again before every test, because the shared session would otherwise keep
            // whatever mode an earlier test left.
            session.IsAutoLoginMode = false;
        }

        [Fact]
        public void Login_ListsTheOfficesAndSelectsTheFirst_AnAccountWithoutOfficesIsRefused()
        {
            // The account's tokens last 3600 seconds and it lists offices A then B; the assertions
            // expect that order and A selected.
            session.Unauthorized.Login(WebStandIn.SeedAccount(3600, "A", "B"), "user", "pw");

            Assert.Equal(new[] { "A", "B" }, session.Offices.Select(o => o.Id));
            Assert.Equal("A", session.SelectedOffice.Id);
            Assert.True(session.SelectedOffice.IsSelected);
            Assert.True(Directory.Exists(session.WorkDirectory));
            // An account seeded with no office ids has an empty jigyosho_info_list, and login is
            // expected to throw with this exact message.
            var ex = Assert.Throws<ValderiaException>(() => session.Unauthorized.Login(WebStandIn.SeedAccount(3600), "user", "pw"));
            Assert.Equal("操作可能な事業所が1件もありません。\r\nスマート伝送のお申し込みが必要です。", ex.Message);
        }

        [Fact]
        public void Facade_HandsTheAccountOut_LogsInWithItAgain_AndTellsWhenItNoLongerWorks()
        {
            string corpId = WebStandIn.SeedAccount(3600, "A");
            int logins = 0;
            AccountEventArgs stored = null, failed = null;
            ValderiaFacade.AccountLoggedIn += (s, e) => { logins++; stored = e; };
            ValderiaFacade.AccountLoginFailed += (s, e) => failed = e;
            // BackupAccountNeeded is answered with the credentials captured by the last
            // AccountLoggedIn, so LoginWithBackupAccount logs in again with the encrypted password
            // rather than "pw".
            ValderiaFacade.BackupAccountNeeded += (s, e) => { e.CorpId = stored.CorpId; e.LoginId = stored.LoginId; e.EncryptedPassword = stored.EncryptedPassword; };

            ValderiaFacade.Login(corpId, "user", "pw");
            Assert.Equal(new[] { corpId, "user" }, new[] { stored.CorpId, stored.LoginId });
            Assert.NotEqual("pw", stored.EncryptedPassword);
            string token = session.User.AccessToken;

            ValderiaFacade.LoginWithBackupAccount();
            Assert.Equal(2, logins);
            Assert.NotEqual(token, session.User.AccessToken);
            Assert.Null(failed);

            // Overwriting the account file with password "changed" makes the stored credentials
            // stale: the next backup login must raise AccountLoginFailed for this corporation id
            // and leave the login count at 2.
            WebStandIn.Seed($"accounts/{corpId}_user.json", "{\"password\":\"changed\",\"jigyosho_info_list\":[{\"jigyosho_id\":\"A\"}]}");
            ValderiaFacade.LoginWithBackupAccount();
            Assert.Equal(corpId, failed.CorpId);
            Assert.Equal(2, logins);
        }

        [Fact]
        public void RefreshingTheLists_WithAnExpiredToken_LogsInAgainOnce()
        {
            // A token lifetime of 1 second, followed by a 1500 ms sleep, makes the token expired
            // by the time the lists are refreshed.
            session.Unauthorized.Login(WebStandIn.SeedAccount(1, "A"), "user", "pw");
            string expired = session.User.AccessToken;
            Thread.Sleep(1500);

            session.RefreshListsAsync().Wait();

            Assert.NotEqual(expired, session.User.AccessToken);
        }

        [Fact]
        public void ServiceEndPaging_IsEnabledByThePagerOfTheLastPage()
        {
            var viewModel = new ServiceEndPageViewModel();
            Assert.False(viewModel.FillListNextCommand.CanExecute(null));

            // With offset 0, limit 10 and count 25, this is the first of three pages: next is
            // enabled, previous is not.
            viewModel.PagerCondition = new PagerCondition { offset = 0, limit = 10, count = 25 };

            Assert.True(viewModel.FillListNextCommand.CanExecute(null));
            Assert.False(viewModel.FillListPreviousCommand.CanExecute(null));
        }
    }
}
