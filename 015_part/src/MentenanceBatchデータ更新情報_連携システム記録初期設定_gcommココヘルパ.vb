''' <summary>
''' Seeds the integration master tables for the gcomm/blog link, registered under the name ココヘルパ, as
''' a one-off maintenance batch derived from FCLib.AbstractMentenanceBatch. execute takes the shared
''' DB lock, builds a single T-SQL batch that inserts one M_連携 row plus 18 M_連携_独自項目 rows describing
''' the custom fields, runs it through the locked connection, and releases the lock in a Finally
''' block. The management-field property supplies the name string the base class works with for this
''' batch.
''' </summary>
Public Class MentenanceBatchデータ更新情報_連携システム記録初期設定_gcommココヘルパ
    Inherits FCLib.AbstractMentenanceBatch

    ''' <summary>
    ''' Fixed identifier for this batch, handed to the base class through the overridden
    ''' management-field property.
    ''' </summary>
    Protected ReadOnly Overrides Property 管理情報_対象フィールド名 As String
        Get
            Return _
                "データ更新情報_連携システム記録初期設定_gcommココヘルパ"
        End Get
    End Property

    ''' <summary>
    ''' The label and progress-bar parameters are optional and are not read here, so callers may
    ''' omit them.
    ''' </summary>
    Protected Overrides Sub execute(Optional lblMsg As Windows.Forms.Label = Nothing, Optional pbar As Windows.Forms.ProgressBar = Nothing)
        ' The connection comes from the shared lock helper rather than being created here, so it
        ' must be handed back through UnLockDB.
        Dim db As FCLib.cAdo
        db = FCLib.mLock.LockDB
        Dim sql As New System.Text.StringBuilder
        ' BEGIN ... END only groups the statements so they go to the server as one batch; by
        ' itself it does not make them a transaction.
        sql.Append(" begin")
        ' Parent row for link target 'gcomm', file 'blog', with sort order 1 and display flag '0';
        ' the custom-item rows below reuse the same key pair. CONVERT style 121 stamps both
        ' record-info columns as text in yyyy-mm-dd hh:mi:ss.mmm form.
        sql.Append(" insert into M_連携 (連携先ID, 連携ファイルID, 連携機器名称, ソート順, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', 'ココヘルパ', 1, '0', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' Custom items are numbered as two-digit strings '01' to '18' in insert order; every one
        ' is stored with display flag '1' and a null unit.
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '01', '職員予備コード', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '02', '部屋コード', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '03', '階層', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '04', '居室名', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '05', '入居者名', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '06', 'センサーコード', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '07', 'センサー設置場所', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' Items '08' イベントID, '09' イベントコード and '11' スタンプID are typed 'int'; all the other items are
        ' 'string'.
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '08', 'イベントID', 'int', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '09', 'イベントコード', 'int', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '10', 'イベント状態', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '11', 'スタンプID', 'int', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '12', '区分', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '13', '大項目', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '14', '小項目1', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '15', '小項目2', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '16', '小項目3', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '17', '作業時間', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' '18' 備考 is the last item, so any new item would take '19' and keep the same column list.
        sql.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('gcomm', 'blog', '18', '備考', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sql.Append(" end;")
        ' Finally guarantees the lock is released even when ExecCmd throws, for example when one
        ' of the inserts is rejected.
        Try
            db.ExecCmd(sql.ToString, False)
        Finally
            FCLib.mLock.UnLockDB(db)
        End Try
    End Sub

End Class
