/*
 * Models an office, which announces only changes to its selection, and the two login contracts, in
 * which an unauthorized user turns credentials into an authorized one that holds an access token.
 */
using System.ComponentModel;

namespace SeltaLor.Models
{
    /// <summary>
    /// 事業所
    /// </summary>
    public class Office : INotifyPropertyChanged
    {
        public event PropertyChangedEventHandler PropertyChanged;

        /// <summary>事業所ID</summary>
        public string Id { get; set; }

        /// <summary>事業所番号</summary>
        public string Number { get; set; }

        /// <summary>事業所名</summary>
        public string Name { get; set; }

        /// <summary>選択中の事業所か</summary>
        public bool IsSelected { get; private set; }

        /// <summary>事業所IDのない空欄の事業所か</summary>
        public bool IsEmpty => string.IsNullOrEmpty(Id);

        public void SetIsSelected(bool isSelected)
        {
            // PropertyChanged is raised only on a real change; Id, Number and Name have plain
            // setters and raise nothing.
            if (IsSelected == isSelected)
                return;
            IsSelected = isSelected;
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(nameof(IsSelected)));
        }
    }

    /// <summary>ログイン中のユーザー</summary>
    public interface IAuthorized
    {
        /// <summary>認証トークン</summary>
        string AccessToken { get; }
    }

    /// <summary>未ログインのユーザー</summary>
    public interface IUnauthorized
    {
        /// <summary>
        /// ValderiaFacade.Login calls this through the session and does not keep the returned
        /// object; callers treat a thrown exception as a failed login.
        /// </summary>
        IAuthorized Login(string corpId, string loginId, string password);
    }
}
