''' <summary>
''' The attending doctor's opinion (主治医意見書).
''' </summary>
Public Class cデータ_主治医意見書
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 作成番号 As Integer
    Public 記入年月日 As Date
    Public 身長 As String
    Public 体重 As String
    Public 身体状態_皮膚疾患_程度 As String
    Public 身体状態_麻痺_右上肢_程度 As String
    Public 身体状態_麻痺_右下肢_程度 As String
    Public 身体状態_麻痺_左上肢_程度 As String
    Public 身体状態_麻痺_左下肢_程度 As String
    Public 身体状態_麻痺_その他_程度 As String
    Public 身体状態_関節拘縮_程度 As String
    Public 身体状態_関節痛み_程度 As String
    Public 身体状態_筋力低下_程度 As String
    Public 身体状態_褥瘡_程度 As String
    Public 住所_郵便番号 As String
    Public 住所_都道府県 As String
    Public 住所_市区町村 As String
    Public 住所_その他 As String
    Public 住所_その他2 As String
    Public 電話番号 As String
    Public 主治医_病院名 As String
    Public 主治医_氏名 As String
    Public 主治医_郵便番号 As String
    Public 主治医_都道府県 As String
    Public 主治医_市区町村 As String
    Public 主治医_住所 As String
    Public 主治医_TEL As String
    Public 主治医_FAX As String

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_主治医意見書")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ' The same three fields are the ones SaveData_Lock直後 and PrintData read: FK_利用者 and 作成番号
        ' are set on a new save, and 記入年月日 heads the printout.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("作成番号")
        Me.ModifyList("記入年月日")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>A new opinion is numbered per resident.</summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        ' Only a new opinion is numbered; an existing one keeps its resident and number.
        If isNew Then
            ' The resident comes from the currently selected resident, not from the field's
            ' earlier value, and 作成番号 is then counted among that resident's rows only.
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            作成番号 = Get最大_計画基準番号_改(adoObj, SQL_TblName, "作成番号", False, mV4_Ado.SQL_検索_FK_利用者(FK_利用者))
        End If
        ' The base save runs after the numbering, so the stored row carries the new resident and
        ' number.
        Return MyBase.SaveData_Lock直後(adoObj, isNew)
    End Function

    ''' <summary>
    ''' c主治医意見書's 印刷: one page to the preview, headed by the title, the resident and the opinion's number and date;
    ''' each field the screen binds, a row of its column and value.
    ''' </summary>
    Public Overrides Function PrintData(Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean
        ' A new list replaces the previous print data, so pages from an earlier print are not
        ' carried into this preview.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim p As New c印刷プレビュー(en.印刷_方向.縦, "主治医意見書")
        Dim w As Integer = m印刷処理.PrintableSize.Width
        ' With w of 2000, the resident name takes 0 to 1300 and the number and date take 1300 to
        ' 2000.
        Dim page As New List(Of c印刷_Cell)
        cデータ_施設計画書_計画書1.f_Cell(page, "主治医意見書", 0, 30, w, 60, 15, True, en.印刷セル_テキスト印刷位置.中央).FontBold = True
        cデータ_施設計画書_計画書1.f_Cell(page, "利用者名　" & mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei & "　様", 0, 100, w - 700, 40, 11, True)
        ' Format "0#" pads the number to two digits, so 3 prints as "03".
        cデータ_施設計画書_計画書1.f_Cell(page, "No" & Format(作成番号, "0#") & "　記入年月日　" & FCLib.fc.d日付関係.和暦YMD(記入年月日, False), w - 700, 100, 700, 40, 10, True)
        ' Detail rows start below the header (name row at 100, height 40) and move down 40 each.
        Dim top As Integer = 160
        ' Distinct prints a field bound to several controls once; the caption is the field's own
        ' name.
        For Each fi As Reflection.FieldInfo In ItemList.Where(Function(x) x.画面_コントロール IsNot Nothing).Select(Function(x) x.FI_項目).Distinct
            cデータ_施設計画書_計画書1.f_Cell(page, fi.Name, 0, top, 500, 40, 9)
            ' Appending "" prints an empty cell for a Nothing value.
            cデータ_施設計画書_計画書1.f_Cell(page, fi.GetValue(Me) & "", 500, top, w - 500, 40, 9)
            top += 40
        Next
        m印刷処理.PrintDataListOfList.Add(page)
        p.Show(0, 0)
        Return True
    End Function
End Class
