/*
 * Lets the user check and edit a message, then posts it with any attached files to a client's
 * timeline as a multipart request through GetApiResponse. Session, target user and timeline IDs
 * come from the ProviderMain owner, and results go back through the owner's flags and response
 * object. setForm must be called before posting, because the click handler walks the file list it
 * sets. Whether the form closes after a post or some other way decides what is reported.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Net.Http;
using System.Windows.Forms;

namespace VelraLio
{
    /// <summary>
    /// タイムライン投稿画面。利用者名・メッセージ・添付ファイルを表示し、投稿で利用者のタイムラインに
    /// 送る。送れなければ isAddTimelineErr、閉じるだけ・キャンセルは isCancel で呼び出し元に返す。
    /// </summary>
    public class AddTimeline : Form
    {
        ProviderMain owner;
        List<string> uploadFilePath;
        /// <summary>
        /// Set only once the post handler has finished, so the FormClosed handler can tell a close
        /// after posting from the user closing or cancelling.
        /// </summary>
        bool isDone = false;

        Label lblName = new Label { Name = "lblName", Location = new Point(15, 15), Size = new Size(425, 20) };
        TextBox txtMessage = new TextBox { Name = "txtMessage", Location = new Point(15, 40), Size = new Size(425, 200), Multiline = true, ScrollBars = ScrollBars.Vertical };
        Label lblFile = new Label { Name = "lblFile", Location = new Point(15, 250), Size = new Size(425, 20) };
        Button btnPost = new Button { Name = "btnPost", Text = "投稿", Location = new Point(260, 280) };
        Button btnCancel = new Button { Name = "btnCancel", Text = "キャンセル", Location = new Point(350, 280), Width = 90 };

        public AddTimeline(ProviderMain owner)
        {
            this.owner = owner;
            this.Name = "AddTimeline";
            this.Text = "MCS タイムライン投稿";
            this.ClientSize = new Size(455, 315);
            this.StartPosition = FormStartPosition.CenterParent;
            // MaxLength limits typing only; a longer message passed through setForm is not cut.
            txtMessage.MaxLength = Properties.Settings.Default.MaxMessage;
            this.Controls.AddRange(new Control[] { lblName, txtMessage, lblFile, btnPost, btnCancel });
            btnPost.Click += btnPost_Click;
            btnCancel.Click += (sender, e) => this.Close();
            this.FormClosed += (sender, e) =>
            {
                // Any other close, whether the Cancel button or the title bar, marks the run
                // cancelled and records otherError with a cancel message.
                if(isDone) return;
                owner.isCancel.isCancel = true;
                new GetApiResponse(owner.fcToMcsResponse).SetResponse((int)resultEnum.otherError, "キャンセルしました");
            };
        }

        public void setForm(string name, string message, List<string> uploadFilePath)
        {
            // A null list becomes empty, so no files are sent and the file label stays blank.
            this.uploadFilePath = uploadFilePath ?? new List<string>();
            lblName.Text = String.Format("「{0}」様のタイムライン", name);
            txtMessage.Text = message;
            // Shows only file names; for example, "C:\a\b.pdf" and "C:\c.png" give "b.pdf, c.png".
            lblFile.Text = String.Join(", ", this.uploadFilePath.ConvertAll(Path.GetFileName));
        }

        async void btnPost_Click(object sender, EventArgs e)
        {
            // Disabled at once so that a second click cannot send the post again while the await
            // is pending. It is never re-enabled, because the form closes afterwards.
            btnPost.Enabled = false;
            var content = new MultipartFormDataContent();
            content.Add(new StringContent(owner.fcUserInfo.sessionId), "sessionId");
            content.Add(new StringContent(owner.riyosyaInfo.mcsUserUid), "targetUserUid");
            content.Add(new StringContent(owner.timeLineId.timeline_c1_idField), "timeline_id");
            content.Add(new StringContent(txtMessage.Text), "comment");
            try
            {
                foreach(string path in uploadFilePath)
                {
                    // Each file is read whole into memory and sent under the same part name
                    // "file". A missing or unreadable file throws before anything is sent.
                    content.Add(new ByteArrayContent(File.ReadAllBytes(path)), "file", Path.GetFileName(path));
                }
                // ApiURLにリクエストする（サービスが断った時はその結果コードが記録される）
                GetApiResponse getApiResponse = new GetApiResponse(owner.fcToMcsResponse);
                dynamic responseObj = await getApiResponse.GetResponse(Properties.Settings.Default.SetTimeLineMessage, content);
                // Only "00000" counts as success and writes Success. Any other code sets the error
                // flag and writes nothing more here.
                if(responseObj.result.responseResultCodeField == "00000")
                {
                    getApiResponse.SetResponse((int)resultEnum.Success, "");
                }
                else
                {
                    owner.isAddTimelineErr.isAddTimelineErr = true;
                }
            }
            catch(Exception ex)
            {
                owner.isAddTimelineErr.isAddTimelineErr = true;
                // Every exception sets the error flag, but only an IOException, such as a failed
                // file read, also records ioError with its message.
                if(ex is IOException) new GetApiResponse(owner.fcToMcsResponse).SetResponse((int)resultEnum.ioError, ex.Message);
            }
            // Set before Close so that the closing handler does not overwrite the result with a
            // cancellation.
            isDone = true;
            this.Close();
        }
    }
}
