''' <summary>
''' Seeds the integration tables for the 'asd' destination by inserting seven rows into M_連携 and,
''' for each of them, a fixed list of item definitions into M_連携_独自項目 (77 item rows in all). execute
''' takes a write lock, builds every INSERT into one T-SQL string wrapped in BEGIN … END, and sends
''' it in a single ExecCmd call. It then releases the lock in a Finally block, so the lock is handed
''' back whether or not the command throws. The overridden 管理情報_対象フィールド名 returns the fixed string
''' that FCLib.AbstractMentenanceBatch declares as overridable.
''' </summary>
Public Class MentenanceBatchデータ更新情報_連携システム記録初期設定_asdまもるーの
    Inherits FCLib.AbstractMentenanceBatch

    ''' <summary>
    ''' Builds one SQL text in a fixed order and runs it with a single call. Within each group, the
    ''' M_連携 row comes first and its M_連携_独自項目 rows follow. Every row is written with literal values
    ''' only: nothing is read from the database, and no parameters or user input go into the
    ''' statement.
    ''' </summary>
    Protected Overrides Sub execute(Optional lblMsg As Label = Nothing, Optional pbar As ProgressBar = Nothing)
        Dim cAdo As FCLib.cAdo
        ' The lock is taken with the 書込 type before any SQL is built. The cAdo object this call
        ' returns is the one that later runs the batch, and it must be passed back to UnLockDB at
        ' the end.
        cAdo = FCLib.mLock.LockDB(FCLib.en.LOCK_TYPE.書込)
        ' Every fragment appended below starts with a space and each INSERT ends with a semicolon.
        ' The builder joins fragments with no separator of its own, so without the leading space
        ' "begin" and "insert" would fuse into "begininsert" and the batch would not parse.
        Dim sb As New System.Text.StringBuilder
        ' BEGIN … END in T-SQL groups the statements into one block of a single batch so they
        ' travel to the server in one ExecCmd call. It does not by itself start a transaction.
        sb.Append(" begin")
        ' Each M_連携 row gets 表示フラグ '0', while all of its item rows below get '1'. CONVERT with
        ' style 121 renders getdate() as a 23-character 'yyyy-mm-dd hh:mi:ss.mmm' string, which
        ' fits varchar's default length of 30. getdate() is evaluated per statement, so creation
        ' and update stamps can differ by milliseconds between rows.
        sb.Append(" insert into M_連携 (連携先ID, 連携ファイルID, 連携機器名称, ソート順, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-keika', 'まもる～の（経過記録）', 2, '0', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' Every item row uses the same 連携先ID and 連携ファイルID as its M_連携 row, so the pair ('asd',
        ' 'mamoruno-keika') ties these eight items to the group above. 独自項目_型 is always 'string'
        ' and 独自項目_単位 always null, even for values that look numeric further down.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-keika', '01', '分類', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-keika', '02', '場所', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-keika', '03', '内容', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' From 管理番号 onward, the last five item names repeat in the same order at the end of every
        ' group in this batch: 管理番号, 記録共有期日, レコード作成日時, レコード更新日時, レコード削除日時. Only the ID they start
        ' at changes with the group's length, here '04'.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-keika', '04', '管理番号', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-keika', '05', '記録共有期日', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-keika', '06', 'レコード作成日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-keika', '07', 'レコード更新日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' '08' closes the first group. The next M_連携 row takes the following sort order, and its
        ' item IDs restart at '01', because IDs are numbered per 連携ファイルID and not across the whole
        ' batch.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-keika', '08', 'レコード削除日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")

        ' ソート順 increases by one per group across this batch, from 2 for mamoruno-keika to 8 for
        ' mamoruno-event. Adding a group between two others means shifting the later sort values
        ' by hand.
        sb.Append(" insert into M_連携 (連携先ID, 連携ファイルID, 連携機器名称, ソート順, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', 'まもる～の（食事記録）', 3, '0', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' This is the longest group, with sixteen items, '01' through '16'. The IDs are two-digit,
        ' zero-padded strings, so if they are ever compared as text, '09' still sorts before '10';
        ' an unpadded '9' would sort after '10'.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '01', '区分', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '02', '摂取_時刻', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '03', '食事_主食', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '04', '食事_副食', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '05', '食事_汁物', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '06', '食事_お茶類', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' Item names in this group carry a prefix before the underscore (食事_, おやつ_, その他水分摂取_),
        ' which groups related items under one heading while keeping each 独自項目_名称 distinct within
        ' the file ID.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '07', 'おやつ_おやつ', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '08', 'おやつ_飲み物', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '09', 'その他水分摂取_水分', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '10', 'その他水分摂取_内容', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '11', 'メモ', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' Here the shared trailing block starts at '12', since eleven group-specific items come
        ' first. 11 + 5 = 16, the last ID in this group.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '12', '管理番号', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '13', '記録共有期日', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '14', 'レコード作成日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '15', 'レコード更新日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' After '16' the mamoruno-shokuji group is complete. Both mamoruno-shokuji and
        ' mamoruno-vital have an item named メモ, at '11' and '08' respectively, so a name alone
        ' does not identify an item; the (連携ファイルID, 独自項目_ID) pair does.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-shokuji', '16', 'レコード削除日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")

        ' The third group, sort order 4, follows the same shape: one M_連携 row with 表示フラグ '0', then
        ' thirteen item rows with 表示フラグ '1'.
        sb.Append(" insert into M_連携 (連携先ID, 連携ファイルID, 連携機器名称, ソート順, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', 'まもる～の（バイタル記録）', 4, '0', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' All eight group-specific items here are stored with type 'string' and a null unit, like
        ' every other item in the batch. Any unit or numeric handling therefore has to come from
        ' whatever reads these values, not from these definitions.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '01', '脈拍', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '02', '呼吸', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '03', '血圧高', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '04', '血圧低', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '05', '体温', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '06', '酸素飽和度', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '07', '体重', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '08', 'メモ', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' Eight group-specific items ('01'–'08') put the shared trailing block at '09'–'13' for
        ' this group.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '09', '管理番号', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '10', '記録共有期日', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '11', 'レコード作成日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '12', 'レコード更新日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-vital', '13', 'レコード削除日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")

        ' Sort order 5. This group has seven group-specific items followed by the shared five,
        ' twelve rows in total.
        sb.Append(" insert into M_連携 (連携先ID, 連携ファイルID, 連携機器名称, ソート順, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', 'まもる～の（排泄記録）', 5, '0', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' Item IDs start again at '01' for mamoruno-haisetsu. Uniqueness within this batch comes
        ' from pairing the ID with 連携ファイルID, since '01' appears once in each of the seven groups.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '01', '排泄用具', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '02', '排尿量', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '03', '排尿形態', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '04', '排便量', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '05', '排便形態', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '06', '失禁', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '07', 'コメント', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' The trailing block starts at '08' here because 'コメント' at '07' is this group's last
        ' group-specific item. 7 + 5 = 12, the last ID below.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '08', '管理番号', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '09', '記録共有期日', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '10', 'レコード作成日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '11', 'レコード更新日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-haisetsu', '12', 'レコード削除日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")

        ' Sort order 6. This group holds five group-specific items ('01'–'05') and the shared five
        ' ('06'–'10').
        sb.Append(" insert into M_連携 (連携先ID, 連携ファイルID, 連携機器名称, ソート順, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', 'まもる～の（入浴記録）', 6, '0', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '01', '時間帯', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '02', '入浴時刻', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '03', '入浴方法', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '04', '入浴実施', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '05', 'メモ', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' 管理番号 lands at '06' in this group, at '04' in mamoruno-keika and at '12' in
        ' mamoruno-shokuji, so the same name never has a fixed ID across groups.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '06', '管理番号', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '07', '記録共有期日', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '08', 'レコード作成日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '09', 'レコード更新日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-nyuyoku', '10', 'レコード削除日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")

        ' Sort order 7. The 連携ファイルID 'mamoruno-sokutei5min' is the longest file ID in the batch,
        ' and it must match exactly in all eleven item rows below for them to line up with this
        ' M_連携 row.
        sb.Append(" insert into M_連携 (連携先ID, 連携ファイルID, 連携機器名称, ソート順, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', 'まもる～の（測定記録）', 7, '0', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' Six group-specific items ('01'–'06') come before the shared block in this group. 6 + 5 =
        ' 11 rows, ending at '11'.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '01', 'センサーID', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '02', '温度', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '03', '湿度', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '04', '気圧', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '05', '照度', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '06', '睡眠リズム', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' The shared trailing block begins at '07' for this group and runs to '11'.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '07', '管理番号', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '08', '記録共有期日', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '09', 'レコード作成日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '10', 'レコード更新日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-sokutei5min', '11', 'レコード削除日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")

        ' Sort order 8 is the last group and the highest sort value inserted by this batch.
        sb.Append(" insert into M_連携 (連携先ID, 連携ファイルID, 連携機器名称, ソート順, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-event', 'まもる～の（イベント通知）', 8, '0', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' The shortest group: two group-specific items, '01' and '02', then the shared five, for
        ' seven rows.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-event', '01', '通知種類', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-event', '02', '対処日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' With only two items ahead of it, 管理番号 sits at '03' here. The block then ends at '07'.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-event', '03', '管理番号', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-event', '04', '記録共有期日', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-event', '05', 'レコード作成日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-event', '06', 'レコード更新日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' This is the last INSERT. The counts per group are 8, 16, 13, 12, 10, 11 and 7 items,
        ' which adds up to 77 M_連携_独自項目 rows plus 7 M_連携 rows, 84 INSERT statements in all.
        sb.Append(" insert into M_連携_独自項目(連携先ID, 連携ファイルID, 独自項目_ID, 独自項目_名称, 独自項目_型, 独自項目_単位, 表示フラグ, レコード作成情報, レコード更新情報) values ('asd', 'mamoruno-event', '07', 'レコード削除日時', 'string', null, '1', CONVERT(varchar, getdate(), 121), CONVERT(varchar, getdate(), 121));")
        ' Closes the BEGIN from the start. The leading space keeps "end" apart from the semicolon
        ' of the last INSERT, and the batch text is complete only after this append.
        sb.Append(" end;")
        ' Only the execution sits inside Try. The lock was taken before it, so the Finally below
        ' runs for every path that reaches ExecCmd, including one where the call throws.
        Try
            ' The whole batch, all 84 INSERTs, goes to the server in this single call. If it
            ' throws, the exception is not caught here; it propagates to the caller once the
            ' Finally has released the lock.
            cAdo.ExecCmd(sb.ToString, False, False, False)
        Finally
            ' Returns the same cAdo that LockDB handed out. Putting this in Finally means a failed
            ' ExecCmd cannot leave the write lock held.
            FCLib.mLock.UnLockDB(cAdo, [String].Empty, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Supplies the fixed string that FCLib.AbstractMentenanceBatch declares for each maintenance
    ''' batch. It is read-only and does not depend on any state in this class.
    ''' </summary>
    Protected Overrides ReadOnly Property 管理情報_対象フィールド名 As String
        Get
            ' The returned text is the class name without its "MentenanceBatch" prefix. It is a
            ' literal, so renaming the class leaves this value unchanged unless it is edited by
            ' hand.
            Return "データ更新情報_連携システム記録初期設定_asdまもるーの"
        End Get
    End Property
End Class
