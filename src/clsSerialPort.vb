' Wraps one SerialPort for a line-based request and response protocol in which each sent command
' ends with a carriage return, and a reply counts as complete once a carriage return arrives. The
' constructor sets defaults and lets LoadSettings override them from a text file holding one value
' per line. Only after that does it map the stored parity and stop-bit labels onto the port, and
' SaveSettings writes the same lines back in the same order. Callers set properties, check them
' with PortSettings and call PortOpen. They then use the command helpers, each of which builds a
' command string and retries PortSendReceive up to three times. Each exchange prepends its
' received text to a receive log capped at about 1000 lines.
Imports System.IO
Imports System.Windows.Forms
Imports System.Text

Public Class clsSerialPort
    '***定数
    Private Const CLASS_NAME As String = "clsSerialPort"

    Private Const FILEEXT_PORT As String = ".dat"                   '環境ファイル拡張子

    Private Const FILETITLE_PORT As String = "env_port"

    Private Const ENCODE_SHIFTJIS As Integer = 932

    Private Const INIT_PORT_BAUDRATE As String = "19200"            'ボーレート初期値
    Private Const INIT_PORT_DATABITS As String = "8"                'データビット初期値
    Private Const INIT_PORT_PARITY As String = "なし"               'パリティー初期値
    Private Const INIT_PORT_STOPBITS As String = "1"                'ストップビット初期値
    Private Const INIT_PORT_HANDSHAKE As String = "なし"            'フロー制御初期値
    Private Const INIT_SEND_CYCLE As Integer = 100                   'リクエスト送信間隔初期値

    ''' <summary>
    ''' Reply timeouts in milliseconds for PortSendReceive, by command family: 500 for RequestData,
    ''' 1000 for register, unit-label and version reads, and 2000 for writes and the full-scale and
    ''' serial-number reads.
    ''' </summary>
    Private Const INIT_DATRD_TIMEOUT As Integer = 500
    Private Const INIT_REGRD_TIMEOUT As Integer = 1000
    Private Const INIT_REGWR_TIMEOUT As Integer = 2000

    ''' <summary>
    ''' Line terminators used both to normalise the settings file and to frame the protocol; a reply
    ''' is complete once a CR arrives.
    ''' </summary>
    Public Const CODE_ASC_LF As String = ControlChars.Lf
    Public Const CODE_ASC_CR As String = ControlChars.Cr

    ''' <summary>
    ''' Total number of attempts, not extra retries: each helper's Do loop stops after the third
    ''' failed PortSendReceive.
    ''' </summary>
    Private Const SEND_RETRY As Integer = 3                             '未受信時コマンド再送回数
    ''' <summary>
    ''' Cap on the number of CR-terminated lines kept in mReceiveLog; SaveSettings also writes it as
    ''' the eighth settings line, which LoadSettings never reads back.
    ''' </summary>
    Private Const MAX_LOG_LINE As Integer = 1000                    'ログファイル・ウィンドウログサイズ
    Private Const WAIT_WRITE_MSEC As Integer = 200                  'ポートライトメソッド発行後の待機時間


    Public REGNUM_GAS As Integer = 46
    '***Private変数
    '環境設定ファイル格納フォルダ
    Private mSettingFolder As String = frmMain.MainPath
    Private mSystPath As String = frmMain.SystemPath

    '文字コード
    Private mEncoding As System.Text.Encoding = frmMain.Encoding

    'シリアルポート
    Private mSerialPort As System.IO.Ports.SerialPort

    ''' <summary>
    ''' Parity maps the Japanese labels for even, odd and none to Parity values, and StopBits maps
    ''' "1" and "2"; the labels, not the enums, are what is stored and saved.
    ''' </summary>
    Private mHTParity As New Hashtable
    Private mHTStopBits As New Hashtable
    ''' <summary>
    ''' Gap allowed between reply chunks once the first chunk has arrived, keyed by baud-rate text;
    ''' each listed rate uses 50 ms.
    ''' </summary>
    Private mHTTimeOut As New Hashtable

    ''' <summary>
    ''' Holds parity and stop bits as their text labels so they can be saved and shown as labels;
    ''' HandShake is never assigned here.
    ''' </summary>
    Private Structure Structure_PortSettings
        Dim Parity As String
        Dim StopBits As String
        Dim HandShake As String
    End Structure
    Private mPortSettings As Structure_PortSettings

    Private mSw As New Stopwatch

    ''' <summary>
    ''' Both values are only stored, loaded and saved here; nothing in this class uses them for
    ''' timing or indexing.
    ''' </summary>
    Private mRequestCycle As Integer = INIT_SEND_CYCLE
    Private mBaudRateIndex As Integer = 0

    ''' <summary>
    ''' Only mLogReceive is ever filled; ClearLog empties all three.
    ''' </summary>
    Private mLogSending As String = ""
    Private mLogReceive As String = ""
    Private mLogCommuni As String = ""

    ''' <summary>
    ''' Builds the lookup tables, creates the port and applies defaults, then loads the file. Any
    ''' exception is shown as a warning, so the object can still exist with a partly configured
    ''' port.
    ''' </summary>
    Public Sub New()
        Try

            mHTParity.Item("偶数") = System.IO.Ports.Parity.Even
            mHTParity.Item("奇数") = System.IO.Ports.Parity.Odd
            mHTParity.Item("なし") = System.IO.Ports.Parity.None

            mHTStopBits.Item("1") = System.IO.Ports.StopBits.One
            mHTStopBits.Item("2") = System.IO.Ports.StopBits.Two

            mHTTimeOut.Item("115200") = 50
            mHTTimeOut.Item("57600") = 50
            mHTTimeOut.Item("38400") = 50
            mHTTimeOut.Item(INIT_PORT_BAUDRATE) = 50
            mHTTimeOut.Item("9600") = 50

            mSerialPort = New System.IO.Ports.SerialPort

            '***rtsとdtrは高い位置に設定しないと不定になる
            mSerialPort.DtrEnable = False
            mSerialPort.RtsEnable = False

            ' 8 KB buffers in each direction leave room for several replies to queue between
            ' polls.
            mSerialPort.WriteBufferSize = 8192
            mSerialPort.ReadBufferSize = 8192

            ' BaudRate and DataBits are Integer on SerialPort; these string constants rely on VB's
            ' implicit conversion.
            mSerialPort.BaudRate = INIT_PORT_BAUDRATE   'ボーレート設定
            mSerialPort.DataBits = INIT_PORT_DATABITS   'データビット設定
            mPortSettings.Parity = INIT_PORT_PARITY        'パリティ
            mPortSettings.StopBits = INIT_PORT_STOPBITS   'ストップビット
            '***設定ファイル読み込み
            LoadSettings()

            '***パラメータがハッシュテーブルに不適切な場合のエラーを防ぐため精緻終了後に設定
            mSerialPort.Parity = mHTParity(mPortSettings.Parity.ToString)
            ' Must run after LoadSettings so labels read from the file, not just the defaults,
            ' reach the port.
            mSerialPort.StopBits = mHTStopBits(mPortSettings.StopBits.ToString)
            'フロー制御
            mSerialPort.Handshake = System.IO.Ports.Handshake.None

            'タイムアウト
            mSerialPort.ReadTimeout = INIT_REGRD_TIMEOUT
            ' Both port timeouts are 1000 ms; they bound a single blocking Write or ReadExisting
            ' and are separate from the polling timeouts PortSendReceive uses.
            mSerialPort.WriteTimeout = INIT_REGRD_TIMEOUT
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "New")
        End Try
    End Sub

    '*********************************************************
    Private Function LoadSettings() As Boolean
        ' Returns True only when the file existed and was parsed without an exception; a missing
        ' file leaves every default untouched.
        LoadSettings = False
        ' The path is mSettingFolder plus a backslash if missing, then mSystPath and
        ' "env_port.dat" appended directly, so mSystPath must carry its own trailing separator
        ' when it names a subfolder.
        Dim fName As String = FILETITLE_PORT & FILEEXT_PORT

        Dim fPath As String = ""
        Try
            '***ファイルパス作成
            fPath = mSettingFolder
            If Right(fPath, 1) <> "\" Then
                fPath = fPath & "\"
            End If
            fPath = fPath & mSystPath & fName

            '***ファイルの存在確認
            If File.Exists(fPath) = True Then
                Dim fStr As String = ""
                Using sr As New StreamReader(fPath, mEncoding)
                    fStr = sr.ReadToEnd
                End Using
                '***レコード取得
                fStr = fStr.Replace(CODE_ASC_CR & CODE_ASC_LF, CODE_ASC_CR).Replace(CODE_ASC_LF, CODE_ASC_CR)
                Dim Records() As String = fStr.Split(CODE_ASC_CR)

                Dim fCount As Integer = 0
                ' The last split element is excluded: for a file of 8 CRLF-ended lines, Split
                ' yields 9 elements, fLen is 8, and indexes 0 to 6 all qualify. A single line with
                ' no terminator gives fLen 0, so nothing is read.
                Dim fLen As Integer = Records.Length - 1
                ' Each record is applied only when present, and numeric records only when
                ' IsNumeric passes, so a short or partly bad file keeps the defaults for what it
                ' lacks.
                If fCount < fLen Then
                    mSerialPort.PortName = Records(0).ToString
                End If
                fCount += 1
                If fCount < fLen _
                    AndAlso IsNumeric(Records(1)) = True Then
                    mSerialPort.BaudRate = Records(1).ToString
                End If
                fCount += 1
                If fCount < fLen _
                    AndAlso IsNumeric(Records(2)) = True Then
                    mSerialPort.DataBits = Records(2).ToString
                End If
                fCount += 1
                If fCount < fLen _
                    AndAlso Records(3) <> "" Then
                    ' Parity and stop bits are kept as text here; the constructor converts them to
                    ' enums afterwards.
                    mPortSettings.Parity = Records(3).ToString
                End If
                fCount += 1
                If fCount < fLen _
                    AndAlso Records(4) <> "" Then
                    mPortSettings.StopBits = Records(4).ToString
                End If
                fCount += 1
                If fCount < fLen _
                        AndAlso IsNumeric(Records(5)) = True Then
                    mRequestCycle = Records(5)
                End If
                fCount += 1
                If fCount < fLen _
                        AndAlso IsNumeric(Records(6)) = True Then
                    mBaudRateIndex = Records(6)
                End If
                LoadSettings = True
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "LoadSettings [" & fName & "]")
        End Try
    End Function
    ''' <summary>
    ''' 環境ファイルに書込む
    ''' </summary>
    ''' <remarks>不完全</remarks>
    Public Sub SaveSettings()
        ' Writes the values in exactly the order LoadSettings reads them, as indexes 0 to 6;
        ' changing the order on one side breaks the other.
        Dim fOK As Boolean = False
        Dim fPath As String = ""
        Dim fName As String = FILETITLE_PORT & FILEEXT_PORT
        Try
            fPath = mSettingFolder
            '***パス設定
            If Right(fPath, 1) <> "\" Then fPath = fPath & "\"
            fPath = fPath & mSystPath

            '***ファイルの存在確認
            fOK = File.Exists(fPath & fName)
            ' Creates the folder and an empty file first if needed; nothing is written when
            ' creation fails.
            If fOK = False Then
                '***ファイルが存在しない場合は作成する
                fOK = CreateFile(fPath, fName)
            End If

            If fOK = True Then
                ' Passing False to StreamWriter overwrites the whole file rather than appending.
                Using sw As New StreamWriter(fPath & fName, False, mEncoding)
                    sw.WriteLine(mSerialPort.PortName)
                    sw.WriteLine(mSerialPort.BaudRate)
                    sw.WriteLine(mSerialPort.DataBits)
                    sw.WriteLine(mPortSettings.Parity)
                    sw.WriteLine(mPortSettings.StopBits)
                    sw.WriteLine(mRequestCycle)
                    sw.WriteLine(mBaudRateIndex)
                    sw.WriteLine(MAX_LOG_LINE)
                End Using
            End If

        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "SaveSettings [" & fName & "]")
        End Try
    End Sub
    '*********************************************************
    Private Function CreateFile(ByVal _filePath As String, ByVal _fileTitle As String) As Boolean
        ' Creates the directory (a no-op if it exists) and an empty file. The result is decided by
        ' re-checking existence at the end, so a failure after the file appears still returns
        ' True.
        Dim fs As FileStream = Nothing
        Try
            If File.Exists(_filePath & _fileTitle) = False Then
                Try
                    Directory.CreateDirectory(_filePath)
                    fs = File.Create(_filePath & _fileTitle)

                Finally
                    If Not (fs Is Nothing) Then
                        fs.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "CreateFile [" & _fileTitle & "]")
        Finally
            If Not (fs Is Nothing) Then
                fs.Dispose()
            End If
        End Try
        Return File.Exists(_filePath & _fileTitle)
    End Function

    '*********************************************************
    ''' <summary>
    ''' COMポートクローズ
    ''' </summary>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Public Function PortClose() As Boolean
        ' Discards both buffers and drains anything still waiting before closing. The return value
        ' is whether the port is still open, so False means the close succeeded or the port was
        ' already closed.
        Try
            'ポートがオープンしていなければ終了
            If mSerialPort.IsOpen = True Then
                mSerialPort.DiscardOutBuffer()
                mSerialPort.DiscardInBuffer()
                ReadPending()
                mSerialPort.Close()
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "PortClose")
        End Try
        Return mSerialPort.IsOpen()
    End Function
    ''' <summary>
    ''' COMポートオープン
    ''' </summary>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Public Function PortOpen() As Boolean
        Try
            ' Opening an already open port does nothing. After a fresh open, stale bytes in both
            ' directions are dropped so the first reply is not mixed with old data.
            If mSerialPort.IsOpen() = False Then
                mSerialPort.Open()
                If mSerialPort.IsOpen() = True Then
                    mSerialPort.DiscardOutBuffer()
                    mSerialPort.DiscardInBuffer()
                    ReadPending()
                Else
                    MsgBox("ポート" & mSerialPort.PortName & "のオープンに失敗しました。" _
                     , MsgBoxStyle.Exclamation, "ポートオープンエラー")
                End If
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "PortOpen")
        End Try
        Return mSerialPort.IsOpen()
    End Function
    ''' <summary>
    ''' 通信ポート設定
    ''' </summary>
    ''' <returns>成否</returns>
    ''' <remarks>ポート、ボーレートの指定は必須です</remarks>
    Public Function PortSettings() As Boolean
        ' Only checks that the port is closed and has a non-empty name; it changes no setting. It
        ' returns True only in that case, otherwise it shows a message.
        Dim fOK As Boolean = False
        Try
            If mSerialPort.IsOpen() = False Then
                'ポートが設定されていなければエラーを返します
                If mSerialPort.PortName = "" Then
                    PortSettingCheckErrMessage("COMポート")
                Else
                    fOK = True
                End If
            Else
                MessageBox.Show(mSerialPort.PortName & "はすでにオープンされています。" _
                    , "ポート設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "PortSettings")
        End Try

        Return fOK
    End Function
    Private Sub PortSettingCheckErrMessage(ByVal _caption As String)
        MsgBox(_caption & "の設定を確認してください。" _
               , MsgBoxStyle.Exclamation, "ポート設定エラー")
    End Sub
    ''' <summary>
    ''' The text waiting in the input buffer, or "" when there is none. Mono's ReadExisting with
    ''' nothing waiting blocks for ReadTimeout and then throws, so it is called only when bytes wait.
    ''' </summary>
    Private Function ReadPending() As String
        Return If(mSerialPort.BytesToRead > 0, mSerialPort.ReadExisting(), "")
    End Function
    ''' <summary>
    ''' Sends _send plus CR, waits for the output buffer to drain, then polls input until the
    ''' accumulated text contains a CR. On success _recv is the text before the last CR; otherwise
    ''' _recv is "" and the result is False.
    ''' </summary>
    Private Function PortSendReceive(ByVal _id As String, ByVal _send As String, ByRef _recv As String, ByVal _timeout As Integer) As Boolean
        Dim fBuf As String = ""
        Dim fReceived As String = ""
        Dim fOK As Boolean = False
        Dim fWait As Integer
        Try
            If mSerialPort.IsOpen = True Then

                '*** バッファを捨てる
                fBuf = ReadPending()

                mSw.Restart()
                '*** 送信完了待ち

                Do While mSw.ElapsedMilliseconds < fWait
                Loop

                '***送信
                mSerialPort.Write(_send & CODE_ASC_CR)

                mSw.Restart()

                ' Busy-waits without sleeping, bounded by the same _timeout, so a stuck output
                ' buffer cannot hang the call.
                Do Until (mSerialPort.BytesToWrite <= 0) OrElse (mSw.ElapsedMilliseconds >= _timeout)
                Loop

                mSw.Restart()

                ' The first chunk gets the full caller timeout, for example 1000 ms for ReadReg.
                ' After each chunk _timeout drops to the per-baud gap and the clock restarts, so
                ' at 19200 a reply stalling for more than 50 ms mid-line ends the wait.
                Do Until mSw.ElapsedMilliseconds > _timeout

                    If mSerialPort.IsOpen() = False Then
                        Exit Do
                    End If

                    fBuf = ReadPending()

                    If fBuf <> "" Then
                        fReceived = fReceived & fBuf

                        ' Any CR anywhere in the accumulated text completes the reply; bytes after
                        ' that CR stay in fReceived.
                        If InStrRev(fReceived, ControlChars.Cr) <> 0 Then
                            fOK = True
                            Exit Do
                        End If

                        _timeout = mHTTimeOut(mSerialPort.BaudRate.ToString)
                        mSw.Restart()
                    End If
                Loop

                'ログ作成
                If mLogReceive = "" _
                    OrElse mLogReceive.Length - Replace(mLogReceive, ControlChars.Cr, "").Length < MAX_LOG_LINE Then
                    mLogReceive = fReceived & mLogReceive
                Else
                    ' At the cap, drops the oldest line: "X\rY\rZ\r" becomes "X\rY\rZ" and then
                    ' "X\rY\r", and the new text is prepended. One line leaves per call, so the
                    ' count stays near the cap.
                    mLogReceive = Left(mLogReceive, InStrRev(mLogReceive, ControlChars.Cr) - 1)
                    mLogReceive = fReceived & Left(mLogReceive, InStrRev(mLogReceive, ControlChars.Cr))
                End If

            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "PortWriteRead [" & _id & "]")
        Finally
            mSw.Stop()
        End Try

        If fOK = True Then
            '応答を返す
            Dim fPos As Integer = InStrRev(fReceived, ControlChars.Cr)
            _recv = Left(fReceived, fPos - 1)
        Else
            _recv = ""
        End If

        Return fOK

    End Function
    ''' <summary>
    ''' リクエストコマンド送信
    ''' </summary>
    ''' <param name="_id"></param>
    ''' <param name="_recv"></param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Public Function RequestData(ByVal _id As String, ByRef _recv As String) As Boolean
        ' Sends the bare id as the command and allows 500 ms per attempt. Like the helpers below,
        ' it runs up to SEND_RETRY attempts and stops at the first success.
        Dim fRetry As Integer = 0
        Dim fOK As Boolean = False
        Dim fCmd As String = _id
        Try
            Do
                fOK = PortSendReceive(_id, fCmd, _recv, INIT_DATRD_TIMEOUT)
                fRetry += 1
            Loop While fOK = False AndAlso fRetry < SEND_RETRY
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "RequestData [" & _id & "]")
        End Try
        Return fOK
    End Function
    Public Function ReadFullScale(ByVal _id As String, ByRef _recv As String) As Boolean
        Dim fRetry As Integer = 0
        Dim fOK As Boolean = False
        ' The command is the id followed by "??D05", for example "01??D05", with CR added by
        ' PortSendReceive; the helper allows 2000 ms per attempt.
        Dim fCmd As String = _id & "??D05"

        Try
            Do
                fOK = PortSendReceive(_id, fCmd, _recv, INIT_REGWR_TIMEOUT)
                fRetry += 1
            Loop While fOK = False AndAlso fRetry < SEND_RETRY
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "ReadFS [" & _id & "]")
        End Try
        Return fOK
    End Function
    Public Function ReadSerialNumber(ByVal _id As String, ByRef _recv As String) As Boolean
        Dim fRetry As Integer = 0
        Dim fOK As Boolean = False
        Dim fCmd As String = _id & "??M05"

        Try
            Do
                fOK = PortSendReceive(_id, fCmd, _recv, INIT_REGWR_TIMEOUT)
                fRetry += 1
            Loop While fOK = False AndAlso fRetry < SEND_RETRY
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "ReadSN [" & _id & "]")
        End Try
        Return fOK
    End Function
    ''' <summary>
    ''' ライトコマンド送信
    ''' </summary>
    ''' <param name="_recv"></param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Public Function WriteCommand(ByVal _id As String, ByVal _val As String, ByRef _recv As String) As Boolean
        Dim fRetry As Integer = 0
        Dim fOK As Boolean = False
        ' Sends the id with the value appended directly, for example "01" and "X1" give "01X1".
        Dim fCmd As String = _id & _val.ToString

        Try
            Do
                fOK = PortSendReceive(_id, fCmd, _recv, INIT_REGWR_TIMEOUT)
                fRetry += 1
            Loop While fOK = False AndAlso fRetry < SEND_RETRY
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "WriteCommand [" & _id & "]")
        End Try
        Return fOK
    End Function
    ''' <summary>
    ''' Sends _cmd exactly as given; _id is used only for the warning text.
    ''' </summary>
    Public Function WriteCommandDirect(ByVal _id As String, ByVal _cmd As String, ByRef _recv As String) As Boolean
        Dim fRetry As Integer = 0
        Dim fOK As Boolean = False

        Try
            Do
                fOK = PortSendReceive(_id, _cmd, _recv, INIT_REGWR_TIMEOUT)
                fRetry += 1
            Loop While fOK = False AndAlso fRetry < SEND_RETRY
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "WriteCommandDirect [" & _id & "]")
        End Try
        Return fOK
    End Function
    ''' <summary>
    ''' レジスタライトコマンド送信
    ''' </summary>
    ''' <param name="_id"></param>
    ''' <param name="_reg"></param>
    ''' <param name="_val"></param>
    ''' <param name="_recv"></param>
    ''' <returns>成否</returns>
    ''' <remarks></remarks>
    Public Function WriteReg(ByVal _id As String, ByVal _reg As String, ByVal _val As String, ByRef _recv As String) As Boolean
        Dim fRetry As Integer = 0
        Dim fOK As Boolean = False
        ' For id "01", reg "10" and value "5", the command is "01$$W10=5".
        Dim fCmd As String = _id & "$$W" & _reg & "=" & _val

        Try
            Do
                fOK = PortSendReceive(_id, fCmd, _recv, INIT_REGWR_TIMEOUT)
                fRetry += 1
            Loop While fOK = False AndAlso fRetry < SEND_RETRY
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "WriteReg" & _reg.ToString & "[" & _id & "]")
        End Try
        Return fOK
    End Function
    Public Function ReadReg(ByVal _id As String, ByVal _reg As String, ByRef _recv As String) As Boolean
        Dim fRetry As Integer = 0
        Dim fOK As Boolean = False
        ' For id "01" and reg "10", the command is "01$$R10"; the helper allows 1000 ms per
        ' attempt.
        Dim fCmd As String = _id & "$$R" & _reg

        Try
            Do
                fOK = PortSendReceive(_id, fCmd, _recv, INIT_REGRD_TIMEOUT)
                fRetry += 1
            Loop While fOK = False AndAlso fRetry < SEND_RETRY
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "ReadReg" & _reg.ToString & "[" & _id & "]")
        End Try
        Return fOK
    End Function
    Public Function ReadUnitLabel(ByVal _id As String, ByVal _kind As String, ByRef _recv As String) As Boolean
        Dim fRetry As Integer = 0
        Dim fOK As Boolean = False
        ' The space between "fpf" and _kind is part of the command, for example "01fpf 1".
        Dim fCmd As String = _id & "fpf " & _kind

        Try
            Do
                fOK = PortSendReceive(_id, fCmd, _recv, INIT_REGRD_TIMEOUT)
                fRetry += 1
            Loop While fOK = False AndAlso fRetry < SEND_RETRY
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "ReadUnitLabel" & _kind.ToString & "[" & _id & "]")
        End Try
        Return fOK
    End Function
    Public Function ReadSoftVer(ByVal _id As String, ByRef _recv As String) As Boolean
        Dim fRetry As Integer = 0
        Dim fOK As Boolean = False
        Dim fCmd As String = _id & "ve"

        Try
            Do
                fOK = PortSendReceive(_id, fCmd, _recv, INIT_REGRD_TIMEOUT)
                fRetry += 1
            Loop While fOK = False AndAlso fRetry < SEND_RETRY
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "ReadSoftVer[" & _id & "]")
        End Try
        Return fOK
    End Function

    ''' <summary>
    ''' Empties all three logs; the next exchange starts a new receive log.
    ''' </summary>
    Public Sub ClearLog()
        mLogReceive = ""
        mLogSending = ""
        mLogCommuni = ""
    End Sub

#Region "Properties"

    Public Property PortName() As String
        Get
            Return mSerialPort.PortName
        End Get
        Set(ByVal _val As String)
            mSerialPort.PortName = _val
        End Set
    End Property

    ''' <summary>
    ''' Converts between string and the port's Integer baud rate; setting text that is not numeric
    ''' throws from the conversion.
    ''' </summary>
    Public Property BaudRate() As String
        Get
            Return mSerialPort.BaudRate
        End Get
        Set(ByVal _val As String)
            mSerialPort.BaudRate = _val
        End Set
    End Property

    Public Property DataBits() As String
        Get
            Return mSerialPort.DataBits
        End Get
        Set(ByVal _val As String)
            mSerialPort.DataBits = _val
        End Set
    End Property

    ''' <summary>
    ''' Sets the port from the label first, then stores the label, so both stay in step for
    ''' SaveSettings.
    ''' </summary>
    Public Property Parity() As String
        Get
            Return mPortSettings.Parity
        End Get
        Set(ByVal _val As String)
            mSerialPort.Parity = mHTParity(_val)
            mPortSettings.Parity = _val
        End Set
    End Property

    ''' <summary>
    ''' Returns the port's Parity enum as its integer value rather than the label.
    ''' </summary>
    Public ReadOnly Property ParitySerial() As Integer
        Get
            Return mSerialPort.Parity
        End Get
    End Property
    Public Property StopBits() As String
        Get
            Return mPortSettings.StopBits
        End Get
        Set(ByVal _val As String)
            mSerialPort.StopBits = mHTStopBits(_val)
            mPortSettings.StopBits = _val
        End Set
    End Property

    ''' <summary>
    ''' Returns the port's StopBits enum as its integer value rather than the label.
    ''' </summary>
    Public ReadOnly Property StopBitsSerial() As Integer
        Get
            Return mSerialPort.StopBits
        End Get
    End Property

    Public Property BaudRateIndex() As Integer
        Get
            Return mBaudRateIndex
        End Get
        Set(ByVal _val As Integer)
            mBaudRateIndex = _val
        End Set
    End Property

    Public Property RequestCycle() As Integer
        Get
            Return mRequestCycle
        End Get
        Set(ByVal _val As Integer)
            mRequestCycle = _val
        End Set
    End Property

    Public ReadOnly Property IsOpen() As Boolean
        Get
            Return mSerialPort.IsOpen
        End Get
    End Property

    Public ReadOnly Property ReceiveLog() As String
        Get
            Return mLogReceive
        End Get
    End Property
    Public ReadOnly Property SendingLog() As String
        Get
            Return mLogSending
        End Get
    End Property
    Public ReadOnly Property CommunicationLog() As String
        Get
            Return mLogCommuni
        End Get
    End Property

#End Region

End Class
