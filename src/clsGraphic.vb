' Keeps a rolling table of timestamped measurement samples (mass flow, volume flow, pressure,
' temperature and a flow set point) and draws them as a line chart on a new bitmap. EntryData
' writes each sample at mNextIndex and records that slot in mStoreIndex. Once the table is full it
' shifts every entry down one slot, so the newest sample always sits at the end. GetDataTerm and
' DrawIndex turn a time window or a scroll offset into an index range. DrawGraph calls DrawIndex,
' draws the grid through DrawScale and DrawLine, then plots each series whose checkbox on frmMain
' is ticked, using the per-series ranges held in mGraphScale.
Option Explicit On


Imports System.Drawing.Drawing2D


Public Class clsGraphic
    '-- 定数宣言 ---------------------------------------------------------------------------
    Private Const CLASS_NAME As String = "clsGraphic"  'クラス名

    Private Const FILEEXT_DRAW As String = ".dat"
    Private Const FILETITLE_DRAW As String = "env_draw"
    Private Const ENCODE_SHIFTJIS As Integer = 932   'Shift JIS(日本語Windows)

    ''' <summary>
    ''' Starting axis for the three flow series: -5 to 120 with 3 horizontal grid lines, and a
    ''' vertical time line every 100 samples.
    ''' </summary>
    Public Const INIT_YSCALE_H As Double = 120          'Ｙ軸メモリスケール上限(初期値)
    Public Const INIT_YSCALE_L As Double = -5          'Ｙ軸メモリスケール下限(初期値)
    Public Const INIT_YSCALE_STEP As Integer = 3        'Ｙ軸メモリスケール分割(初期値)
    Public Const INIT_XSCALE_STEP As Integer = 100      'Ｘ軸メモリスケール分割(初期値)

    ''' <summary>
    ''' Span that DrawScale uses instead when a series' high and low bounds are equal, so it never
    ''' divides by zero.
    ''' </summary>
    Private Const YSCALE_MAX As Double = 100000     'Ｙ軸スケール座標データ上限
    ''' <summary>
    ''' The table is declared with this as its upper bound, so it holds MAX_DATA_COUNT + 1 samples
    ''' (indices 0 to 100000).
    ''' </summary>
    Private Const MAX_DATA_COUNT As Integer = 100000  'データテーブルサイズ
    ''' <summary>
    ''' Multiplied into both the value and the span in every pixel calculation, so it cancels out of
    ''' the ratio that places a point.
    ''' </summary>
    Private Const CALC_RATE As Integer = 100        'グラフデータ計算時のＹ座標の出力先頭位置を算出するときの係数

    '   パラメータ配列
    Private Const GR_MASS As Integer = 4            '質量流量
    ''' <summary>
    ''' Series indices shared by mGraphScale, the pens and the brushes. GR_MAX is both the upper
    ''' bound of mGraphScale and the default kind for DrawScale, which is the mass slot.
    ''' </summary>
    Private Const GR_VOLM As Integer = 3            '容積流量
    Private Const GR_PRESS As Integer = 1           '圧力
    Private Const GR_TEMP As Integer = 2            '温度
    Private Const GR_SETPT As Integer = 0           '流量計算点
    Private Const GR_MAX As Integer = 4             'グラフパラメータｍａｘ

    '-- 構造体宣言 -------------------------------------------------------------------------

    '   データ取込み格納用
    Private Structure Structure_Data
        Dim Mass As Double
        Dim Volume As Double
        Dim Psia As Single
        Dim Temp As Single
        Dim Setpt As Double
        Dim DateA As Date
        ''' <summary>
        ''' TimeA keeps only hour, minute and second and is printed as the time-axis label. DateA
        ''' keeps the full timestamp and is what GetDataTerm compares.
        ''' </summary>
        Dim TimeA As TimeSpan
        Dim TimeMs As Integer
    End Structure

    '   グラフスケール情報格納用
    Private Structure Structure_GraphScale
        ''' <summary>
        ''' yScaleH and yScaleL bound the value axis. yAxis is the number of horizontal grid lines
        ''' between them. xAxis is the number of samples between vertical time lines.
        ''' </summary>
        Dim yScaleH As Double
        Dim yScaleL As Double
        Dim yAxis As Integer
        Dim xAxis As Integer
    End Structure

    '-- メンバ変数宣言 ---------------------------------------------------------------------

    Private mSettingFolder As String = frmMain.MainPath
    Private mSystPath As String = frmMain.SystemPath
    Private mEncoding As System.Text.Encoding = frmMain.Encoding

    Private mMyIndex As Integer     'インスタンス識別子
    Private mMyIdNum As Integer     'インスタンス識別子(数値)
    ''' <summary>
    ''' Never shown by this class; only its Width and Height are read, as the bitmap size and the
    ''' plot dimensions.
    ''' </summary>
    Private mGraphArea As PictureBox
    Private mGraphScale(GR_MAX) As Structure_GraphScale   'グラフスケール
    Private mDrawRange As Integer
    Private mDrawData(MAX_DATA_COUNT) As Structure_Data   'グラフデータ
    ''' <summary>
    ''' mNextIndex is the slot the next sample goes into and mStoreIndex the slot last written. Both
    ''' are 0 when the table is empty, so an empty table and a one-sample table report the same
    ''' StoreIndex.
    ''' </summary>
    Private mNextIndex As Integer = 0          'データテーブルインデックス
    Private mStoreIndex As Integer = 0        '最終終了時にデータがあった位置

    '-- パブリック メソッド ---------------------------------------------------------------

    Public Sub New(ByVal _picHeight As Integer, ByVal _picWidth As Integer, ByVal _index As Integer, Optional ByVal _zoom As Single = 1.0F)
        ' The PictureBox must exist before ResizeArea sets its size.
        mGraphArea = New PictureBox
        ResizeArea(_picHeight, _picWidth, _zoom)
        '   グラフスケール初期値セット
        mGraphScale(GR_MASS).yScaleH = INIT_YSCALE_H
        mGraphScale(GR_MASS).yScaleL = INIT_YSCALE_L
        mGraphScale(GR_MASS).yAxis = INIT_YSCALE_STEP
        mGraphScale(GR_MASS).xAxis = INIT_XSCALE_STEP
        ' Volume and set point copy the mass range so the three flow series share one axis,
        ' matching what the ScaleFlow1H and ScaleFlow1L setters keep.
        mGraphScale(GR_VOLM).yScaleH = mGraphScale(GR_MASS).yScaleH
        mGraphScale(GR_VOLM).yScaleL = mGraphScale(GR_MASS).yScaleL
        mGraphScale(GR_VOLM).yAxis = mGraphScale(GR_MASS).yAxis
        mGraphScale(GR_VOLM).xAxis = mGraphScale(GR_MASS).xAxis
        ' Pressure and temperature get their own 0 to 100 axes, changed only through their own
        ' properties.
        mGraphScale(GR_PRESS).yScaleH = 100
        mGraphScale(GR_PRESS).yScaleL = 0
        mGraphScale(GR_PRESS).yAxis = INIT_YSCALE_STEP
        mGraphScale(GR_PRESS).xAxis = INIT_XSCALE_STEP
        mGraphScale(GR_TEMP).yScaleH = 100
        mGraphScale(GR_TEMP).yScaleL = 0
        mGraphScale(GR_TEMP).yAxis = INIT_YSCALE_STEP
        mGraphScale(GR_TEMP).xAxis = INIT_XSCALE_STEP
        mGraphScale(GR_SETPT).yScaleH = mGraphScale(GR_MASS).yScaleH
        mGraphScale(GR_SETPT).yScaleL = mGraphScale(GR_MASS).yScaleL
        mGraphScale(GR_SETPT).yAxis = mGraphScale(GR_MASS).yAxis
        mGraphScale(GR_SETPT).xAxis = mGraphScale(GR_MASS).xAxis

        mMyIndex = _index       '識別インデックス
        ' One-based number used only to tag warning messages.
        mMyIdNum = _index + 1   '数値化
    End Sub

    Public Sub ResizeArea(ByVal _picHeight As Integer, ByVal _picWidth As Integer, Optional ByVal _zoom As Single = 1.0F)
        ' The quotient is a Double that is converted to Integer on assignment; for example, a
        ' height of 300 at zoom 1.5 gives 200 pixels.
        mGraphArea.Height = _picHeight / _zoom
        mGraphArea.Width = _picWidth / _zoom
    End Sub

    '   計測データ取り込み（常に最新データを末尾に配列に格納する）
    '   返り値：データを格納した配列の添字
    '   (引数)     _data1～_data5  数値データ(5種類まで可)
    Public Function EntryData(ByVal _data1 As String, _
                              ByVal _data2 As String, _
                              ByVal _data3 As String, _
                              ByVal _data4 As String, _
                              Optional ByVal _data5 As String = "") As Integer
        ' Highest valid index, 100000.
        Dim maxDataCount As Integer = mDrawData.Length - 1

        Try
            Dim i As Integer
            Dim now_date As Date

            '   配列長を超えた場合、配列を一つずつずらす（先頭を消して末尾に隙間を作る）
            If maxDataCount < mNextIndex Then
                ' Once mNextIndex has passed the last slot, every entry moves down one, dropping
                ' the oldest at index 0. mNextIndex is then pulled back so the new sample lands in
                ' the freed last slot. Every sample taken while the table is full pays for a full
                ' pass over it.
                For i = 1 To maxDataCount
                    mDrawData(i - 1).Mass = mDrawData(i).Mass
                    mDrawData(i - 1).Volume = mDrawData(i).Volume
                    mDrawData(i - 1).Psia = mDrawData(i).Psia
                    mDrawData(i - 1).Temp = mDrawData(i).Temp
                    mDrawData(i - 1).Setpt = mDrawData(i).Setpt
                    mDrawData(i - 1).DateA = mDrawData(i).DateA
                    mDrawData(i - 1).TimeA = mDrawData(i).TimeA
                Next i
                mNextIndex = maxDataCount
            End If

            i = mNextIndex

            '   データ取得
            '   数値（double）
            If IsNumeric(_data1) Then
                ' A numeric string is converted implicitly to Double. Anything else, including the
                ' default empty _data5, is stored as 0, so a blank field plots as a point at zero.
                mDrawData(i).Mass = _data1
            Else
                mDrawData(i).Mass = 0.0F
            End If

            If IsNumeric(_data2) Then
                mDrawData(i).Volume = _data2
            Else
                mDrawData(i).Volume = 0.0F
            End If

            If IsNumeric(_data3) Then
                ' Pressure and temperature are stored as Single, so they keep less precision than
                ' the flow values.
                mDrawData(i).Psia = _data3
            Else
                mDrawData(i).Psia = 0.0F
            End If

            If IsNumeric(_data4) Then
                mDrawData(i).Temp = _data4
            Else
                mDrawData(i).Temp = 0.0F
            End If

            If IsNumeric(_data5) Then
                mDrawData(i).Setpt = _data5
            Else
                mDrawData(i).Setpt = 0.0F
            End If

            now_date = Date.Now
            mDrawData(i).DateA = now_date
            ' Both the date and the fraction of a second are dropped, so samples taken within the
            ' same second share a label.
            mDrawData(i).TimeA = New TimeSpan(now_date.Hour, now_date.Minute, now_date.Second)  '時間のみ格納(秒まで)
            ' The indices move only after every field is written. If a conversion throws, the
            ' catch reports it and the previous mStoreIndex is returned.
            mStoreIndex = i
            mNextIndex = i + 1
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "EntryData [" & mMyIdNum & "]")
        End Try

        Return mStoreIndex
    End Function

    '   開始時刻～終了時刻のデータの配列Indexを取得する(配列 _strIdx ～ _endIdx)
    '   (引数)  _dateStr：開始時刻  _dateEnd：終了時刻  _strIdx：開始時刻Arrayindex  _endIdx：終了時刻Arrayindex
    '   (返値)  なし
    Public Sub GetDataTerm(ByVal _dateStr As Date, ByVal _dateEnd As Date, ByRef _strIdx As Integer, ByRef _endIdx As Integer)
        Dim i As Integer
        ' Both scans assume DateA increases with index. Example: with samples at 10:00 to 10:04 in
        ' slots 0 to 4, a window of 10:01:30 to 10:03:30 gives start 2 and end 3.
        Dim baseIdx As Integer = mStoreIndex

        _strIdx = -1
        _endIdx = -1

        '開始・終了インデックスを検索
        For i = 0 To baseIdx
            '終了時刻に該当する位置
            If _endIdx = -1 Then
                ' The end is the slot just before the first sample newer than _dateEnd, or 0 if
                ' even slot 0 is newer.
                If _dateEnd < mDrawData(i).DateA Then
                    If 0 < i Then
                        _endIdx = i - 1
                    Else
                        _endIdx = i
                    End If
                End If
            End If

            '開始時刻に該当する位置
            If _strIdx = -1 Then
                ' Walks back from the newest slot; the first sample older than _dateStr marks the
                ' start as the slot after it, or that same slot when it is the newest.
                If mDrawData(baseIdx - i).DateA < _dateStr Then
                    If (baseIdx - i) < baseIdx Then
                        _strIdx = baseIdx - i + 1
                    Else
                        _strIdx = baseIdx - i
                    End If
                End If
            End If
        Next i

        ' Nothing older than the start time means the range begins at 0; nothing newer than the
        ' end time means it runs to the last stored sample.
        If _strIdx = -1 Then _strIdx = 0
        If _endIdx = -1 Then _endIdx = mStoreIndex
    End Sub

    '   グラフ描画
    '   返り値：グラフのイメージ
    '   (引数)  _penWidth：線の太さ  _drawXOfst：右端幅 _startIndex：描画を開始するIndex
    Public Function DrawGraph(ByVal _penWidth As Integer, ByVal _drawXOfst As Integer, ByVal _startIndex As Integer, Optional ByVal _endIndex As Integer = -1) As Bitmap
        Dim ghArea As New Bitmap(mGraphArea.Width, mGraphArea.Height)
        Dim g As Graphics = Graphics.FromImage(ghArea)
        ' The grid is drawn first, using the mass slot's scale, so the data lines are painted over
        ' it.
        DrawScale(g)
        Dim drawWidth As Integer = mGraphArea.Width - _drawXOfst

        '　ペン先設定
        Dim pencount As Integer = 5
        Dim myPen(pencount) As Pen
        Dim pWidth As Integer = _penWidth
        myPen(GR_MASS) = New Pen(Color.DarkViolet, pWidth)
        myPen(GR_VOLM) = New Pen(Color.CornflowerBlue, pWidth)
        myPen(GR_PRESS) = New Pen(Color.DarkSeaGreen, pWidth)
        myPen(GR_TEMP) = New Pen(Color.OrangeRed, pWidth)
        myPen(GR_SETPT) = New Pen(Color.Silver, pWidth)
        ' Slot 5 (pencount) is a thin gray dotted pen for the vertical time lines, paired with the
        ' gray brush at the same index for their labels.
        myPen(pencount) = New Pen(Color.Gray, 1.0F)
        myPen(pencount).DashStyle = DashStyle.Dot    '点線
        '  文字・背景ブラシ
        Dim myBrush(5) As Brush
        myBrush(GR_MASS) = Brushes.DarkViolet
        myBrush(GR_VOLM) = Brushes.CornflowerBlue
        myBrush(GR_PRESS) = Brushes.DarkSeaGreen
        myBrush(GR_TEMP) = Brushes.OrangeRed
        myBrush(GR_SETPT) = Brushes.Silver
        myBrush(pencount) = Brushes.Gray
        '　フォント設定
        Dim fnt As Font = New Font("MS Gothic", 8.0F)
        Dim startValue As Double
        Dim nextValue As Double
        Dim nextTime As String
        Dim nextValueMark As Double
        Dim maxDataCount As Integer = mDrawData.Length - 1
        Dim i As Integer
        Dim j As Integer
        Dim drawFlag As Integer
        Dim cy As Integer
        Dim dy As Integer
        Dim cx As Integer
        Dim dx As Integer
        Dim mx As Integer
        Dim drawDataEndIdx As Integer
        Dim baseIndex As Integer = mStoreIndex

        Try
            ' When the start is not before the last stored sample, only the grid is drawn and
            ' returned.
            If _startIndex < baseIndex Then
                Dim drawEndIdx As Integer
                ' DrawIndex returns the first data slot to plot, which goes into drawEndIdx; it
                ' also writes the last segment number into drawDataEndIdx through its ByRef
                ' argument.
                drawEndIdx = DrawIndex(_startIndex, _drawXOfst, drawDataEndIdx)

                '  縦軸(Y)：値/ピクセル比計算
                Dim areaHeight(4) As Double
                For i = 0 To areaHeight.Length - 1
                    ' Each series' value span, scaled by CALC_RATE to match the scaled values
                    ' below. A zero span is replaced with 1000 to avoid dividing by zero.
                    areaHeight(i) = mGraphScale(i).yScaleH - mGraphScale(i).yScaleL '縦軸表示長さ
                    If areaHeight(i) = 0 Then areaHeight(i) = 1000
                    areaHeight(i) *= CALC_RATE
                Next i
                '　横軸(X):時間/ピクセル比計算
                Dim timeLength As Double
                ' By default there is one sample per pixel column. A valid _endIndex instead
                ' stretches _endIndex - _startIndex samples across drawWidth, but never more than
                ' the number of segments actually drawn.
                If _endIndex = -1 Then
                    timeLength = drawWidth
                Else
                    If _endIndex <= _startIndex Then
                        timeLength = drawWidth
                    Else
                        timeLength = _endIndex - _startIndex '横軸表示長さ
                        If drawDataEndIdx < timeLength Then timeLength = drawDataEndIdx
                    End If
                End If

                '   グラフ描画
                For j = 0 To drawDataEndIdx
                    For i = 0 To areaHeight.Length - 1

                        '   値(Y)
                        Dim bottomP As Integer
                        Dim bottomN As Integer
                        bottomP = drawEndIdx + j
                        ' Indices past the last slot are wrapped back by subtracting maxDataCount.
                        If maxDataCount < bottomP Then bottomP -= maxDataCount

                        bottomN = drawEndIdx + j + 1
                        If maxDataCount < bottomN Then bottomN -= maxDataCount

                        '   表示チェックされていれば値取得
                        Select Case i
                            Case GR_VOLM
                                If frmMain.chkDisp2.Checked Then
                                    startValue = mDrawData(bottomP).Volume
                                    nextValue = mDrawData(bottomN).Volume
                                    drawFlag = 1
                                End If
                            Case GR_PRESS
                                If frmMain.chkDisp3.Checked Then
                                    startValue = mDrawData(bottomP).Psia
                                    nextValue = mDrawData(bottomN).Psia
                                    drawFlag = 1
                                End If
                            Case GR_TEMP
                                If frmMain.chkDisp4.Checked Then
                                    startValue = mDrawData(bottomP).Temp
                                    nextValue = mDrawData(bottomN).Temp
                                    drawFlag = 1
                                End If
                            Case GR_SETPT
                                If frmMain.chkDisp5.Checked Then
                                    startValue = mDrawData(bottomP).Setpt
                                    nextValue = mDrawData(bottomN).Setpt
                                    drawFlag = 1
                                End If
                            Case Else '   質量(デフォルト：描画対象とする)
                                If frmMain.chkDisp1.Checked Then
                                    startValue = mDrawData(bottomP).Mass
                                    nextValue = mDrawData(bottomN).Mass
                                    drawFlag = 1
                                End If
                        End Select

                        nextTime = mDrawData(bottomP).TimeA.ToString
                        If drawFlag = 1 Then
                            '   グラフ範囲　縦軸(Y)
                            nextValueMark = nextValue
                            startValue = startValue - mGraphScale(i).yScaleL
                            nextValue = nextValue - mGraphScale(i).yScaleL

                            ' Pixel Y counts down from the bottom. Example: a 200-pixel-high area,
                            ' range -5 to 120 and a value of 57.5 gives 62.5 * 100 / 12500 = 0.5,
                            ' so 100 pixels up and cy = 100.
                            cy = mGraphArea.Height - CInt(mGraphArea.Height * (startValue * CALC_RATE) / areaHeight(i))
                            dy = mGraphArea.Height - CInt(mGraphArea.Height * (nextValue * CALC_RATE) / areaHeight(i))
                            '   グラフ範囲　横軸(X)
                            cx = CInt(drawWidth * j / timeLength)
                            dx = CInt(drawWidth * (j + 1) / timeLength)

                            g.DrawLine(myPen(i), cx, cy, dx, dy)
                            If j = 0 Then
                                ' The first timestamp is placed 10 pixels lower when grid lines
                                ' are at most 75 samples apart, keeping it clear of the next
                                ' label. The spacing is read from slot 0, the slot the xAxisStep
                                ' property writes.
                                If mGraphScale(0).xAxis < 75 Then  '目盛り数が少ない場合は下に表示
                                    g.DrawString(nextTime, fnt, myBrush(pencount), cx, 10)
                                Else
                                    g.DrawString(nextTime, fnt, myBrush(pencount), cx, 0)
                                End If
                            ElseIf (mGraphScale(0).xAxis <> 0) AndAlso (j Mod mGraphScale(0).xAxis = 0) Then
                                g.DrawString(nextTime, fnt, myBrush(5), cx - 25, 0)
                                g.DrawLine(myPen(pencount), cx, 12, cx, mGraphArea.Height)
                            End If
                            ' 最新の値をグラフ右側に表示する
                            If j = drawDataEndIdx Then
                                mx = cx
                                If (drawWidth - 35) < mx Then mx = drawWidth - 35
                                g.DrawString(nextValueMark.ToString("F2"), fnt, myBrush(i), mx, cy - 10)
                            End If
                        End If
                        ' Cleared for every series so an unticked series does not inherit the
                        ' previous series' flag.
                        drawFlag = 0
                    Next i
                Next j
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "DrawData [" & mMyIdNum & "]")
        Finally
            ' The brushes come from the shared Brushes class and are not disposed; only the pens,
            ' font and Graphics object created here are released.
            fnt.Dispose()
            myPen(GR_SETPT).Dispose()
            myPen(GR_PRESS).Dispose()
            myPen(GR_TEMP).Dispose()
            myPen(GR_VOLM).Dispose()
            myPen(GR_MASS).Dispose()
            myPen(pencount).Dispose()
            g.Dispose()
        End Try

        ' The caller owns the returned bitmap, which is returned even when drawing failed partway.
        Return ghArea
    End Function

    '   描画するデータの開始Indexと描画データ数を取得する
    '   (引数)  _draw_offset：描画基準Index   _draw_x_ofst：右側余白 _end_index：(出力)描画するデータ数
    '   (返値)  開始インデックス
    Public Function DrawIndex(ByVal _draw_offset As Integer, _
                                  Optional ByVal _draw_x_ofst As Integer = 0, _
                                  Optional ByRef _end_index As Integer = 0) As Integer
        ' Chooses which slots fill drawWidth columns. A non-negative offset starts at that slot; a
        ' negative offset shows the newest samples. Example: with 1000 samples stored, a 400-pixel
        ' width and an offset of -1, it returns start 600 and count 398.
        Dim ofst As Integer = _draw_offset
        Dim baseIndex As Integer = mStoreIndex
        Dim str_idx As Integer = 0
        Dim spl_idx As Integer = _end_index
        Dim drawWidth As Integer = mGraphArea.Width - _draw_x_ofst

        If ofst < baseIndex Then
            If 0 <= ofst Then
                If baseIndex - ofst < drawWidth Then
                    str_idx = ofst
                    ' The count is reduced by 2 because DrawGraph reads slot start + j + 1 for
                    ' each j up to the count, so the last slot read is one before mStoreIndex.
                    spl_idx = baseIndex - 2 - ofst
                Else
                    str_idx = ofst
                    spl_idx = drawWidth - 2
                End If
            Else
                If baseIndex < drawWidth Then
                    str_idx = 0
                    spl_idx = baseIndex - 1
                Else
                    str_idx = baseIndex - drawWidth
                    spl_idx = drawWidth - 2
                End If
            End If
        End If

        ' If the offset is not before mStoreIndex, it returns start 0 and leaves the caller's
        ' count unchanged.
        _end_index = spl_idx

        Return str_idx
    End Function

    '   水平線描画サブ関数
    '   返り値：無し
    '   (引数)  グラフィック、ペン、ブラシ、フォント、スケール、値、表示する値
    Private Sub DrawLine(ByRef _g As Graphics, _
                         ByVal _pen As Pen, _
                         ByVal _brush As Brush, _
                         ByVal _font As Font, _
                         ByVal _scale As Double, _
                         ByVal _data As Double, _
                         ByVal _mark As Double)
        Try
            Dim nameMark As String
            ' Uses the same bottom-up scaling as the plotted series, with _data already measured
            ' from the axis low bound.
            Dim cy As Integer = mGraphArea.Height - _
                             CInt(mGraphArea.Height * _
                                 (_data * CALC_RATE) / _scale)
            _g.DrawLine(_pen, 0, cy, mGraphArea.Width, cy)
            nameMark = _mark.ToString("F2")
            ' Values wider than 7 characters are cut off, so 12345.678 formatted as "12345.68" is
            ' shown as "12345.6".
            If 7 < nameMark.Length Then nameMark = Left(nameMark, 7)
            ' The label is padded to 7 characters and placed 45 pixels from the right edge, just
            ' above the line.
            _g.DrawString(String.Format("{0,7}", nameMark), _font, _brush, mGraphArea.Width - 45, cy - 10)
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "DrawLine [" & mMyIdNum & "]")
        End Try
    End Sub

    '   目盛線描画
    '   返り値：無し
    '   (引数)  Graphicオブジェクト、対象グラフの種類
    Public Sub DrawScale(ByRef _g As Graphics, Optional ByVal _kind As Integer = GR_MAX)
        Dim pMark As Pen = New Pen(Color.Gray, 1.0F)
        '   線をダッシュ型にする
        pMark.DashStyle = DashStyle.Dot    '点線
        Dim fnt As Font = New Font("MS Gothic", 8.0F)
        Dim scW As Double, scaleScl As Double, scaleWid As Double, scaleMax As Double

        Try
            ' A tick count of zero or less draws no horizontal lines.
            If 0 < mGraphScale(_kind).yAxis Then
                scaleWid = mGraphScale(_kind).yScaleH - mGraphScale(_kind).yScaleL
                If scaleWid = 0 Then scaleWid = YSCALE_MAX

                scaleScl = scaleWid * CALC_RATE  'スケール

                ' The span is split into yAxis + 1 bands. Example: -5 to 120 with 3 ticks gives
                ' steps of 31.25, with lines labelled 26.25, 57.50 and 88.75.
                scW = scaleWid / (mGraphScale(_kind).yAxis + 1)
                scaleMax = scW
                Do
                    ' The label is the real axis value: the low bound plus the current offset.
                    DrawLine(_g, pMark, Brushes.Gray, fnt, scaleScl, scW, mGraphScale(_kind).yScaleL + scW)
                    scW = scW + scaleMax    '目盛り刻み
                Loop While scW < scaleWid
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "DrawScale [" & mMyIdNum & "]")
        Finally
            fnt.Dispose()
            pMark.Dispose()
        End Try
    End Sub

    Public Sub ClearData()
        'すべてのデータをクリア
        Array.Clear(mDrawData, 0, mDrawData.Length)
        mStoreIndex = 0
        mNextIndex = 0
    End Sub

    ''' <summary>
    ''' Setting this moves the high bound of all three flow series together; reading it returns the
    ''' mass value.
    ''' </summary>
    Public Property ScaleFlow1H() As Double
        Get
            Return mGraphScale(GR_MASS).yScaleH
        End Get
        Set(ByVal value As Double)
            mGraphScale(GR_MASS).yScaleH = value
            mGraphScale(GR_VOLM).yScaleH = value
            mGraphScale(GR_SETPT).yScaleH = value
        End Set
    End Property

    Public Property ScaleFlow1L() As Double
        Get
            Return mGraphScale(GR_MASS).yScaleL
        End Get
        Set(ByVal value As Double)
            mGraphScale(GR_MASS).yScaleL = value
            mGraphScale(GR_VOLM).yScaleL = value
            mGraphScale(GR_SETPT).yScaleL = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the volume slot, which the setter keeps equal to the mass and set-point slots.
    ''' </summary>
    Public Property yAxisStep() As Integer
        Get
            Return mGraphScale(GR_VOLM).yAxis
        End Get
        Set(ByVal value As Integer)
            mGraphScale(GR_MASS).yAxis = value
            mGraphScale(GR_VOLM).yAxis = value
            mGraphScale(GR_SETPT).yAxis = value
        End Set
    End Property

    ''' <summary>
    ''' The time-grid spacing is stored only in the set-point slot (index 0), which is the slot
    ''' DrawGraph reads.
    ''' </summary>
    Public Property xAxisStep() As Integer
        Get
            Return mGraphScale(GR_SETPT).xAxis
        End Get
        Set(ByVal value As Integer)
            mGraphScale(GR_SETPT).xAxis = value
        End Set
    End Property


    Public Property ScalePressH() As Double
        Get
            Return mGraphScale(GR_PRESS).yScaleH
        End Get
        Set(ByVal value As Double)
            mGraphScale(GR_PRESS).yScaleH = value
        End Set
    End Property

    Public Property ScalePressL() As Double
        Get
            Return mGraphScale(GR_PRESS).yScaleL
        End Get
        Set(ByVal value As Double)
            mGraphScale(GR_PRESS).yScaleL = value
        End Set
    End Property

    Public Property ScaleTempH() As Double
        Get
            Return mGraphScale(GR_TEMP).yScaleH
        End Get
        Set(ByVal value As Double)
            mGraphScale(GR_TEMP).yScaleH = value
        End Set
    End Property

    Public Property ScaleTempL() As Double
        Get
            Return mGraphScale(GR_TEMP).yScaleL
        End Get
        Set(ByVal value As Double)
            mGraphScale(GR_TEMP).yScaleL = value
        End Set
    End Property

    Public Property DrawRange() As Integer
        Get
            Return mDrawRange
        End Get
        Set(ByVal value As Integer)
            mDrawRange = value
        End Set
    End Property

    ''' <summary>
    ''' Last written slot; the upper bound for the indices passed to DrawGraph and returned by
    ''' GetDataTerm.
    ''' </summary>
    Public ReadOnly Property StoreIndex() As Integer
        Get
            Return mStoreIndex
        End Get
    End Property

    Public ReadOnly Property StartDateTime() As Date
        Get
            ' Before any sample is stored this returns the current time; otherwise it returns the
            ' oldest sample still in the table.
            If mNextIndex = 0 Then
                Return Date.Now
            Else
                Return mDrawData(0).DateA
            End If
        End Get
    End Property

    Public ReadOnly Property FinishDateTime() As Date
        Get
            ' Checks mStoreIndex, so with only one sample, stored in slot 0, this still returns
            ' the current time.
            If mStoreIndex = 0 Then
                Return Date.Now
            Else
                Return mDrawData(mStoreIndex).DateA
            End If
        End Get
    End Property

End Class
