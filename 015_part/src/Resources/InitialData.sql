INSERT INTO [dbo].[K_管理情報] ([レコード作成情報], [レコード更新情報], [登録番号], [前回標準バックアップ日時]) VALUES (CONVERT(varchar, GETDATE(), 121), CONVERT(varchar, GETDATE(), 121), 0, GETDATE())
GO
