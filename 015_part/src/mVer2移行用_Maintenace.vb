' Applies a one-time data patch. The stored flag is checked first, and the default meal settings
' are written inside a locked database update. On success the flag becomes "済," plus the current
' timestamp, so later calls exit at the check.
Option Strict Off

Imports FCLib

Module mVer2移行用_Maintenace

  ''' <summary>
  ''' 20181106 1904 施設用
  ''' </summary>
  Public Sub Ver4_大信田分_Patch処理(lblMsg As Label, pbar As ProgressBar)
    Patch_fennezo_施設系_食事情報初期値_設定(lblMsg, pbar)
  End Sub

  Public Sub Patch_fennezo_施設系_食事情報初期値_設定(Optional lblMsg As Label = Nothing, Optional pbar As ProgressBar = Nothing)

    '1.チェックを行う
    If Mid(PropDB.Patch_fennezo_施設系_食事情報初期値設定, 1, 1) = "済" Then Exit Sub

    '2.実行する

    '★実行済みフラグを更新
    If fc.AdoObj_Upd.LockありのDB更新(AddressOf proc施設系_食事情報初期値_設定) Then
      PropDB.Patch_fennezo_施設系_食事情報初期値設定 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日(False))
      If pbar IsNot Nothing Then pbar.Value = 0
    End If
  End Sub

  Private Function proc施設系_食事情報初期値_設定(ByVal adoObj As FCLib.cAdo) As Boolean
    ' Exit For means only the first row returned is written. With no rows, nothing is written, yet
    ' True is still returned and the flag is set.
    For Each a As cAdo In New SelectUpdate("M_初期値情報", "", adoObj)
      Dim aItems() As String = New String() {
       "主食区分", "主食区分_パン食時", "副食形態"
      }
      Dim aVals As String()() = New String()() {New String() {"ご飯", "軟飯", "全粥", "七分粥", "五分粥", "三分粥", "流動食"},
                                                New String() {"パン（そのまま）", "一口大", "パン粥", "パン粥ミキサー"},
                                                New String() {"普通", "一口大", "きざみ", "みじん", "ミキサー"}}
      For i As Integer = 0 To aVals.Length - 1
        For j As Integer = 0 To aVals(i).Length - 1
          ' Keys number each value from 1, e.g. i=1, j=3 gives 施設_食事_主食区分_パン食時4 = パン粥ミキサー.
          a.SetString(("施設_食事_" & aItems(i) & (j + 1)), aVals(i)(j))
        Next
      Next
      a.SetString("食事_おやつ", "午後のみ")
      a.SetString("食事_目安などコメント", "※目安：汁物　150 ml　　お茶　100 ml")
      a.Update()
      Exit For
    Next
    Return True
  End Function


End Module
