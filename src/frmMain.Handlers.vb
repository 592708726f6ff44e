' Handles events and helpers for the main form: the log tab's graph controls, layout on window
' resize, a hidden debug readout in the status strip, and the user-mode buttons on the diagnostic
' page. Each graph handler turns the device combo's selected index into a slot in mGraphic through
' mLogDevicesA and the mHTIndexID table. It then updates that graph's settings and redraws it. A
' redraw gets an image from DrawGraph, which DrawGraphicToCanvas copies into a new bitmap for the
' picture box, and the caller then disposes the image. Layout shifts controls by the difference
' between the current form size and the design values in the mSize_ and mPosi_ fields, and does
' nothing until mFormLoad is set. The user-mode buttons only store a unit name and a command
' string in one mCmdRequest slot per kind of request; nothing here sends them.
Option Explicit On
Option Infer Off
Imports System.Text
Imports System.IO.IsolatedStorage


Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Y軸の書式設定データ（上限/下限）が変更された時の処理
	''' </summary>
	Private Sub nudTempH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTempH.ValueChanged
		' Every graph handler starts from this guard, so with no device selected (index -1)
		' nothing is changed or drawn. The combo index goes through mLogDevicesA and then the
		' mHTIndexID table to give the mGraphic slot.
		If (0 <= cmbDeviceName.SelectedIndex) Then
			Dim lstIndex As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
			'Y軸の書式設定データ変更
			mGraphic(lstIndex).ScaleTempH = CDbl(CType(sender, NumericUpDown).Value)
			'Y軸の描画
			DrawGraphic_Draw(lstIndex)
		End If
	End Sub

	''' <summary>
	''' Y軸の書式設定データ（上限/下限）が変更された時の処理
	''' </summary>
	Private Sub nudTempL_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTempL.ValueChanged
		' Same path as the upper-limit handler, but writes the lower limit; nothing here enforces
		' any order between the two limits.
		If (0 <= cmbDeviceName.SelectedIndex) Then
			Dim lstIndex As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
			'Y軸の書式設定データ変更
			mGraphic(lstIndex).ScaleTempL = CDbl(CType(sender, NumericUpDown).Value)
			'Y軸の描画
			DrawGraphic_Draw(lstIndex)
		End If
	End Sub

	''' <summary>
	''' Y軸の間隔が変更された時の処理
	''' </summary>
	Private Sub nudAxisFlow_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAxisFlow.ValueChanged
		' CInt rounds the decimal control value to the nearest integer, with halves going to the
		' even number, so 2.5 becomes 2.
		If (0 <= cmbDeviceName.SelectedIndex) Then
			Dim lstIndex As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
			'Y軸の書式設定データ変更
			mGraphic(lstIndex).yAxisStep = CInt(CType(sender, NumericUpDown).Value)
			'Y軸の描画
			DrawGraphic_Draw(lstIndex)
		End If
	End Sub

	''' <summary>
	''' X軸の間隔が変更された時の処理
	''' </summary>
	Private Sub nudAxisTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAxisTime.ValueChanged
		If (0 <= cmbDeviceName.SelectedIndex) Then
			' Values under 50 snap to 0: for example 30 becomes 0, while 50 and above stay as
			' entered. Writing Value raises this handler again; the second pass writes 0 over 0,
			' which is no change, so the chain stops there.
			If (CType(sender, NumericUpDown).Value < 50) Then
				CType(sender, NumericUpDown).Value = 0
			End If
			' The step is read after the snap, so the graph receives 0 rather than the small
			' value.
			Dim lstIndex As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
			'X軸の書式設定データ変更
			mGraphic(lstIndex).xAxisStep = CInt(CType(sender, NumericUpDown).Value)
			'X軸の描画
			DrawGraphic_Draw(lstIndex)
		End If
	End Sub

	''' <summary>
	''' 描画開始X座標が変更された時の処理
	''' </summary>
	Private Sub nudDrawRange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Stores the starting X position in the graph's DrawRange and redraws through
		' DrawGraphic_Draw, like the axis handlers.
		If (0 <= cmbDeviceName.SelectedIndex) Then
			Dim lstIndex As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
			'描画開始データの更新
			mGraphic(lstIndex).DrawRange = CInt(CType(sender, NumericUpDown).Value)
			'グラフ描画
			DrawGraphic_Draw(lstIndex)
		End If
	End Sub

	''' <summary>
	''' スクロールバーの位置が移動した時の処理
	''' </summary>
	Private Sub hscGraph_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hscGraph.Scroll
		If (0 <= cmbDeviceName.SelectedIndex) Then
			' The scroll position is passed straight to DrawGraph as the start index. The last
			' argument is -1 here, where the period draw passes the count from GetDataTerm.
			Dim lstIndex As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
			'グラフ描画
			Dim imgCanvas As Image = mGraphic(lstIndex).DrawGraph(CInt(nudPenWidth.Value), pDrawXOffset, hscGraph.Value, -1)
			'グラフ描画領域表示
			DrawGraphicToCanvas(imgCanvas)
			' The image can be disposed at once because DrawGraphicToCanvas has already drawn it
			' into a bitmap of its own.
			imgCanvas.Dispose()
		End If
	End Sub

	''' <summary>
	''' スクロールバーの有効/無効の状態が変更された時の処理
	''' </summary>
	Private Sub chkScrollBar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkScrollBar.CheckedChanged
		EnableGraphScrollBar(chkScrollBar.Checked)
	End Sub

	''' <summary>
	''' スクロールバーの有効/無効の状態が変更された時の処理
	''' </summary>
	Private Sub EnableGraphScrollBar(ByVal _state As Boolean)
		hscGraph.Enabled = _state
		' When the bar is disabled, Maximum keeps its old value. When it is enabled with a device
		' selected, the range ends at that graph's StoreIndex, and that limit bounds the start
		' index the scroll handler passes on.
		If (hscGraph.Enabled = True AndAlso 0 <= cmbDeviceName.SelectedIndex) Then
			'スクロールバーをONにする
			hscGraph.Maximum = mGraphic(CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))).StoreIndex
		End If
	End Sub

	''' <summary>
	''' 開始時刻をチェックした時に終了時刻の設定を有効にする
	''' </summary>
	Private Sub dtpLogStart_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpLogStart.ValueChanged
		' Period display and scrolling exclude each other. Checking the start picker enables the
		' end picker and the draw button and disables the scroll bar; unchecking reverses all
		' three.
		dtpLogTerm.Enabled = dtpLogStart.Checked
		btnDrawTerm.Enabled = dtpLogStart.Checked
		hscGraph.Enabled = Not dtpLogStart.Checked
		If (dtpLogStart.Checked) Then
			' MaxDate is widened first because DateTimePicker rejects a MinDate later than its
			' current MaxDate. The new MinDate is one second after the start, so the end cannot be
			' set at or before it.
			dtpLogTerm.MaxDate = New DateTime(9998, 12, 31)
			dtpLogTerm.MinDate = dtpLogStart.Value.AddSeconds(1)
		End If
	End Sub

	''' <summary>
	''' グラフを描画した時の処理
	''' </summary>
	Private Sub btnDrawTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawTerm.Click
		' Draws only when a device is selected and the start is strictly earlier than the end;
		' otherwise the click does nothing.
		If (0 <= cmbDeviceName.SelectedIndex AndAlso dtpLogStart.Value < dtpLogTerm.Value) Then
			Dim lstIndex As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
			Dim newIdxStart As Integer
			Dim dataCount As Integer
			' GetDataTerm fills newIdxStart and dataCount from the two times. Those values, not
			' the scroll position, decide which data DrawGraph plots.
			mGraphic(lstIndex).GetDataTerm(dtpLogStart.Value, dtpLogTerm.Value, newIdxStart, dataCount)
			'グラフ描画
			Dim imgCanvas As Image = mGraphic(lstIndex).DrawGraph(CInt(nudPenWidth.Value), pDrawXOffset, newIdxStart, dataCount)
			'グラフ描画領域表示
			DrawGraphicToCanvas(imgCanvas)
			imgCanvas.Dispose()
		End If
	End Sub


	''' <summary>
	''' グラフの拡大率が変更された時の処理
	''' </summary>
	Private Sub nudGraphicZoom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudGraphicZoom.ValueChanged
		' Until mFormLoad is set, zoom changes are ignored, including any raised while the form is
		' being built.
		If Not (mFormLoad) Then Exit Sub
		' This only recomputes the areas; the picture itself changes at the next draw.
		DrawGraphicResizeArea()
	End Sub

	''' <summary>
	''' 拡大率に合わせてグラフの書式設定データを更新する
	''' </summary>
	Private Sub DrawGraphicResizeArea()
		' Every graph in mGraphic is resized, not only the selected one, so a graph shown after a
		' device switch already matches the current box size and zoom.
		For idx As Integer = 0 To mGraphic.Length - 1
			mGraphic(idx).ResizeArea(picGraph.Height, picGraph.Width, CSng(nudGraphicZoom.Value))
		Next
	End Sub

	''' <summary>
	''' グラフを描画領域に表示する
	''' </summary>
	Private Sub DrawGraphicToCanvas(ByVal _img As Image)
		' The output bitmap is always the size of the picture box, and the source is scaled by the
		' zoom from the top-left corner. For example, a 400x300 image at zoom 1.5 is drawn at
		' 600x450, and any part beyond the box is cut off.
		Dim bmp As New Bitmap(picGraph.Width, picGraph.Height)
		Dim gpx As Graphics = Graphics.FromImage(bmp)
		Dim zoomRatio As Single = CSng(nudGraphicZoom.Value)
		gpx.DrawImage(_img, 0.0F, 0.0F, _img.Width * zoomRatio, _img.Height * zoomRatio)
		gpx.Dispose()
		' The image shown before is released once the new one replaces it.
		Dim oldImage As Image = picGraph.Image
		picGraph.Image = bmp
		If oldImage IsNot Nothing Then oldImage.Dispose()
	End Sub

	''' <summary>
	''' 警告メッセージを消去する
	''' </summary>
	Private Sub tssMessage_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssMessage.DoubleClick
		' Asks for confirmation only when there is a message; an empty status text gets no prompt.
		If (tssMessage.Text <> "") Then
			Dim result As DialogResult = MessageBox.Show("メッセージを消去します。よろしいですか。", _
														 "メッセージ消去の確認", _
														 MessageBoxButtons.YesNo, _
														 MessageBoxIcon.Question)
			'何が選択されたか調べる 
			If (result = DialogResult.Yes) Then
				tssMessage.Text = ""
			End If
		End If
	End Sub

	''' <summary>
	''' ウィンドウサイズが変更中の処理
	''' </summary>
	Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
		' Live resizing lays controls out again only in the Maximized and Normal states. A
		' minimize also raises Resize but is skipped, so controls keep their last layout.
		Select Case WindowState
			Case FormWindowState.Maximized, FormWindowState.Normal
				ResizeWindow()
		End Select
	End Sub

	''' <summary>
	''' ウィンドウサイズが変更された時の処理
	''' </summary>
	Private Sub frmMain_ResizeEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ResizeEnd
		' mWindowResize is set on every finished drag, before the layout pass; nothing in this
		' code clears it.
		mWindowResize = True
		ResizeWindow()
	End Sub

	''' <summary>
	''' ウィンドウの大きさに応じてデータグリッドの大きさを変更する
	''' </summary>
	Private Sub ResizeWindow()
		' Layout depends on the design sizes and positions recorded in the mSize_ and mPosi_
		' fields, so it does nothing until mFormLoad is set.
		If (mFormLoad = False) Then Exit Sub
		'フォーム
		Dim chSizeW As Integer = (Me.Width - mSize_frmMain.sizeW)
		Dim chPosiW1 As Integer = chSizeW
		Dim chPosiW2 As Integer = chSizeW
		Dim chPosiW3 As Integer = chSizeW
		Dim chSizeH As Integer = (Me.Height - mSize_frmMain.sizeH)
		Dim chPosiH As Integer = chSizeH
		'メインタブの大きさ
		tabMain.Width = mSize_tabMain.sizeW + chSizeW
		tabMain.Height = mSize_tabMain.sizeH + chSizeH
		'モニタタブ：データグリッドの大きさ
		dgvMonitor1.Height = mSize_dgvMonitor1.sizeH + chSizeH
		' The grid's width follows the tab's new width minus a fixed 10-pixel margin, rather than
		' adding the offset.
		dgvMonitor1.Width = tabMain.Width - 10
		'モニタタブ：ポート操作ボタンの位置
		btnPortOpen.Top = mPosi_btnPortOpen.posiT + chSizeH
		'モニタタブ：要求開始ボタンの位置
		btnRequestStart.Top = mPosi_btnRequestStart.posiT + chSizeH
		'モニタタブ：アラームリセットボタンの位置
		btnResetMonitor.Top = mPosi_btnResetMonitor.posiT + chSizeH
		' This reduces to chSizeW > -100. The button follows the right edge until the form is 100
		' or more pixels narrower than its design width. From then on it stays at its design
		' position.
		If (mPosi_btnResetMonitor.posiL - 100 < mPosi_btnResetMonitor.posiL + chSizeW) Then
			btnResetMonitor.Left = mPosi_btnResetMonitor.posiL + chSizeW
		Else
			btnResetMonitor.Left = mPosi_btnResetMonitor.posiL
		End If
		'モニタタブ：設定温度１がScサーボの時に表示される自動運転１ボタンの位置
		btnSetptAuto1Start.Top = mPosi_btnSetptAuto1Start.posiT + chSizeH
		If (mPosi_btnSetptAuto1Start.posiL - 100 < mPosi_btnSetptAuto1Start.posiL + chSizeW) Then
			btnSetptAuto1Start.Left = mPosi_btnSetptAuto1Start.posiL + chSizeW
		Else
			btnSetptAuto1Start.Left = mPosi_btnSetptAuto1Start.posiL
		End If
		'ログタブ：グラフ描画領域のサイズ
		If ((mSize_picGraph.sizeW + chSizeW) < mSize_picGraph.sizeW) Then
			chPosiW1 = 0
		End If
		If ((mSize_picGraph.sizeH + chSizeH) < mSize_picGraph.sizeH) Then
			chPosiH = 0
		End If
		picGraph.Width = mSize_picGraph.sizeW + chPosiW1
		picGraph.Height = mSize_picGraph.sizeH + chPosiH
		'ログタブ：グラフ描画領域のスクロールバーの大きさ
		hscGraph.Width = mSize_hscGraph.sizeW + chPosiW1
		' The scroll bar moves with the graph's bottom edge, using the same clamped offset.
		hscGraph.Top = mPosi_hscGraph.posiT + chPosiH
		'ログタブ：グラフの書式設定データ再設定
		DrawGraphicResizeArea()
		'ログタブ：グラフの再描画
		If (0 <= cmbDeviceName.SelectedIndex) Then
			' After resizing, the selected graph is redrawn from the current scroll position, the
			' same way a scroll event redraws it.
			Dim imgCanvas As Image = mGraphic(CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))).DrawGraph(CInt(nudPenWidth.Value), pDrawXOffset, hscGraph.Value, -1)
			'グラフ描画領域表示
			DrawGraphicToCanvas(imgCanvas)
			imgCanvas.Dispose()
		End If
		'ログタブ：グラフの表示データチェックボタンの表示位置
		chkGraphClear.Top = mPosi_chkGraphClear.posiT + chPosiH
		'ログタブ：流量 流速上限ラベルの表示位置
		lblFlowMH.Left = mPosi_lblFlowMH.posiL + chPosiW1
		'ログタブ：流量 流速下限ラベルの表示位置
		lblFlowML.Left = mPosi_lblFlowML.posiL + chPosiW1
		lblFlowML.Top = mPosi_lblFlowML.posiT + chPosiH
		'ログタブ：流量 流速上限/下限設定の表示位置
		nudFlowMH.Left = mPosi_nudFlowMH.posiL + chPosiW1
		nudFlowML.Left = mPosi_nudFlowML.posiL + chPosiW1
		nudFlowML.Top = mPosi_nudFlowML.posiT + chPosiH
		'ログタブ：差圧/絶対圧力 下限設定の表示位置
		nudPresL.Top = mPosi_nudPresL.posiT + chPosiH
		'ログタブ：モニタ表示 下限設定の表示位置
		nudTempL.Top = mPosi_nudTempL.posiT + chPosiH
		'ログタブ：モニタデータの表示データチェックボタンの表示位置
		chkDisp1.Left = mPosi_chkDisp1.posiL + chPosiW1
		' The five display check boxes follow the graph's right edge, but only by the clamped
		' width offset.
		chkDisp2.Left = mPosi_chkDisp2.posiL + chPosiW1
		chkDisp3.Left = mPosi_chkDisp3.posiL + chPosiW1
		chkDisp4.Left = mPosi_chkDisp4.posiL + chPosiW1
		chkDisp5.Left = mPosi_chkDisp5.posiL + chPosiW1
		'ログタブ：グラフの書式設定ボタンとラベルの位置
		lblPenWidth.Left = mPosi_lblPenWidth.posiL + chPosiW1
		nudPenWidth.Left = mPosi_nudPenWidth.posiL + chPosiW1
		lblDrawXOffset.Left = mPosi_lblDrawXOffset.posiL + chPosiW1
		nudDrawXOffset.Left = mPosi_nudDrawXOffset.posiL + chPosiW1
		lblGraphicZoom.Left = mPosi_lblGraphicZoom.posiL + chPosiW1
		nudGraphicZoom.Left = mPosi_nudGraphicZoom.posiL + chPosiW1
		nudAxisFlow.Left = mPosi_nudAxisFlow.posiL + chPosiW1
		lblAxisFlow.Left = mPosi_lblAxisFlow.posiL + chPosiW1
		lblGraMassUnit.Left = mPosi_lblGraMassUnit.posiL + chPosiW1
		nudAxisTime.Left = mPosi_nudAxisTime.posiL + chPosiW1
		lblAxisTime.Left = mPosi_lblAxisTime.posiL + chPosiW1
		lblAxisTime2.Left = mPosi_lblAxisTime2.posiL + chPosiW1
		'ログタブ：スクロールバー有効チェックボックスの位置
		chkScrollBar.Top = mPosi_chkScrollBar.posiT + chPosiH
		chkScrollBar.Left = mPosi_chkScrollBar.posiL + chPosiW1
		'ログタブ:データ件数ラベルの位置
		lblDataCnt.Top = mPosi_lblDataCnt.posiT + chPosiH
		lblDataCnt.Left = mPosi_lblDataCnt.posiL + chPosiW1
		lblDataCntLabel.Top = mPosi_lblDataCntLabel.posiT + chPosiH
		lblDataCntLabel.Left = mPosi_lblDataCntLabel.posiL + chPosiW1
		'ログタブ：表示期間の設定と描画ボタンの位置
		dtpLogStart.Top = mPosi_dtpLogStart.posiT + chPosiH
		dtpLogTerm.Top = mPosi_dtpLogTerm.posiT + chPosiH
		lblLogTerm.Top = mPosi_lblLogTerm.posiT + chPosiH
		btnDrawTerm.Top = mPosi_btnDrawTerm.posiT + chPosiH
		''診断ページ：データグリッドのサイズ
		dgvDiag.Height = mSize_dgvDiag.sizeH + chSizeH
		' The diagnostic grid and the controls below it use the unclamped height offset, so they
		' move up when the form is shorter than designed.
		dgvDiag.Width = tabMain.Width - 10
		'診断ページ：単位選択セレクトボックスの位置
		cmbDiagUnit.Top = mPosi_cmbDiagUnit.posiT + chSizeH
		btnDiagRead.Top = mPosi_btnDiagRead.posiT + chSizeH
		btnDiagSave.Top = mPosi_btnDiagSave.posiT + chSizeH
		'診断ページ：受信内容の位置
		txtDiagReceived.Top = mPosi_txtDiagReceived.posiT + chSizeH
		'診断ページ：メッセージ入力ラベルとテキストボックスの位置
		lblDiagReg.Top = mPosi_lblDiagReg.posiT + chSizeH
		nudDiagReg.Top = mPosi_nudDiagReg.posiT + chSizeH
		txtDiagCmd.Top = mPosi_txtDiagCmd.posiT + chSizeH
		'診断ページ：送信ボタンの位置
		btnDiagWrite.Top = mPosi_btnDiagWrite.posiT + chSizeH
		'診断ページ：メッセージ入力ラベルとテキストボックス、送信ボタンのラベルの位置
		If (mPosi_lblDiagReg.posiL + chSizeW < mPosi_lblDiagReg.posiL) Then
			' This overwrites chSizeW itself, so every control placed after this point gets the
			' clamped value. A new control that needs the raw width offset must be placed above
			' this point.
			chSizeW = 0
		End If
		lblDiagReg.Left = mPosi_lblDiagReg.posiL + chSizeW
		nudDiagReg.Left = mPosi_nudDiagReg.posiL + chSizeW
		txtDiagCmd.Left = mPosi_txtDiagCmd.posiL + chSizeW
		btnDiagWrite.Left = mPosi_btnDiagWrite.posiL + chSizeW
	End Sub

	''' <summary>
	''' システムファイル保存パスを返す
	''' </summary>
	Public ReadOnly Property SystemPath() As String
	Get
		' Built from the assembly name with no root. A name "Tool" gives the relative path
		' "Tool\System\", which ends in a separator so a file name can be appended directly.
		Return mAssemblyName & "\System\"
	End Get
	End Property

	''' <summary>
	''' プロジェクトフォルダ名を返す
	''' </summary>
	Public ReadOnly Property ToolName() As String
	Get
		Return mAssemblyName
	End Get
	End Property

	''' <summary>
	''' ログ保存フォルダパスを返す
	''' </summary>
	Public ReadOnly Property MainPath() As String
	Get
		' Returns mSettingFolder unchanged.
		Return mSettingFolder
	End Get
	End Property

	''' <summary>
	''' エンコードを返す
	''' </summary>
	Public ReadOnly Property Encoding() As Encoding
	Get
		Return mEncoding
	End Get
	End Property

	''' <summary>
	''' 警告メッセージを表示する
	''' </summary>
	Public Sub ShowWarningMessage(ByVal _ex As Exception, ByVal _module As String, ByVal _name As String)
		' The caption joins module and name with a hyphen, so "Log" and "Save" give "Log-Save".
		' Only the exception's Message is shown, not its type or stack.
		MessageBox.Show(_ex.Message, _module & "-" & _name, MessageBoxButtons.OK, MessageBoxIcon.Error)
	End Sub

#Region "デバッグ機能"
	''' <summary>
	''' デバッグデータ初期化
	''' </summary>
	Private Sub ClearDebug()
		' Resets the display selectors and the adjustment value and zeroes every counter in
		' mDebugA and mDebugB. mDebugID, the device being viewed, is kept.
		mDebugIdx1 = 0
		mDebugIdx2 = 0
		mDebugIdx3 = 0
		mDebugIdx = 0
		mDebugAdj = 0
		Dim i As Integer = 0
		For i = 0 To mDebugA.Length - 1
			mDebugA(i).rateNG = 0.0F
			mDebugA(i).rateOK = 0.0F
			mDebugA(i).recvNG = 0L
			mDebugA(i).recvOK = 0L
			mDebugA(i).sendAll = 0L
			mDebugA(i).retry = 0L
		Next
		For i = 0 To mDebugB.Length - 1
			mDebugB(i) = 0
		Next
	End Sub
	''' <summary>
	''' デバッグモードON/OFF
	''' </summary>
	Private Sub tssPortName_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles tssPortName.DoubleClick
		' Hiding paints the text in the strip's background colour, so the labels stay in place but
		' cannot be seen. A Black fore colour is the only test the click handlers use for debug
		' being on.
		If (tssDebugA.ForeColor = Color.Black) Then
			'デバッグ表示OFF
			tssDebugA.ForeColor = tssDebugA.BackColor
			tssDebugB.ForeColor = tssDebugA.BackColor
			tssDebugC.ForeColor = tssDebugA.BackColor
			tssDebugD.ForeColor = tssDebugA.BackColor
		Else
			'デバッグ表示ON
			tssDebugA.ForeColor = Color.Black
			tssDebugB.ForeColor = Color.Black
			tssDebugC.ForeColor = Color.Black
			tssDebugD.ForeColor = Color.Black
		End If
	End Sub
	''' <summary>
	''' 表示デバイスNoをカウントアップ
	''' </summary>
	Private Sub tssDebugA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tssDebugA.Click
		' Clicks count only while the debug text is visible. The device number steps from 0 to
		' mDebugA.Length-1 and then wraps, so with 4 entries, 3 goes back to 0.
		If (tssDebugA.ForeColor = Color.Black) Then
			mDebugID += 1
			If (mDebugA.Length <= mDebugID) Then
				mDebugID = 0
			End If
			ShowDebug()
		End If
	End Sub
	''' <summary>
	''' 表示データカウントアップ
	''' </summary>
	Private Sub tssDebugB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tssDebugB.Click
		If (tssDebugA.ForeColor = Color.Black) Then
			' And 1 alternates between 0 and 1, switching between the OK rate and the received-OK
			' count.
			mDebugIdx1 = (mDebugIdx1 + 1) And &H1
			ShowDebug()
		End If
	End Sub
	''' <summary>
	''' 表示データカウントアップ
	''' </summary>
	Private Sub tssDebugC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tssDebugC.Click
		If (tssDebugA.ForeColor = Color.Black) Then
			mDebugIdx2 = (mDebugIdx2 + 1) And &H1
			ShowDebug()
		End If
	End Sub
	''' <summary>
	''' 表示データカウントアップ
	''' </summary>
	Private Sub tssDebugD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tssDebugD.Click
		If (tssDebugA.ForeColor = Color.Black) Then
			' And 3 cycles through 0 to 3, for example (3+1) And 3 = 0. State 3 falls to Case Else
			' in ShowDebug and shows sendAll, the same as state 0.
			mDebugIdx3 = (mDebugIdx3 + 1) And &H3
			ShowDebug()
		End If
	End Sub
	''' <summary>
	''' デバッグ情報の表示
	''' </summary>
	Private Sub ShowDebug()
		tssDebugA.Text = CStr(mDebugID)
		Select Case mDebugIdx1
			Case 0
				' The n3 format gives three decimals with the current culture's separators, so
				' 1234.5 shows as "1,234.500" in an English culture.
				tssDebugB.Text = mDebugA(mDebugID).rateOK.ToString("n3")
			Case 1
				tssDebugB.Text = mDebugA(mDebugID).recvOK.ToString()
			Case Else
				tssDebugB.Text = mDebugA(mDebugID).rateOK.ToString("n3")
		End Select
		Select Case mDebugIdx2
			Case 0
				tssDebugC.Text = mDebugA(mDebugID).rateNG.ToString("n3")
			Case 1
				tssDebugC.Text = mDebugA(mDebugID).recvNG.ToString()
			Case Else
				tssDebugC.Text = mDebugA(mDebugID).rateNG.ToString("n3")
		End Select
		Select Case mDebugIdx3
			Case 0
				tssDebugD.Text = mDebugA(mDebugID).sendAll.ToString()
			Case 1
				tssDebugD.Text = mDebugA(mDebugID).retry.ToString()
			Case 2
				' mDebugAdj is a single value, so this is the only choice that does not depend on
				' mDebugID.
				tssDebugD.Text = CStr(mDebugAdj)
			Case Else
				tssDebugD.Text = mDebugA(mDebugID).sendAll.ToString()
		End Select
	End Sub
#End Region

#Region "診断ページのセット・クリアー処理"
	''' <summary>
	''' ユーザモード1から3までに対して各設定を行う
	''' </summary>
	Private Sub cmbUserUnitN_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbUserUnitID1.SelectedIndexChanged, _
		cmbUserUnitID2.SelectedIndexChanged, cmbUserUnitID3.SelectedIndexChanged
		'sender.Tag:変更したコンボボックスを判定する
		Dim unitName As String = ""
		' Tag holds 1, 2 or 3 to tell the three control sets apart; any other value leaves
		' unitName empty.
		Select Case CType(sender, ComboBox).Tag
			Case 1
				'流量上限がユーザー設定の時、単位選択するとガス種選択のドロップダウン要素を追加する
				unitName = EnabledComboBox_GasCategory(cmbUserUnitID1, cmbUserCategory1)
			Case 2
				'流量上限がユーザー設定の時、単位選択するとガス種選択のドロップダウン要素を追加する
				unitName = EnabledComboBox_GasCategory(cmbUserUnitID2, cmbUserCategory2)
			Case 3
				'流量上限がユーザー設定の時、単位選択するとガス種選択のドロップダウン要素を追加する
				unitName = EnabledComboBox_GasCategory(cmbUserUnitID3, cmbUserCategory3)
		End Select
		' One REQRS_USER_ID request is held at a time. The unit name and the set number (the Tag
		' as text) replace whatever was stored, even when no unit is selected and the name is
		' empty.
		mCmdRequest(REQRS_USER_ID).id = unitName
		mCmdRequest(REQRS_USER_ID).val = CStr(CType(sender, ComboBox).Tag)
	End Sub

	''' <summary>
	''' ガスカテゴリー選択コンボボックスを更新する
	''' </summary>
	Private Function EnabledComboBox_GasCategory(ByRef _cmb_unit As ComboBox, ByRef _cmb_category As ComboBox) As String
		Dim unitName As String = ""
		Dim unit_param As clsUnit
		' With no unit selected, the category box is left untouched and an empty name is returned.
		If (_cmb_unit.SelectedIndex <> -1) Then
			unitName = CType(_cmb_unit.SelectedItem, String)
			unit_param = CType(mHTUnitInfo(unitName), clsUnit)
			' A unit whose major software version is below FUNC5V_ENABLE_VER is pinned to category
			' 0 and the box is locked. Setting the index can raise the category handler, which
			' reloads the gas list for category 0.
			If (unit_param.SoftVerMajor < FUNC5V_ENABLE_VER) Then
				'オリフィス流量計以外の場合、ガスカテゴリー選択を実施しない
				_cmb_category.SelectedIndex = 0
				_cmb_category.Enabled = False
			Else
				_cmb_category.Enabled = True
			End If
		End If
		Return unitName
	End Function

	''' <summary>
	''' 流量上限設定がユーザーの場合のガス種セレクトボックスの書き換え処理
	''' </summary>
	Private Sub cmbUserCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUserCategory1.SelectedIndexChanged, _
		cmbUserCategory2.SelectedIndexChanged, cmbUserCategory3.SelectedIndexChanged
		'sender.Tag:変更したコンボボックスを判定する
		Select Case CType(sender, ComboBox).Tag
			Case 1
				'選択したガスカテゴリーのガス種を反映
				InitComboBox_GasCategory(cmbUserCategory1.SelectedIndex, cmbUserGasSelect1)
			Case 2
				'選択したガスカテゴリーのガス種を反映
				InitComboBox_GasCategory(cmbUserCategory2.SelectedIndex, cmbUserGasSelect2)
			Case 3
				'選択したガスカテゴリーのガス種を反映
				InitComboBox_GasCategory(cmbUserCategory3.SelectedIndex, cmbUserGasSelect3)
		End Select
	End Sub

	''' <summary>
	''' 選択したガスカテゴリーのガス種を反映
	''' </summary>
	Private Sub InitComboBox_GasCategory(ByVal _cate_index As Integer, ByRef _combo_box As ComboBox)
		' mGasList is indexed by category and holds positions in mGasTable. If category 2 lists
		' {4, 7}, the box gets mGasTable(4) and then mGasTable(7).
		Dim listMax As Integer = mGasList(_cate_index).Length - 1
		Dim idxEncode As Integer
		Dim idx As Integer
		' Selection is reset and the items cleared first, so after a category change no gas is
		' selected until the user picks one.
		_combo_box.SelectedIndex = -1
		_combo_box.Items.Clear()
		For idx = 0 To listMax
			idxEncode = mGasList(_cate_index)(idx)
			_combo_box.Items.Add(mGasTable(idxEncode))
		Next
	End Sub


	''' <summary>
	''' ガス選択と流量上限設定書き込みボタン
	''' </summary>
	Private Sub btnUserGasWr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUserGasWr1.Click, btnUserGasWr2.Click, btnUserGasWr3.Click
		'sender.Tag:変更したボタンを判定する
		Dim idxGas As String = ""
		Dim unitName As String = ""
		Select Case CType(sender, Button).Tag
			Case 1
				If (cmbUserUnitID1.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID1.SelectedItem, String)
				End If
				' IndexOf turns the selected name back into the mGasTable position the list was
				' built from, so position 12 is sent as "$$12". With nothing selected, IndexOf
				' returns -1 and gives "$$-1"; duplicate names resolve to the first match.
				idxGas = CType(Array.IndexOf(mGasTable, cmbUserGasSelect1.SelectedItem), String)
			Case 2
				If (cmbUserUnitID2.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID2.SelectedItem, String)
				End If
				idxGas = CType(Array.IndexOf(mGasTable, cmbUserGasSelect2.SelectedItem), String)
			Case 3
				If (cmbUserUnitID3.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID3.SelectedItem, String)
				End If
				idxGas = CType(Array.IndexOf(mGasTable, cmbUserGasSelect3.SelectedItem), String)
		End Select
		' Like the other user buttons, this only stores the request in its mCmdRequest slot,
		' replacing any earlier request still held there.
		mCmdRequest(REQRS_USER_GAS).id = unitName
		mCmdRequest(REQRS_USER_GAS).val = "$$" & idxGas
	End Sub

	''' <summary>
	''' ゼロ点調整書き込みボタン
	''' </summary>
	Private Sub btnUserTare_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUserTare1.Click, btnUserTare2.Click, btnUserTare3.Click
		'sender.Tag:変更したボタンを判定する
		Dim unitName As String = ""
		' The tare command "$$V" is stored under REQRS_USER_TARE for the unit chosen in the
		' clicked set.
		Dim cmdValveOpen As String = "$$V"
		Select Case CType(sender, Button).Tag
			Case 1
				If (cmbUserUnitID1.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID1.SelectedItem, String)
				End If
			Case 2
				If (cmbUserUnitID2.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID2.SelectedItem, String)
				End If
			Case 3
				If (cmbUserUnitID3.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID3.SelectedItem, String)
				End If
		End Select
		mCmdRequest(REQRS_USER_TARE).id = unitName
		mCmdRequest(REQRS_USER_TARE).val = cmdValveOpen
	End Sub

	''' <summary>
	''' 制御中の表示切り替え
	''' </summary>
	Private Sub chkUserLock_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkUserLock1.Click, chkUserLock2.Click, chkUserLock3.Click
		'sender.Tag:変更したチェックボックスを判定する
		Dim unitName As String = ""
		Dim cmdLock As String = ""
		' Only the user's click raises this handler: Set_UnitID setting Checked from R18 queues nothing.
		If (CType(sender, CheckBox).Checked) Then
			cmdLock = "$$L"
		Else
			cmdLock = "$$U"
		End If
		Select Case CType(sender, CheckBox).Tag
			Case 1
				If (cmbUserUnitID1.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID1.SelectedItem, String)
				End If
			Case 2
				If (cmbUserUnitID2.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID2.SelectedItem, String)
				End If
			Case 3
				If (cmbUserUnitID3.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID3.SelectedItem, String)
				End If
		End Select
		mCmdRequest(REQRS_USER_LOCK).id = unitName
		mCmdRequest(REQRS_USER_LOCK).val = cmdLock
	End Sub

	''' <summary>
	''' アラームリセットボタン
	''' </summary>
	Private Sub btnUserReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUserReset1.Click, btnUserReset2.Click, btnUserReset3.Click
		'sender.Tag:変更したボタンを判定する
		Dim unitName As String = ""
		' The reset command "$$T" goes to REQRS_USER_RESET, with an empty unit name when that set
		' has no unit selected.
		Dim cmd As String = "$$T"
		Select Case CType(sender, Button).Tag
			Case 1
				If (cmbUserUnitID1.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID1.SelectedItem, String)
				End If
			Case 2
				If (cmbUserUnitID2.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID2.SelectedItem, String)
				End If
			Case 3
				If (cmbUserUnitID3.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID3.SelectedItem, String)
				End If
		End Select
		mCmdRequest(REQRS_USER_RESET).id = unitName
		mCmdRequest(REQRS_USER_RESET).val = cmd
	End Sub

	''' <summary>
	''' ユーザー設定値書き込みボタン
	''' </summary>
	Private Sub btnUserSetptWrN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUserSetptWr1.Click, btnUserSetptWr2.Click, btnUserSetptWr3.Click
		'sender.Tag:変更したボタンを判定する
		Dim unitName As String = ""
		Dim cmdWr As String = ""
		Select Case CType(sender, Button).Tag
			Case 1
				If (cmbUserUnitID1.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID1.SelectedItem, String)
				End If
				' Decimal.ToString follows the current culture, so the decimal separator depends
				' on the regional setting: 12.5 may become "12,5".
				cmdWr = nudUserSetpt1.Value.ToString()
			Case 2
				If (cmbUserUnitID2.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID2.SelectedItem, String)
				End If
				cmdWr = nudUserSetpt2.Value.ToString()
			Case 3
				If (cmbUserUnitID3.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID3.SelectedItem, String)
				End If
				cmdWr = nudUserSetpt3.Value.ToString()
		End Select
		mCmdRequest(REQRS_USER_SETPT).id = unitName
		mCmdRequest(REQRS_USER_SETPT).val = cmdWr
	End Sub

	''' <summary>
	''' 強制弁閉の書き込みボタン
	''' </summary>
	Private Sub btnUserValveCloseN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUserValveClose1.Click, btnUserValveClose2.Click, btnUserValveClose3.Click
		'sender.Tag:変更したボタンを判定する
		Dim unitName As String = ""
		Dim cmdClose As String = ""
		Select Case CType(sender, Button).Tag
			Case 1
				If (cmbUserUnitID1.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID1.SelectedItem, String)
				End If
				cmdClose = "0"
			Case 2
				If (cmbUserUnitID2.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID2.SelectedItem, String)
				End If
				cmdClose = "0"
			Case 3
				If (cmbUserUnitID3.SelectedIndex <> -1) Then
					unitName = CType(cmbUserUnitID3.SelectedItem, String)
				End If
				cmdClose = "0"
		End Select
		' Valve close shares the REQRS_USER_SETPT slot and sends "0" as the setpoint. It therefore
		' replaces a setpoint write still held there, and a later setpoint write replaces it in
		' turn.
		mCmdRequest(REQRS_USER_SETPT).id = unitName
		mCmdRequest(REQRS_USER_SETPT).val = cmdClose
	End Sub

#End Region

End Class
