' Polls the serial port one checked device at a time, writes log records and graph points, and
' keeps the form's buttons, grid state column and status bar in step with the port and run state.
' The start button leads through StartMonitor to GetLogDevices, which builds mLogDevicesA from the
' grid's use column. RequestReady then disables settings, opens each device's log through
' RequestInit and ReadyDataLog, sets the minute window, and enters LogRun through RequestStart.
' LogRun loops on the UI thread, pumping events, until mBlnLogFinish is set by RequestStop, which
' a stop click or CheckLogRun's window check can call. Shared form fields carry the state: the
' device list, the pDeviceIndex cursor, the run flags, per-device mLogInterval due times and
' mHTUnitInfo, where SerialNum 0 means model info must be read again.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'ログ関連

    '通信状況：リクエストのステータスバーに表示する

    'ステータスバー：タイマーバーの文字

    'フォームのクローズ中であることを示す：RequestStop関数内でMySerial.Close()を実行した時、エラーが発生している

    'DEBUG

    '----------------------------------------------------------------------
    ' 関数名：SetLogTerm
    ' 機能　：ログの期間の設定
    ' 公開　：Private
    ' 引数　：_passMin 経過時間
    ' 戻値　：なし
    ' 機能説明：
    '   ログ方式、終了時刻によってログの時間をセットする
    ' 備考：
    Private Sub SetLogTerm(Optional ByVal _passMin As Integer = 0)
        Dim strValueLogTerm As String           '表示文字列
        Dim intLogMethod As Integer

        ' Entry 0's log settings govern the whole run; CheckLogRun, RequestReadyTerm and LogRun
        ' read the same entry.
        intLogMethod = mDataLog(0).LogMethod
        If clsDataLog.LOGMETHOD_PERIOD <> intLogMethod Then
            ' Every method other than the period one shows elapsed over configured minutes, e.g.
            ' _passMin 12 and LogMinutes 60 give "12 / 60分".
            strValueLogTerm = CStr(_passMin) & " / " & mDataLog(0).LogMinutes.ToString() & "分"
        Else
            Dim arrFrom() As String
            ' The start and end times are split on colons and the seconds dropped, so 08:30:00 and
            ' 17:00:00 show as "08:30-17:00".
            arrFrom = mDataLog(0).LogStartTime.ToString().Split(":"c)
            Dim arrTo() As String
            arrTo = mDataLog(0).LogEndTime.ToString().Split(":"c)
            strValueLogTerm = (arrFrom(0) & ":" & arrFrom(1)) & "-" & (arrTo(0) & ":" & arrTo(1))
        End If
        ' RequestInit calls this with 0, and in minute mode CheckLogRun calls it on every poll, so
        ' the status bar counts up during a run.
        SetCommTerm(strValueLogTerm)
    End Sub

    '------------------------
    'User Interface イベント関数
    Private Sub btnResetMonitor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetMonitor.Click

        ' With a request cycle above 100 ms, or when not monitoring, the reset runs at once;
        ' otherwise LogRun does it between polls. Example: a 50 ms cycle while monitoring defers it.
        If 100 < mSerialPort.RequestCycle OrElse Not mBlnRequestLog Then
            ResetMonitor()
        Else
            ' LogRun picks this up on a pass where no poll is due, runs ResetMonitor, through
            ' Invoke when off the UI thread, and clears the flag.
            mBlnResetMonitor = True
        End If
        ' Raised in both branches, so every reset click sets it.
        mBlnStopReadRegisterAll = True
    End Sub

    '------------------------
    Private Sub btnPortOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPortOpen.Click
        ' PortOpen toggles: it opens a closed port and closes an open one, and it updates the
        ' controls itself, so the result is not needed here.
        PortOpen()
    End Sub

    Private Function IsPortOpen() As Boolean
        Dim isOpen As Boolean

        ' Returns the live state and shows an error box only when the port is closed.
        isOpen = mSerialPort.IsOpen
        If Not isOpen Then
            System.Windows.Forms.MessageBox.Show("ポート [" & mSerialPort.PortName & "] がオープンされていません。", "通信エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return isOpen
    End Function

    Private Function PortOpen() As Boolean
        Dim blnResult As Boolean

        blnResult = False
        ' The open is attempted only after PortSettings succeeds; a failed settings step leaves
        ' blnResult False and leads to PortClosed.
        If Not mSerialPort.IsOpen Then
            If mSerialPort.PortSettings Then
                blnResult = mSerialPort.PortOpen
            End If
        Else
            'シリアルポートのクローズの教訓
            'クローズ操作は、ポート制御スレッドに干渉するため、管理者画面を無効にする必要あり
            UserTabReady(False)
            ' The run is stopped before the close. RequestStop sets mBlnLogFinish, so a running
            ' LogRun loop leaves after its current pass.
            RequestStop()

            blnResult = mSerialPort.PortClose
        End If

        ' The controls follow blnResult, not a fresh read of IsOpen.
        If blnResult Then
            '成功
            PortOpened()
        Else
            '失敗
            '再度通信状態を確認してから動作のこと
            PortClosed()
        End If

        Return blnResult
    End Function

    Private Sub PortOpened()
        mnuPortSettings.Enabled = False
        btnPortOpen.Text = CAPTION_BUTTON_CLOSE
        btnRequestStart.Enabled = True
        SetCommStatus(COMSTAT_CONNECTED)
    End Sub

    Private Sub PortClosed()
        If mFormClosing Then Exit Sub                   'フォームのクローズ中である
        btnRequestStart.Enabled = False
        ' Reopens the use column that RequestReady made read-only, so devices can be chosen again.
        dgvMonitor1.Columns("ColumnUse").ReadOnly = False
        mnuPortSettings.Enabled = True
        btnPortOpen.Text = CAPTION_BUTTON_OPEN
        SetCommStatus(COMSTAT_DISCONNECT)
        ' Marks each device in the last built mLogDevicesA as stopped; nothing happens when that
        ' array has been erased.
        SetDeviceStatusAll(COMSTAT_STOP)
    End Sub



    ' 関数名：RequestStart_Click
    ' 機能　：Requestの開始（Requestの同時起動ができないという仕様があるため、一度にRequestできない）
    ' 公開　：Private
    ' 引数　：sender
    '       ：e
    ' 説明　：log時間は、最大12時間（long形のミリ秒に変換するため）
    Private Sub btnRequestStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRequestStart.Click
        StartMonitor()
    End Sub

    Private Sub StartMonitor()
        ' The button caption holds the run state: the start caption begins a run, and any other
        ' caption stops one.
        If btnRequestStart.Text = CAPTION_BUTTON_START Then
            If mSerialPort.IsOpen Then
                '引数の動作はRequest動作の設定
                If GetLogDevices() Then
                    ' The user-tab write controls are enabled only while a run is active; the stop
                    ' branch disables them again after RequestStop.
                    UserTabReady(True)
                    RequestReady()
                Else
                    System.Windows.Forms.MessageBox.Show("接続有効な機器がありません。チェックボックスを確認してください", "通信開始エラー", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                End If
            Else
                System.Windows.Forms.MessageBox.Show(mSerialPort.PortName & "のポートがオープンされていません", "通信開始エラー", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            End If
        Else
            RequestStop()
            UserTabReady(False)
        End If
    End Sub

    ' 関数名：GetLogDevices 
    ' 機能　：ログ記録をする機器リストを作る
    ' 公開　：Private
    ' 返値　：Boolean（True;ログ記録開始 False;ログ記録停止）
    ' 機能説明：ログチェックボックスによるログ対象装置を抽出する
    ' 備考　：IDでログを取り始めた時刻として配列に開始したデバイス数をカウント
    Private Function GetLogDevices() As Boolean
        Dim blnResult As Boolean
        Dim deviceIndex As Integer      'dgvMoniterのindex
        Dim deviceIndexa As Integer     'mLoggedDevicesAのindex
        Dim strId As String
        Dim UnitInfo As clsUnit

        blnResult = False
        deviceIndexa = 0

        ' Sized one slot past the grid's last row, then trimmed below to the number of checked
        ' rows.
        Erase mLogDevicesA
        ReDim mLogDevicesA(MAX_DEVICE_INDEX + 1)

        deviceIndex = 0
        Do
            ' Walks rows 0 to MAX_DEVICE_INDEX, so the grid must hold at least that many rows.
            ' Example: rows 0 and 2 checked with IDs "A" and "C" give mLogDevicesA = {"A","C"}.
            If dgvMonitor1.Item("ColumnUse", deviceIndex).Value = True Then
                'Step1　モニター画面からリクエスト追加条件としてのデバイスリスト作成
                mLogDevicesA(deviceIndexa) = dgvMonitor1.Item("ColumnID", deviceIndex).Value
                deviceIndexa += 1

                'Step2　USE チェックボックスによるリクエスト追加時の初期化
                SetLogStatus(deviceIndex, COMSTAT_WAIT)

                'Step3　メーカーIDのポートNO.とロガーshクチンの記憶により、当該ポートの開始時刻を０にリセット
                strId = mNameID(deviceIndex)
                UnitInfo = mHTUnitInfo(strId)
                ' SerialNum 0 makes LogRun read this device's model info again on its first due
                ' poll.
                UnitInfo.SerialNum = 0
                mHTUnitInfo(strId) = UnitInfo
            Else
                SetLogStatus(deviceIndex, COMSTAT_STOP)
            End If
            deviceIndex += 1
        Loop Until deviceIndex > MAX_DEVICE_INDEX

        If 0 < deviceIndexa Then
            ' After trimming, Length equals the number of checked rows, which RequestInit, LogRun
            ' and the graph code index by.
            ReDim Preserve mLogDevicesA(deviceIndexa - 1)
            blnResult = True
        Else
            ' With no checked rows the array becomes Nothing, which is why SetDeviceStatusAll
            ' tests IsArray.
            Erase mLogDevicesA
        End If

        ' Puts LogRun's cursor back on the first listed device.
        pDeviceIndex = 0

        Return blnResult
    End Function

    Private Sub SetDeviceStatusAll(ByVal _stat As String)
        Dim deviceIndex As Integer
        Dim i As Integer

        If IsArray(mLogDevicesA) Then
            For i = 0 To mLogDevicesA.Length - 1
                ' Maps each listed device ID back to its grid row.
                deviceIndex = mHTIndexID(mLogDevicesA(i))
                SetLogStatus(deviceIndex, _stat)
            Next
        End If
    End Sub

    Private Sub SetLogStatus(ByVal _index As Integer, ByVal _stat As String)
        ' The cell is written only on a change, so the repeated same-state calls from each poll
        ' leave it alone.
        If dgvMonitor1.Item("ColumnState", _index).Value <> _stat Then
            dgvMonitor1.Item("ColumnState", _index).Value = _stat
        End If
    End Sub


    ' 関数名：SetCommState
    ' 機能　：ステータスバー通信状況表示
    ' 公開　：Private
    ' 引数　：_portName
    '       ：_state
    '       ：_term
    '       ：_cycle
    ' 説明　：下記プロシージャの__プロシージャを削除し一般化する
    Private Sub SetCommPortName(ByVal _portName As String)
        tssPortName.Text = _portName
    End Sub

    Private Sub SetCommStatus(ByVal _stat As String)
        tssState.Text = _stat
    End Sub

    Private Sub SetCommTerm(ByVal _term As String)
        tssTerm.Text = _term
    End Sub
    Private Sub SetCommRequestCycle(ByVal _cycle As String)
        tssRequestCycle.Text = _cycle
    End Sub

    ' 関数名：RequestReady
    ' 機能　：リクエスト待機
    ' 公開　：Private
    ' 説明　：ログを記録するか否かで遷移先が異なる
    Private Sub RequestReady()

        ' Settings, the file menu, reset and the use column stay locked for the run; RequestStop
        ' re-enables them.
        mnuLogSettings.Enabled = False
        mnuFile.Enabled = False
        btnResetMonitor.Enabled = False
        dgvMonitor1.Columns("ColumnUse").ReadOnly = True

        btnRequestStart.Text = CAPTION_BUTTON_STOP
        SetCommStatus(COMSTAT_RUNNING)

        ' This reads mLogDevicesA, so GetLogDevices must have filled it first.
        DisableGraphic_ManualMode()
        ' Opens each checked device's log and shows term 0. RequestReadyTerm and RequestStart must
        ' follow, because the first poll's CheckLogRun reads the minute window.
        RequestInit()

        ' Clears the no-reply counters for every slot, not only the checked devices.
        For i = 0 To mNoReplyTimes.Length - 1
            mNoReplyTimes(i) = 0
        Next

        ClearDebug()

        'ログのファイル生成、ログ期間（分指定の場合)
        RequestReadyTerm()
        'Requestの開始（フラグをセットすれば良い）
        RequestStart()
    End Sub

    Private Sub UserTabReady(ByVal _ready As Boolean)
        ' One flag drives every user-tab write, tare, reset, lock and auto-setpoint control.
        btnUserGasWr1.Enabled = _ready
        btnUserGasWr2.Enabled = _ready
        btnUserGasWr3.Enabled = _ready
        btnUserZeroBandWr1.Enabled = _ready
        btnUserZeroBandWr2.Enabled = _ready
        btnUserZeroBandWr3.Enabled = _ready
        btnUserFlowAveWr1.Enabled = _ready
        btnUserFlowAveWr2.Enabled = _ready
        btnUserFlowAveWr3.Enabled = _ready
        btnUserPressAveWr1.Enabled = _ready
        btnUserPressAveWr2.Enabled = _ready
        btnUserPressAveWr3.Enabled = _ready
        btnUserSetptWr1.Enabled = _ready
        btnUserSetptWr2.Enabled = _ready
        btnUserSetptWr3.Enabled = _ready
        btnUserTare1.Enabled = _ready
        btnUserTare2.Enabled = _ready
        btnUserTare3.Enabled = _ready
        btnUserReset1.Enabled = _ready
        btnUserReset2.Enabled = _ready
        btnUserReset3.Enabled = _ready
        chkUserLock1.Enabled = _ready
        chkUserLock2.Enabled = _ready
        chkUserLock3.Enabled = _ready
        btnUserSetptAuto1Start.Enabled = _ready
        btnSetptAuto1Start.Enabled = _ready
    End Sub

    Private Sub DisableGraphic_ManualMode()
        chkScrollBar.Enabled = True             '有効／無効の判定
        EnableGraphScrollBar(chkScrollBar.Checked)
        ' MaxDate is raised first, because DateTimePicker rejects a MinDate set above its MaxDate.
        dtpLogStart.MaxDate = DateTime.MaxValue.AddYears(-10)
        ' The combo index is a position in mLogDevicesA. Example: index 1 with list {"A","C"} uses
        ' the graph of C's grid row.
        If -1 < cmbDeviceName.SelectedIndex AndAlso cmbDeviceName.SelectedIndex < mLogDevicesA.Length Then
            dtpLogStart.MinDate = mGraphic(mHTIndexID.Item(mLogDevicesA(cmbDeviceName.SelectedIndex))).StartDateTime
        Else
            dtpLogStart.MinDate = Date.Now()
        End If
        ' Clamps the picker value into its new lower bound.
        If dtpLogStart.Value < dtpLogStart.MinDate Then dtpLogStart.Value = dtpLogStart.MinDate
        dtpLogStart.Checked = False
        dtpLogStart.Enabled = False
        dtpLogTerm.Enabled = False
        btnDrawTerm.Enabled = False

    End Sub

    Private Sub EnableGraphic_ManualMode()
        chkScrollBar.Enabled = False            'スクロールバーは必須状態
        ' The scrollbar is active only when no manual start date is checked.
        hscGraph.Enabled = Not dtpLogStart.Checked

        '------------------------------------
        ' 現在のデータ点数とページの関係
        ' リクエスト停止値：最終値を持つ
        ' リクエスト中　：現在値に更新中である
        If hscGraph.Enabled AndAlso cmbDeviceName.SelectedIndex <> -1 Then
            ' The scrollbar's range is the stored point count and its position the graph's current
            ' draw index, so after a stop it can page through the run.
            hscGraph.Maximum = mGraphic(mHTIndexID.Item(mLogDevicesA(cmbDeviceName.SelectedIndex))).StoreIndex
            hscGraph.Value = mGraphic(mHTIndexID.Item(mLogDevicesA(cmbDeviceName.SelectedIndex))).DrawIndex(-1, pDrawXOffset, Nothing)
        End If

        ' With no device selected, the end bound falls back to the current time.
        If -1 < cmbDeviceName.SelectedIndex Then
            dtpLogTerm.MaxDate = mGraphic(mHTIndexID.Item(mLogDevicesA(cmbDeviceName.SelectedIndex))).FinishDateTime
        Else
            dtpLogTerm.MaxDate = Date.Now()
        End If
        ' One second below the end bound, so a chosen start is always earlier than the latest end,
        ' but not below the start bound when the run lasted under a second.
        dtpLogStart.MaxDate = If(dtpLogTerm.MaxDate.AddSeconds(-1) < dtpLogStart.MinDate, dtpLogStart.MinDate, dtpLogTerm.MaxDate.AddSeconds(-1))
        dtpLogStart.Enabled = True
        dtpLogTerm.Enabled = dtpLogStart.Checked
        btnDrawTerm.Enabled = dtpLogStart.Checked
        btnDrawTerm.Enabled = False
    End Sub

    ' 関数名：RequestReadyTerm
    ' 機能　：ログを作る時、期間設定が分の時の期間を決定する
    ' 公開　：Private
    Private Sub RequestReadyTerm()
        Select Case mDataLog(0).LogMethod
            Case clsDataLog.LOGMETHOD_MINUTE
                ' The window starts now and runs LogMinutes, e.g. 10:00 and 30 give an end of
                ' 10:30. The period method needs nothing here, because CheckLogRun compares the
                ' time of day directly.
                mLogPeriodMinStr = Date.Now
                mLogPeriodMinEnd = mLogPeriodMinStr.AddMinutes(mDataLog(0).LogMinutes)
            Case clsDataLog.LOGMETHOD_PERIOD
                'NOP

        End Select
    End Sub

    Private Sub RequestStart()
        ' Set before DisableAdmin, which receives the negated flag: False when starting, True from
        ' RequestStop.
        mBlnRequestLog = True
        'Started
        DisableAdmin(Not mBlnRequestLog)

        ' Cleared so the LogRun loop condition holds until RequestStop sets it again.
        mBlnLogFinish = False
        ' Makes every device's first free-timing log write due at once.
        For i = 0 To MAX_DEVICE_INDEX
            mLogInterval(i) = Date.Now
        Next

        ' LogRun does not return until the run ends, so this call and the click that started it
        ' stay on the stack. The form responds only through its DoEvents calls.
        LogRun()
    End Sub
    Private Sub RequestInit()
        Dim strId As String
        Dim intIndexDeviceID As Integer

        ' Assumes a non-empty list, which GetLogDevices guarantees by returning True only then.
        For i = 0 To mLogDevicesA.Length - 1
            strId = mLogDevicesA(i)
            intIndexDeviceID = mHTIndexID(strId)
            ReadyDataLog(intIndexDeviceID)
        Next
        SetLogTerm(0)
    End Sub

    ' 関数名：RequestStop
    ' 機能　：データ収録停止
    ' 公開　：Private
    ' 説明　：初期化ボタン動作と重複している
    Private Sub RequestStop()
        If mFormClosing Then Exit Sub
        '-----------------------------
        mBlnLogFinish = True
        SetCommStatus(COMSTAT_CONNECTED)
        ' Listed devices go back to wait, while the port itself stays connected.
        SetDeviceStatusAll(COMSTAT_WAIT)
        btnRequestStart.Enabled = True
        btnRequestStart.Text = CAPTION_BUTTON_START
        dgvMonitor1.Columns("ColumnUse").ReadOnly = False
        mnuLogSettings.Enabled = True
        mnuFile.Enabled = True
        ' Now that the data is final, the manual graph range and scrollbar paging become
        ' available.
        EnableGraphic_ManualMode()

        ' 初期化ボタンがあることによってはぶいても良い
        btnResetMonitor.Enabled = True
        mBlnRequestLog = False
        DisableAdmin(Not mBlnRequestLog)

    End Sub

    Private Sub ReadyDataLog(ByVal _id As Integer)
        Dim strHeader As String
        Dim i As Integer

        'ヘッダーの作成
        strHeader = CAPTION_LOGTITLE & "," _
        & dgvMonitor1.Columns("ColumnDisp1").HeaderText & "," _
        & dgvMonitor1.Columns("ColumnDisp2").HeaderText & "," _
        & dgvMonitor1.Columns("ColumnDisp3").HeaderText & "," _
        & dgvMonitor1.Columns("ColumnDisp4").HeaderText & "," _
        & dgvMonitor1.Columns("ColumnSetpt").HeaderText & "," _
        & dgvMonitor1.Columns("ColumnGas").HeaderText

        '共通項目
        i = _id
        ' _id is at once the grid row and the index into mDataLog and mGraphic.
        mDataLog(i).DeviceName = dgvMonitor1.Item("ColumnName", _id).Value
        ' The header line is the log title followed by six grid column header texts, all
        ' comma-separated.
        mDataLog(i).LogStart(strHeader)

        ' Without this checkbox, the new run's points are added to the previous run's graph.
        If chkGraphClear.Checked Then
            mGraphic(i).ClearData()
        End If
    End Sub

    ''' <summary>
    ''' Runs the whole acquisition on the calling thread: each pass handles free-timing logging,
    ''' pending redraws and, when due, one poll of the device at the cursor.
    ''' </summary>
    Public Sub LogRun()
        Dim indexId As Integer
        Dim arrayPos As Integer

        'ポート制御をするcurrentTimeとシリアルポートタイミングのnextRequestTime（発火タイミング制御）
        Dim currentTime As Date
        Dim nextRequestTime As Date

        Dim blnTopDraw As Boolean
        Dim blnTopRegister As Boolean

        currentTime = Date.Now
        ' nextRequestTime starts at now, so the first pass polls at once.
        nextRequestTime = currentTime
        blnTopDraw = False
        blnTopRegister = False
        Dim strId As String
        Dim UnitInfo As clsUnit
        Dim blnLogTerm As Boolean = False   ' whether the last check found the run inside its window
        ' Moves the cursor to the next device. Wrapping back to 0 marks one full round over the
        ' device list. Only then may the graph and register views redraw.
        Dim nextDevice As Action = Sub()
                                       arrayPos += 1
                                       If arrayPos >= mLogDevicesA.Length Then
                                           arrayPos = 0
                                           blnTopDraw = True
                                           blnTopRegister = True
                                       End If
                                   End Sub

        Do
            'ログをテキストに出力する
            arrayPos = pDeviceIndex
            ' arrayPos is reloaded from pDeviceIndex on every pass, so a nextDevice move only
            ' lasts once the poll branch stores it back.
            indexId = mHTIndexID.Item(mLogDevicesA(arrayPos))

            ' Periodic logging is checked on every pass, apart from the poll timing, and only for
            ' the device at the cursor, while the run is inside its window.
            If blnLogTerm AndAlso mDataLog(0).LogCycle = clsDataLog.LOGTIMING_FREE Then
                If Date.Now < mLogInterval(indexId) Then
                Else
                    WriteGraphRecord(indexId)
                    WriteLog(indexId, 0, 0, "")
                    ' The next due time advances from the previous due time, not from now.
                    ' Example: a 10 s cycle due at 12:00:00 and written at 12:00:03 comes due
                    ' again at 12:00:10.
                    mLogInterval(indexId) = mLogInterval(indexId).AddSeconds(mDataLog(0).LogCycleSec)
                End If
            End If
            'データのスクロール処理
            If (tabMain.SelectedIndex = TABPAGE_GRAPHIC) AndAlso blnTopDraw Then
                ' The redraw waits for a full round of the list. If another tab is shown, the flag
                ' stays set and drawing happens once the graph tab is selected.
                DrawGraphic()
                blnTopDraw = False
            End If
            ' レジスター一覧のスクロール処理
            If (tabMain.SelectedIndex = TABPAGE_ADMIN) AndAlso blnTopRegister Then
                Get_MonitorRegister()
                blnTopRegister = False
            End If

            ' The schedule advances by RequestCycle from the last scheduled time and fires 2 ms
            ' early. Example: at 100 ms, a poll scheduled at 0 sets the next to 100, due from 98.
            If nextRequestTime <= Date.Now Then

                ' 発火タイミングを算出し、コントロールへ表示
                currentTime = currentTime.AddMilliseconds(mSerialPort.RequestCycle)

                ' リクエストウェイト時間
                nextRequestTime = currentTime.AddMilliseconds(-2)

                If mSerialPort.IsOpen Then
                    ' CheckLogRun itself calls RequestStop once the window has passed, and it
                    ' returns False.
                    blnLogTerm = CheckLogRun()
                    If blnLogTerm Then
                        ' 機能：ログデバイスチェックボックスがOnで、時間条件が満足されたときの処理
                        strId = mNameID(indexId)
                        UnitInfo = mHTUnitInfo(strId)
                        ' On SerialNum 0 only the model info is read and the cursor stays put, so
                        ' the same device gets its data read at the next due poll.
                        If UnitInfo.SerialNum = 0 Then
                            ' リビジョンアップの判定
                            If Get_ModelInfo(UnitInfo, strId) Then
                                mHTUnitInfo(strId) = UnitInfo
                                mDataLog(indexId).DeviceSerial = UnitInfo.SerialNum
                                ' Records the serial for the log and shows the device's gas in the
                                ' grid.
                                Get_Fluid(indexId, UnitInfo.ModelType, UnitInfo.SoftVerMajor)
                            Else
                                mHTUnitInfo(strId) = UnitInfo
                                SetLogStatus(indexId, COMSTAT_NOREPLY)  '応答なし
                            End If
                        ElseIf UnitInfo.SerialNum = -1 Then
                            ' DLF: a unit that did not answer its model-info read is passed over.
                            nextDevice()
                        Else
                            ' 切替判定（ACS)（シリアルで表示）

                            'Action　書き込み中はRequestを中断する
                            If CommandWrite_Run() = 0 Then
                                ' 非該当
                                Get_Data(indexId, UnitInfo.ModelType)
                                'ユーザー画面のオートセットポイント画面処理
                                UserSetptAuto()
                                ' The cursor moves only after a data read. When CommandWrite_Run
                                ' returns nonzero, this device keeps the cursor for the next due
                                ' poll.
                                nextDevice()

                                ShowDebug()
                            End If
                        End If
                    Else
                        ' 機能：ログデバイスチェックボックスがOnで、時間条件が満足されていないとき
                        SetLogStatus(indexId, COMSTAT_WAIT)
                    End If

                    ' An overrun moves the schedule to now. Example: scheduled at 1000 ms and
                    ' finished at 1250, the next pass polls at once, sets 1350, and the next poll
                    ' is due from 1348. mDebugAdj counts these catch-ups.
                    If currentTime < Date.Now Then
                        currentTime = currentTime.AddMilliseconds((Date.Now - currentTime).TotalMilliseconds)
                        mDebugAdj += 1
                    End If


                    ' Saves the cursor, including a skip past an unanswering unit.
                    pDeviceIndex = arrayPos

                    'Action　書き込み完了後に続けてRequestを起動する
                Else
                    ' エラーポップアップメッセージ
                    ' Requestを停止
                    ' ボタン操作を可能にする
                    System.Windows.Forms.MessageBox.Show("ポート [" & mSerialPort.PortName & "] がオープンされていません。", "通信エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' RequestStop sets mBlnLogFinish, so the loop ends after this pass.
                    RequestStop()
                    PortClosed()
                End If
            Else
                ' すべての処理が終わった後、消化時間を待つ
                If mBlnResetMonitor Then
                    If mBlnResetMonitor Then
                        ' Invoke is used only when the loop is not on the form's thread.
                        If Me.InvokeRequired = True Then
                            Dim MD As New MethodDelegate0(AddressOf ResetMonitor)
                            Me.Invoke(MD)
                        Else
                            ResetMonitor()
                        End If

                        mBlnResetMonitor = False
                    End If

                Else
                    ' The short sleep on idle passes keeps the loop from spinning at full speed
                    ' between polls.
                    Threading.Thread.Sleep(5)
                End If
            End If
            ' The receive log is copied to the text box on every pass.
            rtbReceiveLog.Text = mSerialPort.ReceiveLog
            ' Stop, reset and tab clicks run inside this call; they change the flags and tab index
            ' that this loop reads.
            Application.DoEvents()

        Loop While mBlnLogFinish = False
    End Sub



    Private Function CheckLogRun() As Boolean
        Dim blnResult As Boolean
        Dim tmNow As Date
        Dim tsTime As TimeSpan

        blnResult = False
        tmNow = Date.Now
        ' Keeps only the hour, minute and second of now, for comparison with the period bounds.
        tsTime = New TimeSpan(tmNow.Hour, tmNow.Minute, tmNow.Second)

        Select Case mDataLog(0).LogMethod
            Case clsDataLog.LOGMETHOD_MINUTE
                ' With LogMinutes 0 the end equals the start, so logging never ends by time and
                ' only elapsed minutes are shown.
                If mLogPeriodMinStr = mLogPeriodMinEnd Then
                    tsTime = tmNow.Subtract(mLogPeriodMinStr)
                    SetLogTerm(CInt(tsTime.TotalMinutes))
                    blnResult = True
                ElseIf tmNow <= mLogPeriodMinEnd Then
                    tsTime = tmNow.Subtract(mLogPeriodMinStr)
                    SetLogTerm(CInt(tsTime.TotalMinutes))
                    blnResult = True
                Else
                    '終了
                    blnResult = False
                    mBlnLogFinish = True
                    RequestStop()
                End If

            Case clsDataLog.LOGMETHOD_PERIOD

                ' Both bounds are inclusive. A check before the start returns False without
                ' stopping, so LogRun keeps waiting and shows wait.
                If (mDataLog(0).LogStartTime <= tsTime) AndAlso (tsTime <= mDataLog(0).LogEndTime) Then
                    blnResult = True
                ElseIf mDataLog(0).LogEndTime < tsTime Then
                    blnResult = False
                    mBlnLogFinish = True
                    RequestStop()
                Else
                    blnResult = False
                End If

        End Select

        Return blnResult
    End Function

    Private Function Get_Data(ByVal _index As Integer, ByVal _type As String) As Boolean
        Dim blnResult As Boolean
        Dim strKeyId As String
        Dim intTryTimes As Integer

        blnResult = False
        intTryTimes = 0

        ' The device key comes from the grid row's entry in mNameID.
        strKeyId = mNameID(_index)

        '通信結果を求める
        Dim sw As Stopwatch = New Stopwatch


        If _index < 0 Then
            '処理終了
        Else
            If mSerialPort.IsOpen Then
                Dim strData As String

                strData = ""
                sw.Start()
                Dim blnWrite As Boolean
                blnWrite = False
                '受信できる
                For intTryTimes = 1 To REQUEST_RETRY
                    ' Up to REQUEST_RETRY attempts. After Exit For, intTryTimes holds the attempt
                    ' that succeeded, which the debug log records.
                    blnWrite = mSerialPort.RequestData(strKeyId, strData)
                    If blnWrite = True Then
                        blnResult = True
                        Exit For
                    End If
                Next

                ' Only when every attempt fails is a miss counted through RequestNoReply; a reply
                ' that DisplayData rejects returns False without counting.
                If blnResult = True Then
                    ' 必要がある項目を変換し、表示する
                    Dim intIndexID As Integer

                    ' DisplayData converts and shows the reply and returns its grid row, or -1
                    ' when the reply maps to none.
                    intIndexID = DisplayData(strData, strKeyId, _type)

                    If -1 < intIndexID Then
                        'Fix No reply condition
                        SetLogStatus(intIndexID, COMSTAT_RUNNING)   '監視中

                        ' In sync timing, each successful read writes one graph and log record;
                        ' free timing is handled by LogRun's due-time check.
                        If mDataLog(0).LogCycle = clsDataLog.LOGTIMING_SYNC Then
                            WriteGraphRecord(intIndexID)

                            If DEBUG_LOG = 0 Then
                                WriteLog(intIndexID, 0, 0, "")
                            Else
                                ' The debug form adds the elapsed milliseconds plus one, the
                                ' attempt count and the raw reply.
                                WriteLog(intIndexID, sw.ElapsedMilliseconds + 1, intTryTimes, strData)
                            End If


                        End If
                        ' A good reply restarts the consecutive no-reply count.
                        mNoReplyTimes(intIndexID) = 0
                        blnResult = True
                    Else
                        'No reply
                        blnResult = False
                    End If

                Else
                    ' 受信できない　失敗時の処理を実施
                    '   機能：Noreplyのあるときの処理を実施する
                    RequestNoReply(_index)
                End If
            End If
        End If
        sw.Stop()

        Return blnResult

    End Function

    Private Function CheckLogInterval(ByVal _index As Integer) As Boolean
        Dim blnResult As Boolean

        ' True unless free timing is set and the due time has not come. When due, the next due
        ' time advances by LogCycleSec, the same rule as LogRun's inline check.
        blnResult = True
        '機能：ログ取得を行うか否かIntervalをチェックしてから行う
        If mDataLog(0).LogCycle = clsDataLog.LOGTIMING_FREE Then
            If Date.Now < mLogInterval(_index) Then
                blnResult = False
            Else
                mLogInterval(_index) = mLogInterval(_index).AddSeconds(mDataLog(0).LogCycleSec)
            End If
        End If

        Return blnResult
    End Function


    Private Function Get_Fluid(ByVal _index As Integer, ByVal _type As String, Optional ByVal _ver As Integer = FUNC6V_ENABLE_VER) As Boolean
        Dim blnResult As Boolean
        Dim intGasNo As Integer
        Dim dblZeroBand As Double

        blnResult = False
        ': 結果が有効：＊事前にチェックしておくこと

        Select Case _type
            Case "M", "MC", "MCR", "MB"
                If mSerialPort.IsOpen Then
                    ' At or above FUNC6V_ENABLE_VER the gas number comes from one register read,
                    ' below it from the older read. A call without _ver takes the first path.
                    If FUNC6V_ENABLE_VER <= _ver Then
                        ' Modbus コマンド
                        blnResult = Read_RegN(mNameID(_index), &H7D, intGasNo, "")    '0x7Dは125(125h,295)

                    Else
                        ' 通常コマンド
                        blnResult = Read_Reg46(mNameID(_index), dblZeroBand, intGasNo, "")    '0x07E（3.5/4.3)

                    End If
                    If blnResult Then
                        ' The gas number indexes mGasTable for the shown name. With the port
                        ' closed, these types return False and leave the cell unchanged.
                        dgvMonitor1.Item("ColumnGas", _index).Value = mGasTable(intGasNo)
                        blnResult = True
                    Else
                        blnResult = False
                    End If
                End If

            Case "L", "LC", "LCR", "LB"
                ' The L types show Water without touching the port.
                dgvMonitor1.Item("ColumnGas", _index).Value = "Water"
                blnResult = True

            Case Else
                ' Any other type shows a dash and still reports success.
                dgvMonitor1.Item("ColumnGas", _index).Value = "-"
                blnResult = True

        End Select

        Return blnResult
    End Function


    ' 関数名：RequestNoReply
    ' 機能　：相手から該当する応答がないときの処理
    ' 公開　：Private
    ' 引数　：_index
    ' 説明　：
    Private Sub RequestNoReply(ByVal _index As Integer)
        mNoReplyTimes(_index) += 1
        ' The state changes only after the count exceeds ERR_NOREPLY_COUNT. With a limit of 3, the
        ' fourth consecutive failure shows no reply.
        If ERR_NOREPLY_COUNT < mNoReplyTimes(_index) Then
            SetLogStatus(_index, COMSTAT_NOREPLY)
        End If
    End Sub
End Class
