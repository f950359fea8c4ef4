' Facility variant of the 居宅 plan-3 class that overrides only its page button, its three plan
' table names (taken from mAdo) and the facility flag, which is always True.
Imports FCLib

Public Class c計画書_施設_計画書3
    Inherits c計画書_居宅_計画書3

    Public Overrides ReadOnly Property MyPageButton() As Control
        Get
            ' Each read builds a new button instance.
            Return (New My施設_計画書PageButton)
        End Get
    End Property

    Public Overrides ReadOnly Property TBL_計画書１() As String
        Get
            Return mAdo.TBL_KEIKAKUSYO_1
        End Get
    End Property
    Public Overrides ReadOnly Property TBL_計画書_週間() As String
        Get
            Return mAdo.TBL_KEIKAKUSYO_WEEK
        End Get
    End Property
    Public Overrides ReadOnly Property TBL_計画書３() As String
        Get
            Return mAdo.TBL_KEIKAKUSYO_3
        End Get
    End Property
    Public Overrides ReadOnly Property mIs施設系() As Boolean
        Get
            Return True
        End Get
    End Property

End Class
