''' <summary>
''' リスト表示を行わない画面
''' </summary>
Public MustInherit Class c画面_基本_XXリストなし
    Inherits c画面_基本

    ''' <summary>
    ''' Returns the no-list value whatever the tab or category, so derived screens never show the
    ''' shared list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class


''' <summary>
''' 利用者一覧のリスト表示を行う画面
''' </summary>
Public MustInherit Class c画面_基本_利用者リストあり
    Inherits c画面_基本

    ''' <summary>
    ''' Always selects the user information list, whatever the tab or category.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
