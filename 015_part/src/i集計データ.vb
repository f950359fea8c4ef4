''' <summary>
''' This is a plain holder of public fields with no logic. A new instance has every number at 0 and
''' every reference at Nothing. Nothing here keeps a 合計 or 総合計 equal to the sum of its parts, or a
''' 割合 in line with its counts. Whoever fills the fields must set each one, and must set them again
''' if a count changes. Person counts and visit counts are Integer. Hour fields are Double, so
''' fractional hours such as 1.5 are kept. Repeated Double sums can pick up binary rounding: 0.1 +
''' 0.2 gives 0.30000000000000004, not 0.3. Shares are Double, so dividing by a zero total gives NaN
''' (0 / 0) or Infinity rather than an error. The 介護 grids have a 経過介護 column plus 要介護1 to 5. The 予防
''' grids have only 要支援1 and 2, and no split by 身体介護 or 生活援助. 介護_時間数_総合計 is an hour value held as
''' Double, even though it sits in the 回数総数_介護 region.
''' </summary>
Public Class i集計データ
    Implements IComparable

    ''' <summary>
    ''' This holds Nothing until it is set, and no format is checked here.
    ''' </summary>
    Public 対象年月 As String

    ''' <summary>
    ''' '1 = 訪問介護
    ''' </summary>
    ''' <remarks></remarks>
    Public サービス種類 As Integer

    ''' <summary>
    ''' 保険者番号
    ''' </summary>
    ''' <remarks></remarks>
    Public 保険者番号 As String

#Region "実人数"
    ''' <summary>
    ''' 実人数 介護 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数_経過介護 As Integer

    ''' <summary>
    ''' 実人数 介護 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数_要介護1 As Integer

    ''' <summary>
    ''' 実人数 介護 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数_要介護2 As Integer

    ''' <summary>
    ''' 実人数 介護 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数_要介護3 As Integer

    ''' <summary>
    ''' 実人数 介護 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数_要介護4 As Integer

    ''' <summary>
    ''' 実人数 介護 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数_要介護5 As Integer

    ''' <summary>
    ''' 実人数 介護 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数_合計 As Integer

    ''' <summary>
    ''' 実人数割合 介護 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数割合_経過介護 As Double

    ''' <summary>
    ''' 実人数割合 介護 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数割合_要介護1 As Double

    ''' <summary>
    ''' 実人数割合 介護 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数割合_要介護2 As Double

    ''' <summary>
    ''' 実人数割合 介護 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数割合_要介護3 As Double

    ''' <summary>
    ''' 実人数割合 介護 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数割合_要介護4 As Double

    ''' <summary>
    ''' 実人数割合 介護 要介護5 
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数割合_要介護5 As Double

    ''' <summary>
    ''' 実人数割合 介護 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_実人数割合_合計 As Double

    ''' <summary>
    ''' 実人数 予防 要支援1
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_実人数_要支援1 As Integer

    ''' <summary>
    ''' 実人数 予防 要支援2
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_実人数_要支援2 As Integer

    ''' <summary>
    ''' 実人数 予防 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_実人数_合計 As Integer

    ''' <summary>
    ''' 実人数割合 予防 要支援1 
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_実人数割合_要支援1 As Double

    ''' <summary>
    ''' 実人数割合 予防 要支援2 
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_実人数割合_要支援2 As Double

    ''' <summary>
    ''' 実人数割合 予防 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_実人数割合_合計 As Double

    ''' <summary>
    ''' 実人数 総合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 実人数_総合計 As Integer
#End Region

#Region "延べ人数"
    ''' <summary>
    ''' 延べ人数 介護 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数_経過介護 As Integer

    ''' <summary>
    ''' 延べ人数 介護 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数_要介護1 As Integer

    ''' <summary>
    ''' 延べ人数 介護 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数_要介護2 As Integer

    ''' <summary>
    ''' 延べ人数 介護 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数_要介護3 As Integer

    ''' <summary>
    ''' 延べ人数 介護 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数_要介護4 As Integer

    ''' <summary>
    ''' 延べ人数 介護 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数_要介護5 As Integer

    ''' <summary>
    ''' 延べ人数 介護 合計 
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数_合計 As Integer

    ''' <summary>
    ''' 延べ人数 予防 要支援1
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_延べ人数_要支援1 As Integer

    ''' <summary>
    ''' 延べ人数 予防 要支援2
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_延べ人数_要支援2 As Integer

    ''' <summary>
    ''' 延べ人数 予防 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_延べ人数_合計 As Integer

    ''' <summary>
    ''' 延べ人数割合 介護 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数割合_経過介護 As Double

    ''' <summary>
    ''' 延べ人数割合 介護 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数割合_要介護1 As Double

    ''' <summary>
    ''' 延べ人数割合 介護 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数割合_要介護2 As Double

    ''' <summary>
    ''' 延べ人数割合 介護 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数割合_要介護3 As Double

    ''' <summary>
    ''' 延べ人数割合 介護 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数割合_要介護4 As Double

    ''' <summary>
    ''' 延べ人数割合 介護 要介護5 
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数割合_要介護5 As Double

    ''' <summary>
    ''' 延べ人数割合 介護 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_延べ人数割合_合計 As Double

    ''' <summary>
    ''' 延べ人数割合 予防 要支援1
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_延べ人数割合_要支援1 As Double

    ''' <summary>
    ''' 延べ人数割合 予防 要支援2
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_延べ人数割合_要支援2 As Double

    ''' <summary>
    ''' 延べ人数割合 予防 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_延べ人数割合_合計 As Double

    ''' <summary>
    ''' 延べ人数 総合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 延べ人数_総合計 As Integer
#End Region

#Region "時間総数_介護"
    ''' <summary>
    ''' 身体介護 時間数 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数_経過介護 As Double

    ''' <summary>
    ''' 身体介護 時間数 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数_要介護1 As Double

    ''' <summary>
    ''' 身体介護 時間数 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数_要介護2 As Double

    ''' <summary>
    ''' 身体介護 時間数 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数_要介護3 As Double

    ''' <summary>
    ''' 身体介護 時間数 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数_要介護4 As Double

    ''' <summary>
    ''' 身体介護 時間数 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数_要介護5 As Double

    ''' <summary>
    ''' 身体介護 時間数 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数_合計 As Double

    ''' <summary>
    ''' 生活援助 時間数 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数_経過介護 As Double

    ''' <summary>
    ''' 生活援助 時間数 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数_要介護1 As Double

    ''' <summary>
    ''' 生活援助 時間数 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数_要介護2 As Double

    ''' <summary>
    ''' 生活援助 時間数 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数_要介護3 As Double

    ''' <summary>
    ''' 生活援助 時間数 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数_要介護4 As Double

    ''' <summary>
    ''' 生活援助 時間数 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数_要介護5 As Double

    ''' <summary>
    ''' 生活援助 時間数 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数_合計 As Double

    ''' <summary>
    ''' 身体生活 時間数 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数_経過介護 As Double

    ''' <summary>
    ''' 身体生活 時間数 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数_要介護1 As Double

    ''' <summary>
    ''' 身体生活 時間数 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数_要介護2 As Double

    ''' <summary>
    ''' 身体生活 時間数 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数_要介護3 As Double

    ''' <summary>
    ''' 身体生活 時間数 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数_要介護4 As Double

    ''' <summary>
    ''' 身体生活 時間数 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数_要介護5 As Double

    ''' <summary>
    ''' 身体生活 時間数 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数_合計 As Double

    ''' <summary>
    ''' 時間数 合計 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数_合計_経過介護 As Double

    ''' <summary>
    ''' 時間数 合計 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数_合計_要介護1 As Double

    ''' <summary>
    ''' 時間数 合計 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数_合計_要介護2 As Double

    ''' <summary>
    ''' 時間数 合計 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数_合計_要介護3 As Double

    ''' <summary>
    ''' 時間数 合計 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数_合計_要介護4 As Double

    ''' <summary>
    ''' 時間数 合計 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数_合計_要介護5 As Double

    ''' <summary>
    ''' 時間数割合 身体介護 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数割合_経過介護 As Double

    ''' <summary>
    ''' 時間数割合 身体介護 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数割合_要介護1 As Double

    ''' <summary>
    ''' 時間数割合 身体介護 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数割合_要介護2 As Double

    ''' <summary>
    ''' 時間数割合 身体介護 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数割合_要介護3 As Double

    ''' <summary>
    ''' 時間数割合 身体介護 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数割合_要介護4 As Double

    ''' <summary>
    ''' 時間数割合 身体介護 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数割合_要介護5 As Double

    ''' <summary>
    ''' 時間数割合 身体介護 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_時間数割合_合計 As Double

    ''' <summary>
    ''' 時間数割合 生活援助 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数割合_経過介護 As Double

    ''' <summary>
    ''' 時間数割合 生活援助 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数割合_要介護1 As Double

    ''' <summary>
    ''' 時間数割合 生活援助 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数割合_要介護2 As Double

    ''' <summary>
    ''' 時間数割合 生活援助 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数割合_要介護3 As Double

    ''' <summary>
    ''' 時間数割合 生活援助 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数割合_要介護4 As Double

    ''' <summary>
    ''' 時間数割合 生活援助 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数割合_要介護5 As Double

    ''' <summary>
    ''' 時間数割合 生活援助 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_時間数割合_合計 As Double

    ''' <summary>
    ''' 時間数割合 身体生活 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数割合_経過介護 As Double

    ''' <summary>
    ''' 時間数割合 身体生活 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数割合_要介護1 As Double

    ''' <summary>
    ''' 時間数割合 身体生活 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数割合_要介護2 As Double

    ''' <summary>
    ''' 時間数割合 身体生活 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数割合_要介護3 As Double

    ''' <summary>
    ''' 時間数割合 身体生活 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数割合_要介護4 As Double

    ''' <summary>
    ''' 時間数割合 身体生活 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数割合_要介護5 As Double

    ''' <summary>
    ''' 時間数割合 身体生活 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_時間数割合_合計 As Double

    ''' <summary>
    ''' 時間数割合 合計 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数割合_合計_経過介護 As Double

    ''' <summary>
    ''' 時間数割合 合計 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数割合_合計_要介護1 As Double

    ''' <summary>
    ''' 時間数割合 合計 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数割合_合計_要介護2 As Double

    ''' <summary>
    ''' 時間数割合 合計 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数割合_合計_要介護3 As Double

    ''' <summary>
    ''' 時間数割合 合計 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数割合_合計_要介護4 As Double

    ''' <summary>
    ''' 時間数割合 合計 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数割合_合計_要介護5 As Double

    ''' <summary>
    ''' 時間数割合 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 時間数割合_合計 As Double
#End Region

#Region "回数総数_介護"

    ''' <summary>
    ''' 介護 時間数 総合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_時間数_総合計 As Double

    ''' <summary>
    ''' 身体介護 回数 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数_経過介護 As Integer

    ''' <summary>
    ''' 身体介護 回数 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数_要介護1 As Integer

    ''' <summary>
    ''' 身体介護 回数 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数_要介護2 As Integer

    ''' <summary>
    ''' 身体介護 回数 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数_要介護3 As Integer

    ''' <summary>
    ''' 身体介護 回数 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数_要介護4 As Integer

    ''' <summary>
    ''' 身体介護 回数 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数_要介護5 As Integer

    ''' <summary>
    ''' 身体介護 回数 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数_合計 As Integer

    ''' <summary>
    ''' 生活援助 回数 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数_経過介護 As Integer

    ''' <summary>
    ''' 生活援助 回数 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数_要介護1 As Integer

    ''' <summary>
    ''' 生活援助 回数 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数_要介護2 As Integer

    ''' <summary>
    ''' 生活援助 回数 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数_要介護3 As Integer

    ''' <summary>
    ''' 生活援助 回数 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数_要介護4 As Integer

    ''' <summary>
    ''' 生活援助 回数 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数_要介護5 As Integer

    ''' <summary>
    ''' 生活援助 回数 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数_合計 As Integer

    ''' <summary>
    ''' 身体生活 回数 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数_経過介護 As Integer

    ''' <summary>
    ''' 身体生活 回数 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数_要介護1 As Integer

    ''' <summary>
    ''' 身体生活 回数 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数_要介護2 As Integer

    ''' <summary>
    ''' 身体生活 回数 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数_要介護3 As Integer

    ''' <summary>
    ''' 身体生活 回数 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数_要介護4 As Integer

    ''' <summary>
    ''' 身体生活 回数 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数_要介護5 As Integer

    ''' <summary>
    ''' 身体生活 回数 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数_合計 As Integer

    ''' <summary>
    ''' 乗降介助 回数 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数_経過介護 As Integer

    ''' <summary>
    ''' 乗降介助 回数 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数_要介護1 As Integer

    ''' <summary>
    ''' 乗降介助 回数 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数_要介護2 As Integer

    ''' <summary>
    ''' 乗降介助 回数 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数_要介護3 As Integer

    ''' <summary>
    ''' 乗降介助 回数 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数_要介護4 As Integer

    ''' <summary>
    ''' 乗降介助 回数 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数_要介護5 As Integer

    ''' <summary>
    ''' 乗降介助 回数 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数_合計 As Integer

    ''' <summary>
    ''' 回数 合計 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数_合計_経過介護 As Integer

    ''' <summary>
    ''' 回数 合計 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数_合計_要介護1 As Integer

    ''' <summary>
    ''' 回数 合計 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数_合計_要介護2 As Integer

    ''' <summary>
    ''' 回数 合計 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数_合計_要介護3 As Integer

    ''' <summary>
    ''' 回数 合計 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数_合計_要介護4 As Integer

    ''' <summary>
    ''' 回数 合計 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数_合計_要介護5 As Integer

    ''' <summary>
    ''' 回数割合 身体介護 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数割合_経過介護 As Double

    ''' <summary>
    ''' 回数割合 身体介護 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数割合_要介護1 As Double

    ''' <summary>
    ''' 回数割合 身体介護 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数割合_要介護2 As Double

    ''' <summary>
    ''' 回数割合 身体介護 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数割合_要介護3 As Double

    ''' <summary>
    ''' 回数割合 身体介護 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数割合_要介護4 As Double

    ''' <summary>
    ''' 回数割合 身体介護 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数割合_要介護5 As Double

    ''' <summary>
    ''' 回数割合 身体介護 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体介護_回数割合_合計 As Double

    ''' <summary>
    ''' 回数割合 生活援助 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数割合_経過介護 As Double

    ''' <summary>
    ''' 回数割合 生活援助 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数割合_要介護1 As Double

    ''' <summary>
    ''' 回数割合 生活援助 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数割合_要介護2 As Double

    ''' <summary>
    ''' 回数割合 生活援助 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数割合_要介護3 As Double

    ''' <summary>
    ''' 回数割合 生活援助 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数割合_要介護4 As Double

    ''' <summary>
    ''' 回数割合 生活援助 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数割合_要介護5 As Double

    ''' <summary>
    ''' 回数割合 生活援助 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 生活援助_回数割合_合計 As Double

    ''' <summary>
    ''' 回数割合 身体生活 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数割合_経過介護 As Double

    ''' <summary>
    ''' 回数割合 身体生活 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数割合_要介護1 As Double

    ''' <summary>
    ''' 回数割合 身体生活 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数割合_要介護2 As Double

    ''' <summary>
    ''' 回数割合 身体生活 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数割合_要介護3 As Double

    ''' <summary>
    ''' 回数割合 身体生活 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数割合_要介護4 As Double

    ''' <summary>
    ''' 回数割合 身体生活 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数割合_要介護5 As Double

    ''' <summary>
    ''' 回数割合 身体生活 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 身体生活_回数割合_合計 As Double

    ''' <summary>
    ''' 回数割合 乗降介助 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数割合_経過介護 As Double

    ''' <summary>
    ''' 回数割合 乗降介助 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数割合_要介護1 As Double

    ''' <summary>
    ''' 回数割合 乗降介助 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数割合_要介護2 As Double

    ''' <summary>
    ''' 回数割合 乗降介助 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数割合_要介護3 As Double

    ''' <summary>
    ''' 回数割合 乗降介助 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数割合_要介護4 As Double

    ''' <summary>
    ''' 回数割合 乗降介助 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数割合_要介護5 As Double

    ''' <summary>
    ''' 回数割合 乗降介助 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 乗降介助_回数割合_合計 As Double

    ''' <summary>
    ''' 回数割合 合計 経過介護
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数割合_合計_経過介護 As Double

    ''' <summary>
    ''' 回数割合 合計 要介護1
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数割合_合計_要介護1 As Double

    ''' <summary>
    ''' 回数割合 合計 要介護2
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数割合_合計_要介護2 As Double

    ''' <summary>
    ''' 回数割合 合計 要介護3
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数割合_合計_要介護3 As Double

    ''' <summary>
    ''' 回数割合 合計 要介護4
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数割合_合計_要介護4 As Double

    ''' <summary>
    ''' 回数割合 合計 要介護5
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数割合_合計_要介護5 As Double

    ''' <summary>
    ''' 回数割合 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 回数割合_合計 As Double

    ''' <summary>
    ''' 介護 回数 総合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 介護_回数_総合計 As Integer

#End Region

#Region "時間総数_予防"
    ''' <summary>
    ''' 時間数 要支援1
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_時間数_要支援1 As Double

    ''' <summary>
    ''' 時間数 要支援2
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_時間数_要支援2 As Double

    ''' <summary>
    ''' 時間数 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_時間数_合計 As Double

#End Region

#Region "回数総数_予防"
    ''' <summary>
    ''' 回数 要支援1
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_回数_要支援1 As Integer

    ''' <summary>
    ''' 回数 要支援2
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_回数_要支援2 As Integer

    ''' <summary>
    ''' 回数 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_回数_合計 As Integer

#End Region

#Region "割合_予防"
    ''' <summary>
    ''' 時間数割合 要支援1
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_時間数割合_要支援1 As Double

    ''' <summary>
    ''' 時間数割合 要支援2
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_時間数割合_要支援2 As Double

    ''' <summary>
    ''' 時間数割合 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_時間数割合_合計 As Double

    ''' <summary>
    ''' 回数割合 要支援1
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_回数割合_要支援1 As Double

    ''' <summary>
    ''' 回数割合 要支援2
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_回数割合_要支援2 As Double

    ''' <summary>
    ''' 回数割合 合計
    ''' </summary>
    ''' <remarks></remarks>
    Public 予防_回数割合_合計 As Double
#End Region


#Region "総合計"
    ''' <summary>
    ''' 総合計 サービス時間 (サービス実績用)
    ''' </summary>
    ''' <remarks></remarks>
    Public サービス時間総合計 As Double

    ''' <summary>
    ''' 総合計 サービス回数 (サービス実績用)
    ''' </summary>
    ''' <remarks></remarks>
    Public サービス回数総合計 As Integer
#End Region

#Region "利用者リスト"
    ''' <summary>
    ''' New does not create this list. It stays Nothing until a caller assigns one, so calling Add
    ''' on a fresh instance throws NullReferenceException.
    ''' </summary>
    Public 利用者リスト As List(Of cCashRiyosya)
#End Region

    Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        Return 0
    End Function
End Class
