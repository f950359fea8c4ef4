''' <summary>
''' A record shown as one entry of the report (申し送り) list and of the care-record list.
''' </summary>
Public Interface Iデータ_レポート
    ''' <summary>
    ''' Iデータ_ケア記録 redeclares this with Shadows.
    ''' </summary>
    Function CreateDlgケア記録(IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form
    ReadOnly Property GetDateソート用掲載期限日() As Date
    ReadOnly Property GetDateソート用日付() As Date
    ReadOnly Property GetImage内容() As Image
    ReadOnly Property GetImage掲載() As Image
    ReadOnly Property GetInteger掲載期間() As Integer
    ReadOnly Property GetStringソート用利用者名() As String
    ReadOnly Property GetStringソート用利用者氏名カナ() As String
    ReadOnly Property GetString内容() As String
    ReadOnly Property GetString分類() As String
    ''' <summary>
    ''' Returns an Integer, not a String.
    ''' </summary>
    ReadOnly Property GetString分類番号() As Integer
    ReadOnly Property GetString分類補助情報() As String
    ReadOnly Property GetString利用者キー() As String
    ReadOnly Property GetString利用者名() As String
    ReadOnly Property GetString職員名() As String
    ReadOnly Property GetString職員情報() As String
    ReadOnly Property GetString職種() As String
    ''' <summary>
    ''' Takes the job type being searched, the same value Showデータtoケア記録行Ctl receives.
    ''' </summary>
    ReadOnly Property GetString職種(arg検索中の職種 As String) As String
    ''' <summary>
    ''' The CSV export writes this text as it stands into its 記録日時 column.
    ''' </summary>
    ReadOnly Property GetString記録日時() As String
    ReadOnly Property GetString記録者() As String
End Interface
