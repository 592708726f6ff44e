''' <summary>
''' Edit dialog for one unit's setpoint: it shows the unit ID and current value, and sizes the
''' numeric box's precision from that value; Write passes the new value to frmMain.ChangeSetPoint
''' and returns OK.
''' </summary>
Public Class frmSetPoint

    Private mUnitID As String
    Private mSetpt As String

    Public Sub New(ByVal _id As String, ByVal _setpt As String)
        ' Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mUnitID = _id
        mSetpt = _setpt

    End Sub


    Private Sub frmSetPoint_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Me.Load
        ' 小数点位置毎の変化率を指定するテーブル
        Dim decPointTable() As Double = {1.0, 0.1, 0.01, 0.001, 0.0001, 0.00001, 0.000001}
        ' 小数点位置 DecimalPlacesの設定用
        Dim n As Integer

        lblUnitID.Text &= mUnitID
        lblSetptValue.Text &= mSetpt
        ' InStrRev gives the 1-based position of the last "." or 0, so n becomes the digits after
        ' the point; "12.34" gives 5-3=2, step 0.01.
        n = InStrRev(mSetpt, ".")
        If n Then n = mSetpt.Length - n
        nudSetptValue.DecimalPlaces = n
        nudSetptValue.Increment = decPointTable(n)
        ' The box starts at the current setpoint, so Write without a new value leaves it as it is.
        nudSetptValue.Value = CDec(mSetpt)

    End Sub

    Private Sub btnSetptWrite_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnSetptWrite.Click

        frmMain.ChangeSetPoint = nudSetptValue.Value.ToString
        ' Setting DialogResult closes the modal form and reports OK to its caller.
        Me.DialogResult = DialogResult.OK

    End Sub


    Private Sub btnSetptCancel_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnSetptCancel.Click

        Me.Close()

    End Sub
End Class
