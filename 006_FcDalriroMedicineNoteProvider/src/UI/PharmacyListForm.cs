/*
 * Shows the list of pharmacies it is given in a read-only grid, one row per entry with shop ID,
 * shop name, patient number and application status, and closes on its button. The grid is filled
 * once in the constructor, so later changes to the list are not shown.
 */
using FcDalriroMedicineNoteProvider.Entity;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace FcDalriroMedicineNoteProvider.UI {
	/// <summary>
	/// かかりつけ薬局一覧
	/// </summary>
	class PharmacyListForm : BaseForm {
		DataGridView dgvPharmacy = new DataGridView { Name = "dgvPharmacy", Location = new Point(10, 10), Size = new Size(560, 250), ReadOnly = true, AllowUserToAddRows = false, RowHeadersVisible = false };
		Button btnClose = new Button { Name = "btnClose", Text = "閉じる", Location = new Point(495, 270) };

		public PharmacyListForm(List<MedicineReportStatus> pharmacies) {
			this.Name = "PharmacyListForm";
			this.Text = "かかりつけ薬局一覧";
			this.ClientSize = new Size(580, 305);
			dgvPharmacy.Columns.Add("薬局店舗ID", "薬局店舗ID");
			dgvPharmacy.Columns.Add("薬局店舗名", "薬局店舗名");
			dgvPharmacy.Columns.Add("患者番号", "患者番号");
			dgvPharmacy.Columns.Add("申請状況", "申請状況");
			// Values are added in the order of the four columns above. An empty list leaves a grid
			// with headers only, and a null list throws here.
			foreach(var p in pharmacies) dgvPharmacy.Rows.Add(p.ShopId, p.ShopName, p.PatientNumber, p.Status);
			btnClose.Click += (sender, e) => this.Close();
			this.Controls.AddRange(new Control[] { dgvPharmacy, btnClose });
		}
	}
}
