''' <summary>
''' The room registration screen (its data class is cデータ_NewType_登録_部屋情報; it has no designer's form): the
''' list of rooms, and the chosen room's fields, each control tagged with its column as the registration screens'
''' controls are. c登録_NewType_部屋情報画面 fills it and saves through its tagged buttons.
''' </summary>
Public Class f登録_NewType_部屋情報画面
    Inherits Form

    ''' <summary>
    ''' The room list is on the left. The fields form one column at x=440, 28 px apart from y=12,
    ''' beside the caption labels that New places at x=340 from y=14.
    ''' </summary>
    Friend lst部屋 As New ListBox With {.Location = New Point(12, 12), .Size = New Size(300, 600)}
    ''' <summary>
    ''' Tags read column,type with an optional length. コード and 棟コード carry lengths of 8 and 50. The
    ''' code, 人数 and 家賃 boxes turn the IME off, so they take direct input.
    ''' </summary>
    Friend txtコード As New TextBox With {.Tag = "コード,varchar,8", .ImeMode = ImeMode.Disable, .Location = New Point(440, 12), .Size = New Size(100, 20)}
    Friend txt部屋名称 As New TextBox With {.Tag = "部屋名称,varchar", .Location = New Point(440, 40), .Size = New Size(300, 20)}
    Friend txt棟コード As New TextBox With {.Tag = "棟コード,varchar,50", .ImeMode = ImeMode.Disable, .Location = New Point(440, 68), .Size = New Size(100, 20)}
    Friend txt棟名 As New TextBox With {.Tag = "棟名,varchar", .Location = New Point(440, 96), .Size = New Size(300, 20)}
    Friend cmb居住区分 As New ComboBox With {.Tag = "居住区分,varchar", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(440, 124), .Size = New Size(200, 20)}
    Friend txt人数 As New TextBox With {.Tag = "人数,int", .ImeMode = ImeMode.Disable, .Location = New Point(440, 152), .Size = New Size(60, 20)}
    Friend txt家賃 As New TextBox With {.Tag = "家賃,int", .ImeMode = ImeMode.Disable, .Location = New Point(440, 180), .Size = New Size(100, 20)}
    Friend txtベッド区分1 As New TextBox With {.Tag = "ベッド区分1,varchar", .Location = New Point(440, 208), .Size = New Size(200, 20)}
    Friend txtベッド区分2 As New TextBox With {.Tag = "ベッド区分2,varchar", .Location = New Point(440, 236), .Size = New Size(200, 20)}
    Friend txtベッド区分3 As New TextBox With {.Tag = "ベッド区分3,varchar", .Location = New Point(440, 264), .Size = New Size(200, 20)}
    Friend txtベッド区分4 As New TextBox With {.Tag = "ベッド区分4,varchar", .Location = New Point(440, 292), .Size = New Size(200, 20)}
    ''' <summary>
    ''' The three nursing flags are check boxes tagged varchar,1, one character each. They share the
    ''' row y=320 that the 看護体制 caption heads.
    ''' </summary>
    Friend chk看護体制加算_有無 As New CheckBox With {.Tag = "看護体制加算_有無,varchar,1", .Text = "看護体制加算あり", .Location = New Point(440, 320), .AutoSize = True}
    Friend chk看護体制加算Ⅰ As New CheckBox With {.Tag = "看護体制加算Ⅰ,varchar,1", .Text = "加算Ⅰ", .Location = New Point(580, 320), .AutoSize = True}
    Friend chk看護体制加算Ⅱ As New CheckBox With {.Tag = "看護体制加算Ⅱ,varchar,1", .Text = "加算Ⅱ", .Location = New Point(660, 320), .AutoSize = True}
    Friend txt備考 As New TextBox With {.Tag = "備考,varchar", .Multiline = True, .Location = New Point(440, 348), .Size = New Size(400, 60)}
    ''' <summary>
    ''' The tagged buttons sit bottom right, 76×28 each, stepped 82 px.
    ''' </summary>
    Friend btn新規 As New Button With {.Tag = "新規", .Text = "新規", .Location = New Point(760, 590), .Size = New Size(76, 28)}
    Friend btn保存 As New Button With {.Tag = "保存", .Text = "保存", .Location = New Point(842, 590), .Size = New Size(76, 28)}
    Friend btn削除 As New Button With {.Tag = "削除", .Text = "削除", .Location = New Point(924, 590), .Size = New Size(76, 28)}

    Public Sub New()
        Dim y As Integer = 14
        ' There are thirteen captions, one per row in 28 px steps from 14. Their order must match
        ' the fields' rows: the eighth, ベッド1, lands at 14+7×28=210 beside txtベッド区分1 at 208. A new
        ' field needs its caption inserted here at the same position.
        For Each s As String In {"コード", "部屋名称", "棟コード", "棟名", "居住区分", "人数", "家賃", "ベッド1", "ベッド2", "ベッド3", "ベッド4", "看護体制", "備考"}
            Controls.Add(New Label With {.Text = s, .Location = New Point(340, y), .AutoSize = True})
            y += 28
        Next
        Controls.AddRange(New Control() {lst部屋, txtコード, txt部屋名称, txt棟コード, txt棟名, cmb居住区分, txt人数, txt家賃, txtベッド区分1, txtベッド区分2,
            txtベッド区分3, txtベッド区分4, chk看護体制加算_有無, chk看護体制加算Ⅰ, chk看護体制加算Ⅱ, txt備考, btn新規, btn保存, btn削除})
        ClientSize = New Size(1014, 630)
        ' With no border or caption bar, the 1014×630 client area is the whole form.
        FormBorderStyle = FormBorderStyle.None
        Text = "部屋情報"
    End Sub
End Class
