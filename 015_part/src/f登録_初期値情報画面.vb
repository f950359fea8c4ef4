' Declares the controls of one Windows Forms dialog as Friend fields, grouped by name around
' tabPage排泄関係, tabPage入浴, tabPage勤務帯, tabPage送迎車 and tabPage療養食. Option Explicit On makes every
' variable in this file need a declaration. The only behaviour here is the Click handler for
' tabPage排泄関係. Each field holds Nothing until a control is assigned to it, so reading one earlier
' throws a NullReferenceException.
Option Explicit On

Partial Public Class f登録_初期値情報画面
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields for this form. Each is declared WithEvents so a Handles clause in any part of
    ''' the partial class can attach to its events. Assigning a different control to a field moves
    ''' those handlers to the new control.
    ''' </summary>
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' These fields are typed as MyNumeric rather than a standard control, so code may use only the
    ''' members MyNumeric exposes. Their numbers run 11, 9, 10, 7, 8, 5, 6, 3, 4, 2, 1 in
    ''' declaration order, so find one by name, not by position.
    ''' </summary>
    Friend WithEvents MyNumeric11 As MyNumeric
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label415 As System.Windows.Forms.Label
    Friend WithEvents Label414 As System.Windows.Forms.Label
    Friend WithEvents MyNumeric9 As MyNumeric
    Friend WithEvents Label373 As System.Windows.Forms.Label
    Friend WithEvents MyNumeric10 As MyNumeric
    Friend WithEvents MyNumeric7 As MyNumeric
    Friend WithEvents Label372 As System.Windows.Forms.Label
    Friend WithEvents MyNumeric8 As MyNumeric
    Friend WithEvents MyNumeric5 As MyNumeric
    Friend WithEvents Label371 As System.Windows.Forms.Label
    Friend WithEvents MyNumeric6 As MyNumeric
    Friend WithEvents MyNumeric3 As MyNumeric
    Friend WithEvents Label370 As System.Windows.Forms.Label
    Friend WithEvents MyNumeric4 As MyNumeric
    Friend WithEvents MyNumeric2 As MyNumeric
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents MyNumeric1 As MyNumeric
    ''' <summary>
    ''' Label365 to Label369 are declared as a run, but nothing in these declarations ties any of
    ''' them to a particular MyNumeric field.
    ''' </summary>
    Friend WithEvents Label365 As System.Windows.Forms.Label
    Friend WithEvents Label366 As System.Windows.Forms.Label
    Friend WithEvents Label367 As System.Windows.Forms.Label
    Friend WithEvents Label368 As System.Windows.Forms.Label
    Friend WithEvents Label369 As System.Windows.Forms.Label
    ''' <summary>
    ''' Keep WithEvents on this field, because the Handles clause on tabPage排泄関係_Click depends on it
    ''' and the form will not compile without it.
    ''' </summary>
    Friend WithEvents tabPage排泄関係 As System.Windows.Forms.TabPage
    Friend WithEvents LabelIconEx As System.Windows.Forms.Label
    Friend WithEvents btn排泄_アイコン As System.Windows.Forms.Button
    ''' <summary>
    ''' This grid lacks the dgv prefix that the other grids here use, so a search for dgv-prefixed
    ''' grids will miss it.
    ''' </summary>
    Friend WithEvents 排泄記録_排泄アイコンリスト As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each btn排泄記録_ button shares its suffix with the DataGridView declared right after it. Rename
    ''' both together, because Handles clauses refer to these field names.
    ''' </summary>
    Friend WithEvents btn排泄記録_排泄用具 As System.Windows.Forms.Button
    Friend WithEvents dgv排泄記録_排泄用具 As System.Windows.Forms.DataGridView
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btn排泄記録_排便形態 As System.Windows.Forms.Button
    Friend WithEvents dgv排泄記録_排便形態 As System.Windows.Forms.DataGridView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn排泄記録_排便量 As System.Windows.Forms.Button
    Friend WithEvents dgv排泄記録_排便量 As System.Windows.Forms.DataGridView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btn排泄記録_排尿形態 As System.Windows.Forms.Button
    Friend WithEvents dgv排泄記録_排尿形態 As System.Windows.Forms.DataGridView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btn排泄記録_排尿量 As System.Windows.Forms.Button
    Friend WithEvents dgv排泄記録_排尿量 As System.Windows.Forms.DataGridView
    Friend WithEvents tabPage入浴 As System.Windows.Forms.TabPage
    Friend WithEvents btn入浴記録_入浴方法 As System.Windows.Forms.Button
    Friend WithEvents dgv入浴記録_入浴方法 As System.Windows.Forms.DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tabPage勤務帯 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' txt夜勤2 has a txt prefix but is typed MyTime, not TextBox, so TextBox members cannot be
    ''' assumed on it.
    ''' </summary>
    Friend WithEvents txt夜勤2 As MyTime
    Friend WithEvents tabPage送迎車 As System.Windows.Forms.TabPage
    Friend WithEvents btn送迎車_送迎車設定 As System.Windows.Forms.Button
    Friend WithEvents dgv送迎車_送迎車 As System.Windows.Forms.DataGridView
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tabPage療養食 As System.Windows.Forms.TabPage
    Friend WithEvents gb療養食加算 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The three rdoBtn療養食加算_ buttons differ only in their 食事箋 and 記録 suffixes. Whether they
    ''' exclude one another depends on sharing one parent container, and these declarations don't
    ''' set that.
    ''' </summary>
    Friend WithEvents rdoBtn療養食加算_食事箋なし_記録なし As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBtn療養食加算_食事箋あり_記録なし As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBtn療養食加算_食事箋あり_記録あり As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' As a LinkLabel, Link療養食加算 reports clicks on the link text through LinkClicked. A Handles
    ''' clause for that event depends on this field keeping WithEvents.
    ''' </summary>
    Friend WithEvents Link療養食加算 As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' Because this uses Handles, it runs only for the control currently held in tabPage排泄関係, not
    ''' for every tab page on the form.
    ''' </summary>
    Private Sub tabPage排泄関係_Click(sender As Object, e As EventArgs) Handles tabPage排泄関係.Click

    End Sub
End Class
