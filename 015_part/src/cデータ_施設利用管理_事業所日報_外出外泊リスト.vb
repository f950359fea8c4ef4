' Holds the outing and overnight-stay rows of one daily report, and loads, saves, counts and
' prints them. Loading by date reads the day's room reservations and outing records, turns each
' outing into a report row through LoadData_外出外泊, sorts the rows and shows any rows without a room
' in one message box. Loading by report key reads rows already saved. Saving can first delete the
' report's rows and then writes each entry in order. The print methods filter the entries by
' category and pair a DataTable with a column layout whose detail column names match the table's.
Option Strict On
Option Explicit On

Imports FCLib
Imports System.Collections.Generic

Public Class cデータ_施設利用管理_事業所日報_外出外泊リスト

    Private myList As New List(Of cデータ_施設利用管理_事業所日報_外出外泊)
    Public Property List As List(Of cデータ_施設利用管理_事業所日報_外出外泊)
        Get
            Return myList
        End Get
        Set(value As List(Of cデータ_施設利用管理_事業所日報_外出外泊))
            myList = value
        End Set
    End Property

    ''' <summary>
    ''' The getter reads the report key from the first entry only and returns the last value set (0
    ''' if none) when the list is empty. The setter stamps the key on every entry, so set it before
    ''' saving.
    ''' </summary>
    Private mFK_施設利用管理_事業所日報 As Integer = 0
    Public Property FK_施設利用管理_事業所日報 As Integer
        Get
            Dim R As Integer = mFK_施設利用管理_事業所日報
            ' The loop body runs at most once and returns the first entry's key. Later entries are
            ' never checked.
            For Each data As cデータ_施設利用管理_事業所日報_外出外泊 In myList
                R = data.FK_事業所日報
                Exit For
            Next
            Return R
        End Get
        Set(value As Integer)
            mFK_施設利用管理_事業所日報 = value
            For Each data As cデータ_施設利用管理_事業所日報_外出外泊 In myList
                data.FK_事業所日報 = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Counts entries whose stored category equals the argument. An empty list gives 0.
    ''' </summary>
    Public Function Get区分件数(ByVal 外出外泊区分 As cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分) As Integer
        Dim c As Integer = 0

        For Each v In Me.myList
            If (v.外出外泊区分 = CInt(外出外泊区分)) Then
                c += 1
            End If
        Next

        Return c

    End Function

    ''' <summary>
    ''' Replaces the list's contents. It returns True even when some outings were dropped because no
    ''' room could be found for them.
    ''' </summary>
    Public Function LoadDataBy対象年月日(ByVal 対象年月日 As Date) As Boolean

        myList.Clear()

        Dim wAdoObj As cAdo = fc.AdoObj_Seq


        '＜１．予約情報リストを作成(対象年月日に予約されている入居者情報 FK_利用者がNunのものは対象外)＞---------------------------------------
        Dim yoyakuList As New List(Of cデータ_予約情報)

        ' Keeps only reservations whose range covers the target date and that have a resident.
        ' These reservations are the room source for every outing row built below.
        Dim w As String = String.Format("'{0}' Between [開始日] And [終了日] And (Not [FK_利用者] Is Null)", 対象年月日)
        For Each wRS As cAdo In New SelectAll("T_施設利用管理_部屋予約", w, "[開始日],[終了日]", wAdoObj)
            Dim d As New cデータ_予約情報
            d.LoadData_Ado(wRS)
            yoyakuList.Add(d)
        Next
        '＜１．予約情報リストを作成(対象年月日に予約されている入居者情報 FK_利用者がNunのものは対象外)＞--------------------------------------


        '＜２．指定された日付に外出外泊している人が存在する場合（内部的に対象となるデータを読み込む）＞ -----------------------------
        Dim oErrList As New List(Of cデータ_施設利用管理_事業所日報_外出外泊)
        ' Both dates are converted with SQL Server style 111 (yyyy/mm/dd) and compared as strings
        ' against the same format. Fixed-width year-month-day text sorts in date order, so this
        ' keeps records whose date span covers the target day while ignoring the times.
        For Each wAdo In New SelectAll("T_日常業務_外出外泊", _
                                       String.Format("Convert(NVARCHAR,[開始日時],111) <= '{0}' AND '{0}' <= Convert(NVARCHAR,[終了日時],111) And (Not [FK_利用者] Is Null)", _
                                                     対象年月日.ToString("yyyy/MM/dd")), "[開始日時]", wAdoObj)

            Dim oGaisyutu As New cデータ_外出外泊
            oGaisyutu.LoadData_Ado(wAdo)

            Dim oData As New cデータ_施設利用管理_事業所日報_外出外泊
            ' Rows that fail are kept aside only so their _ErrMsg texts can be collected. They
            ' never enter myList.
            If oData.LoadData_外出外泊(oGaisyutu, yoyakuList, 対象年月日) = True Then
                myList.Add(oData)

            Else
                oErrList.Add(oData)
            End If

        Next
        '＜２．指定された日付に外出外泊している人が存在する場合（内部的に対象となるデータを読み込む）＞ -----------------------------

        '並べ替え
        Me.myList.Sort()

        ' The messages are joined after sorting, so a single MsgBox lists every row without a
        ' room, each separated by an extra line break.
        Dim wMsg As String = ""
        For Each o In oErrList
            wMsg &= o._ErrMsg & vbCrLf
        Next

        If wMsg <> "" Then
            MsgBox(wMsg)
        End If

        Return True
    End Function

    Public Function LoadDataByFK_事業所日報(ByVal FK_事業所日報 As Integer) As Boolean
        myList.Clear()

        Dim wAdoObj As cAdo = fc.AdoObj_Seq

        ' Rows are read in primary-key order. Their order changes only if the caller sorts the
        ' list later.
        For Each wRS As cAdo In New SelectAll("T_施設利用管理_事業所日報_外出外泊", String.Format("[FK_事業所日報] = '{0}'", FK_事業所日報), "[PK_事業所日報_外出外泊]", wAdoObj)
            Dim d As New cデータ_施設利用管理_事業所日報_外出外泊
            d.LoadData_Ado(wRS)
            myList.Add(d)
        Next

        Return True
    End Function

    ''' <summary>
    ''' Entries are written one by one in list order. The first failure returns False and leaves
    ''' earlier entries already written.
    ''' </summary>
    Public Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        If Not isNew Then
            ' An empty list, or a first entry without 更新キー, is treated as unsaved. The report's
            ' existing rows are deleted and every entry is inserted as new. When the list is
            ' empty, the delete uses the key last set on FK_施設利用管理_事業所日報, so set that key before
            ' saving.
            If myList.Count = 0 OrElse myList(0).更新キー = "" Then
                Call Me.DeleteData_Ado(adoObj)
                isNew = True
            End If
        End If

        For Each vD As cデータ_施設利用管理_事業所日報_外出外泊 In myList

            ' Must run before SaveData_Ado, because for new rows it supplies the primary key that
            ' is then written.
            Dim wRtn As Boolean = vD.SaveData_Lock直後(adoObj, isNew)
            If wRtn = False Then Return False

            wRtn = vD.SaveData_Ado(adoObj, isNew)
            If wRtn = False Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' Deletes every saved row whose report key is this list's FK_施設利用管理_事業所日報.
    ''' </summary>
    Public Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        adoObj.GetRs_Update("T_施設利用管理_事業所日報_外出外泊", String.Format("{0} = {1}", "[FK_事業所日報]", Me.FK_施設利用管理_事業所日報))
        ' Each matching record is deleted and committed with Update before the cursor moves to the
        ' next record.
        Do Until (adoObj.EOF)
            adoObj.Delete()
            adoObj.Update()
            adoObj.MoveNext()
        Loop

        Return True
    End Function

    ''' <summary>
    ''' Builds one printable table for a single category. Its column names match the detail column
    ''' names in Get_印刷テーブルレイアウト.
    ''' </summary>
    Public Function Get_印刷データテーブル(ByVal 外出外泊区分 As cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分) As DataTable

        Dim wTbl As New DataTable

        With wTbl.Columns
            .Add("氏名")
            .Add("外出先・分類")
            .Add("外出先・詳細")
            .Add("開始日時")
            .Add("終了日時")
            .Add("部屋")
            .Add("メモ")
        End With

        For Each R In myList

            With R

                ' Entries from other categories are skipped, so each section of the report lists
                ' only its own category.
                If 外出外泊区分 <> .外出外泊区分 Then
                    Continue For
                End If

                Dim wRow As DataRow = wTbl.NewRow()

                ' The name comes from the resident cache through 本人_氏名, not from the 氏名 field
                ' stored on the row.
                wRow("氏名") = .本人_氏名

                wRow("外出先・分類") = .外出先_分類
                wRow("外出先・詳細") = .外出先_詳細

                ' A time that falls on the report day is printed as HH:mm. A time on another day
                ' also shows MM/dd on a line above it. For example, a stay returning that day
                ' shows its start as MM/dd plus time, and its end as time only.
                Select Case 外出外泊区分
                    Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外出
                        wRow("開始日時") = .開始日時.ToString("HH:mm")
                        wRow("終了日時") = .終了日時.ToString("HH:mm")
                    Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊開始
                        wRow("開始日時") = .開始日時.ToString("HH:mm")
                        wRow("終了日時") = .終了日時.ToString("MM/dd" & vbCrLf & "HH:mm")
                    Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊戻り
                        wRow("開始日時") = .開始日時.ToString("MM/dd" & vbCrLf & "HH:mm")
                        wRow("終了日時") = .終了日時.ToString("HH:mm")
                    Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中
                        wRow("開始日時") = .開始日時.ToString("MM/dd" & vbCrLf & "HH:mm")
                        wRow("終了日時") = .終了日時.ToString("MM/dd" & vbCrLf & "HH:mm")
                End Select

                wRow("部屋") = .部屋名称
                wRow("メモ") = .メモ

                wTbl.Rows.Add(wRow)

            End With

        Next


        Return wTbl
    End Function

    ''' <summary>
    ''' Returns the layout for one category section. Is先頭行 marks the first section, which also
    ''' carries the overall heading.
    ''' </summary>
    Public Function Get_印刷テーブルレイアウト(ByVal 外出外泊区分 As cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分, ByVal Is先頭行 As Boolean) As FcReports.c印刷関連.テーブル_レイアウト


        Dim R As New FcReports.c印刷関連.テーブル_レイアウト

        With R
            .行高さ_タイトル = 0.19F
            .行高さ_Head = 0.3F
            .行高さ_Detail = 0.3F
            .行高さ_Auto = True

            Dim w As String = ""
            ' Only the first section gets the heading line, and its title row height rises from
            ' 0.19 to 0.35 so the two-line title fits.
            If Is先頭行 = True Then
                w = "■利用者の動き" & vbCrLf
                .行高さ_タイトル = 0.35F
            End If

            Select Case 外出外泊区分
                Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外出
                    .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(w & "　□外出者", 2.0F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom, Nothing, 3.0F, 0.0F, Nothing, Nothing)
                Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊開始
                    .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(w & "　□外泊開始", 2.0F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom, Nothing, 3.0F, 0.0F, Nothing, Nothing)
                Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊戻り
                    .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(w & "　□外泊から戻り", 2.0F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom, Nothing, 3.0F, 0.0F, Nothing, Nothing)
                Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中
                    .タイトル = New FcReports.c印刷関連.テーブル_レイアウト.列情報(w & "　□外泊中", 2.0F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom, Nothing, 3.0F, 0.0F, Nothing, Nothing)
            End Select

            ' The header has six columns but the detail has seven. The single 外出先 or 外泊先 header
            ' width of 1.9 equals the detail's 分類 width of 0.7 plus 詳細 width of 1.2. Both rows
            ' therefore total 7.0 (1.3+1.9+0.6+0.6+0.6+2.0 against 1.3+0.7+1.2+0.6+0.6+0.6+2.0).
            With .列情報_Head
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("氏名", 1.3F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle, Nothing, 0.0F, 0.0F, Nothing, Nothing))

                Select Case 外出外泊区分
                    Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外出

                        .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("外出先", 1.9F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                    ' Every stay category shares the 外泊先 header, and only outings use 外出先.
                    Case Else
                        .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("外泊先", 1.9F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                End Select


                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("出発", 0.6F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("戻り", 0.6F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("部屋", 0.6F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("メモ", 2.0F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle, Nothing, 0.0F, 0.0F, Nothing, Nothing))
            End With

            ' These names must match the DataTable columns from Get_印刷データテーブル for the values to
            ' land in the right cells.
            With .列情報_Detail
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("氏名", 1.3F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("外出先・分類", 0.7F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("外出先・詳細", 1.2F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("開始日時", 0.6F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("終了日時", 0.6F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Right, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("部屋", 0.6F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0.0F, 0.0F, Nothing, Nothing))
                .Add(New FcReports.c印刷関連.テーブル_レイアウト.列情報("メモ", 2.0F, GrapeCity.ActiveReports.Document.Section.TextAlignment.Left, GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Top, Nothing, 0.0F, 0.0F, Nothing, Nothing))
            End With

        End With


        Return R

    End Function

End Class
