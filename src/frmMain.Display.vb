' Turns each space-separated reply from a unit into values in that unit's dgvMonitor1 row, then
' copies the row into the user panels and calibration labels, the log (mDataLog) and the graph
' store (mGraphic). DisplayData picks a mass or volume layout by model type, and both parsers
' format numbers through DisplayDataSub. The row index for a unit id comes from mHTIndexID and
' also indexes mDataLog and mGraphic, while mHTUnitInfo supplies the unit's Controller and
' Totalizer flags and its labels. On the graph tab, tabMain_SelectedIndexChanged refills
' cmbDeviceName in mLogDevicesA order, and the selection handler pushes the up-down scales into
' the chosen graph. DrawGraphic, the scale handlers and DrawGraphic_Draw then redraw it.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Display Data"
    ''' <summary>
    ''' Parses one reply into its grid row and mirrors that row into every user panel showing the
    ''' unit and into the calibration labels for A, B and C. Returns the row, or -1 when the reply
    ''' is not for _unitId or has fewer than five fields (mass models) or four (volume models).
    ''' </summary>
    Private Function DisplayData(_recv As String, _unitId As String, _type As String) As Integer
        Dim iIdx As Integer
        ' Receives the total through the helpers' ByRef argument; it stays 0.0 when the reply
        ' carries no numeric total.
        Dim dblTot As Double = 0.0

        ' Model types starting with M use the mass layout and those starting with L the volume
        ' layout; any other type falls back to the mass layout.
        Select Case _type
            Case "M", "MC", "MCR", "MB"
                iIdx = DisplayDataM(_recv, _unitId, dblTot)
            Case "L", "LC", "LCR", "LB"
                iIdx = DisplayDataL(_recv, _unitId, dblTot)
            Case Else
                iIdx = DisplayDataM(_recv, _unitId, dblTot)
        End Select

        ' A rejected reply returns -1 and leaves every label untouched.
        If Not iIdx = -1 Then

            ' The three panels are checked independently, so one unit chosen in several panels
            ' updates all of them. The panel mass label is set inside the layout helpers, not
            ' here.
            If cmbUserUnitID1.SelectedItem = _unitId Then
                lblUserVolume1.Text = CStr(dgvMonitor1("ColumnDisp2", iIdx).Value)
                lblUserPress1.Text = CStr(dgvMonitor1("ColumnDisp3", iIdx).Value)
                lblUserTemp1.Text = CStr(dgvMonitor1("ColumnDisp4", iIdx).Value)
                lblUserSetpt1.Text = CStr(dgvMonitor1("ColumnSetpt", iIdx).Value)
                lblUserTotal1.Text = CStr(dblTot)
                lblGas1.Text = CStr(dgvMonitor1("ColumnGas", iIdx).Value)
            End If

            If cmbUserUnitID2.SelectedItem = _unitId Then
                lblUserVolume2.Text = CStr(dgvMonitor1("ColumnDisp2", iIdx).Value)
                lblUserPress2.Text = CStr(dgvMonitor1("ColumnDisp3", iIdx).Value)
                lblUserTemp2.Text = CStr(dgvMonitor1("ColumnDisp4", iIdx).Value)
                lblUserSetpt2.Text = CStr(dgvMonitor1("ColumnSetpt", iIdx).Value)
                lblUserTotal2.Text = CStr(dblTot)
                lblGas2.Text = CStr(dgvMonitor1("ColumnGas", iIdx).Value)
            End If

            If cmbUserUnitID3.SelectedItem = _unitId Then
                lblUserVolume3.Text = CStr(dgvMonitor1("ColumnDisp2", iIdx).Value)
                lblUserPress3.Text = CStr(dgvMonitor1("ColumnDisp3", iIdx).Value)
                lblUserTemp3.Text = CStr(dgvMonitor1("ColumnDisp4", iIdx).Value)
                lblUserSetpt3.Text = CStr(dgvMonitor1("ColumnSetpt", iIdx).Value)
                lblUserTotal3.Text = CStr(dblTot)
                lblGas3.Text = CStr(dgvMonitor1("ColumnGas", iIdx).Value)
            End If

            ' Calibration labels exist only for ids A, B and C. B's block sets no setpoint or
            ' total label and C's sets no total label, so those keep their earlier text.
            If _unitId = "A" Then
                lblCaliMassA.Text = CStr(dgvMonitor1("ColumnDisp1", iIdx).Value)
                lblCaliVolumeA.Text = CStr(dgvMonitor1("ColumnDisp2", iIdx).Value)
                lblCaliPressA.Text = CStr(dgvMonitor1("ColumnDisp3", iIdx).Value)
                lblCaliTempA.Text = CStr(dgvMonitor1("ColumnDisp4", iIdx).Value)
                lblCaliSetptA.Text = CStr(dgvMonitor1("ColumnSetpt", iIdx).Value)
                lblCaliTotalA.Text = CStr(dblTot)
                lblCaliGasA.Text = CStr(dgvMonitor1("ColumnGas", iIdx).Value)
            ElseIf _unitId = "B" Then
                lblCaliMassB.Text = CStr(dgvMonitor1("ColumnDisp1", iIdx).Value)
                lblCaliVolumeB.Text = CStr(dgvMonitor1("ColumnDisp2", iIdx).Value)
                lblCaliPressB.Text = CStr(dgvMonitor1("ColumnDisp3", iIdx).Value)
                lblCaliTempB.Text = CStr(dgvMonitor1("ColumnDisp4", iIdx).Value)
                lblCaliGasB.Text = CStr(dgvMonitor1("ColumnGas", iIdx).Value)
            ElseIf _unitId = "C" Then
                lblCaliMassC.Text = CStr(dgvMonitor1("ColumnDisp1", iIdx).Value)
                lblCaliVolumeC.Text = CStr(dgvMonitor1("ColumnDisp2", iIdx).Value)
                lblCaliPressC.Text = CStr(dgvMonitor1("ColumnDisp3", iIdx).Value)
                lblCaliTempC.Text = CStr(dgvMonitor1("ColumnDisp4", iIdx).Value)
                lblCaliSetptC.Text = CStr(dgvMonitor1("ColumnSetpt", iIdx).Value)
                lblCaliGasC.Text = CStr(dgvMonitor1("ColumnGas", iIdx).Value)
            End If

        End If

        Return iIdx
    End Function

    ''' <summary>
    ''' Mass layout: field 0 is the unit id, then pressure, temperature, volume and mass, optionally
    ''' followed by setpoint and total. For example "A 14.7 25.0 10.5 12.3 5.0 100" from a
    ''' controller with a totalizer gives Disp1 12.3, Disp2 10.5, Disp3 14.7, Disp4 25.0, setpoint
    ''' 5.0 and total 100.
    ''' </summary>
    Private Function DisplayDataM(_recv As String, _unitId As String, Optional ByRef _total As Double = 0.0) As Integer
        Dim strRecv As String
        Dim strDiv() As String
        Dim iIdx As Integer = -1
        Dim strUnitID As String = "-1"
        Dim strTotal As String = "0"

        ' Only the ends are trimmed, and Split on a single space turns doubled spaces into empty
        ' fields, so fields must be separated by exactly one space to land in the right positions.
        strRecv = Trim(_recv)
        strDiv = strRecv.Split(" "c)

        If _unitId = strDiv(0) AndAlso 5 <= strDiv.Length Then
            strUnitID = strDiv(0)
            ' The unit's grid row, which is also its index into mDataLog and mGraphic elsewhere in
            ' this class.
            iIdx = CInt(mHTIndexID(strUnitID))

            dgvMonitor1("ColumnDisp1", iIdx).Value = DisplayDataSub(strDiv(4))
            dgvMonitor1("ColumnDisp2", iIdx).Value = DisplayDataSub(strDiv(3))
            dgvMonitor1("ColumnDisp3", iIdx).Value = DisplayDataSub(strDiv(1))
            dgvMonitor1("ColumnDisp4", iIdx).Value = DisplayDataSub(strDiv(2))

            ' The meaning of the sixth field depends on the unit: for a controller it is the
            ' setpoint and the total follows as the seventh field; otherwise it is the total. A
            ' non-controller never updates ColumnSetpt, so that cell keeps its previous value.
            If 6 <= strDiv.Length Then
                Dim cUnit As clsUnit
                cUnit = CType(mHTUnitInfo(strUnitID), clsUnit)
                If cUnit.Controller Then
                    dgvMonitor1("ColumnSetpt", iIdx).Value = DisplayDataSub(strDiv(5)) 'SV
                    If 7 <= strDiv.Length AndAlso cUnit.Totalizer Then strTotal = DisplayDataSub(strDiv(6)) 'Total
                Else
                    If cUnit.Totalizer Then strTotal = DisplayDataSub(strDiv(5)) 'Total
                End If
            End If

            ' DisplayData copies every column except mass into the user panels, so the mass label
            ' is filled here.
            If cmbUserUnitID1.SelectedItem = strUnitID Then lblUserMass1.Text = CStr(dgvMonitor1("ColumnDisp1", iIdx).Value)
            If cmbUserUnitID2.SelectedItem = strUnitID Then lblUserMass2.Text = CStr(dgvMonitor1("ColumnDisp1", iIdx).Value)
            If cmbUserUnitID3.SelectedItem = strUnitID Then lblUserMass3.Text = CStr(dgvMonitor1("ColumnDisp1", iIdx).Value)
        Else
            iIdx = -1
        End If

        ' Runs on rejected replies too, so _total is reset to 0.0 whenever no numeric total was
        ' parsed.
        If IsNumeric(strTotal) Then _total = CDbl(strTotal) Else _total = 0.0

        Return iIdx
    End Function

    ''' <summary>
    ''' Rewrites numeric text with the same number of decimals it arrived with, while non-numeric
    ''' text passes through unchanged. For "012.340", InStrRev finds the dot at 4, and 7 - 4 = 3
    ''' decimals, so CDbl gives 12.34 and "F3" gives "12.340". A whole number such as "0042" becomes
    ''' "42".
    ''' </summary>
    Private Function DisplayDataSub(_data As String) As String
        Dim strVal As String = _data
        Dim idx As Integer

        If IsNumeric(strVal) Then 'OK
            idx = InStrRev(strVal, ".")
            If 0 < idx Then
                idx = strVal.Length - idx
                strVal = CDbl(strVal).ToString("F" & idx)
            Else
                strVal = CStr(CInt(strVal))
            End If
        End If

        Return strVal
    End Function

    ''' <summary>
    ''' Volume layout, one field shorter than the mass layout: the setpoint is field 4 for
    ''' controllers, and the total is field 5 for controllers or field 4 otherwise.
    ''' </summary>
    Private Function DisplayDataL(_recv As String, _unitId As String, Optional ByRef _total As Double = 0.0) As Integer
        Dim strRecv As String
        Dim strDiv() As String
        Dim iIdx As Integer = -1
        Dim strUnitID As String = "-1"
        Dim strTotal As String = "0"

        strRecv = Trim(_recv)
        strDiv = strRecv.Split(" "c)

        ' Volume replies carry no mass field, so fields 1 to 3 are pressure, temperature and
        ' volume. A reply with fewer than four fields is not shown.
        If _unitId = strDiv(0) AndAlso 4 <= strDiv.Length Then
            strUnitID = strDiv(0)
            iIdx = CInt(mHTIndexID(strUnitID))

            ' Volume models have no mass reading, so the mass column is set to 0 instead of
            ' keeping an older value.
            dgvMonitor1("ColumnDisp1", iIdx).Value = 0
            dgvMonitor1("ColumnDisp2", iIdx).Value = DisplayDataSub(strDiv(3))
            dgvMonitor1("ColumnDisp3", iIdx).Value = DisplayDataSub(strDiv(1))
            dgvMonitor1("ColumnDisp4", iIdx).Value = DisplayDataSub(strDiv(2))

            If 5 <= strDiv.Length Then
                Dim cUnit As clsUnit
                cUnit = CType(mHTUnitInfo(strUnitID), clsUnit)
                If cUnit.Controller Then
                    dgvMonitor1("ColumnSetpt", iIdx).Value = DisplayDataSub(strDiv(4)) 'SV
                    If 6 <= strDiv.Length AndAlso cUnit.Totalizer Then strTotal = DisplayDataSub(strDiv(5)) 'Total
                Else
                    If cUnit.Totalizer Then strTotal = DisplayDataSub(strDiv(4)) 'Total
                End If
            End If

            ' For volume models the panel's mass label shows the volume column (Disp2), not the
            ' zero written to Disp1.
            If cmbUserUnitID1.SelectedItem = strUnitID Then lblUserMass1.Text = CStr(dgvMonitor1("ColumnDisp2", iIdx).Value)
            If cmbUserUnitID2.SelectedItem = strUnitID Then lblUserMass2.Text = CStr(dgvMonitor1("ColumnDisp2", iIdx).Value)
            If cmbUserUnitID3.SelectedItem = strUnitID Then lblUserMass3.Text = CStr(dgvMonitor1("ColumnDisp2", iIdx).Value)
        Else
            iIdx = -1
        End If

        If IsNumeric(strTotal) Then _total = CDbl(strTotal) Else _total = 0.0

        Return iIdx
    End Function

    ''' <summary>
    ''' DEBUG_LOG selects the line format. Mode 0 writes the six row values as CSV, mode 1 appends
    ''' cycle and retry, and any other value writes the raw reply. _index is both the grid row and
    ''' the mDataLog slot. The Boolean result of WriteData is returned as the text "True" or
    ''' "False".
    ''' </summary>
    Private Function WriteLog(_index As Integer, Optional ByVal _cycle As Integer = 0, Optional ByVal _retry As Integer = 0, Optional ByVal _recv As String = "") As String
        Dim ret As Boolean
        Dim strData As String = ""

        If DEBUG_LOG = 0 Then
            strData = CStr(dgvMonitor1("ColumnDisp1", _index).Value & "," & dgvMonitor1("ColumnDisp2", _index).Value & "," & _
                                dgvMonitor1("ColumnDisp3", _index).Value & "," & dgvMonitor1("ColumnDisp4", _index).Value & "," & _
                                dgvMonitor1("ColumnSetpt", _index).Value & "," & dgvMonitor1("ColumnGas", _index).Value)
        ElseIf DEBUG_LOG = 1 Then
            strData = CStr(dgvMonitor1("ColumnDisp1", _index).Value & "," & dgvMonitor1("ColumnDisp2", _index).Value & "," & _
                                dgvMonitor1("ColumnDisp3", _index).Value & "," & dgvMonitor1("ColumnDisp4", _index).Value & "," & _
                                dgvMonitor1("ColumnSetpt", _index).Value & "," & dgvMonitor1("ColumnGas", _index).Value & "," & _
                                _cycle & "," & _retry)
        Else
            strData = _recv
        End If

        ret = mDataLog(_index).WriteData(strData)

        Return CStr(ret)
    End Function
#End Region

#Region "Draw Graph"
    ''' <summary>
    ''' Logs the current row of every id in mLogDevicesA with default arguments, so in mode 1 cycle
    ''' and retry are written as 0 and the raw-reply mode writes an empty line.
    ''' </summary>
    Private Sub WriteLogAll()
        Dim idx As Integer = 0
        Dim iId As Integer

        While idx < mLogDevicesA.Length
            iId = CInt(mHTIndexID(mLogDevicesA(idx)))
            WriteLog(iId)
            idx += 1
        End While
    End Sub

    ''' <summary>
    ''' Appends the five measured columns (gas excluded) to the unit's graph store and shows the
    ''' count that EntryData returns.
    ''' </summary>
    Private Sub WriteGraphRecord(_index As Integer)
        Dim iCnt As Integer

        iCnt = mGraphic(_index).EntryData(CStr(dgvMonitor1("ColumnDisp1", _index).Value), CStr(dgvMonitor1("ColumnDisp2", _index).Value), _
                                          CStr(dgvMonitor1("ColumnDisp3", _index).Value), CStr(dgvMonitor1("ColumnDisp4", _index).Value), _
                                          CStr(dgvMonitor1("ColumnSetpt", _index).Value))
        lblDataCnt.Text = CStr(iCnt)

    End Sub

    ''' <summary>
    ''' Redraws only while the graph tab is showing. The combo index can be used on mLogDevicesA
    ''' because the combo is filled in that same order.
    ''' </summary>
    Private Sub DrawGraphic()
        Dim iIdx As Integer

        If TABPAGE_GRAPHIC = tabMain.SelectedIndex Then
            If -1 < cmbDeviceName.SelectedIndex AndAlso cmbDeviceName.SelectedIndex < mLogDevicesA.Length Then
                iIdx = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex))) 'Get Index No
                ' Decimal adjustment comes before drawing because changing the flow up-downs can
                ' itself redraw through their ValueChanged handlers.
                DrawGraphic_FormInit(CStr(dgvMonitor1("ColumnDisp1", iIdx).Value), CStr(dgvMonitor1("ColumnDisp2", iIdx).Value))
                DrawGraphic_Draw(iIdx)
                lblGraGas.Text = CStr(dgvMonitor1("ColumnGas", iIdx).Value)
                ' Lets the form process pending paint messages so the new image and labels appear
                ' before this call returns.
                Application.DoEvents()
            End If
        End If

    End Sub

    ''' <summary>
    ''' While logging with chkScrollBar cleared, the start position is passed as -1 instead of the
    ''' scroll bar value. Otherwise the scroll bar value is used and its Maximum is extended to the
    ''' store's StoreIndex. The image is disposed right after DrawGraphicToCanvas, so the canvas
    ''' must not keep a reference to it.
    ''' </summary>
    Private Sub DrawGraphic_Draw(_index As Integer)
        Dim img As Image

        If mBlnRequestLog And Not chkScrollBar.Checked Then
            img = mGraphic(_index).DrawGraph(CInt(nudPenWidth.Value), pDrawXOffset, -1, -1)
        Else
            img = mGraphic(_index).DrawGraph(CInt(nudPenWidth.Value), pDrawXOffset, hscGraph.Value, -1)
            hscGraph.Maximum = mGraphic(_index).StoreIndex
        End If

        DrawGraphicToCanvas(img)

        img.Dispose()
    End Sub

    ''' <summary>
    ''' Only text exactly MAX_DISPDATA_DIGIT characters long is trusted to show the decimal count;
    ''' anything else leaves the flow up-downs as they are.
    ''' </summary>
    Private Sub DrawGraphic_FormInit(_disp1 As String, _disp2 As String)
        Dim iDec As Integer
        Dim dblVal As Double

        If _disp1.Length = MAX_DISPDATA_DIGIT Then
            ' InStr is 1-based, so "012.345" gives 7 - 4 = 3 decimals. With no dot, InStr returns
            ' 0 and the value has no decimals.
            iDec = If(InStr(_disp1, ".") = 0, 0, MAX_DISPDATA_DIGIT - InStr(_disp1, ".")) 'Get Decimal Point Count
        Else
            Exit Sub
        End If

        'Set UpDn Area
        If Not nudFlowMH.DecimalPlaces = iDec Then
            ' The high limit's minimum sits one step above DispMin and the low limit's maximum one
            ' step below DispMax. With step 0.1, minimum 0 and maximum 100, the high range is 0.1
            ' to 100 and the low range 0 to 99.9. The saved value is clamped into the new range
            ' before it is written back.
            With nudFlowMH
                dblVal = CDbl(.Value)
                .DecimalPlaces = iDec
                .Increment = CDec(mDispRange(iDec).DispStep)
                .Maximum = CDec(mDispRange(iDec).DispMax)
                .Minimum = CDec(mDispRange(iDec).DispMin + CDbl(.Increment))
                If CDbl(.Maximum) < dblVal Then dblVal = CDbl(.Maximum) _
                Else If dblVal < CDbl(.Minimum) Then dblVal = CDbl(.Minimum)
                ' A changed Value raises nudFlowMH_ValueChanged, which pushes the new scale into
                ' the selected graph and redraws it.
                .Value = CDec(dblVal)
            End With
            With nudFlowML
                dblVal = CDbl(.Value)
                .DecimalPlaces = iDec
                .Increment = CDec(mDispRange(iDec).DispStep)
                .Maximum = CDec(mDispRange(iDec).DispMax - CDbl(.Increment))
                .Minimum = CDec(mDispRange(iDec).DispMin)
                If CDbl(.Maximum) < dblVal Then dblVal = CDbl(.Maximum) _
                Else If dblVal < CDbl(.Minimum) Then dblVal = CDbl(.Minimum)
                .Value = CDec(dblVal)
            End With
        End If

    End Sub

    ''' <summary>
    ''' On the monitor tab the current cell is cleared so no cell shows as selected. On the graph
    ''' tab the device list is rebuilt, keeping the previous selection index when it is still in
    ''' range.
    ''' </summary>
    Private Sub tabMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabMain.SelectedIndexChanged
        Select Case CType(sender, TabControl).SelectedIndex
            Case TABPAGE_MONITOR1
                dgvMonitor1.CurrentCell = Nothing
            Case TABPAGE_GRAPHIC
                Dim iIdx As Integer = cmbDeviceName.SelectedIndex
                Dim strId As String = ""
                Dim strName As String = ""
                While 0 < cmbDeviceName.Items.Count
                    cmbDeviceName.Items.RemoveAt(0)
                End While

                ' GetLogDevices is called only when mLogDevicesA is not yet an array. If it
                ' returns False, the list stays empty.
                If IsArray(mLogDevicesA) OrElse GetLogDevices() Then
                    Dim vIdx As Integer
                    For vIdx = 0 To mLogDevicesA.Length - 1
                        strId = CStr(dgvMonitor1("ColumnID", CInt(mHTIndexID(mLogDevicesA(vIdx)))).Value)
                        strName = CStr(dgvMonitor1("ColumnName", CInt(mHTIndexID(mLogDevicesA(vIdx)))).Value)
                        ' The entry shows "id : name" unless the name is empty or equal to the id.
                        If Not strId = strName AndAlso Not strName = "" Then strId = strId & " : " & strName
                        cmbDeviceName.Items.Add(strId)
                    Next
                    If 0 < cmbDeviceName.Items.Count Then
                        If cmbDeviceName.Items.Count <= iIdx OrElse iIdx = -1 Then iIdx = 0
                        ' The list was emptied, so SelectedIndex was -1. Setting it to 0 or more
                        ' therefore always changes it and raises
                        ' cmbDeviceName_SelectedIndexChanged, which applies the scales and unit
                        ' labels.
                        cmbDeviceName.SelectedIndex = iIdx
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Applies the up-down scales to the chosen device's graph and shows its full-scale flow and
    ''' units. The model family decides whether the flow unit comes from the mass or the volume
    ''' label table; other model types leave lblGraFS and the flow unit unchanged.
    ''' </summary>
    Private Sub cmbDeviceName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDeviceName.SelectedIndexChanged
        Dim iIdx As Integer = CType(sender, ComboBox).SelectedIndex
        ' No selection (the list is being emptied) gives -1.
        Dim iId As Integer = If(iIdx = -1, -1, CInt(mHTIndexID(mLogDevicesA(iIdx))))

        If -1 < iId Then
            SetGraphArea(iId)

            Dim cUnit As clsUnit = CType(mHTUnitInfo(mLogDevicesA(iIdx)), clsUnit)

            Select Case cUnit.ModelType
                Case "M", "MC", "MCR", "MB"
                    If Not IsNothing(cUnit.LabelMass) Then
                        lblGraFS.Text = CStr(cUnit.FSFlow) & cUnit.FSFlowUnit
                        lblGraMassUnit.Text = CStr(mHTLabelMass(cUnit.LabelMass))
                    End If
                Case "L", "LC", "LCR", "LB"
                    If Not IsNothing(cUnit.LabelVolume) Then
                        lblGraFS.Text = CStr(cUnit.FSFlow) & cUnit.FSFlowUnit
                        lblGraMassUnit.Text = CStr(mHTLabelVolume(cUnit.LabelVolume))
                    End If
            End Select

            If Not IsNothing(cUnit.LabelPress) Then
                lblGraPressUnit.Text = CStr(mHTLabelPress(cUnit.LabelPress))
            End If
            If Not IsNothing(cUnit.LabelTemp) Then
                lblGraTempUnit.Text = CStr(mHTLabelTemp(cUnit.LabelTemp))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies all eight up-down settings into the graph object, then draws at the scroll bar
    ''' position regardless of logging state.
    ''' </summary>
    Private Sub SetGraphArea(_index As Integer)
        Dim img As Image
        With mGraphic(_index)
            .ScaleFlow1H = CDbl(nudFlowMH.Value)
            .ScaleFlow1L = CDbl(nudFlowML.Value)
            .ScalePressH = CDbl(nudPresH.Value)
            .ScalePressL = CDbl(nudPresL.Value)
            .ScaleTempH = CDbl(nudTempH.Value)
            .ScaleTempL = CDbl(nudTempL.Value)
            .yAxisStep = CInt(nudAxisFlow.Value)
            .xAxisStep = CInt(nudAxisTime.Value)
            img = .DrawGraph(CInt(nudPenWidth.Value), pDrawXOffset, hscGraph.Value, -1)
            DrawGraphicToCanvas(img)
            img.Dispose()
        End With
        lblGraGas.Text = CStr(dgvMonitor1("ColumnGas", _index).Value)
    End Sub

    ''' <summary>
    ''' Each scale handler changes just one scale on the selected device's graph and redraws. These
    ''' handlers also fire when DrawGraphic_FormInit assigns a new Value.
    ''' </summary>
    Private Sub nudFlowMH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudFlowMH.ValueChanged
        If -1 < cmbDeviceName.SelectedIndex Then
            Dim iId As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
            mGraphic(iId).ScaleFlow1H = CDbl(CType(sender, NumericUpDown).Value)
            DrawGraphic_Draw(iId)
        End If
    End Sub

    Private Sub nudFlowML_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudFlowML.ValueChanged
        If -1 < cmbDeviceName.SelectedIndex Then
            Dim iId As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
            mGraphic(iId).ScaleFlow1L = CDbl(CType(sender, NumericUpDown).Value)
            DrawGraphic_Draw(iId)
        End If
    End Sub

    Private Sub nudPresH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPresH.ValueChanged
        If -1 < cmbDeviceName.SelectedIndex Then
            Dim iId As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
            mGraphic(iId).ScalePressH = CDbl(CType(sender, NumericUpDown).Value)
            DrawGraphic_Draw(iId)
        End If
    End Sub

    Private Sub nudPresL_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPresL.ValueChanged
        If -1 < cmbDeviceName.SelectedIndex Then
            Dim iId As Integer = CInt(mHTIndexID(mLogDevicesA(cmbDeviceName.SelectedIndex)))
            mGraphic(iId).ScalePressL = CDbl(CType(sender, NumericUpDown).Value)
            DrawGraphic_Draw(iId)
        End If
    End Sub
#End Region

End Class
