''' <summary>
''' Displays the explanation of one billing requirement in a dialog. The caller sets en本文_ID before
''' showing it. On Load, that value picks an entry from a fixed array, which fills the title
''' placeholder and the regulation and body labels, and resizes the form when the entry gives
''' positive sizes. OK and Cancel set DialogResult and close.
''' </summary>
Public Class dlg算定要件_説明
    Public en本文_ID As enum算定要件_説明

    ''' <summary>
    ''' Entries must stay in the same order as the enum values, because the enum is cast to an array
    ''' index.
    ''' </summary>
    Private m算定要件List As c算定要件_説明() = {
        New c算定要件_説明(enum算定要件_説明.認知症短期集中リハビリ加算.ToString, "平12老企40", "過去3ヶ月の間に、当該加算を算定していない場合に算定可能です。", 450, 200),
        New c算定要件_説明(enum算定要件_説明.口腔衛生管理体制加算.ToString, "",
                           "1.歯科医師又は歯科医師の指示を受けた歯科衛生士が当該施設の介護職員に対して、" & vbCr &
                           "　入所者の口腔ケアに係る技術的助言及び指導を月1回以上行っていること。 " & vbCr &
                           vbCr &
                           "2.当該施設において、入所者の口腔ケア・マネジメントに係る計画が作成されており、" & vbCr &
                           "　1.に掲げる歯科医師又は歯科衛生士がその計画の作成にあたり助言及び指導を行っ" & vbCr &
                           "　ていること。 ")}

    Public Enum enum算定要件_説明
        認知症短期集中リハビリ加算 = 0
        口腔衛生管理体制加算 = 1
    End Enum


    Private Class c算定要件_説明
        Public 算定要件_タイトル As String
        Public 算定要件_省令告示 As String
        Public 本文 As String
        Public ダイアログの幅 As Integer
        Public ダイアログの高さ As Integer

        ''' <summary>
        ''' A width or height of 0 means the designer size is kept.
        ''' </summary>
        Public Sub New(ByVal iタイトル As String, ByVal i省令告示号など As String, ByVal i本文 As String, Optional iダイアログの幅 As Integer = 0, Optional iダイアログの高さ As Integer = 0)
            Me.算定要件_タイトル = iタイトル
            Me.算定要件_省令告示 = i省令告示号など
            Me.本文 = i本文
            Me.ダイアログの幅 = iダイアログの幅
            Me.ダイアログの高さ = iダイアログの高さ
        End Sub
    End Class


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg部屋予約_利用形態_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With m算定要件List(en本文_ID)
            ' Every "%" in the designer's title text is replaced with the entry's title.
            Me.lblタイトル.Text = Replace(lblタイトル.Text, "%", .算定要件_タイトル)
            Me.lbl省令告示.Text = .算定要件_省令告示
            Me.lbl本文.Text = .本文

            ' For example, entry 0 sets the form to 450 by 200, while entry 1 passes 0 for both
            ' and keeps the default size.
            If 0 < .ダイアログの幅 Then
                Me.Width = .ダイアログの幅
            End If
            If 0 < .ダイアログの高さ Then
                Me.Height = .ダイアログの高さ
            End If
        End With
    End Sub

End Class
