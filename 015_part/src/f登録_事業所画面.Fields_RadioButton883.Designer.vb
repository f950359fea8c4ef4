Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton883 As System.Windows.Forms.RadioButton
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Panel266 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton884 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton885 As System.Windows.Forms.RadioButton
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Panel267 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton886 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton887 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton888 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton889 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton890 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel268 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton891 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton892 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton893 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton894 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton895 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton896 As System.Windows.Forms.RadioButton
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents RadioButton868 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton867 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton866 As System.Windows.Forms.RadioButton
End Class
