' Writes the prepared claim transmission records to the destination picked on the client form,
' then flags the matching claim-history rows as output. Output請求ファイル checks the form and saves the
' chosen options to PropIni. It then takes one of four branches: a CD-R staging folder tree, a
' removable drive, the folder layout under C:\kaigo\Kaigo_d\DataSend for the transmission
' software, or MakeFilesForValderia for the ファーストケア伝送 and TMS radios. The first three branches
' write m伝送データ_リスト through c伝送データ_フォーマット.Save_File. A cancel or failure returns False before any
' history row is touched, and only after the rows are flagged do the ファーストケア伝送 and TMS routes show
' the claim page or upload.
Imports FCLib
Imports FCLib.fc
Imports FcElneroProvider
Imports SeltaLorProvider

Partial Public Class c画面_国保連or包括
    Inherits c画面_基本_XXリストなし

    ''' <summary>
    ''' Returns True only when every file step finished and the history rows were flagged. Every
    ''' early exit, user refusal, cancel or failed step returns False, and that check comes before
    ''' the history update, so those rows stay unflagged. Files already written before a cancel are
    ''' left on disk.
    ''' </summary>
    Private Function Output請求ファイル() As Boolean
        ' This guard runs before the trial-mode check and before any option is saved. Holding
        ' Shift when the message is dismissed lets the output go ahead anyway.
        If mIs請求データ出力可能 = False Then
            MsgBox("請求データは１日以降に作成します。")
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                Return False
            End If
        End If

        Dim isCanceled As Boolean = False    'ユーザーによるキャンセル
        ' Copied once at the start so that the value stays fixed for the whole run. When it is
        ' False, isProceeded is set after the first office on the drive, so later offices get no
        ' media prompt and no wipe of the drive.
        Dim isPreCopy As Boolean = クライアントForm.chk複数メディア分割.Checked   'クライアントFormのチェックを保持
        ' Stays False until the first office has been handled on the drive. While it is False, the
        ' per-office media prompt and the "delete all files on the drive" question are asked.
        Dim isProceeded As Boolean = False 'メディア出力後、チェックを外せるようにするためのハズフラグ（最初のメディア保存時だけ表示）

        ' Set in the drive branch to the selected drive's internal key and used as the prefix of
        ' every destination path built there.
        Dim drvFrom As String = "" 'ソースドライブ
        ' Casts the shared client form to its concrete type so the radios, combo and checkbox of
        ' this screen can be read inside the With block.
        Dim clsClient請求_国保連or包括 As f請求_国保連or包括 = クライアントForm
        With clsClient請求_国保連or包括

            ' Trial mode is rejected here, before any PropIni value is overwritten.
            If Is体験版ボタン押下による体験版モード Then
                MsgBox("体験版では、この操作を行うことが出来ません")
                Return False
            End If

            ' Exactly one destination radio must be chosen, because the branches below are an
            ' If/ElseIf chain over these same six radios. The message names only three of them.
            If .radioCD_R用データ作成.Checked = False AndAlso
               .radioMOフロッピィ.Checked = False AndAlso
               .radio国保連伝送ソフトへ引継ぎ.Checked = False AndAlso
               .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = False AndAlso
               .radioファーストケア伝送へ引き継ぎ.Checked = False AndAlso
               .radioTMSへ引き継ぎ.Checked = False Then

                MsgBox("国保連伝送ソフトへ引継ぎか、" & vbCr &
                       "MO/フロッピィか、" & vbCr &
                       "でんそう君ソフトへ引き継ぎかを選択してください")
                Return False
            End If
            ' Declining here also leaves PropIni untouched, because the options are saved only
            ' after this confirmation.
            Dim ret As MsgBoxResult = MsgBox("データを出力します。よろしいですか？", MsgBoxStyle.YesNo)
            If ret = vbNo Then
                Return False
            End If

            '伝送(MO）を設定にセーブ
            If Run.MinorNo = en.タブシート_番号.請求_国保連_データ出力 Then
                ' These four transmission flags are saved only on the 国保連 data-output tab. On any
                ' other tab the saved flags keep their earlier values.
                PropIni.請求オプション_伝送による請求 = .radio国保連伝送ソフトへ引継ぎ.Checked
                PropIni.請求オプション_インターネット請求 = .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked
                PropIni.請求オプション_ファーストケア伝送へ引継ぎ = .radioファーストケア伝送へ引き継ぎ.Checked
                PropIni.請求オプション_TMSへ引継ぎ = .radioTMSへ引き継ぎ.Checked
            End If

            ' No drive selected clears the saved drive. The CD-R branch does not need a drive, but
            ' the drive branch refuses to run without one.
            If .cmbドライブ_国保連.SelectedItem IsNot Nothing Then
                ' Keeps only the first character of the combo's internal key. For example, a key
                ' of "E:\" saves "E".
                PropIni.請求オプション_FDまたはMO = Mid(CType(.cmbドライブ_国保連.SelectedItem, FCLib.cComboData).内部キー, 1, 1)
            Else
                PropIni.請求オプション_FDまたはMO = ""
            End If
            ' The MO flag is saved before the branches run, so the drive branch reads this freshly
            ' saved value when it picks the media number.
            PropIni.請求オプション_MOに出力 = .chkMOに出力.Checked
            PropIni.請求オプション_CD_Rに出力 = .radioCD_R用データ作成.Checked

            If .radioCD_R用データ作成.Checked Then
                'ｐropiniに保存されているパスが既に存在しない場合は、空にする
                If fc.fファイル関係.Isフォルダが存在(PropIni.請求オプション_CD_R出力フォルダ) = False Then
                    PropIni.請求オプション_CD_R出力フォルダ = ""
                End If

                If "" = PropIni.請求オプション_CD_R出力フォルダ Then
                    Dim mReply As MsgBoxResult = MsgBox("出力フォルダが指定されていません。新規作成しますか？", MsgBoxStyle.YesNo)
                    If mReply = vbNo Then
                        MsgBox("キャンセルされました。")
                        Return False
                    End If

                    ' The new folder name comes from getCD_R出力フォルダ名. A failure to create it aborts
                    ' before the path is saved back to PropIni.
                    Dim FolderName As String = getCD_R出力フォルダ名()
                    If fc.fファイル関係.Isフォルダが存在(FolderName) = False Then
                        If fc.fファイル関係.フォルダを作成(FolderName) Then
                        Else
                            MsgBox("「" & FolderName & "」フォルダを作成できませんでした。")
                            Return False
                        End If
                    End If

                    PropIni.請求オプション_CD_R出力フォルダ = FolderName
                End If

                '設定された「事業所」のフォルダ
                mCD_R用の年月Folder = PropIni.請求オプション_CD_R出力フォルダ

                '老健版、特養版・特定施設版フォルダ
                mCD_R用の年月Folder &= "\" & IIf(fc.Is老健版, "老健版",
                                    IIf(fc.Is特養版, "特養版",
                                    IIf(m認証.Is認証_生活介護版_GH, "GH版", IIf(fc.Is介護医療院版, "介護医療院版", "特定施設版"))))

                ' The edition folder just appended is decided by the first true test in the order
                ' 老健版, 特養版, GH, 介護医療院版. If none of them is true, 特定施設版 is used.
                If fc.fファイル関係.Isフォルダが存在(mCD_R用の年月Folder) = False Then
                    If fc.fファイル関係.フォルダを作成(mCD_R用の年月Folder) = False Then
                        MsgBox("「" & mCD_R用の年月Folder & "」フォルダを作成できませんでした。")
                        Return False
                    End If
                End If

                '「年月」フォルダ
                Dim max As Integer = 0 '最終年月
                ' 999999 is a starting value above any yyyymm month, so the first job always
                ' lowers min. max starts at 0, so the first job always raises it.
                Dim min As Integer = 999999 '開始年月
                ' Scans every job in m請求JOBリスト for the earliest and latest 対象年月. These two months
                ' alone name the year-month folder.
                For Each j As cデータ_請求手順定義 In m請求JOBリスト
                    If max < j.対象年月 Then
                        max = j.対象年月
                    End If
                    If min > j.対象年月 Then
                        min = j.対象年月
                    End If

                Next

                Dim s年月 As String = ""
                ' Two or more jobs give a range folder name. For example, min 202304 and max
                ' 202306 become the era-style month of April 2023, "～", and then the era-style
                ' month of June 2023. With two jobs in the same month, both ends are the same
                ' month.
                If 2 <= m請求JOBリスト.Length Then
                    s年月 = d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(min), False) & "～" &
                            d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(max), False)
                Else
                    s年月 = d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(min), False)
                End If

                ' The suffix 分 completes the folder name, so repeating a run for the same months
                ' reuses the same folder.
                mCD_R用の年月Folder &= "\" & s年月 & "分"
                If fc.fファイル関係.Isフォルダが存在(mCD_R用の年月Folder) = False Then
                    If fc.fファイル関係.フォルダを作成(mCD_R用の年月Folder) = False Then
                        MsgBox("「" & mCD_R用の年月Folder & "」フォルダを作成できませんでした。")
                        Return False
                    End If
                End If

                ' One confirmation covers the whole clean-up. It is asked at the first file found
                ' in any office subfolder, and after Yes every later file is deleted without
                ' asking again.
                Dim isCheckDel As Boolean = False
                Dim isDelYes As Boolean = False
                ' Only subfolders of the year-month folder are cleaned. Files lying directly in
                ' the year-month folder are not listed here.
                For Each s出力ファイルの保存フォルダ As String In fc.fファイル関係.フォルダ名の全取得(mCD_R用の年月Folder, "*.*")
                    If "" = s出力ファイルの保存フォルダ Then Continue For
                    '※まだファイル名を作ってないが
                    For Each s As String In fc.fファイル関係.ファイル名の全取得(s出力ファイルの保存フォルダ, "*.*")
                        If "" = s Then Continue For
                        'ファイル確認
                        If isCheckDel = False Then
                            isCheckDel = True
                            ' Answering No returns before anything else is deleted. Subfolders
                            ' already visited that held no files have been removed by then.
                            If MsgBox("既にデータが存在します。クリアして続行しますか?" & vbCr & " - " & s, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                Return False
                            End If
                        End If
                        fc.fファイル関係.ファイルを削除(s)
                    Next
                    ' The subfolder is removed after its files, so every office folder is rebuilt
                    ' from scratch in the loop below.
                    fc.fファイル関係.フォルダを削除(s出力ファイルの保存フォルダ)
                Next

                Dim jigyoCode As String = "" '事業所コード
                'フォルダを作成
                For Each w伝送データ_フォーマット As c伝送データ_フォーマット In m伝送データ_リスト
                    If jigyoCode <> w伝送データ_フォーマット.事業所番号 Then
                        '1件目 or (2件目以降)別の事業所のデータ
                        jigyoCode = w伝送データ_フォーマット.事業所番号
                    End If

                    ' Each record goes into a J<office number> subfolder. Creating it again for a
                    ' second record of the same office does not change the target path.
                    Dim cd_r用の事業所別Folder As String = "\J" & w伝送データ_フォーマット.事業所番号

                    fc.fファイル関係.フォルダを作成(mCD_R用の年月Folder & cd_r用の事業所別Folder)

                    Dim saveName As String = mCD_R用の年月Folder & cd_r用の事業所別Folder & "\" & w伝送データ_フォーマット.ファイル名
                    ' The CD-R route always passes media number "4" to Save_File.
                    Dim MedNo As String = "4"

                    ' The target name is passed through get国保連仕様のファイル名 before saving. A False
                    ' result is treated as a cancel and stops the remaining records.
                    If c伝送データ_フォーマット.Save_File(False, _
                                                            get国保連仕様のファイル名(saveName), _
                                                            MedNo, _
                                                            w伝送データ_フォーマット) = False Then
                        'キャンセル
                        isCanceled = True
                        Exit For
                    End If
                Next w伝送データ_フォーマット

            ' Drive route: every record is written to the root of the selected drive. The drive
            ' checks run again each time the office number changes from the previous record.
            ElseIf .radioMOフロッピィ.Checked Then

                ' This check comes before the loop, because the loop reads the drive's internal
                ' key for every office.
                If .cmbドライブ_国保連.SelectedItem Is Nothing Then
                    MsgBox("ドライブを選択してください。")
                    Return False
                End If

                Dim ServiceOfficeCode As String = ""     'サービス提供事業所コード
                For Each w伝送データ_フォーマット As c伝送データ_フォーマット In m伝送データ_リスト
                    ' True for the first record and whenever the office number differs from the
                    ' previous record's. Within one office, the later records skip straight to the
                    ' file write.
                    If ServiceOfficeCode <> w伝送データ_フォーマット.事業所番号 Then
                        If isProceeded = False Then
                            ' Asking per office lets the user swap media between offices when
                            ' 複数メディア分割 is checked. Declining stops the whole output with False.
                            If MsgBox("事業所 <" & w伝送データ_フォーマット.事業所番号 & "> のデータを出力します。メディアの準備はよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                MsgBox("処理を中断しました。")
                                Return False
                            End If
                        End If

                        ServiceOfficeCode = w伝送データ_フォーマット.事業所番号

                        ' The combo's internal key is used both as the DriveInfo root and as the
                        ' path prefix for the files.
                        Dim cd As cComboData = CType(.cmbドライブ_国保連.SelectedItem, cComboData)
                        Dim di As New System.IO.DriveInfo(cd.内部キー)
                        ' Retry checks readiness again, and Cancel marks the run as cancelled. The
                        ' loop therefore ends only when the drive is ready or the user gives up.
                        While di.IsReady = False
                            If MsgBox("ドライブの準備ができていません。", MsgBoxStyle.RetryCancel) = MsgBoxResult.Cancel Then
                                'キャンセル
                                isCanceled = True
                                Exit While
                            End If
                        End While
                        If isCanceled Then Exit For

                        '出力先
                        drvFrom = cd.内部キー

                        'ファイル存在チェック
                        Dim isFileExists As Boolean = False
                        ' Lists the files at the drive root. The scan only records whether any
                        ' non-empty name came back.
                        Dim fis() As String = fc.fファイル関係.ファイル名の全取得(cd.内部キー, "*.*")
                        For i As Integer = 0 To fis.Length - 1
                            If "" = fis(i) Then Continue For
                            isFileExists = True
                        Next
                        ' The wipe question is asked only before the first office has been
                        ' handled. Declining keeps the existing files, and name clashes are then
                        ' resolved by the sequence bump below.
                        If isProceeded = False Then
                            If isFileExists = True Then
                                If MsgBox(cd.内部キー & " にファイルが存在します。全て削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    For Each fi As String In fis
                                        If "" = fi Then Continue For
                                        'ファイルを消す
                                        If fc.fファイル関係.ファイルを削除(fi) = False Then
                                            'キャンセル
                                            isCanceled = True
                                            ' This only leaves the delete loop. The isCanceled
                                            ' check further down then leaves the record loop.
                                            Exit For
                                        End If
                                    Next
                                End If
                            End If
                        End If


                        '複数メディア分割がチェックされていない場合
                        If isPreCopy = False Then
                            'チェックを保持
                            isProceeded = True
                        End If

                        ' A failed delete during the wipe ends the drive route before any file of
                        ' this office is written.
                        If isCanceled Then Exit For
                    End If

                    ' For example, drvFrom "E:\" and file name "K0101.csv" give "E:\K0101.csv".
                    Dim DestFullName As String = drvFrom & w伝送データ_フォーマット.ファイル名

                    ' On the 包括 tab, the office number and "_" are inserted after the first
                    ' character of the file name. File "Kabc01.csv" with office "1234567890"
                    ' becomes "E:\K1234567890_abc01.csv".
                    If Run.MinorNo = en.タブシート_番号.請求_包括支援_データ出力 Then
                        DestFullName = drvFrom & Mid(w伝送データ_フォーマット.ファイル名, 1, 1) _
                                               & w伝送データ_フォーマット.事業所番号 _
                                               & "_" & Mid(DestFullName, InStrRev(DestFullName, "\") + 2)
                    End If

                    ' Existing files are not overwritten. The two characters before the dot are
                    ' read as a sequence number, increased by one, and written back as two digits
                    ' with ".csv". If they read as 01, "…01.csv" becomes "…02.csv", and the check
                    ' repeats until the name is free.
                    Do While fc.fファイル関係.Isファイルが存在(DestFullName) = True
                        Dim j As Integer = fc.ToInt(Mid(DestFullName, InStrRev(DestFullName, ".") - 2))
                        j = j + 1
                        DestFullName = Mid(DestFullName, 1, InStrRev(DestFullName, ".") - 2 - 1) & Format(j, "00") & ".csv"
                    Loop

                    ' The drive route uses media number "4", or "2" when writing to MO from the
                    ' 国保連 tab, based on the option saved above.
                    Dim MedNo As String = "4"
                    If Run.MinorNo = en.タブシート_番号.請求_国保連_データ出力 AndAlso
                        PropIni.請求オプション_MOに出力 = True Then
                        MedNo = "2"
                    End If
                    ' The clash-free name is still passed through get国保連仕様のファイル名 before the save.
                    ' A False result is treated as a cancel.
                    If c伝送データ_フォーマット.Save_File(False, _
                                                           get国保連仕様のファイル名(DestFullName), _
                                                           MedNo, _
                                                           w伝送データ_フォーマット) = False Then
                        'キャンセル
                        isCanceled = True
                        Exit For
                    End If
                Next w伝送データ_フォーマット


            ' Transmission-software route: each record is saved to a temp folder beside the EXE
            ' and renamed to its sequence name. It is then either compressed into .lzh in its
            ' DataSend office folder (local) or copied there as .csv (internet).
            ElseIf .radio国保連伝送ソフトへ引継ぎ.Checked OrElse .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
                ' When this folder holds UNLHA32.DLL, the DLL is copied beside the running EXE.
                ' This happens before the compression step later in this branch runs.
                Dim unlha32pass As String = "C:\kaigo\Kaigo_L\Application"
                If fc.fファイル関係.Isフォルダが存在(unlha32pass) Then
                    Dim unlha32 As String = unlha32pass & "\UNLHA32.DLL"
                    If fc.fファイル関係.Isファイルが存在(unlha32) Then
                        fc.fファイル関係.ファイルを複写(unlha32, fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("UNLHA32.DLL"))
                    End If
                End If

                'フォルダがなければ作成
                If fc.fファイル関係.Isフォルダが存在("C:\kaigo") = False Then
                    If fc.fファイル関係.フォルダを作成("C:\kaigo") = False Then
                        Return False
                    End If
                End If
                If fc.fファイル関係.Isフォルダが存在("C:\kaigo\Kaigo_d") = False Then
                    fc.fファイル関係.フォルダを作成("C:\kaigo\Kaigo_d")
                End If
                If fc.fファイル関係.Isフォルダが存在("C:\kaigo\Kaigo_d\DataSend") = False Then
                    fc.fファイル関係.フォルダを作成("C:\kaigo\Kaigo_d\DataSend")
                End If

                ' True when any record in the batch is 様式第十一. Only then is the user offered
                ' deletion of existing K files.
                Dim is給付管理 As Boolean = False
                For Each w伝送データ_フォーマット As c伝送データ_フォーマット In m伝送データ_リスト
                    If w伝送データ_フォーマット.Is様式第十一 Then
                        is給付管理 = True
                        Exit For
                    End If
                Next w伝送データ_フォーマット

                Dim isCheckDel As Boolean = False
                Dim isDelYes As Boolean = False
                ' Next free sequence numbers, found from existing files. maxSeqNo counts K files
                ' (様式第十一), and maxSeqNo_給付管理 counts the other files.
                Dim maxSeqNo As Integer = 0
                Dim maxSeqNo_給付管理 As Integer = 0
                Dim KjCode As String = ""
                ' Folder-name suffix: "0" for the local route. The internet branch sets it to ""
                ' and it stays that way for the rest of the run.
                Dim Kind As String = "0"
                Dim s出力ファイルの保存フォルダList() As String = fc.fファイル関係.フォルダ名の全取得("C:\kaigo\Kaigo_d\DataSend", "*.*")
                '請求データフォルダ作成
                For Each w伝送データ_フォーマット As c伝送データ_フォーマット In m伝送データ_リスト
                    KjCode = "J"
                    If .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
                        KjCode = "KJ" & Mid(w伝送データ_フォーマット.事業所番号, 1, 2)
                        Kind = ""
                    End If

                    '同じ事業所のデータがある場合
                    Dim isSameJigyoshoExists As Boolean = False
                    For Each s出力ファイルの保存フォルダExi As String In s出力ファイルの保存フォルダList
                        If "" = s出力ファイルの保存フォルダExi Then Continue For

                        ' Folders that is国保連伝送データ用のフォルダ名 rejects are skipped, so other folders in
                        ' DataSend are never matched or written to.
                        If is国保連伝送データ用のフォルダ名(s出力ファイルの保存フォルダExi) = False Then
                            '請求データのフォルダじゃない場合
                            Continue For
                        End If

                        Dim s出力ファイルの保存フォルダ事業所Ex As String = Mid(s出力ファイルの保存フォルダExi, InStrRev(s出力ファイルの保存フォルダExi, "\") + 1)

                        ' Takes the 10 characters that end just before the Kind suffix.
                        ' "J12345678900" (length 12, Kind "0") starts at 2 and gives "1234567890".
                        ' "KJ121234567890" (length 14, Kind "") starts at 5 and gives the same
                        ' number.
                        s出力ファイルの保存フォルダ事業所Ex = Mid(s出力ファイルの保存フォルダ事業所Ex, Len(s出力ファイルの保存フォルダ事業所Ex) - (9 + Len(Kind)), 10)

                        ' The "\" + KjCode test keeps local and internet folders apart. "\J" does
                        ' not occur in a "\KJ…" path, so the same office number under the other
                        ' route does not count as a match.
                        If InStrRev(s出力ファイルの保存フォルダExi, "\" & KjCode) > 0 AndAlso
                                w伝送データ_フォーマット.事業所番号 = s出力ファイルの保存フォルダ事業所Ex Then
                            isSameJigyoshoExists = True
                            Exit For
                        End If
                    Next s出力ファイルの保存フォルダExi

                    If isSameJigyoshoExists = False Then
                        'この事業所のフォルダがな１件目（の場合）
                        If fc.fファイル関係.フォルダを作成("C:\kaigo\Kaigo_d\DataSend\" & KjCode & w伝送データ_フォーマット.事業所番号 & Kind) = False Then
                            Return False
                        End If
                    End If
                Next w伝送データ_フォーマット

                ' The list is read again so that the folders just created take part. The outer
                ' loop walks folders and the inner loop walks records, so each record is written
                ' once for every folder that matches it.
                s出力ファイルの保存フォルダList = fc.fファイル関係.フォルダ名の全取得("C:\kaigo\Kaigo_d\DataSend", "*.*")
                For Each s出力ファイルの保存フォルダ事業所 As String In s出力ファイルの保存フォルダList
                    If "" = s出力ファイルの保存フォルダ事業所 Then Continue For

                    Dim isSameJigyoshoExists As Boolean = False
                    For Each w伝送データ_フォーマット In m伝送データ_リスト
                        KjCode = "KJ" & Mid(w伝送データ_フォーマット.事業所番号, 1, 2)
                        If .radio国保連伝送ソフトへ引継ぎ.Checked Then
                            KjCode = "J"
                        End If

                        ' Filled only for internet submission. It builds that route's destination
                        ' folder, while the local route uses KjCode.
                        Dim KjCode国保連 As String = ""
                        If .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
                            KjCode国保連 = "KJ" & Mid(w伝送データ_フォーマット.事業所番号, 1, 2)
                        End If
                        Dim s出力ファイルの保存フォルダExi As String = s出力ファイルの保存フォルダ事業所
                        s出力ファイルの保存フォルダExi = Mid(s出力ファイルの保存フォルダExi, InStrRev(s出力ファイルの保存フォルダExi, "\") + 1)

                        If is国保連伝送データ用のフォルダ名(s出力ファイルの保存フォルダ事業所) = False Then
                            '請求データのフォルダじゃない場合
                            Continue For
                        End If

                        ' Same 10-character office extraction as in the first pass, using the same
                        ' Kind.
                        s出力ファイルの保存フォルダExi = Mid(s出力ファイルの保存フォルダExi, Len(s出力ファイルの保存フォルダExi) - (9 + Len(Kind)), 10)
                        If 0 < InStrRev(s出力ファイルの保存フォルダ事業所, "\" & KjCode) AndAlso
                                s出力ファイルの保存フォルダExi = w伝送データ_フォーマット.事業所番号 Then
                            isSameJigyoshoExists = True

                            '同じ事業所のデータがある場合--------------------------------

                            '請求データフォルダのファイル・チェック
                            Dim f() As String = fc.fファイル関係.ファイル名の全取得(s出力ファイルの保存フォルダ事業所, "*.lzh")
                            Dim isLZH As Boolean = False
                            For Each i As String In f
                                If "" <> i Then
                                    isLZH = True
                                    Exit For
                                End If
                            Next
                            If isLZH Then
                                '給管用削除
                            Else
                                f = fc.fファイル関係.ファイル名の全取得(s出力ファイルの保存フォルダ事業所, "*.csv")
                            End If
                            For Each s出力ファイル As String In f
                                If "" = s出力ファイル Then Continue For

                                ' Files whose names start with "K" are grouped with 様式第十一 and use
                                ' maxSeqNo. Every other name counts toward maxSeqNo_給付管理.
                                If "K" = Mid(s出力ファイル, InStrRev(s出力ファイル, "\") + 1, 1) Then
                                    'K or H を優先とする----------------------------------
                                    If is給付管理 Then
                                        ' Asked at most once per run, across all folders. A Yes
                                        ' deletes every K file met afterwards in any matching
                                        ' folder.
                                        If isCheckDel = False Then
                                            isCheckDel = True
                                            If MsgBox("給付管理に関する請求データが既に存在します。削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                                isDelYes = True
                                            End If
                                        End If
                                    End If

                                    If isDelYes Then
                                        '削除
                                        If fc.fファイル関係.ファイルを削除(s出力ファイル) = False Then
                                            ' A failed delete returns False at once, with no
                                            ' cancel message and no history update.
                                            Return False
                                        End If
                                    Else
                                        ' Only existing files whose first five characters match
                                        ' the new file's name raise the counter. An existing "…03"
                                        ' file makes maxSeqNo 4, so the new file gets the next
                                        ' number.
                                        If Mid(w伝送データ_フォーマット.ファイル名, 1, 5) = Mid(s出力ファイル, InStrRev(s出力ファイル, "\") + 1, 5) Then
                                            '最終Seq No.
                                            If maxSeqNo <= fc.ToInt(Mid(s出力ファイル, InStrRev(s出力ファイル, ".") - 2)) Then
                                                maxSeqNo = fc.ToInt(Mid(s出力ファイル, InStrRev(s出力ファイル, ".") - 2)) + 1
                                            End If
                                        End If
                                    End If
                                Else
                                    'H----------------------------------
                                    If Mid(w伝送データ_フォーマット.ファイル名, 1, 5) = Mid(s出力ファイル, InStrRev(s出力ファイル, "\") + 1, 5) Then
                                        '最終Seq No.
                                        If maxSeqNo_給付管理 <= fc.ToInt(Mid(s出力ファイル, InStrRev(s出力ファイル, ".") - 2)) Then
                                            ' Same rule for the non-K files: the highest matching
                                            ' existing sequence plus one.
                                            maxSeqNo_給付管理 = fc.ToInt(Mid(s出力ファイル, InStrRev(s出力ファイル, ".") - 2)) + 1
                                        End If
                                    End If
                                End If
                            Next
                            '----------------------------------

                            Dim saveName As String = aシステム関係.実行時のEXEパス() & "\請求temp\" & "J" & w伝送データ_フォーマット.事業所番号 & "0\"
                            ' Media number "1" for the local transmission software, "7" for
                            ' internet submission. The first Save_File argument is True on this
                            ' route only.
                            Dim MedNo As String = "1"
                            If .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
                                '伝送編集
                                MedNo = "7"
                            End If

                            If c伝送データ_フォーマット.Save_File(True, _
                                                      saveName & w伝送データ_フォーマット.ファイル名, _
                                                      MedNo, _
                                                      w伝送データ_フォーマット) = False Then
                                'キャンセル
                                isCanceled = True
                                Exit For
                            End If

                            ' Picks the sequence number and prefix for this record: K with
                            ' maxSeqNo for 様式第十一, otherwise H with maxSeqNo_給付管理.
                            Dim sq As Integer = maxSeqNo
                            Dim f区分 As String = "K"
                            If w伝送データ_フォーマット.Is様式第十一 = False Then
                                sq = maxSeqNo_給付管理
                                f区分 = "H"
                            End If

                            Dim 編集後名 As String = saveName & w伝送データ_フォーマット.ファイル名
                            ' Renames only when the file name's own two-digit sequence differs
                            ' from the computed one. The new name is the prefix, 対象年月_開始 through
                            ' __和暦YYYYMM_内部用, and the two-digit sequence, for example "K" + that
                            ' month text + "04.csv".
                            If fc.ToInt(Mid(w伝送データ_フォーマット.ファイル名, InStrRev(w伝送データ_フォーマット.ファイル名, ".") - 2)) <> sq Then
                                編集後名 = saveName & f区分 & d日付関係.__和暦YYYYMM_内部用(w伝送データ_フォーマット.対象年月_開始) & Format(sq, "00") & ".csv"

                                ' A leftover file with the target name is removed first, so the
                                ' rename does not collide.
                                If fc.fファイル関係.Isファイルが存在(編集後名) Then
                                    fc.fファイル関係.ファイルを削除(編集後名)
                                End If
                                If fc.fファイル関係.ファイルの変名(saveName & w伝送データ_フォーマット.ファイル名, 編集後名) = False Then
                                    '失敗
                                    isCanceled = True
                                    Exit For
                                End If
                            End If

                            ' The destination is the office folder created in the first pass. Its
                            ' name uses the same KjCode and Kind, so the two passes agree.
                            Dim strDST_Folder As String = "C:\kaigo\Kaigo_d\DataSend\" & KjCode & w伝送データ_フォーマット.事業所番号 & Kind
                            If .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
                                strDST_Folder = "C:\kaigo\Kaigo_d\DataSend\" & KjCode国保連 & w伝送データ_フォーマット.事業所番号 & Kind
                            End If
                            If fc.fファイル関係.Isフォルダが存在(strDST_Folder) = False Then
                                If fc.fファイル関係.フォルダを作成(strDST_Folder) = False Then
                                    '失敗
                                    isCanceled = True
                                    Exit For
                                End If
                            End If

                            ' The file is renamed again to the 国保連 naming, replacing any file
                            ' already under that name. Later steps use that final name.
                            Dim dst As String = get国保連仕様のファイル名(編集後名)
                            If 編集後名 <> dst Then
                                If fc.fファイル関係.Isファイルが存在(dst) Then
                                    fc.fファイル関係.ファイルを削除(dst)
                                End If

                                fc.fファイル関係.ファイルの変名(編集後名, dst)

                                編集後名 = dst
                            End If

                            If .radio国保連伝送ソフトへ引継ぎ.Checked Then
                                Dim strDst As String = Mid(編集後名, InStrRev(編集後名, "\") + 1)
                                ' A 1024-character buffer is passed with the matching size 1024 to
                                ' receive the DLL's output text.
                                Dim strMsg As String = fc.s文字関係.To文字列_半角文字数桁固定("", 1024, True)
                                ' The archive keeps the csv base name with the extension changed
                                ' to lzh, and it is placed in the office's DataSend folder.
                                strDst = Mid(strDst, 1, InStrRev(strDst, ".")) & "lzh"
                                strDst = strDST_Folder & "\" & strDst

                                Try
                                    ' Runs the "a" (add) command with the archive and then the
                                    ' source file, each quoted. A nonzero return is treated as a
                                    ' failed compression.
                                    If Win32API.Unlha(0, "a """ & strDst & """ """ & 編集後名 & """", strMsg, 1024) <> 0 Then
                                        MsgBox("エラー詳細：Unlha32.dll 圧縮失敗")
                                        isCanceled = True
                                    End If
                                Catch ex As Exception
                                    ' Any exception from the call is reported as the DLL not being
                                    ' callable, and it cancels the run.
                                    MsgBox("国保連 伝送ソフトがインストールされているか確認してください。-" & vbCr & _
                                           "エラー詳細：Unlha32.dll 呼び出し失敗")
                                    isCanceled = True
                                End Try

                            ElseIf .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
                                Dim strDst As String = Mid(編集後名, InStrRev(編集後名, "\") + 1)
                                ' Internet submission takes the renamed csv itself, copied under
                                ' the same file name into the office folder.
                                fc.fファイル関係.ファイルを複写(編集後名, strDST_Folder & "\" & strDst)
                            End If
                        End If

                        If isCanceled Then Exit For
                    Next w伝送データ_フォーマット
                    ' A cancel inside the record loop also ends the folder loop, so no further
                    ' office is processed.
                    If isCanceled Then Exit For
                Next s出力ファイルの保存フォルダ事業所

            ElseIf .radioファーストケア伝送へ引き継ぎ.Checked OrElse .radioTMSへ引き継ぎ.Checked Then
                ' The ファーストケア伝送 and TMS routes share one file build into the folder from
                ' getファーストケア伝送フォルダ名, with media number "7". A failure returns before any history
                ' row is flagged.
                If Not MakeFilesForValderia(getファーストケア伝送フォルダ名(), "7") Then
                    Return False
                End If
            End If

            ' A cancelled run returns here, before the history update, so the rows stay unflagged
            ' even if some files were already written.
            If isCanceled Then
                MsgBox("キャンセルされました。")
                Return False
            Else
                ' Names the Boolean column set in T_請求管理_請求履歴一覧. The default "FD出力済み" is the value
                ' left for the drive route.
                Dim cLine As String = "FD出力済み"
                If .radio国保連伝送ソフトへ引継ぎ.Checked OrElse
                   .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
                    cLine = "伝送データ出力済み"
                ElseIf .radioCD_R用データ作成.Checked Then
                    cLine = "CD_R出力済み"
                ElseIf .radioファーストケア伝送へ引き継ぎ.Checked Then
                    cLine = "ファーストケア伝送出力済み"
                ElseIf .radioTMSへ引き継ぎ.Checked Then
                    cLine = "TMS出力済み"
                End If

                '交付済み更新
                Dim ado As cAdo = AdoObj_Upd
                With ado

                    ' For every record, each form's non-empty update key (第二, 第三, 第四, 第六, 第八, 第九,
                    ' 第七, 第十一) finds its history row, and that row's column is set to True. A key
                    ' with no row (EOF) is skipped silently.
                    For Each r国保連データ As cデータ_請求_国保連 In m国保連データ_リスト
                        '交付済み更新------------------------------------------
                        If "" <> r国保連データ.請求履歴_様式第二_更新キー Then
                            ' Single quotes in the key are doubled so that the key stays one
                            ' string literal in the filter.
                            .GetRs_Update("T_請求管理_請求履歴一覧", $"[更新キー] = '{r国保連データ.請求履歴_様式第二_更新キー.Replace("'", "''")}'")
                            If .EOF = False Then
                                .SetBoolean(cLine, True)
                                .Update()
                            End If
                        End If
                        If "" <> r国保連データ.請求履歴_様式第三_更新キー Then
                            .GetRs_Update("T_請求管理_請求履歴一覧", $"[更新キー] = '{r国保連データ.請求履歴_様式第三_更新キー.Replace("'", "''")}'")
                            If .EOF = False Then
                                .SetBoolean(cLine, True)
                                .Update()
                            End If
                        End If
                        If "" <> r国保連データ.請求履歴_様式第四_更新キー Then
                            .GetRs_Update("T_請求管理_請求履歴一覧", $"[更新キー] = '{r国保連データ.請求履歴_様式第四_更新キー.Replace("'", "''")}'")
                            If .EOF = False Then
                                .SetBoolean(cLine, True)
                                .Update()
                            End If
                        End If
                        If ("" <> r国保連データ.請求履歴_様式第六_更新キー) Then
                            .GetRs_Update("T_請求管理_請求履歴一覧", $"[更新キー] = '{r国保連データ.請求履歴_様式第六_更新キー.Replace("'", "''")}'")
                            If .EOF = False Then
                                .SetBoolean(cLine, True)
                                .Update()
                            End If
                        End If
                        If ("" <> r国保連データ.請求履歴_様式第八_更新キー) Then
                            .GetRs_Update("T_請求管理_請求履歴一覧", $"[更新キー] = '{r国保連データ.請求履歴_様式第八_更新キー.Replace("'", "''")}'")
                            If .EOF = False Then
                                .SetBoolean(cLine, True)
                                .Update()
                            End If
                        End If
                        If ("" <> r国保連データ.請求履歴_様式第九_更新キー) Then
                            .GetRs_Update("T_請求管理_請求履歴一覧", $"[更新キー] = '{r国保連データ.請求履歴_様式第九_更新キー.Replace("'", "''")}'")
                            If .EOF = False Then
                                .SetBoolean(cLine, True)
                                .Update()
                            End If
                        End If
                        If ("" <> r国保連データ.請求履歴_様式第七_更新キー) Then
                            .GetRs_Update("T_請求管理_請求履歴一覧", $"[更新キー] = '{r国保連データ.請求履歴_様式第七_更新キー.Replace("'", "''")}'")
                            If .EOF = False Then
                                .SetBoolean(cLine, True)
                                .Update()
                            End If
                        End If
                        If ("" <> r国保連データ.請求履歴_様式第十一_更新キー) Then
                            .GetRs_Update("T_請求管理_請求履歴一覧", $"[更新キー] = '{r国保連データ.請求履歴_様式第十一_更新キー.Replace("'", "''")}'")
                            If .EOF = False Then
                                .SetBoolean(cLine, True)
                                .Update()
                            End If
                        End If
                    Next r国保連データ

                End With


                ' The records are already marked at this point. A ValderiaException returns False but
                ' leaves those marks in place. The csv files are collected from every subfolder.
                If .radioファーストケア伝送へ引き継ぎ.Checked Then
                    Try
                        ' Only csv files are passed, in whatever order the enumeration returns
                        ' them. A ValderiaException from creating the facade, enumerating or
                        ' showing the page goes to the Catch below.
                        Dim valderiaFacade = CreateValderiaFacade()
                        Dim files = IO.Directory.EnumerateFiles(
                                        getファーストケア伝送フォルダ名(), "*.csv", IO.SearchOption.AllDirectories)
                        Dim array As String()

                        array = files.ToArray()

                        ' The wait cursor is put back in Finally, even when ShowClaimPage throws.
                        Windows.Forms.Cursor.Current = Cursors.WaitCursor
                        Try
                            valderiaFacade.ShowClaimPage(array)
                        Finally
                            Windows.Forms.Cursor.Current = Cursors.Default
                        End Try
                    Catch ex As ValderiaException
                        PropLog.WriteTextLog(ex.ToString())
                        MsgBox(ex.Message)
                        Return False
                    End Try
                ElseIf .radioTMSへ引き継ぎ.Checked Then
                    ' A failed license check returns False after the history rows have already
                    ' been flagged.
                    If Not m認証.ValidateTmsLicense() Then
                        'ライセンス認証が失敗の場合は実行しない
                        Return False
                    End If
                    Dim fileInfoList = New List(Of ElneroUploaderValderiaFileInfo)()
                    Dim rootDir = getファーストケア伝送フォルダ名()
                    ' Only offices with a transmission contract for the logged-in user are kept.
                    ' The files of other offices are silently left out of the upload.
                    Dim contractedJigyoshos = cデータ_ログイン.GetFC伝送事業所番号Array(PropRes.LoginUserId)
                    For Each item In IO.Directory.EnumerateFiles(rootDir, "*.csv", IO.SearchOption.AllDirectories)
                        'ファイル名とは逆に事業所単位に送信するので、ここで判定
                        Dim jigyoshoNum = Utilities.ClaimFileUtility.GetOfficeNumber(item)
                        If Not contractedJigyoshos.Contains(jigyoshoNum) Then
                            'TMSでは、伝送契約がない事業所のデータは送信できない
                            Continue For
                        End If

                        '交付予定データの提供年月
                        Dim ArrayStrRegiosion() As Date = {}
                        '事業所ごとの提供年月名を取得
                        Dim JigyoshoRegion As c伝送データ_フォーマット =
                        m伝送データ_リスト.FirstOrDefault(Function(p) p.事業所番号 = Utilities.ClaimFileUtility.GetOfficeNumber(item))
                        Debug.Assert(JigyoshoRegion IsNot Nothing)
                        If JigyoshoRegion IsNot Nothing Then
                            ArrayStrRegiosion = JigyoshoRegion.対象年月List.ToArray
                        End If
                        ' ShinsaMonth is always the first day of the current month, whatever
                        ' months the file covers.
                        Dim jigyoshoName As String = mCashManager.GetFirst事業所名(jigyoshoNum)
                        '■TMS用のオブジェクトを作成///////////////////////////////////////////////////////////////////////
                        Dim elneroData As New ElneroUploaderValderiaFileInfo With
                            {
                                .FilePath = item,
                                .JigyoshoNumber = jigyoshoNum,
                                .JigyoshoName = jigyoshoName,
                                .ShinsaMonth = fc.d日付関係.月初(fc.d日付関係.当日(False)),
                                .TeikyoMonths = ArrayStrRegiosion
                                }
                        fileInfoList.Add(elneroData)
                    Next
                    ' If every file was filtered out, the user is told and False is returned, and
                    ' the rows stay flagged.
                    If Not fileInfoList.Any() Then
                        MsgBox("伝送権限のある事業所のファイルがありません。")
                        Return False
                    End If
                    Dim tmu = New ElneroUploader
                    ' All eligible files go in one upload call, and the result object supplies the
                    ' message shown either way.
                    Dim result = tmu.UploadValderiaFiles(fileInfoList)

                    ' A failed upload is reported and returns False.
                    If result.IsSuccess() Then
                        MsgBox(result.GetMessage, vbOKOnly Or MsgBoxStyle.Information)
                    Else
                        MsgBox(result.GetMessage, vbOKOnly Or MsgBoxStyle.Critical)
                        Return False
                    End If

                ElseIf .radioCD_R用データ作成.Checked Then
                    ' Answering No only skips opening the folder; the refresh below still runs.
                    If MsgBox("ファイルのコピーが終わりました。CD-R出力用フォルダを開きますか？", vbYesNo) = MsgBoxResult.Yes Then
                        ' Opens the year-month folder that holds this run's office subfolders.
                        aシステム関係.URLまたはMailで開く(mCD_R用の年月Folder)
                    End If
                Else
                    '「操作ガイド」にしたがって
                    MsgBox("ファイルのコピーが終わりました。", MsgBoxStyle.OkOnly)
                End If

                'ボタン(ラジオ)の再表示
                クライアントForm_btn再表示_Click(Nothing, Nothing)

                ' After a successful output the destination group is enabled again and file
                ' deletion is disabled.
                .grp請求データ出力先の状態.Enabled = True
                .btnファイル削除.Enabled = False
                Return True
            End If

        End With '---------------------------------------------------------------------------------------

    End Function

End Class
