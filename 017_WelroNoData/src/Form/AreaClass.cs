namespace WelroNo.Data.Form
{
	/// <summary>
	/// 地区区分クラス
	/// </summary>
	public class AreaClass
	{
		/// <summary>
		/// 地区区分名
		/// </summary>
		private string _name;

		/// <summary>
		/// 地区区分名のゲッター・セッター
		/// </summary>
		public string Name
		{
			// _name has no initializer, so Name is null on a new instance until it is set.
			get { return _name; }
			set { _name = value; }
		}
	}
}
