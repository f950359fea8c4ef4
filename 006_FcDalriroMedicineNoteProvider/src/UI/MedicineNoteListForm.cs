/*
 * Read-only grid of a user's stored notes, newest first. It is filled once in the constructor from
 * MedicineNoteDetailDataAccess and not refreshed afterwards.
 */
using FcDalriroMedicineNoteProvider.DataAccess;
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace FcDalriroMedicineNoteProvider.UI {
	/// <summary>
	/// 取得済みのお薬手帳一覧（新しい順）
	/// </summary>
	class MedicineNoteListForm : BaseForm {
		DataGridView dgvMedicineNote = new DataGridView { Name = "dgvMedicineNote", Location = new Point(10, 10), Size = new Size(560, 250), ReadOnly = true, AllowUserToAddRows = false, RowHeadersVisible = false };
		Button btnClose = new Button { Name = "btnClose", Text = "閉じる", Location = new Point(495, 270) };

		public MedicineNoteListForm(string riyosyaKey) {
			this.Name = "MedicineNoteListForm";
			this.Text = "お薬手帳一覧";
			this.ClientSize = new Size(580, 305);
			// Column names match the query's column names, while the header texts are shorter.
			dgvMedicineNote.Columns.Add("調剤年月日", "調剤年月日");
			dgvMedicineNote.Columns.Add("調剤薬局名称", "調剤薬局");
			dgvMedicineNote.Columns.Add("医療機関等名称", "医療機関");
			dgvMedicineNote.Columns.Add("薬剤師氏名", "薬剤師");
			foreach(DataRow row in new MedicineNoteDetailDataAccess().GetMedicineNoteList(riyosyaKey).Rows) {
				// Dates are reformatted to yyyy/MM/dd. The other three values are shown as stored.
				dgvMedicineNote.Rows.Add(Convert.ToDateTime(row[0]).ToString(EmnConst.DateFormat), row[1], row[2], row[3]);
			}
			btnClose.Click += (sender, e) => this.Close();
			this.Controls.AddRange(new Control[] { dgvMedicineNote, btnClose });
		}
	}
}
