' Reads feature flags from the K_管理情報 settings table, always taking the first row matched by
' AdoMakeSqlWhere. Two functions query their flag on every call, while Load食事管理機能利用 stores its
' flag in the shared Is食事管理機能_利用 field for later reads. Every query requires a successful SQL
' Server login first and switches to the update connection while cAdo reports a lock.
Imports FCLib

Public Class K_管理情報Provider
    ''' <summary>
    ''' Stays False until Load食事管理機能利用 finds a row; when no row comes back, the previous value is
    ''' kept.
    ''' </summary>
    Public Shared Is食事管理機能_利用 As Boolean = False

    Public Shared Function Is仕訳機能利用() As Boolean
        If PropRes.IsSQL_Server_ログイン成功 = False Then
            fc._Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照")
            Return Nothing
        End If
        Dim rs As cAdo = fc.AdoObj_Seq
        If cAdo.Isロック中 Then
            rs = fc.AdoObj_Upd
        End If
        rs.GetRs($"Select [カスタマイズ仕訳機能利用] From [K_管理情報] {AdoMakeSqlWhere("", True)}")
        If rs.EOF Then
            Return False
        End If
        Return rs.GetBoolean("カスタマイズ仕訳機能利用")
    End Function

    Public Shared Sub Load食事管理機能利用()
        If PropRes.IsSQL_Server_ログイン成功 = False Then
            fc._Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照")
            Return
        End If
        Dim rs As cAdo = fc.AdoObj_Seq
        If cAdo.Isロック中 Then
            rs = fc.AdoObj_Upd
        End If
        rs.GetRs($"Select [カスタマイズ食事管理機能利用] From [K_管理情報] {AdoMakeSqlWhere("", True)}")
        If rs.EOF Then
            Return
        End If

        Is食事管理機能_利用 = rs.GetBoolean("カスタマイズ食事管理機能利用")
    End Sub

    Public Shared Function Isお薬手帳利用() As Boolean
        If PropRes.IsSQL_Server_ログイン成功 = False Then
            fc._Assert(PropRes.IsSQL_Server_ログイン成功, "ログイン前に参照")
            Return Nothing
        End If
        Dim rs As cAdo = fc.AdoObj_Seq
        If cAdo.Isロック中 Then
            rs = fc.AdoObj_Upd
        End If
        rs.GetRs($"Select [EPARKお薬手帳利用フラグ] From [K_管理情報] {AdoMakeSqlWhere("", True)}")
        If rs.EOF Then
            Return False
        End If
        Return rs.GetBoolean("EPARKお薬手帳利用フラグ")
    End Function
End Class
