/*
 * Base window for the program's dialogs: it sets a shared look and modal behaviour, and
 * ShowDialogForm returns the EmnResult that a subclass fills in.
 */
using System.Drawing;
using System.Windows.Forms;

namespace FcDalriroMedicineNoteProvider.UI {
	public class BaseForm: Form {

		// 汎用アイテムの色
		protected Color BaseColor = Color.FromArgb(180, 213, 184);

		// 入力必須フィールドの色
		protected Color RequiredFieldColor = Color.Honeydew;

		// 入力必須フィールドのラベルの色
		protected Color RequiredLabelColor = Color.Blue;

		// フォームの結果
		protected EmnResult result;

		/// <summary>
		/// Constructor
		/// </summary>
		public BaseForm() {
			// Double buffering, user painting and painting only in WM_PAINT together reduce
			// flicker.
			SetStyle(ControlStyles.OptimizedDoubleBuffer, true);
			SetStyle(ControlStyles.UserPaint, true);
			SetStyle(ControlStyles.AllPaintingInWmPaint, true);

			// フォームの共通属性
			this.ControlBox = false;
			this.ShowIcon = false;
			this.ShowInTaskbar = true;
			this.SizeGripStyle = SizeGripStyle.Hide;
			this.StartPosition = FormStartPosition.CenterParent;
			this.TopMost = true;
			this.WindowState = System.Windows.Forms.FormWindowState.Normal;
			this.FormBorderStyle = FormBorderStyle.FixedSingle;

			// Gives ShowDialogForm a result to return even if a subclass sets none.
			this.result = new EmnResult();
		}

		/// <summary>
		/// ShowDialogメソッドの代わりに呼び出し、Resultを返却する。
		/// </summary>
		/// <returns>Result</returns>
		public EmnResult ShowDialogForm() {
			// Blocks until the form closes, so the returned result holds whatever was set while it
			// was open.
			this.ShowDialog();
			return this.result;
		}
	}
}
