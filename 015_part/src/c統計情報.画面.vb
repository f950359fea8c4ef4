''' <summary>The month combos and pie charts of the statistics screens.</summary>
Partial Public Class c統計情報

    ''' <summary>
    ''' Fills the combo with the months from next month (or iYM when later) back to April 2018, newest first;
    ''' each key is the month's first day. Selects iYM (yyyyMM), or this month when it is 0.
    ''' </summary>
    Public Shared Sub MakeCombo基準年月(ByVal cmb As ComboBox, ByVal iYM As Integer)
        Dim 選択YM As Integer = If(iYM = 0, fc.d日付関係.西暦YM_Int(Today), iYM)
        Dim d As Date = fc.d日付関係.翌月または前月(New Date(Today.Year, Today.Month, 1), 1)
        If fc.d日付関係.西暦YM_Int(d) < 選択YM Then d = fc.d日付関係.西暦YM_Int2Date月初(選択YM)
        cmb.Items.Clear()
        Do While d >= #4/1/2018#
            Dim cd As New cComboData(fc.d日付関係.和暦YM(d), d)
            cmb.Items.Add(cd)
            If fc.d日付関係.西暦YM_Int(d) = 選択YM Then cmb.SelectedItem = cd
            d = d.AddMonths(-1)
        Loop
    End Sub

    Public Shared Sub MakeCombo基準年月_月間スケジュールTOP画面(ByVal cmb As ComboBox, ByVal iYM As Integer)
        MakeCombo基準年月(cmb, iYM)
    End Sub

    ''' <summary>Blanks the sample numbers the designer leaves in the labels of the panel (texts that begin with 0-9;
    ''' a legend's full-width 「４ヶ月未満」 stays).</summary>
    Public Shared Sub Clear数値項目_デザイン値(ByVal iBase As Control)
        For Each c As Control In iBase.Controls
            If TypeOf c Is Label AndAlso c.Text <> "" AndAlso c.Text.Trim()(0) Like "[0-9]" Then c.Text = ""
            Clear数値項目_デザイン値(c)
        Next
    End Sub

    ''' <summary>
    ''' Draws the values as slices in their colours and writes each count (with i単位) and its share of the
    ''' total in percent (with i割合単位) to its labels; a Nothing label is skipped.
    ''' </summary>
    Public Shared Sub Draw円グラフと統計情報(ByVal iGraph As My円グラフ, ByVal i値() As Integer, ByVal lbl数() As Label, ByVal i色() As Color, ByVal lbl割合() As Label, ByVal i単位 As String, ByVal i割合単位 As String)
        Dim total As Integer = i値.Sum()
        Dim items As New List(Of My円グラフ.円グラフItem)
        For i As Integer = 0 To i値.Length - 1
            items.Add(New My円グラフ.円グラフItem(i値(i), i色(i)))
            If lbl数(i) IsNot Nothing Then lbl数(i).Text = EditNum(i値(i), "#,##0", i単位)
            If lbl割合(i) IsNot Nothing Then lbl割合(i).Text = EditPercent(If(total = 0, 0, i値(i) * 100.0 / total), 1) & i割合単位
        Next
        iGraph.Items = items
    End Sub

    ''' <summary>One provider's tally on the statistics screens: rows (or users) counted, checked ones, and the two check flags.</summary>
    Public Class cJigyosyo_Data
        Public 事業所Key As String
        Public Total, Ari As Integer
        Public Is提供モード_事業所単位で全チェックあり As Boolean = True
        Public Is提供モード_事業所単位で最低一つ以上のチェックあり As Boolean

        ''' <summary>The provider's entry in iList, added when it is not there yet.</summary>
        Public Shared Function CreateJigyosyoData(ByVal i事業所Key As String, ByVal iList As List(Of cJigyosyo_Data)) As cJigyosyo_Data
            Dim d As cJigyosyo_Data = iList.Find(Function(x) x.事業所Key = i事業所Key)
            If d Is Nothing Then d = New cJigyosyo_Data With {.事業所Key = i事業所Key} : iList.Add(d)
            Return d
        End Function
    End Class

End Class
