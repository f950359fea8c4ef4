namespace WelroNo.Data.Form
{
	/// <summary>
	/// 受注区分クラス
	/// </summary>
	public class OrderClass
	{
		/// <summary>
		/// 受注区分名
		/// </summary>
		private string _name;

		/// <summary>
		/// 受注区分名のゲッター・セッター
		/// </summary>
		public string Name
		{
			// _name has no initializer, so Name is null on a new instance until it is set.
			get { return _name; }
			set { _name = value; }
		}
	}
}
