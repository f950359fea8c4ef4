''' <summary>
''' The print class of a plan screen: it shows its print dialog (raising Loaded印刷ダイアログ when the
''' dialog has loaded) and prints.
''' </summary>
Public Interface I印刷_計画書系_基本
    Event Loaded印刷ダイアログ(ByVal sender As Object, ByVal e As EventArgs)
    Sub DoPrint()
End Interface
