/*
 * Dialog for applying a linked user's medicine note to a pharmacy. The user list is built from
 * active links; each entry shows the user's full name and keeps the medicine-note user ID as its
 * key. The register button sends the selected ID, shop ID and patient number to
 * EmnLogic.ApplyMedicine and shows the outcome inline.
 */
using FcDalriroMedicineNoteProvider.DataAccess;
using FcDalriroMedicineNoteProvider.Logic;
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace FcDalriroMedicineNoteProvider.UI {
	/// <summary>
	/// 薬局登録: 連携中の利用者のかかりつけ薬局に登録し、お薬手帳の利用を申請する
	/// </summary>
	class PharmacyAddForm : BaseForm {
		/// <summary>
		/// DisplayMember "Value" shows the name part of each KeyValuePair item. The Key holds the
		/// user ID sent on register.
		/// </summary>
		ComboBox cmbUser = new ComboBox { Name = "cmbUser", Location = new Point(120, 15), Width = 220, DropDownStyle = ComboBoxStyle.DropDownList, DisplayMember = "Value" };
		TextBox txtShopId = new TextBox { Name = "txtShopId", Location = new Point(120, 45), Width = 220 };
		TextBox txtPatientNumber = new TextBox { Name = "txtPatientNumber", Location = new Point(120, 75), Width = 220 };
		Label lblMessage = new Label { Name = "lblMessage", Location = new Point(15, 105), Size = new Size(325, 20), ForeColor = Color.Red };
		Button btnRegist = new Button { Name = "btnRegist", Text = "登録", Location = new Point(160, 130) };
		Button btnClose = new Button { Name = "btnClose", Text = "閉じる", Location = new Point(250, 130), Width = 90 };

		public PharmacyAddForm() {
			this.Name = "PharmacyAddForm";
			this.Text = "薬局登録";
			this.ClientSize = new Size(355, 165);
			this.Controls.AddRange(new Control[] {
				new Label { Text = "利用者", Location = new Point(15, 18), ForeColor = RequiredLabelColor }, cmbUser,
				new Label { Text = "薬局店舗ID", Location = new Point(15, 48), ForeColor = RequiredLabelColor }, txtShopId,
				new Label { Text = "患者番号", Location = new Point(15, 78) }, txtPatientNumber,
				lblMessage, btnRegist, btnClose });

			foreach(DataRow row in new UserDataAccess().GetUserList().Rows) {
				// Runs one personal-data query per linked user. A link whose FK_利用者 has no
				// personal row makes GetRiyosyaData throw, which stops the form from being built.
				cmbUser.Items.Add(new KeyValuePair<string, string>(row[0].ToString(), new RiyosyaDataAccess().GetRiyosyaData(row[1].ToString()).GetFullName()));
			}
			// With no linked users nothing is selected, and the register handler then returns at
			// once.
			if(cmbUser.Items.Count > 0) cmbUser.SelectedIndex = 0;

			btnRegist.Click += btnRegist_Click;
			btnClose.Click += (sender, e) => this.Close();
		}

		async void btnRegist_Click(object sender, EventArgs e) {
			if(cmbUser.SelectedItem == null) return;
			btnRegist.Enabled = false;
			var r = await EmnLogic.ApplyMedicine(((KeyValuePair<string, string>)cmbUser.SelectedItem).Key, txtShopId.Text, txtPatientNumber.Text);
			btnRegist.Enabled = true;
			// The patient number has no required colour and is sent as typed, even when empty.
			lblMessage.Text = r.Result == EmnResultCode.OK ? "登録しました。" : r.Message;
		}
	}
}
