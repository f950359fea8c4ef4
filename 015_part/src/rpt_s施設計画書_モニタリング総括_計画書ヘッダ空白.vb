''' <summary>
''' 計画書の見出しの前の空白：評価の見出しの前の空白と同じ、何も印刷しない高さだけの帳票
''' </summary>
Public Class rpt_s施設計画書_モニタリング総括_計画書ヘッダ空白
    Inherits rpt_s施設計画書_モニタリング総括_評価ヘッダ空白
End Class
