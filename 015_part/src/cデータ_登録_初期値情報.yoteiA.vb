Partial Public Class cデータ_登録_初期値情報
    ''' <summary>The add-ons a new type-16 (通所リハ) schedule starts with ticked (M_初期値情報's 通所_16_ columns).</summary>
    Public 通所_16_リハビリ管理, 通所_16_入浴, 通所_16_栄養改善, 通所_16_口腔機能向上, 通所_16_若年性認知症利用者受入加算, 通所_16_個別リハビリ実施加算, 通所_16_認知症短期集中リハビリ加算 As Boolean
End Class
