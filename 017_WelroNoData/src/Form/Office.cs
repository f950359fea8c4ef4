namespace WelroNo.Data.Form
{
	/// <summary>
	/// 事業所フォームクラス
	/// </summary>
	public class Office
	{
		/// <summary>
		/// 事業所名（日本語）
		/// </summary>
		private string _title = string.Empty;

		/// <summary>
		/// 事業所名（日本語）のゲッター・セッター
		/// </summary>
		public string Title
		{
			// Every string field here starts as string.Empty, so a new form reads as empty text
			// rather than null. The setters still accept null.
			get { return _title; }
			set { _title = value; }
		}

		/// <summary>
		/// 事業所名（カナ）
		/// </summary>
		private string _titleKana = string.Empty;

		/// <summary>
		/// 事業所名（カナ）のゲッター・セッター
		/// </summary>
		public string TitleKana
		{
			// Holds the kana reading that pairs with Title. Nothing here keeps the two in step.
			get { return _titleKana; }
			set { _titleKana = value; }
		}
		/// <summary>
		/// 事業所番号
		/// </summary>
		private string _officeNumber = string.Empty;

		/// <summary>
		/// 事業所番号のゲッター・セッター
		/// </summary>
		public string OfficeNumber
		{
			get { return _officeNumber; }
			set { _officeNumber = value; }
		}
		/// <summary>
		/// 国保連ユーザーID
		/// </summary>
		private string _kokuhorenUserId = string.Empty;

		/// <summary>
		/// 国保連ユーザーIDのゲッター・セッター
		/// </summary>
		public string KokuhorenUserId
		{
			get { return _kokuhorenUserId; }
			set { _kokuhorenUserId = value; }
		}
		/// <summary>
		/// 代表者名（姓）
		/// </summary>
		private string _representativeLastName = string.Empty;

		/// <summary>
		/// 代表者名（姓）のゲッター・セッター
		/// </summary>
		public string RepresentativeLastName
		{
			// The representative's name is stored as separate family and given parts, each with
			// its own kana field.
			get { return _representativeLastName; }
			set { _representativeLastName = value; }
		}
		/// <summary>
		/// 代表者名（名）
		/// </summary>
		private string _representativeFirstName = string.Empty;

		/// <summary>
		/// 代表者名（名）のゲッター・セッター
		/// </summary>
		public string RepresentativeFirstName
		{
			get { return _representativeFirstName; }
			set { _representativeFirstName = value; }
		}
		/// <summary>
		/// 代表者名（姓）（フリガナ）
		/// </summary>
		private string _representativeLastNameKana = string.Empty;

		/// <summary>
		/// 代表者名（姓）（フリガナ）のゲッター・セッター
		/// </summary>
		public string RepresentativeLastNameKana
		{
			get { return _representativeLastNameKana; }
			set { _representativeLastNameKana = value; }
		}
		/// <summary>
		/// 代表者名（名）（フリガナ）
		/// </summary>
		private string _representativeFirstNameKana = string.Empty;

		/// <summary>
		/// 代表者名（名）（フリガナ）のゲッター・セッター
		/// </summary>
		public string RepresentativeFirstNameKana
		{
			get { return _representativeFirstNameKana; }
			set { _representativeFirstNameKana = value; }
		}
		/// <summary>
		/// 電話番号
		/// </summary>
		private string _telephoneNumber = string.Empty;

		/// <summary>
		/// 電話番号のゲッター・セッター
		/// </summary>
		public string TelephoneNumber
		{
			get { return _telephoneNumber; }
			set { _telephoneNumber = value; }
		}
		/// <summary>
		/// FAX番号
		/// </summary>
		private string _faxNumber = string.Empty;

		/// <summary>
		/// FAX番号のゲッター・セッター
		/// </summary>
		public string FaxNumber
		{
			get { return _faxNumber; }
			set { _faxNumber = value; }
		}
		/// <summary>
		/// 郵便番号
		/// </summary>
		private string _zipCode = string.Empty;

		/// <summary>
		/// 郵便番号のゲッター・セッター
		/// </summary>
		public string ZipCode
		{
			get { return _zipCode; }
			set { _zipCode = value; }
		}
		/// <summary>
		/// 都道府県
		/// </summary>
		private Prefecture _prefecture = new Prefecture();

		/// <summary>
		/// 都道府県のゲッター・セッター
		/// </summary>
		public Prefecture Prefecture
		{
			// Starts as a new Prefecture, so Prefecture.Name can be read on a fresh Office without
			// a null check. That Name is null until set. Assigning null here makes Prefecture.Name
			// throw.
			get { return _prefecture; }
			set { _prefecture = value; }
		}
		/// <summary>
		/// 市区町村
		/// </summary>
		private string _city = string.Empty;

		/// <summary>
		/// 市区町村のゲッター・セッター
		/// </summary>
		public string City
		{
			get { return _city; }
			set { _city = value; }
		}
		/// <summary>
		/// 以降住所
		/// </summary>
		private string _address = string.Empty;

		/// <summary>
		/// 以降住所のゲッター・セッター
		/// </summary>
		public string Address
		{
			// The address is held in parts: Prefecture, City, this remainder, then
			// BuildingNameAndRoomNumber.
			get { return _address; }
			set { _address = value; }
		}
		/// <summary>
		/// 建物名・部屋番号
		/// </summary>
		private string _buildingNameAndRoomNumber = string.Empty;

		/// <summary>
		/// 建物名・部屋番号のゲッター・セッター
		/// </summary>
		public string BuildingNameAndRoomNumber
		{
			get { return _buildingNameAndRoomNumber; }
			set { _buildingNameAndRoomNumber = value; }
		}
		/// <summary>
		/// 地区区分
		/// </summary>
		private AreaClass _areaClass = new AreaClass();

		/// <summary>
		/// 地区区分のゲッター・セッター
		/// </summary>
		public AreaClass AreaClass
		{
			// Starts as a new AreaClass whose Name is null. Assigning null here makes
			// AreaClass.Name throw.
			get { return _areaClass; }
			set { _areaClass = value; }
		}
		/// <summary>
		/// 受注区分
		/// </summary>
		private OrderClass _orderClass = new OrderClass();

		/// <summary>
		/// 受注区分のゲッター・セッター
		/// </summary>
		public OrderClass OrderClass
		{
			// Starts as a new OrderClass whose Name is null. Assigning null here makes
			// OrderClass.Name throw.
			get { return _orderClass; }
			set { _orderClass = value; }
		}
		/// <summary>
		/// ハッシュID
		/// </summary>
		private string _hashId = string.Empty;

		/// <summary>
		/// ハッシュIDのゲッター・セッター
		/// </summary>
		public string HashId
		{
			get { return _hashId; }
			set { _hashId = value; }
		}

	}
}
