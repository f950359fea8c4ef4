Module m記録系
    ''' <summary>True while a record list is sorted by number (番号順), False by date.</summary>
    Public m記録系_番号ソートフラグ As Boolean
End Module
