''' <summary>
''' Holds the detail rows of a daily work log and can fill them from a saved template.
''' New日誌作成時_ひな型データセット first clears the rows. It then loads the template's detail records by
''' template number, with mIs日誌_ひな型作成モード set to True only while the load runs. Next it builds one
''' visible row per record and wires each row's change, size, click and leave events to handlers on
''' this panel. Rows made through InvokeMakeGyoData take their template-display flag from
''' mIs日誌_ひな型作成モード at the moment they are created.
''' </summary>
Public Class My日常業務_日誌_パネル
    Inherits My詳細行パネル_基本


    Private mData As cデータ_日常業務_日誌_詳細

    ''' <summary>
    ''' 定数取得用プロパティ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Panel追加行
        End Get
    End Property
    ''' <summary>
    ''' 定数取得用プロパティ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return Panel追加行ベース
        End Get
    End Property

    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        Dim r As New My日常業務_日誌_行
        r.Isひな型表示 = mIs日誌_ひな型作成モード
        Return r
    End Function

    Private _Height As Integer
    ''' <summary>
    ''' Setting this keeps the stored value, the panel's own Height and the base panel's Height
    ''' equal.
    ''' </summary>
    Public Property _MyHeight() As Integer
        Get
            Return _Height
        End Get
        Set(ByVal value As Integer)
            _Height = value
            Me.Height = value
            Me.Panel追加行ベース.Height = value
        End Set
    End Property


    ''' <summary>
    ''' 新規日誌作成時、ひな型のデータを、順次セットする。
    ''' </summary>
    ''' <param name="mData"></param>
    ''' <remarks></remarks>
    Public Sub 新規日誌作成時_ひな型データセット(ByVal mData As cデータ_日常業務_日誌_基本)

        Call 行ClearData()

        Dim 作成済みのひな型データクラス As cデータ_日常業務_日誌_基本

        Dim mGyoData As My日常業務_日誌_行 = Nothing

        作成済みのひな型データクラス = New cデータ_日常業務_日誌_基本
        mIs日誌_ひな型作成モード = True
        作成済みのひな型データクラス.LoadData("", String.Format("[ひな型番号] ='{0}'", Replace(CStr(mData.ひな型番号), "'", "''")), "")
        mIs日誌_ひな型作成モード = False

        mGyoData = New My日常業務_日誌_行()

        Dim i As Integer = 0
        For Each p As cデータ_日常業務_日誌_詳細 In 作成済みのひな型データクラス.詳細_日常業務_日誌行データ
            mGyoData = New My日常業務_日誌_行
            mGyoData.Isひな型表示 = False
            ' Names run 行Name_0, 行Name_1 and so on, in the order the template's detail records are
            ' enumerated.
            mGyoData.Name = "行Name_" & i

            ' Each row is wired to the same panel handlers, so events from every row are handled
            ' here.
            AddHandler mGyoData.TextChanged, AddressOf 行_Changed '行内でテキスト(コントロール）が変更されたイベント '
            AddHandler mGyoData.SizeChanged, AddressOf 行_SizeChanged

            AddHandler mGyoData.Click, AddressOf 行_Click
            AddHandler mGyoData.Leave, AddressOf 行_Leave

            mGyoData.項目.ComboBox1.Text = p.項目
            ' Content is copied as stored in the template.
            mGyoData.内容.Text = p.内容

            画面_Pnl追加行.Controls.Add(mGyoData)
            行幅変更()
            i += 1
        Next
    End Sub

End Class
