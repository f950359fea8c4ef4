/*
 * Login dialog. The constructor lays out fixed-position controls and prefills email and facility
 * code from the stored login row; the password is never prefilled. The login button awaits
 * EmnLogic.GetToken. On success the form keeps the entered values and the result carrying the
 * token, then closes. On failure it shows a message and stays open. Cancel records a Cancel result
 * and closes.
 */
using FcDalriroMedicineNoteProvider.DataAccess;
using FcDalriroMedicineNoteProvider.Logic;
using System;
using System.Drawing;
using System.Windows.Forms;
using Resources = FcDalriroMedicineNoteProvider.Properties.Resources;

namespace FcDalriroMedicineNoteProvider.UI {
	/// <summary>
	/// ログイン画面。保存済みのメールアドレス・施設コードを初期表示し、失敗時はメッセージを出して入力を待つ。
	/// </summary>
	class LoginForm : BaseForm {
		/// <summary>
		/// Set only after a successful login, so callers can read the values that worked.
		/// </summary>
		public string inputEmail;
		public string inputClientCode;

		TextBox txtEmail = new TextBox { Name = "txtEmail", Location = new Point(120, 15), Width = 220 };
		TextBox txtPassword = new TextBox { Name = "txtPassword", Location = new Point(120, 45), Width = 220, UseSystemPasswordChar = true };
		TextBox txtClientCode = new TextBox { Name = "txtClientCode", Location = new Point(120, 75), Width = 220 };
		Label lblMessage = new Label { Name = "lblMessage", Location = new Point(15, 105), Size = new Size(325, 20), ForeColor = Color.Red };
		Button btnLogin = new Button { Name = "btnLogin", Text = "ログイン", Location = new Point(160, 130) };
		Button btnCancel = new Button { Name = "btnCancel", Text = "キャンセル", Location = new Point(250, 130), Width = 90 };

		public LoginForm() {
			this.Name = "LoginForm";
			this.Text = "お薬手帳 ログイン";
			this.ClientSize = new Size(355, 165);
			this.Controls.AddRange(new Control[] {
				new Label { Text = "メールアドレス", Location = new Point(15, 18), ForeColor = RequiredLabelColor }, txtEmail,
				new Label { Text = "パスワード", Location = new Point(15, 48), ForeColor = RequiredLabelColor }, txtPassword,
				new Label { Text = "施設コード", Location = new Point(15, 78), ForeColor = RequiredLabelColor }, txtClientCode,
				lblMessage, btnLogin, btnCancel });

			// With no stored row, GetLoginData returns empty fields, so the boxes start empty.
			var login = new LoginDataAccess().GetLoginData();
			txtEmail.Text = login.Email;
			txtClientCode.Text = login.ClientCode;

			btnLogin.Click += btnLogin_Click;
			btnCancel.Click += (sender, e) => {
				this.result.Result = EmnResultCode.Cancel;
				this.Close();
			};
		}

		async void btnLogin_Click(object sender, EventArgs e) {
			// Disabling the button blocks a second request while the first is awaited. It is
			// re-enabled whatever the outcome.
			btnLogin.Enabled = false;
			var r = await EmnLogic.GetToken(txtEmail.Text, txtPassword.Text, txtClientCode.Text);
			btnLogin.Enabled = true;
			if(r.Result == EmnResultCode.OK) {
				inputEmail = txtEmail.Text;
				inputClientCode = txtClientCode.Text;
				this.result = r;
				this.Close();
			} else {
				// An empty message falls back to the certification error text from the resources.
				lblMessage.Text = string.IsNullOrEmpty(r.Message) ? Resources.CertificationErrMsg : r.Message;
			}
		}
	}
}
