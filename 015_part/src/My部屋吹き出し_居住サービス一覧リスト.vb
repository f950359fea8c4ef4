''' <summary>
''' The code lays out a derived balloon list panel, defines record classes for two meal-related care
''' additions and their shared abstract base, and defines a master class for the 約束食事箋 table. The
''' layout override positions its text boxes and labels from TextBox1's position and only then runs
''' the base initialization. Each of the two addition record classes names its own table, builds
''' display text from its period dates and memo, and opens its matching dialog with itself assigned
''' as mdata. The abstract base holds the common fields and implements the care-record interface,
''' resolving staff and resident details through mCashManager lookups. The master class validates
''' input, assigns its number and display order when a new record is saved, and builds a dictionary
''' keyed by number that f_FindDic約束食事箋マスター and f_Is療養食加算あり read from.
''' </summary>
Public Class My部屋吹き出し_居住サービス一覧リスト

    Inherits My部屋吹き出し_付帯サービス一覧リスト

    ''' <summary>
    ''' Everything is positioned relative to TextBox1, with m間隔 pulling the controls after it closer
    ''' together. With Left 200 and Width 25, Label1.Left = 200 + 25 + 10 - 10 = 225, and TextBox2
    ''' starts at Label1's right edge plus 2 minus 10. The base initialization runs only after all
    ''' these positions are set.
    ''' </summary>
    Public Overrides Sub s_InitControls()
        Dim m間隔 As Integer
        Me.Panel2.Width = Me.Panel1.Width


        TextBox1.Left = 200
        TextBox1.Width = 25
        TextBox1.MaxLength = 2

        m間隔 = 10
        ' Label4 ends 4 pixels left of TextBox1, so its right edge stays fixed whatever its width.
        Label4.Left = TextBox1.Left - Label4.Width - 4
        Label1.Left = TextBox1.Left + TextBox1.Width + 10 - m間隔
        TextBox2.Left = Label1.Left + Label1.Width + 2 - m間隔
        TextBox2.Width = 50
        TextBox2.Visible = True

        Label2.Left = TextBox2.Left + TextBox2.Width + 2
        Label3.Left = Label2.Left + Label2.Width + 5
        ' Label5's left edge is measured back from TextBox2's right edge by Label4's width plus 11
        ' plus m間隔.
        Label5.Left = TextBox2.Left + TextBox2.Width - Label4.Width - 11 - m間隔
        MyBase.s_InitControls()

    End Sub
End Class

Public Class cデータ_ケア記録_経口移行加算
    Inherits cデータ_ケア記録_食事の加算_共通

    ''' <summary>
    ''' Shadows rather than Overrides means this runs only when the variable's static type is this
    ''' class; calls through an Object reference still reach the inherited ToString. The table name
    ''' is appended with no separator.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim m内容 As String = ""
        m内容 &= Me.氏名 & "(" & Me.FK_利用者 & ")"
        m内容 &= " 職員：" & Me.職員名 & "(" & Me.職員コード & ")"
        m内容 &= " メールGr：" & Me.連絡メール_グループ名
        m内容 &= Me._TBL名
        Return m内容
    End Function
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Sub New(ByVal adoObj As FCLib.cAdo)
        MyBase.New(adoObj)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub
    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "T_日常業務_経口移行加算_記録"
        End Get
    End Property

    ''' <summary>
    ''' The field list is computed on the first access and reused for every later call, shared by
    ''' all instances.
    ''' </summary>
    Private Shared mPublicFields As System.Reflection.FieldInfo()
    Public Shared ReadOnly Property MyPublicFields() As System.Reflection.FieldInfo()
        Get
            If mPublicFields Is Nothing Then
                mPublicFields = GetType(cデータ_ケア記録_経口移行加算).GetFields()
            End If

            Return mPublicFields

        End Get
    End Property
    Public Overrides ReadOnly Property GetString分類() As String
        Get
            Return "食事箋/経口移行加算"
        End Get
    End Property

    Public Overrides ReadOnly Property GetString分類番号() As Integer
        Get
            Return 8
        End Get
    End Property


    Public Overrides ReadOnly Property GetString内容() As String
        Get
            Dim m内容 As String = ""
            m内容 &= "【算定期間】" & FCLib.fc.d日付関係.__和暦YMD_MyDate内部用(Me.開始日) & " ～ " & FCLib.fc.d日付関係.__和暦YMD_MyDate内部用(Me.終了日)

            ' An empty memo yields only the period line; VB's string comparison treats Nothing as
            ' equal to "", so a Nothing memo also skips this block.
            If "" <> Me.メモ Then
                ' The decoded memo is split by MakeSentence with 28 as its argument. The loop
                ' starts at index 1, so element 0 of the returned array is never included, and the
                ' remaining elements are joined with CrLf.
                Dim ss As String() = FCLib.fc.s文字関係.MakeSentence(FCLib.fc.s文字関係.DecodeChar(Me.メモ), 28)
                Dim mS As String = ""
                For mCount As Integer = 1 To ss.Length - 1
                    If "" <> mS Then mS &= vbCrLf
                    mS &= ss(mCount)
                Next
                m内容 &= vbCrLf & vbCrLf & "内容：" & vbCrLf
                m内容 &= " -------------------------------------------------------" & vbCrLf
                m内容 &= mS
            End If

            Return m内容
        End Get
    End Property


    ''' <summary>
    ''' The dialog receives this same instance as mdata, so edits made in it act on this object; the
    ''' caller is responsible for showing the returned form.
    ''' </summary>
    Public Overrides Function CreateDlgケア記録(ByVal IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form
        Dim m画面 As New dケア記録_食事_経口移行加算
        m画面.Is新規 = IsNew
        m画面.mdata = Me
        Return m画面
    End Function

End Class

Public Class cデータ_ケア記録_経口維持加算
    Inherits cデータ_ケア記録_食事の加算_共通

    ''' <summary>
    ''' As a public field, 算定区分 is included in the array that GetFields returns for MyPublicFields.
    ''' </summary>
    Public 算定区分 As String
    Public Shadows Function ToString() As String
        Dim m内容 As String = ""
        m内容 &= Me.氏名 & "(" & Me.FK_利用者 & ")"
        m内容 &= " 職員：" & Me.職員名 & "(" & Me.職員コード & ")"
        m内容 &= " メールGr：" & Me.連絡メール_グループ名
        m内容 &= " 算定区分：" & Me.算定区分
        Return m内容
    End Function
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "T_日常業務_経口維持加算_記録"
        End Get
    End Property

    Public Sub New(ByVal adoObj As FCLib.cAdo)
        MyBase.New(adoObj)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Private Shared mPublicFields As System.Reflection.FieldInfo()
    Public Shared ReadOnly Property MyPublicFields() As System.Reflection.FieldInfo()
        Get
            If mPublicFields Is Nothing Then
                mPublicFields = GetType(cデータ_ケア記録_経口維持加算).GetFields()
            End If

            Return mPublicFields

        End Get
    End Property
    Public Overrides ReadOnly Property GetString分類() As String
        Get
            Return "食事箋/経口維持加算"
        End Get
    End Property

    Public Overrides ReadOnly Property GetString分類番号() As Integer
        Get
            Return 9
        End Get
    End Property


    Public Overrides ReadOnly Property GetString内容() As String
        Get
            Dim m内容 As String = ""
            m内容 &= "【算定期間】" & FCLib.fc.d日付関係.__和暦YMD_MyDate内部用(Me.開始日) & " ～ " & FCLib.fc.d日付関係.__和暦YMD_MyDate内部用(Me.終了日)
            ' This line sits between the period and the memo section, which is the only difference
            ' from the 経口移行加算 text.
            m内容 &= vbCrLf & " 算定区分：" & Me.算定区分
            If "" <> Me.メモ Then
                Dim ss As String() = FCLib.fc.s文字関係.MakeSentence(FCLib.fc.s文字関係.DecodeChar(Me.メモ), 28)
                Dim mS As String = ""
                For mCount As Integer = 1 To ss.Length - 1
                    If "" <> mS Then mS &= vbCrLf
                    mS &= ss(mCount)
                Next
                m内容 &= vbCrLf & vbCrLf & "内容：" & vbCrLf
                m内容 &= " -------------------------------------------------------" & vbCrLf
                m内容 &= mS
            End If

            Return m内容
        End Get
    End Property

    Public Overrides Function CreateDlgケア記録(ByVal IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form
        Dim m画面 As New dケア記録_食事_経口維持加算
        m画面.Is新規 = IsNew
        m画面.mdata = Me
        Return m画面
    End Function

End Class


Partial Public MustInherit Class cデータ_ケア記録_食事の加算_共通
    Inherits cデータ_基本
    Implements Iデータ_ケア記録

    Public FK_利用者 As String
    Public 氏名 As String
    Public 設定画面ID As String

    Public 記録日時 As Date
    Public 開始日 As Date
    Public 終了日 As Date
    Public メモ As String
    Public 職員コード As String
    Public 職員名 As String
    Public 連絡メール_グループ名 As String

    ''' <summary>
    ''' A single abstract method satisfies both Iデータ_ケア記録 and Iデータ_レポート, so each derived class
    ''' supplies its dialog once.
    ''' </summary>
    Public MustOverride Function CreateDlgケア記録(ByVal IsNew As Boolean, 設定画面ID As en.設定画面ID) As Windows.Forms.Form Implements Iデータ_ケア記録.CreateDlgケア記録, Iデータ_レポート.CreateDlgケア記録

    Public Sub New(ByVal adoObj As FCLib.cAdo)
        MyBase.New(adoObj)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Public ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            ' Resolves the display name from the staff cache by 職員コード rather than using the stored
            ' 職員名 field.
            Return mCashManager.Get職員情報(職員コード).氏名
        End Get
    End Property

    Public ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付

        Get
            Return Me.記録日時
        End Get
    End Property

    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            Return FCLib.fc.d日付関係.和暦YMD(Me.記録日時, False) & FCLib.fc.d日付関係.曜日_カッコつき1文字(Me.記録日時) & FCLib.fc.d日付関係.時間HM(Me.記録日時, False)
        End Get
    End Property
    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
        Get
            Return Me.職員コード
        End Get
    End Property
    Public ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String Implements Iデータ_ケア記録.GetString職種
        Get
            ' IIf evaluates both arguments, so the staff-cache lookup runs even when a non-empty
            ' 職種 is passed in and returned unchanged.
            Return IIf("" = arg検索中の職種, mCashManager.Get職員情報(Me.GetString職員情報).職種(True), arg検索中の職種)
        End Get
    End Property
    Public ReadOnly Property GetString分類補助情報() As String Implements Iデータ_ケア記録.GetString分類補助情報
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property GetString利用者キー() As String Implements Iデータ_ケア記録.GetString利用者キー
        Get
            Return Me.FK_利用者
        End Get
    End Property

    Public ReadOnly Property GetString職員名() As String Implements Iデータ_ケア記録.GetString職員名
        Get
            ' Delegates to GetString記録者, so both interface members always give the same cached
            ' name.
            Return Me.GetString記録者
        End Get
    End Property

    Public Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        Ctl.ShowDataToScreen(Me, m検索_職種)
    End Sub

    Public ReadOnly Property GetStringソート用利用者氏名カナ() As String Implements Iデータ_ケア記録.GetStringソート用利用者氏名カナ
        Get
            ' Reads the resident's kana from the cache by 利用者 key and normalizes it with
            ' f_Adjustソート用_姓名 for sorting.
            Return cCashComparer(Of Object).f_Adjustソート用_姓名(mCashManager.Get利用者情報(Me.GetString利用者キー).simeiKana)
        End Get
    End Property
End Class

Public Class cデータ_約束食事箋
    Inherits cデータ_基本

    Public Shadows Function ToString() As String
        Dim m内容 As String = ""
        ' The number is zero-padded to three digits, for example 7 becomes "007". A valid record
        ' gets two full-width spaces in place of "無効", keeping the columns aligned.
        m内容 &= Me.約束食事箋名称 & "(" & Format(Me.約束食事箋番号, "000") & ")" & IIf(Me.有効フラグ, "　　", "無効")
        ' Only a 療養食算定有無 value of 2 shows the "<療>" marker; any other value shows the blank
        ' marker.
        m内容 &= " " & IIf(2 = FCLib.fc.ToInt(Me.療養食算定有無, False), "<療>", "<　>") & " " & Me.摂食方法
        m内容 &= " 主食：" & FCLib.mAdo.Null2Int(Me.完食_主食初期値) & " 副食：" & FCLib.mAdo.Null2Int(Me.完食_副食初期値)
        m内容 &= " 汁物：" & FCLib.mAdo.Null2Int(Me.完食_汁物初期値) & " お茶：" & FCLib.mAdo.Null2Int(Me.完食_お茶類初期値)
        Return m内容
    End Function

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function


    Public ログ更新情報 As String
    Public Shared Function _TBL名() As String
        Return "M_約束食事箋"
    End Function

    ''' <summary>
    ''' Unlike the record classes, this property calls GetFields on every access.
    ''' </summary>
    Public Shared ReadOnly Property MyPublicFields() As System.Reflection.FieldInfo()
        Get
            Return GetType(cデータ_約束食事箋).GetFields()
        End Get
    End Property

    Public 約束食事箋番号 As Integer
    Public 約束食事箋名称 As String
    Public 短縮名称_約束食事箋 As String '20170412新規
    Public 有効フラグ As Boolean
    Public 無効理由 As String
    Public 表示SEQ番号 As Integer

    Public 摂食方法 As String

    Public 療養食算定有無 As String

    Public 算定法的根拠種別 As String
    Public 指示内容 As String

    Public 完食_主食初期値 As Integer
    Public 完食_副食初期値 As Integer
    Public 完食_汁物初期値 As Integer
    Public 完食_お茶類初期値 As Integer
    Public Property IsLoad As Boolean

    ''' <summary>
    ''' When no short name is stored, the first 12 half-width character widths of the full name are
    ''' used.
    ''' </summary>
    Public ReadOnly Property _p約束食事箋_表示短縮名() As String
        Get
            Dim r = Me.短縮名称_約束食事箋
            If "" = r Then
                Return FCLib.fc.s文字関係.Mid_半角文字数指定(Me.約束食事箋名称, 12, False)
            Else
                Return r
            End If
        End Get
    End Property
    Public Function f_Clone() As cデータ_約束食事箋
        ' MemberwiseClone makes a shallow copy, so every field is copied by value or by reference.
        Return Me.MemberwiseClone
    End Function

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows a message and returns False. The
    ''' order is: name present, name unique, 摂食方法 present, the 療養食 settings, and then the office's
    ''' own 療養食 configuration.
    ''' </summary>
    Public Function f_IsDataOK(ByVal isNew As Boolean, Optional ByVal is療養食加算の根拠_警告あり As Boolean = True) As Boolean
        If "" = Me.約束食事箋名称 Then
            Call PropMsg.Show("6201", MsgBoxStyle.OkOnly, "約束食事箋名称")
            Return False
        End If
        ' Any returned row counts as a duplicate name. When 更新キー is set, the record's own row is
        ' excluded so it can be re-saved under the same name. Single quotes are doubled, so O'Neil
        ' is queried as 'O''Neil'.
        For Each row As FCLib.cAdo In New FCLib.SelectAll(cデータ_約束食事箋._TBL名(), String.Format("{0} [約束食事箋名称] = '{1}'", IIf("" = Me.更新キー, "", String.Format("[更新キー] <> '{0}' And ", Replace(Me.更新キー, "'", "''"))), Replace(Me.約束食事箋名称, "'", "''")), "", FCLib.fc.AdoObj_Seq)
            Dim s = String.Format("約束食事箋名称 <{0}> は、既に存在します。{1}", Me.約束食事箋名称, vbCrLf & vbCrLf & "別の名称に変更してください。")
            MsgBox(s)
            Return False
        Next

        If "" = Me.摂食方法 Then
            Call PropMsg.Show("6202", MsgBoxStyle.OkOnly, "摂食方法")
            Return False
        End If


        ' With a value of 2 and no legal basis, the user may still continue after a Yes/No prompt,
        ' and the prompt is skipped when the optional flag is False. A value of 0 is rejected
        ' outright, and any other value passes.
        If 2 = FCLib.fc.ToInt(Me.療養食算定有無) AndAlso "" = Me.算定法的根拠種別 Then
            If is療養食加算の根拠_警告あり Then

                If vbNo = MsgBox("「療養食加算の法的根拠」が未入力です。" & vbCrLf & vbCrLf & "続行しますか？", MsgBoxStyle.YesNo) Then
                    Return False
                End If
            End If
        ElseIf 0 = FCLib.fc.ToInt(Me.療養食算定有無) Then
            Call PropMsg.Show("6202", MsgBoxStyle.OkOnly, "療養食加算の算定")
            Return False
        End If


        If 2 = FCLib.fc.ToInt(Me.療養食算定有無) Then
            ' Editions other than these three return True without checking the office settings.
            If (FCLib.fc.Is特養版 OrElse FCLib.fc.Is老健版 OrElse FCLib.fc.Is介護医療院版) = False Then Return True

            Dim m療養食加算ありの加算種類Array As String()
            If FCLib.fc.Is特養版 Then
                m療養食加算ありの加算種類Array = {"51", "54", "21", "24"} '短期入所併設型は未対応
            ElseIf FCLib.fc.Is介護医療院版 Then
                m療養食加算ありの加算種類Array = {"55", "2A", "2B"}
            Else
                m療養食加算ありの加算種類Array = {"52", "22", "25"}
            End If
            Dim m療養食の規定あり As Boolean = False
            For Each 特定食種 In m療養食加算ありの加算種類Array
                ' One code whose office setting is 2 is enough to satisfy the check, so the loop
                ' exits at the first match.
                If 2 = FCLib.fc.ToInt(cCashJigyosyo.f_Get療養食加算(特定食種)) Then
                    m療養食の規定あり = True
                    Exit For
                End If
            Next
            If m療養食の規定あり = False Then

                ' A new record is blocked outright, while an existing one may keep the setting
                ' after confirmation.
                If isNew Then
                    MsgBox("事業所情報の療養食加算は「算定なし」が設定されています。療養食加算を算定する場合は、先に事業所情報を変更してください。")
                    Return False
                End If
                If MsgBoxResult.No = MsgBox("事業所情報の療養食加算は「算定なし」が設定されています。それでも約束食事箋では療養食加算が「算定あり」でよろしいですか？", MsgBoxStyle.YesNo) Then
                    Return False
                End If

            End If

        End If

        Return True
    End Function

    Public Overrides Function LoadData_Ado(adoObj As FCLib.cAdo) As Boolean
        If MyBase.LoadData_Ado(adoObj) Then

            ' IsLoad becomes True only when the base load succeeds.
            Me.IsLoad = True
            Return True
        End If
        Return False
    End Function

    Public Overrides Sub ClearData()
        MyBase.ClearData()
        ' A cleared record defaults to valid.
        Me.有効フラグ = True
    End Sub

    Public Sub New()
        ' MyClass forces this class's own two-argument constructor, passing Nothing as the item
        ' list and this class's table name.
        MyClass.New(Nothing, _TBL名())
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' These two fields are the ones that SaveData_Lock直後 assigns itself on a new save.
        ModifyList("約束食事箋番号")
        ModifyList("表示SEQ番号")
    End Sub

    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean


        If isNew Then
            ' A new record takes the largest existing number plus one and uses that number as its
            ' display order too. For example, a maximum of 12 gives 13 for both; when no row is
            ' returned, the number is 1.
            adoObj.GetRs(String.Format("Select Max([約束食事箋番号]) As [Max番号] From [{0}]", _TBL名()))
            If Not adoObj.EOF() Then
                Me.約束食事箋番号 = FCLib.mAdo.Null2Int(adoObj.GetInt("Max番号")) + 1
            Else
                Me.約束食事箋番号 = 1
            End If
            Me.表示SEQ番号 = Me.約束食事箋番号
        End If
        Return MyBase.SaveData_Lock直後(adoObj, isNew)
    End Function

    Public Shared Function f_MakeDic約束食事箋(Optional ByVal adoObj As FCLib.cAdo = Nothing, Optional is無効データを除外する As Boolean = True) As Dictionary(Of Integer, cデータ_約束食事箋)
        Dim mDic As Dictionary(Of Integer, cデータ_約束食事箋) = New Dictionary(Of Integer, cデータ_約束食事箋)
        ' When no connection is passed, FCLib.fc.AdoObj_Seq is used.
        If adoObj Is Nothing Then adoObj = FCLib.fc.AdoObj_Seq

        ' Rows are read in descending 表示SEQ番号 order. Invalid rows are dropped only when
        ' is無効データを除外する is True, and Dictionary.Add throws if two rows share a 約束食事箋番号.
        For Each rec As FCLib.cAdo In New FCLib.SelectAll(_TBL名(), "", "[表示SEQ番号] desc", adoObj)
            Dim m約束食事箋 As cデータ_約束食事箋 = New cデータ_約束食事箋
            rec.Load_1レコード(m約束食事箋, m約束食事箋.GetType.GetFields)
            If is無効データを除外する AndAlso False = m約束食事箋.有効フラグ Then
                Continue For
            End If

            mDic.Add(m約束食事箋.約束食事箋番号, m約束食事箋)
        Next
        Return mDic
    End Function

    Public Shared Function f_FindDic約束食事箋マスター(iDic約束食事箋マスター As Dictionary(Of Integer, cデータ_約束食事箋), iKey約束食事箋番号 As Integer) As cデータ_約束食事箋
        Dim m約束食事箋マスター As cデータ_約束食事箋 = Nothing
        ' A missing key returns a new empty instance instead of Nothing, so callers can read its
        ' fields without a null check.
        If iDic約束食事箋マスター.TryGetValue(iKey約束食事箋番号, m約束食事箋マスター) = False Then
            m約束食事箋マスター = New cデータ_約束食事箋
        End If
        Return m約束食事箋マスター
    End Function

    Public Shared Function f_Is療養食加算あり(iDic約束食事箋マスター As Dictionary(Of Integer, cデータ_約束食事箋), iKey約束食事箋番号 As Integer) As Boolean
        Dim 約束食事箋マスター As cデータ_約束食事箋 = f_FindDic約束食事箋マスター(iDic約束食事箋マスター, iKey約束食事箋番号)
        ' True only when the found record's 療養食算定有無 converts to 2; an unknown key yields the fresh
        ' instance from f_FindDic約束食事箋マスター.
        Return (2 = FCLib.fc.ToInt(約束食事箋マスター.療養食算定有無, False))

    End Function

End Class
