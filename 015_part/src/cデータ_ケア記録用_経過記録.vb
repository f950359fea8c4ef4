' Wraps one progress-record row of the TBL_KAIGOSHIENKEIKA table for the care-record list and the
' report list. It implements Iデータ_ケア記録 and Iデータ_レポート over the public fields declared here. The
' constructor registers most of those fields with the base class through ModifyList. The report
' getters then read the fields, decode stored text with s文字関係.DecodeChar, and look up staff and
' resident entries by key through mCashManager. Showデータtoケア記録行Ctl fills a list row and also places
' the photo when a photo key is set. CreateDlgケア記録 hands this same instance to the edit dialog.
Imports FCLib
Imports FCLib.fc
Imports FCLib.mAdo
Imports FCLib.DateJp
''' <summary>
''' TBL_KAIGOSHIENKEIKA
''' </summary>
Public Class cデータ_ケア記録用_経過記録
    Inherits cデータ_基本
    Implements Iデータ_ケア記録, Iデータ_レポート

    Public 設定画面ID As String ''未使用だが必須
    Public サービス名称 As String
    Public Seq番号 As Integer '標準ヘルパーから移行できないため必須 '※必須
    ''' <summary>
    ''' Not passed to ModifyList in the constructor; it is read back only through GetString利用者名.
    ''' </summary>
    Public 姓名 As String
    ''' <summary>
    ''' Resident key, returned by GetString利用者キー and also used for both kana lookups through
    ''' mCashManager.Get利用者情報.
    ''' </summary>
    Public FK_利用者 As String
    Public 年月日 As Date '施設版移行時に必須
    ''' <summary>
    ''' Combined with 年月日 by the getters below; when mAdo.isNullDate reports it as null,
    ''' GetString記録日時 leaves out the time.
    ''' </summary>
    Public 時刻 As Date
    Public 強調印字オプション As String '移行時元がないから必須
    Public 印刷オプション As String
    Public 場所 As String
    Public 分類 As String
    ''' <summary>
    ''' Staff code: GetString職員情報 returns it unchanged, and the staff name and job type are both
    ''' looked up from it.
    ''' </summary>
    Public 報告者 As String
    Public 支援経過内容 As String
    ''' <summary>
    ''' Compared with "1" in GetImage内容 to decide whether the photo is loaded for the report.
    ''' </summary>
    Public 写真あり As String
    ''' <summary>
    ''' Key handed to MyImage._LoadData; in the care-record row a non-empty key alone makes the
    ''' photo appear, whatever 写真あり holds.
    ''' </summary>
    Public 写真バイナリキー As String
    ''' <summary>
    ''' The only property among these members, and not registered through ModifyList.
    ''' </summary>
    Public Property 写真バイナリデータ As String
    Public 情報公開 As String '移行時元がないから必須
    ''' <summary>
    ''' Returned unchanged by GetDateソート用掲載期限日 and not registered in the constructor.
    ''' </summary>
    Public 掲載期限日 As Date

    ''2020/05/17 ご要望にて選択項目とした 
    Public 期間_選択項目 As Integer

    ''2019/04/25 HTML Text Encode
    Public ReadOnly Property 表示用Decoded支援経過内容() As String
        Get
            ' GetString内容 uses this, so the report shows the decoded text rather than the stored
            ' form.
            Return s文字関係.DecodeChar(Me.支援経過内容, True)
        End Get
    End Property

    ''' <summary>
    ''' Registers fifteen fields with the base class by name as string literals that match the field
    ''' names above; 姓名, 掲載期限日, 期間_選択項目 and 写真バイナリデータ are not registered.
    ''' </summary>
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        ' The base always receives mAdo.TBL_KAIGOSHIENKEIKA, whatever tblName holds.
        MyBase.New(itemList, mAdo.TBL_KAIGOSHIENKEIKA)
        Me.ModifyList("設定画面ID")
        Me.ModifyList("サービス名称")
        Me.ModifyList("Seq番号")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("年月日")
        Me.ModifyList("時刻")
        Me.ModifyList("強調印字オプション")
        Me.ModifyList("印刷オプション")
        Me.ModifyList("場所")
        Me.ModifyList("分類")
        Me.ModifyList("報告者")
        Me.ModifyList("支援経過内容")
        Me.ModifyList("写真あり")
        Me.ModifyList("写真バイナリキー")
        Me.ModifyList("情報公開")
    End Sub

    Public Sub New()
        ' Chains to the main constructor with no item list.
        Me.New(Nothing, mAdo.TBL_KAIGOSHIENKEIKA)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        ' Returns the runtime type, so an instance of a subclass reports its own type.
        Return Me.GetType
    End Function


#Region "Interface レポート用"

    ''' <summary>
    ''' 記録者
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString記録者() As String Implements Iデータ_レポート.GetString記録者
        Get
            ' Looks up the staff entry keyed by 報告者 and returns its name; GetString職員名 returns
            ' this same value.
            Return mCashManager.Get職員情報(Me.報告者).氏名
        End Get
    End Property

    ''' <summary>
    ''' 職員情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_レポート.GetString職員情報
        Get
            Return Me.報告者
        End Get
    End Property

    ''' <summary>
    ''' 記録日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Readonly Property GetString記録日時() As String Implements Iデータ_レポート.GetString記録日時
        Get
            ' The time part starts empty and is filled only for a non-null 時刻, so a record without
            ' a time yields just the date and the bracketed weekday.
            Dim tmp時刻 As String = ""
            If mAdo.isNullDate(Me.時刻) = False Then
                tmp時刻 = d日付関係.時間HM(Me.時刻, False)
            End If
            Return d日付関係.和暦YMD(Me.年月日, False) & d日付関係.曜日_カッコつき1文字(Me.年月日) & tmp時刻
        End Get
    End Property

    ''' <summary>
    ''' 内容
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString内容() As String Implements Iデータ_レポート.GetString内容
        Get
            ' IIf evaluates both branches, so the place text is formatted even when 場所 is empty
            ' and is then discarded. With a place, the result is the 【場所】 block, two line breaks,
            ' then the decoded content; both parts go through SenteceToString with 26.
            Return IIf(Me.場所 <> "", m印刷処理.SenteceToString("【場所】" & s文字関係.DecodeChar(Me.場所, True), 26) & vbCrLf & vbCrLf, "").ToString & m印刷処理.SenteceToString(Me.表示用Decoded支援経過内容, 26)
        End Get
    End Property

    Public ReadOnly Property Get課金記録用_経過記録_記録分類名() As String
        Get
            ' Prefixes the class number; GetString分類番号 is always 1 here, giving "1.経過記録".
            Return Me.GetString分類番号 & ".経過記録"
        End Get
    End Property


    ''' <summary>
    ''' 分類
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString分類() As String Implements Iデータ_レポート.GetString分類
        Get
            ' The category is stored encoded and is decoded here for display, like 支援経過内容.
            Return s文字関係.DecodeChar(Me.分類, True)
        End Get
    End Property

    ''' <summary>
    ''' 分類番号
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_レポート.GetString分類番号
        Get
            ' Fixed per record class: the charge record returns 0, this one 1 and the meal record
            ' 2.
            Return 1
        End Get
    End Property


    ''' <summary>
    ''' ソート用日付
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Readonly Property GetDateソート用日付() As Date Implements Iデータ_レポート.GetDateソート用日付
        Get
            ' Joins the date text of 年月日 and the time text of 時刻 with a space and parses the
            ' result with DateJp.CDate, so records sort by date and then by time.
            Return DateJp.CDate(d日付関係.西暦YMD_SQL形式111_Slash(Me.年月日) & " " & d日付関係.時間HM(Me.時刻, False))
        End Get
    End Property

    ''' <summary>
    ''' 内容 画像
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetImage内容() As System.Drawing.Image Implements Iデータ_レポート.GetImage内容
        Get
            ' A new MyImage is created on every read.
            Dim thumbImage As New MyImage

            ' Only the value "1" loads the photo; the four settings below are applied before
            ' _LoadData is called.
            If Me.写真あり = "1" Then '内部キー
                thumbImage.Visible = True
                thumbImage._Isコンテクスト非表示 = True
                thumbImage._Isサイズ変換 = True
                thumbImage._IsThumbnail = True
                thumbImage._LoadData(Me.写真バイナリキー)
            End If

            ' Requests a 106 by 76 thumbnail of _MyOrgImage; when 写真あり is not "1", nothing was
            ' loaded into it beforehand.
            Return thumbImage.createThumbnail(thumbImage._MyOrgImage _
                                            , 106 _
                                            , 76 _
                                            , True)
        End Get
    End Property

    Public Sub Showデータtoケア記録行Ctl(Ctl As ケア記録行表示Ctl, m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        ' The row shows the reporter's own job type from GetString職種(""), not the m検索_職種 argument.
        Ctl.ShowDataToScreen(Me, Me.GetString職種(""))

        With Ctl
            ' A non-empty key decides here, whereas GetImage内容 checks 写真あり.
            If Me.写真バイナリキー <> "" Then
                .MyImage1.Visible = True

                ' The image sits at x 290 and the text box moves to x 441 with width 313. The text
                ' therefore starts 151 pixels right of the image's left edge and ends at x 754.
                .MyImage1.Location = New Point(290, 1)

                .MyImage1._LoadData(Me.写真バイナリキー)

                .rtxt内容.Location = New Point(441, 1)
                .rtxt内容.Width = 313
            End If
        End With

    End Sub

    Public Function CreateDlgケア記録(IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form Implements Iデータ_レポート.CreateDlgケア記録, Iデータ_ケア記録.CreateDlgケア記録
        ' The dialog receives this instance as mdata, so the dialog works on this object itself.
        Dim ret = New dケア記録_経過記録(IsNew, 設定画面ID)
        ret.mdata = Me
        Return ret
    End Function

    ''' <summary>
    ''' 職種
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString職種(arg検索中の職種 As String) As String Implements Iデータ_レポート.GetString職種
        Get
            ' IIf evaluates both arguments, so the staff lookup runs even when a job type is
            ' passed in; a non-empty argument is returned as given.
            Return CStr(IIf("" = arg検索中の職種, mCashManager.Get職員情報(GetString職員情報).職種(True), arg検索中の職種))
        End Get
    End Property

    Public ReadOnly Property GetString職種() As String Implements Iデータ_ケア記録.GetString職種
        Get
            ' Always looks up the job type from the staff entry of 報告者.
            Return mCashManager.Get職員情報(GetString職員情報).職種(True)
        End Get
    End Property

    ''' <summary>
    ''' 利用者名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString利用者名() As String Implements Iデータ_レポート.GetString利用者名
        Get
            Return Me.姓名
        End Get
    End Property

    ''' <summary>
    ''' 掲載期間(月数)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetInteger掲載期間() As Integer Implements Iデータ_レポート.GetInteger掲載期間
        Get
            ' The selected period value is passed through unchanged; GetImage掲載 uses the same
            ' value.
            Return Me.期間_選択項目
        End Get
    End Property

    ''' <summary>
    ''' ソート用掲載期限日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetDateソート用掲載期限日() As Date Implements Iデータ_レポート.GetDateソート用掲載期限日
        Get
            Return Me.掲載期限日
        End Get
    End Property


    ''' <summary>
    ''' ソート用利用者名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetStringソート用利用者名() As String Implements Iデータ_レポート.GetStringソート用利用者名
        Get
            ''20140515 Trim抜け 20210702
            Return mCashManager.Get利用者情報(Me.FK_利用者).simeiKana_Trimなし
        End Get
    End Property


    ''' <summary>
    ''' 利用者キー
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString利用者キー() As String Implements Iデータ_レポート.GetString利用者キー
        Get
            Return Me.FK_利用者
        End Get
    End Property

    ''' <summary>
    ''' 掲載
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetImage掲載() As System.Drawing.Image Implements Iデータ_レポート.GetImage掲載
        Get
            ' Picks the posting image from the same 期間_選択項目 value that GetInteger掲載期間 returns.
            Return cレポート一覧.Get掲載イメージ(Me.期間_選択項目, True)
        End Get
    End Property


    ''' <summary>
    ''' サービス名称
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString分類補助情報() As String Implements Iデータ_レポート.GetString分類補助情報
        Get
            ' Progress records carry no secondary category text.
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' 職員名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString職員名() As String Implements Iデータ_レポート.GetString職員名
        Get
            Return Me.GetString記録者
        End Get
    End Property

    ''' <summary>
    ''' ソート用利用者氏名カナ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetStringソート用利用者氏名カナ() As String Implements Iデータ_レポート.GetStringソート用利用者氏名カナ
        Get
            ' Uses simeiKana adjusted by cCashComparer, whereas GetStringソート用利用者名 uses
            ' simeiKana_Trimなし as stored.
            Return cCashComparer(Of Object).f_Adjustソート用_姓名(mCashManager.Get利用者情報(Me.GetString利用者キー).simeiKana)
        End Get
    End Property

#End Region


End Class
