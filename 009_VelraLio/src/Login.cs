/*
 * Takes an MCS login ID and password, puts them on the owner's user info and writes them to the
 * staff row picked by the request's update key. The owner's response object supplies the message
 * shown on opening and receives the outcome written here. A close after the login button has run
 * is handled apart from every other close, which is reported as a cancellation.
 */
using System;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;
using FCLib;

namespace VelraLio
{
    /// <summary>
    /// MCSログイン画面。入力したログインIDとパスワードを担当職員に登録し、ProviderMain の認証に渡す。
    /// 閉じるだけ・キャンセルは isCancel、登録の失敗は isLoginErr で呼び出し元に返す。
    /// </summary>
    public class Login : Form
    {
        ProviderMain owner;
        /// <summary>
        /// Set after the login handler runs, whether or not the update succeeded, so only other
        /// closes are reported as cancelled.
        /// </summary>
        bool isDone = false;

        Label lblName = new Label { Name = "lblName", Location = new Point(15, 15), Size = new Size(325, 20) };
        TextBox txtLoginAppId = new TextBox { Name = "txtLoginAppId", Location = new Point(120, 45), Width = 220 };
        TextBox txtLoginAppPass = new TextBox { Name = "txtLoginAppPass", Location = new Point(120, 75), Width = 220, UseSystemPasswordChar = true };
        Label lblMessage = new Label { Name = "lblMessage", Location = new Point(15, 105), Size = new Size(325, 20), ForeColor = Color.Red };
        Button btnLogin = new Button { Name = "btnLogin", Text = "ログイン", Location = new Point(160, 130) };
        Button btnCancel = new Button { Name = "btnCancel", Text = "キャンセル", Location = new Point(250, 130), Width = 90 };

        public Login(ProviderMain owner)
        {
            this.owner = owner;
            this.Name = "Login";
            this.Text = "MCS ログイン";
            this.ClientSize = new Size(355, 165);
            this.StartPosition = FormStartPosition.CenterParent;
            this.Controls.AddRange(new Control[] {
                lblName, new Label { Text = "ログインID", Location = new Point(15, 48) }, txtLoginAppId,
                new Label { Text = "パスワード", Location = new Point(15, 78) }, txtLoginAppPass, lblMessage, btnLogin, btnCancel });
            btnLogin.Click += btnLogin_Click;
            btnCancel.Click += (sender, e) => this.Close();
            this.FormClosed += (sender, e) =>
            {
                if(isDone) return;
                owner.isCancel.isCancel = true;
                new GetApiResponse(owner.fcToMcsResponse).SetResponse((int)resultEnum.otherError, "キャンセルしました");
            };
        }

        /// <summary>
        /// 職員名と、前回の認証が断られていればその理由を表示する
        /// </summary>
        public void setForm(string name)
        {
            lblName.Text = name;
            lblMessage.Text = owner.fcToMcsResponse.message;
        }

        void btnLogin_Click(object sender, EventArgs e)
        {
            // The owner gets the credentials first, so it has them even if the database update
            // below fails.
            owner.fcUserInfo.loginAppId = txtLoginAppId.Text;
            owner.fcUserInfo.loginAppPass = txtLoginAppPass.Text;
            try
            {
                string ds = "", db = "";
                fc.get_DsDb(ref ds, ref db, true);
                // The connection and command are disposed when the block ends, including when the
                // update throws.
                using (var con = new SqlConnection(cAdo.makeConnectionString(ds, db)))
                using (var cmd = new SqlCommand("Update [M_登録情報_職員] Set [McsLoginAppId] = @id, [McsLoginAppPass] = @pass Where [更新キー] = @key", con))
                {
                    cmd.Parameters.AddWithValue("@id", txtLoginAppId.Text);
                    cmd.Parameters.AddWithValue("@pass", txtLoginAppPass.Text);
                    // Only the row whose 更新キー equals syokuinUpdateKey changes. If no row matches,
                    // nothing is updated and no error is raised.
                    cmd.Parameters.AddWithValue("@key", owner.fcToMcsRequest.syokuinUpdateKey);
                    con.Open();
                    cmd.ExecuteNonQuery();
                }
            }
            catch(Exception ex)
            {
                // Any failure in connecting or updating sets the login error flag and records
                // otherError with the exception message.
                owner.isLoginErr.isLoginErr = true;
                new GetApiResponse(owner.fcToMcsResponse).SetResponse((int)resultEnum.otherError, ex.Message);
            }
            // Set before Close so that the closing handler does not replace the result with a
            // cancellation.
            isDone = true;
            this.Close();
        }
    }
}
