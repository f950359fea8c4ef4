Partial Class fサービス計画_栄養計画管理_S_A_M_GridViewInput
    Private components As System.ComponentModel.IContainer
End Class
