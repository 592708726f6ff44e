' Keeps one CSV data log per device index, together with a small settings file that says where and
' how the log is written. The constructor loads the settings or falls back to defaults, then
' builds a per-device folder under the save path. LogStart must run before logging: it creates
' that folder, picks a timestamped file title and sets the start time. WriteData then appends
' numbered, timestamped rows and moves to a numbered follow-on file every MAX_DATA_COUNT rows.
' SaveSettings writes the fields in the same line order that LoadSettings reads them.
Imports System.IO
Imports System.Text

Public Class clsDataLog
    Const CLASS_NAME As String = "clsDataLog"
    Const FILEEXT_LOGGER As String = ".dat"
    Const FILETITLE_LOGGER As String = "env_logger"
    Const ENCODE_SHIFTJIS As Integer = 932

    Const SAVEMETHOD_EVERYTIME As Integer = 0
    Const SAVEMETHOD_CONTINUANCE As Integer = 1
    ''' <summary>
    ''' The INIT values are the defaults. The MAX values are the upper bounds that LoadSettings
    ''' checks numbers from the file against.
    ''' </summary>
    Const SAVEMETHOD_INIT As Integer = SAVEMETHOD_EVERYTIME
    Const SAVEMETHOD_MAX As Integer = SAVEMETHOD_CONTINUANCE

    Public Const TIMESTAMP_SYNCHRONOUS As Integer = 0
    Public Const TIMESTAMP_ZEROSTART As Integer = 1
    Const TIMESTAMP_INIT As Integer = TIMESTAMP_SYNCHRONOUS
    Const TIMESTAMP_MAX As Integer = TIMESTAMP_ZEROSTART

    Public Const LOGMETHOD_MINUTE As Integer = 0
    Public Const LOGMETHOD_PERIOD As Integer = 1
    Const LOGMETHOD_INIT As Integer = LOGMETHOD_MINUTE
    Const LOGTIME_INIT As Integer = 60
    Const LOGTERM_MAX As Integer = LOGMETHOD_PERIOD

    Public Const LOGTIMING_SYNC As Integer = 0
    Public Const LOGTIMING_FREE As Integer = 1

    Const EXT_LOGFILE As String = ".csv"
    ''' <summary>
    ''' Rows per CSV file. After this many rows, WriteData switches to a file whose title has a
    ''' "-2", "-3", ... suffix.
    ''' </summary>
    Const MAX_DATA_COUNT As Integer = 60000

    Private mSettingFolder As String = frmMain.MainPath
    Private mSystPath As String = frmMain.SystemPath
    Private mDefaultPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" &
                                        frmMain.ToolName & "\Log\"
    Private mEncoding As Encoding = frmMain.Encoding
    Private mLogSettings As Structure_SaveSettings
    Private Structure Structure_SaveSettings
        Dim SavePath As String
        Dim SaveMethod As Integer
        Dim TimeStamp As Integer
        Dim LogMethod As Integer
        Dim LogMinutes As Integer
        Dim LogTime As Structure_TimeSpan
        Dim LogCycle As Integer
        Dim LogCycleSec As Single
    End Structure
    Private Structure Structure_TimeSpan
        Dim ChkWeek As Boolean
        Dim StrTime As TimeSpan
        Dim EndTime As TimeSpan
    End Structure

    Private mFileTitle As String = ""
    Private mFileExt As String = EXT_LOGFILE
    Private mFileName As String = ""
    Private mLoggingTimeOffset As TimeSpan
    ''' <summary>
    ''' Running row number written as the first CSV column. It is reset only when LogStart opens a
    ''' new file in SAVEMETHOD_EVERYTIME mode, so numbering carries on across rollover files.
    ''' </summary>
    Private mDataCount As Long = 0
    Private mFileNum As Long = 1
    ''' <summary>
    ''' Default logging window, applied by the constructor when no usable settings file is loaded.
    ''' </summary>
    Private mStartTime As New TimeSpan(8, 30, 0)
    Private mEndTime As New TimeSpan(17, 30, 0)
    Private mAlarmOut As Integer
    Private mAlarmSound As Integer

    Private mMyIndex As Integer
    Private mMyIdNum As String

    Private mMyName As String = ""
    Private mMySerial As Long
    Private mMySavePath As String
    ''' <summary>
    ''' Reference time for TIMESTAMP_ZEROSTART rows, set each time LogStart runs.
    ''' </summary>
    Private mStartDateTime As DateTime
    Private mGetDateTime As String

    Public Sub New(ByVal _index As Integer)
        mMyIndex = _index
        mMyIdNum = frmMain.mNameID(_index)
        Try
            ' LoadSettings returns False both when the file is missing and when reading it threw.
            ' In both cases every field is reset here, but LogCycle and LogCycleSec stay at zero.
            If Not LoadSettings() Then
                With mLogSettings
                    .SavePath = mDefaultPath
                    .SaveMethod = SAVEMETHOD_INIT
                    .TimeStamp = TIMESTAMP_INIT
                    .LogMethod = LOGMETHOD_INIT
                    .LogMinutes = LOGTIME_INIT
                    .LogTime.StrTime = mStartTime
                    .LogTime.EndTime = mEndTime
                End With
            End If
            ' The device folder is joined without adding a separator, so SavePath is expected to
            ' end with "\", as mDefaultPath does.
            mMySavePath = mLogSettings.SavePath & frmMain.MY_SHORT_NAME & "_" & mMyIdNum & "\"

        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "New [" & mMyIdNum & "]")
        End Try
    End Sub

    ''' <summary>
    ''' The settings file name comes from _index, which defaults to 0. It is "env_logger0.dat" under
    ''' mSettingFolder plus mSystPath.
    ''' </summary>
    Private Function LoadSettings(Optional ByVal _index As Integer = 0) As Boolean
        Dim ret As Boolean = False
        Dim setFile As String = FILETITLE_LOGGER & _index & FILEEXT_LOGGER
        Dim PathName As String = ""
        Try
            PathName = mSettingFolder
            If Right(PathName, 1) <> "\" Then PathName = PathName & "\"
            PathName = PathName & mSystPath & setFile
            If File.Exists(PathName) Then
                Dim line As String = ""
                Dim buf() As String
                Using sr = New StreamReader(PathName, mEncoding)
                    line = sr.ReadToEnd()
                End Using
                ' Line endings are normalised to CR before splitting. For example "a<CRLF>b<LF>"
                ' becomes "a<CR>b<CR>", which splits into "a", "b" and a trailing empty element.
                line = line.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
                buf = line.Split(vbCr)
                Dim i As Integer = 0
                ' A file written by SaveSettings has 9 lines, each ending in a newline, so it
                ' splits into 10 elements and iEnd is 9. Every field read below is guarded with i
                ' < iEnd, so the empty element after the last newline is never used.
                Dim iEnd = buf.Length - 1
                With mLogSettings
                    .SavePath = mDefaultPath
                    If i < iEnd Then
                        If (buf(i).ToString <> "") Then
                            .SavePath = buf(i).ToString
                        End If
                    End If
                    i += 1
                    .SaveMethod = SAVEMETHOD_INIT
                    ' A non-numeric or absent line keeps the default. A number above the maximum
                    ' falls back to the default. Only the upper bound is compared.
                    If i < iEnd AndAlso IsNumeric(buf(i)) Then
                        .SaveMethod = CInt(buf(i))
                        If SAVEMETHOD_MAX < .SaveMethod Then _
                            .SaveMethod = SAVEMETHOD_INIT
                    End If
                    i += 1
                    .TimeStamp = TIMESTAMP_SYNCHRONOUS
                    If i < iEnd AndAlso IsNumeric(buf(i)) Then
                        .TimeStamp = CInt(buf(i))
                        If TIMESTAMP_MAX < .TimeStamp Then _
                            .TimeStamp = TIMESTAMP_INIT
                    End If
                    i += 1
                    .LogMethod = LOGMETHOD_INIT
                    If i < iEnd AndAlso IsNumeric(buf(i)) Then
                        .LogMethod = CInt(buf(i))
                        If LOGTERM_MAX < .LogMethod Then _
                            .LogMethod = LOGMETHOD_INIT
                    End If
                    i += 1
                    .LogMinutes = LOGTIME_INIT
                    ' LogMinutes is taken as read, with no range comparison.
                    If (i < iEnd) AndAlso IsNumeric(buf(i)) Then _
                        .LogMinutes = CInt(buf(i))
                    i += 1
                    ' Start and end time are read as a pair with TimeSpan.Parse. Malformed text
                    ' throws and goes to the Catch below.
                    If i < iEnd Then
                        .LogTime.StrTime = System.TimeSpan.Parse(buf(i).ToString)
                        i += 1
                        .LogTime.EndTime = System.TimeSpan.Parse(buf(i).ToString)
                    End If
                    i += 1
                    ' Cycle count and cycle seconds are read only when both lines are present.
                    ' With the usual 9-line file, i is 7 here and 8 < 9 holds.
                    If (i + 1) < iEnd Then
                        .LogCycle = CInt(buf(i))
                        i += 1
                        .LogCycleSec = CSng(buf(i))
                    End If
                    ' The result is True even when trailing lines were absent, because the
                    ' defaults above fill those fields.
                    ret = True
                End With
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "LoadSettings [" & mMyIdNum & ":" & setFile & "]")
            ' On any read or parse error the settings file is deleted, so the next load finds no
            ' file and the constructor's defaults apply.
            File.Delete(PathName)
        End Try
        Return ret
    End Function

    Public Sub SaveSettings()
        Dim ret As Boolean = False
        Dim PathName As String = ""
        ' The file name uses this instance's index.
        Dim setFile As String = FILETITLE_LOGGER & mMyIndex & FILEEXT_LOGGER

        Dim fileName As String = ""
        Try
            PathName = mSettingFolder
            If Right(PathName, 1) <> "\" Then PathName = PathName & "\"
            PathName = PathName & mSystPath
            fileName = PathName & setFile
            ret = File.Exists(fileName)
            ' When the file is missing, CheckFileName creates the folder and an empty file, and
            ' the writer below then overwrites it.
            If ret = False Then _
                ret = CheckFileName(FILETITLE_LOGGER & mMyIndex, PathName, FILEEXT_LOGGER, fileName)
            If ret Then
                ' The line order must match LoadSettings exactly. TimeSpan values are written in
                ' their default text form, which TimeSpan.Parse reads back.
                Using sw As StreamWriter = New StreamWriter(fileName, False, mEncoding)
                    sw.WriteLine(mLogSettings.SavePath)
                    sw.WriteLine(mLogSettings.SaveMethod)
                    sw.WriteLine(mLogSettings.TimeStamp)
                    sw.WriteLine(mLogSettings.LogMethod)
                    sw.WriteLine(mLogSettings.LogMinutes)
                    sw.WriteLine(mLogSettings.LogTime.StrTime)
                    sw.WriteLine(mLogSettings.LogTime.EndTime)
                    sw.WriteLine(mLogSettings.LogCycle)
                    sw.WriteLine(mLogSettings.LogCycleSec)
                End Using
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "SaveSettings [" & mMyIdNum & ":" & setFile & "]")
        End Try
    End Sub

    ''' <summary>
    ''' Ensures the per-device log folder exists. Returns False only if creating it threw. LogStart
    ''' stops without creating a file when this fails.
    ''' </summary>
    Public Function CheckPath() As Boolean
        Dim ret As Boolean = False
        Try
            If Not Directory.Exists(mMySavePath) Then _
                Directory.CreateDirectory(mMySavePath)
            ret = True
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "SaveSettings [" & mMyIdNum & "]")
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Builds path &amp; title &amp; ext into _fileName, and creates the directory and an empty
    ''' file if needed. The result reflects whether the file exists afterwards, even when an
    ''' exception was reported.
    ''' </summary>
    Private Function CheckFileName(ByVal _fileTitle As String,
                                  ByVal _filePath As String,
                                  ByVal _fileExt As String,
                                  ByRef _fileName As String) As Boolean
        Dim fs As FileStream = Nothing
        Try
            _fileName = _filePath & _fileTitle & _fileExt
            If Not File.Exists(_fileName) Then
                Try
                    Directory.CreateDirectory(_filePath)
                    fs = File.Create(_fileName)
                Finally
                    If fs IsNot Nothing Then
                        fs.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "CheckFileName [" & mMyIdNum & "]")
        Finally
            If fs IsNot Nothing Then
                fs.Dispose()
            End If
        End Try
        Return File.Exists(_fileName)
    End Function

    ''' <summary>
    ''' Sets mFileTitle from the short name, the device id and the local time to the second. Two
    ''' starts within the same second therefore get the same title and share a file.
    ''' </summary>
    Private Sub CreateFileTitle(ByRef _fileTitle As String)
        Dim w As DateTime = DateTime.Now
        mFileTitle = frmMain.MY_SHORT_NAME & "_" & mMyIdNum & "_" &
                     w.ToString("yyMMddHHmmss")
    End Sub

    ''' <summary>
    ''' Removes .csv files in the device folder, not its subfolders, whose last write time is
    ''' earlier than _date.
    ''' </summary>
    Public Sub DeleteLog(ByVal _date As DateTime)
        Try
            Dim FolderName As String = mMySavePath
            If Directory.Exists(FolderName) Then
                Dim fileNames = Directory.GetFiles(FolderName, "*.csv", System.IO.SearchOption.TopDirectoryOnly)
                Dim i As Integer
                For i = 0 To fileNames.Length - 1
                    If _date > File.GetLastWriteTime(fileNames(i)) Then
                        File.Delete(fileNames(i))
                    End If
                Next
            End If
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "DeleteLog [" & mMyIdNum & "]")
        End Try
    End Sub

    ''' <summary>
    ''' In SAVEMETHOD_EVERYTIME mode, each call starts a new file and restarts the row count. In
    ''' continuance mode, the first title is reused and rows keep appending to it.
    ''' </summary>
    Public Function LogStart(Optional ByVal _title As String = "") As Boolean
        Dim ret As Boolean = False
        Try
            If Not CheckPath() Then _
                GoTo LINE_EXIT
            If mLogSettings.SaveMethod = SAVEMETHOD_EVERYTIME Then
                CreateFileTitle(mFileTitle)
                mDataCount = 0
            Else
                If mFileTitle = "" Then _
                    CreateFileTitle(mFileTitle)
            End If
            ' The optional header line is appended only if the file now exists. In continuance
            ' mode a header is appended again on every start.
            ret = CheckFileName(mFileTitle, mMySavePath, mFileExt, mFileName)
            If _title <> "" _
             AndAlso ret Then
                Using sw As StreamWriter = New StreamWriter(mFileName, True, mEncoding)
                    sw.WriteLine(_title)
                End Using
            End If
            ' Resets the rollover suffix and the zero-start reference time.
            mFileNum = 1
            mStartDateTime = DateTime.Now
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "LogStart [" & mMyIdNum & "]")
        End Try
LINE_EXIT:
        Return ret
    End Function

    Public Function WriteData(ByVal _dataCsv As String) As Boolean
        Dim ret As Boolean = False
        Dim dateStr As String = ""
        Dim timeStr As String = ""
        Dim fileTitle As String
        Try
            ' The timestamp is taken before a missing file triggers LogStart. In zero-start mode,
            ' the first row after such a restart therefore measures from the previous start time.
            Call GetTimeStamp(dateStr, timeStr)
            If Not File.Exists(mFileName) Then _
                LogStart()

            Using sw As StreamWriter = New StreamWriter(mFileName, True, mEncoding)
                mDataCount += 1
                ' Row layout: count, date, time, then the caller's CSV fields. For example
                ' "1,<date>,<time>,a,b".
                sw.WriteLine(mDataCount.ToString & "," & dateStr & "," & timeStr & "," & _dataCsv)
            End Using
            ' The check runs after the row is written. Row 60000 stays in the current file,
            ' mFileNum becomes 2, and row 60001 goes to "<title>-2.csv".
            If mDataCount Mod MAX_DATA_COUNT = 0 Then
                mFileNum += 1
                fileTitle = mFileTitle & "-" & mFileNum.ToString()
                Call CheckFileName(fileTitle, mMySavePath, mFileExt, mFileName)
            End If
            ret = True
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "WriteData [" & mMyIdNum & "]")
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Both outputs use current-culture date and time strings. Any exception leaves the ByRef
    ''' arguments as the caller passed them.
    ''' </summary>
    Public Sub GetTimeStamp(ByRef _date As String, ByRef _time As String)
        Try
            Dim w As DateTime = DateTime.Now
            Select Case mLogSettings.TimeStamp
                Case TIMESTAMP_ZEROSTART
                    _date = w.ToShortDateString
                    Dim r As TimeSpan = w.Subtract(mStartDateTime)
                    ' Elapsed time since LogStart. Hours come from TotalHours, so they can exceed
                    ' 24. For example, 26 h 3 min 7 s elapsed gives "26:03:07".
                    _time = Int(r.TotalHours).ToString("0#") & ":" & r.Minutes.ToString("0#") & ":" & r.Seconds.ToString("0#")
                Case Else
                    _date = w.ToShortDateString
                    _time = w.ToLongTimeString
            End Select
        Catch ex As Exception
            frmMain.ShowWarningMessage(ex, CLASS_NAME, "GetTimeStamp [" & mMyIdNum & "]")
        End Try
    End Sub

    Public Property SaveFolder As String
        Get
            Return mLogSettings.SavePath
        End Get
        Set(ByVal value As String)
            mLogSettings.SavePath = value
            ' Keeps the device folder in step with the new save path. As in the constructor, value
            ' should end with "\".
            mMySavePath = value & frmMain.MY_SHORT_NAME & "_" & mMyIdNum & "\"
        End Set
    End Property
    Public Property SaveMethod As Integer
        Get
            Return mLogSettings.SaveMethod
        End Get
        Set(ByVal value As Integer)
            mLogSettings.SaveMethod = value
        End Set
    End Property
    Public Property TimeStamp As Integer
        Get
            Return mLogSettings.TimeStamp
        End Get
        Set(ByVal value As Integer)
            mLogSettings.TimeStamp = value
        End Set
    End Property
    Public Property LogMethod As Integer
        Get
            Return mLogSettings.LogMethod
        End Get
        Set(ByVal value As Integer)
            mLogSettings.LogMethod = value
        End Set
    End Property
    Public Property LogMinutes As Integer
        Get
            Return mLogSettings.LogMinutes
        End Get
        Set(ByVal Value As Integer)
            mLogSettings.LogMinutes = Value
        End Set
    End Property
    Public Property LogStartTime As TimeSpan
        Get
            Return mLogSettings.LogTime.StrTime
        End Get
        Set(ByVal Value As TimeSpan)
            mLogSettings.LogTime.StrTime = Value
        End Set
    End Property
    Public Property LogEndTime As TimeSpan
        Get
            Return mLogSettings.LogTime.EndTime
        End Get
        Set(ByVal Value As TimeSpan)
            mLogSettings.LogTime.EndTime = Value
        End Set
    End Property
    Public Property LogCycle As Integer
        Get
            Return mLogSettings.LogCycle
        End Get
        Set(ByVal Value As Integer)
            mLogSettings.LogCycle = Value
        End Set
    End Property
    Public Property LogCycleSec As Single
        Get
            Return mLogSettings.LogCycleSec
        End Get
        Set(ByVal Value As Single)
            mLogSettings.LogCycleSec = Value
        End Set
    End Property
    Public ReadOnly Property LogFileTitle As String
        Get
            Return mFileTitle
        End Get
    End Property
    Public Property DeviceName As String
        Get
            DeviceName = mMyName
        End Get
        Set(ByVal _name As String)
            mMyName = _name
        End Set
    End Property
    Public Property DeviceSerial As Long
        Get
            DeviceSerial = mMySerial
        End Get
        Set(ByVal _serial As Long)
            mMySerial = _serial
        End Set
    End Property
    Public WriteOnly Property GetDateTime As String
        Set(ByVal _dateTime As String)
            mGetDateTime = _dateTime
        End Set
    End Property

End Class
