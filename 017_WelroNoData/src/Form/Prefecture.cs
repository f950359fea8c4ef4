namespace WelroNo.Data.Form
{
	/// <summary>
	/// 都道府県クラス
	/// </summary>
	public class Prefecture
	{
		/// <summary>
		/// 都道府県名
		/// </summary>
		private string _name;

		/// <summary>
		/// 都道府県名のゲッター・セッター
		/// </summary>
		public string Name
		{
			// _name has no initializer, so Name is null on a new instance until it is set.
			get { return _name; }
			set { _name = value; }
		}
	}
}
