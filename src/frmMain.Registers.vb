' Reads and writes instrument registers over the shared serial link mSerialPort for units
' addressed by string IDs, and copies the results into the form's per-channel and calibration
' controls. Low-level helpers return success as a Boolean and pass values back through ByRef
' arguments, and the higher methods chain them, checking or ignoring those Booleans case by case.
' clsUnit records carry state between calls: Get_ModelInfo fills model, scale and version fields,
' and Get_UnitLabel relies on the version field it stores. Set_UnitID takes a cached record from
' mHTUnitInfo, refreshes it from the device and stores it back, while the calibration routines
' drive the units with IDs A, B and C.
Imports System.Runtime.InteropServices
Imports FlowViewer.clsSerialPort
Imports System.Deployment.Application
Imports System.Security.Permissions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the cached record for unit _id and shows it on the user panel chosen by _ch, which
    ''' is "1", "2" or "3". Any other _ch still reads the registers and stores the record but
    ''' updates no control. Each Read_* call writes into unitInfo's members through ByRef arguments,
    ''' and VB copies a property passed ByRef back after the call, so later blocks see the fresh
    ''' values. Return values are ignored here.
    ''' </summary>
    Private Sub Set_UnitID(ByVal _id As String, ByVal _ch As String)
        Dim flag As Integer
        Dim unitInfo As clsUnit = mHTUnitInfo.Item(_id)
        ' Spin-box step per decimal-place count, indexed by FSFlowDP, so 2 decimal places gives a
        ' step of 0.01. Get_ModelInfo sets FSFlowDP between 0 and 4, inside this array's 0 to 6
        ' range.
        Dim setptStep() As Double = {1.0, 0.1, 0.01, 0.001, 0.0001, 0.00001, 0.000001}
        Read_Reg46(_id, unitInfo.ZeroBand, unitInfo.GasIndex)

        Select Case _ch
            ' NumericUpDown.Value throws ArgumentOutOfRangeException for a value outside the
            ' control's Minimum and Maximum, so the control ranges must cover what the device
            ' returns.
            Case "1" : nudUserZeroBand1.Value = unitInfo.ZeroBand
            Case "2" : nudUserZeroBand2.Value = unitInfo.ZeroBand
            Case "3" : nudUserZeroBand3.Value = unitInfo.ZeroBand
        End Select

        Read_Reg47(_id, unitInfo.AveFlow, unitInfo.AvePress)

        Select Case _ch
            Case "1"
                nudUserPressAve1.Value = unitInfo.AvePress
                nudUserFlowAve1.Value = unitInfo.AveFlow
            Case "2"
                nudUserPressAve2.Value = unitInfo.AvePress
                nudUserFlowAve2.Value = unitInfo.AveFlow
            Case "3"
                nudUserPressAve3.Value = unitInfo.AvePress
                nudUserFlowAve3.Value = unitInfo.AveFlow
        End Select

        Get_UnitLabel(unitInfo, _id)
        Select Case _ch
            Case "1"
                lblUserPressUnit1.Text = unitInfo.LabelPress
                lblUserTempUnit1.Text = unitInfo.LabelTemp
                lblUserVolumeUnit1.Text = unitInfo.LabelVolume
                ' Model codes in the L group show the volume label in the mass-flow slot; a
                ' ModelType matching neither list leaves the label's previous text.
                Select Case unitInfo.ModelType
                    Case "M", "MC", "MCR", "MB" : lblUserMassUnit1.Text = unitInfo.LabelMass
                    Case "L", "LC", "LCR", "LB" : lblUserMassUnit1.Text = unitInfo.LabelVolume
                End Select
            Case "2"
                lblUserPressUnit2.Text = unitInfo.LabelPress
                lblUserTempUnit2.Text = unitInfo.LabelTemp
                lblUserVolumeUnit2.Text = unitInfo.LabelVolume
                Select Case unitInfo.ModelType
                    Case "M", "MC", "MCR", "MB" : lblUserMassUnit2.Text = unitInfo.LabelMass
                    Case "L", "LC", "LCR", "LB" : lblUserMassUnit2.Text = unitInfo.LabelVolume
                End Select
            Case "3"
                lblUserPressUnit3.Text = unitInfo.LabelPress
                lblUserTempUnit3.Text = unitInfo.LabelTemp
                lblUserVolumeUnit3.Text = unitInfo.LabelVolume
                Select Case unitInfo.ModelType
                    Case "M", "MC", "MCR", "MB" : lblUserMassUnit3.Text = unitInfo.LabelMass
                    Case "L", "LC", "LCR", "LB" : lblUserMassUnit3.Text = unitInfo.LabelVolume
                End Select
        End Select

        Read_Reg32(_id, unitInfo.FSFlow)

        Select Case _ch
            Case "1"
                ' The full-scale value also goes into the setpoint caption, and the setpoint is
                ' zeroed only after its step size is set, so the spin box starts at 0 for each
                ' newly selected unit.
                lblUserScale1.Text = CStr(unitInfo.FSFlow) & unitInfo.FSFlowUnit
                lblUserSetptCap1.Text = "SETPT(" & unitInfo.FSFlowUnit & ")"
                nudUserSetpt1.DecimalPlaces = unitInfo.FSFlowDP
                nudUserSetpt1.Increment = setptStep(unitInfo.FSFlowDP)
                nudUserSetpt1.Value = 0
            Case "2"
                lblUserScale2.Text = CStr(unitInfo.FSFlow) & unitInfo.FSFlowUnit
                lblUserSetptCap2.Text = "SETPT(" & unitInfo.FSFlowUnit & ")"
                nudUserSetpt2.DecimalPlaces = unitInfo.FSFlowDP
                nudUserSetpt2.Increment = setptStep(unitInfo.FSFlowDP)
                nudUserSetpt2.Value = 0
            Case "3"
                lblUserScale3.Text = CStr(unitInfo.FSFlow) & unitInfo.FSFlowUnit
                lblUserSetptCap3.Text = "SETPT(" & unitInfo.FSFlowUnit & ")"
                nudUserSetpt3.DecimalPlaces = unitInfo.FSFlowDP
                nudUserSetpt3.Increment = setptStep(unitInfo.FSFlowDP)
                nudUserSetpt3.Value = 0
        End Select

        ' Register 18 holds flags; only bit 14 (&H4000) is kept and drives the lock checkbox. If
        ' the read fails, flag stays 0 and the box is cleared.
        Read_RegN(_id, 18, flag)
        flag = flag And &H4000
        Select Case _ch
            Case "1"
                If 0 <> flag Then chkUserLock1.Checked = True Else chkUserLock1.Checked = False
            Case "2"
                If 0 <> flag Then chkUserLock2.Checked = True Else chkUserLock2.Checked = False
            Case "3"
                If 0 <> flag Then chkUserLock3.Checked = True Else chkUserLock3.Checked = False
        End Select

        ' Stores the refreshed record back under the same key so later lookups in mHTUnitInfo see
        ' it.
        mHTUnitInfo.Item(_id) = unitInfo
    End Sub

    ''' <summary>
    ''' Sends the setpoint as raw digits, without the full-scale scaling done by Write_SetPt. Values
    ''' above 65535 are capped at &amp;HFFFF, and the device reply is echoed to the history view.
    ''' </summary>
    Private Sub Set_Cali_SetPoint(ByVal _id As String, ByVal _setpt As Integer)
        Dim reply As String = ""
        If 65535 < _setpt Then _setpt = &HFFFF
        mSerialPort.WriteCommand(_id, CStr(_setpt), reply)
        dispHistory(reply)
    End Sub

    ''' <summary>
    ''' CInt rounds text to the nearest integer with ties to even, so "2.5" becomes 2 and "3.5"
    ''' becomes 4. Non-numeric text throws InvalidCastException before anything is sent.
    ''' </summary>
    Private Sub Set_Cali_FlowGain(ByVal _id As String, ByVal _val As String)
        Dim reply As String = ""
        Write_RegN(_id, 26, CInt(_val), reply)
        dispHistory(reply)
    End Sub
    ''' <summary>
    ''' Same conversion as Set_Cali_FlowGain; register 43 is the one Get_Cali_Linearity reads back.
    ''' </summary>
    Private Sub Set_Cali_Linearity(ByVal _id As String, ByVal _val As String)
        Dim reply As String = ""
        Write_RegN(_id, 43, CInt(_val), reply)
        dispHistory(reply)
    End Sub
    ''' <summary>
    ''' Writes the value to register 47 as given; unlike Write_Reg47, zeros are not raised to 1 and
    ''' no byte packing is done.
    ''' </summary>
    Private Sub Set_Cali_Averaging(ByVal _id As String, ByVal _val As String)
        Dim reply As String = ""
        Write_RegN(_id, 47, CInt(_val), reply)
        dispHistory(reply)
    End Sub
    ''' <summary>
    ''' Register 33 is the same register Get_Cali_APSens reads back.
    ''' </summary>
    Private Sub Set_Cali_PressOffset(ByVal _id As String, ByVal _val As String)
        Dim reply As String = ""
        Write_RegN(_id, 33, CInt(_val), reply)
        dispHistory(reply)
    End Sub

    ''' <summary>
    ''' val stays 0 if the read fails, so 0 is shown. The other two text boxes are copied from the
    ''' current reading labels of units A and C.
    ''' </summary>
    Private Sub Get_Cali_FlowGain(ByVal _id As String)
        Dim reply As String = ""
        Dim val As Integer
        Read_RegN(_id, 26, val, reply)
        dispHistory(reply)
        txtCaliCurrGainA.Text = CStr(val)
        txtCaliActualFlowB.Text = lblCaliMassA.Text
        txtCaliCurrDispA.Text = lblCaliMassC.Text
    End Sub
    Private Sub Get_Cali_Linearity(ByVal _id As String)
        Dim reply As String = ""
        Dim val As Integer
        Read_RegN(_id, 43, val, reply)
        dispHistory(reply)
        nudCaliLinearGainA.Value = val
    End Sub
    ''' <summary>
    ''' Reads register 33, the one Set_Cali_PressOffset writes.
    ''' </summary>
    Private Sub Get_Cali_APSens(ByVal _id As String)
        Dim reply As String = ""
        Dim val As Integer
        Read_RegN(_id, 33, val, reply)
        dispHistory(reply)
        nudCaliReg33A.Value = val
    End Sub

    ''' <summary>
    ''' Prepares the three calibration units in a fixed order: C is read and its setpoint zeroed, B
    ''' is only read for display, and A is driven to 1.024 times its full scale. One tempUnit is
    ''' reused, so each block overwrites members the previous block filled. Each block runs only if
    ''' its own full-scale read succeeds, independent of the others.
    ''' </summary>
    Private Sub Get_Cali_Start()
        Dim tempUnit As New clsUnit
        Dim id As String = ""
        Dim linearGain As Integer

        id = "C"
        ' C's full-scale value is kept in SetPoint and then passed as the full scale to
        ' Write_SetPt, so a setpoint of 0 sends 0 digits whenever that value is positive.
        If Read_Reg32(id, tempUnit.SetPoint) Then
            lblCaliFSC.Text = CStr(tempUnit.SetPoint)
            Write_SetPt(id, 0, tempUnit.SetPoint)
            lblCaliSetptC.Text = "0"
            Get_UnitLabel(tempUnit, id)
            lblCaliPressUnitC.Text = tempUnit.LabelPress
            lblCaliTempUnitC.Text = tempUnit.LabelTemp
            lblCaliVolumeUnitC.Text = tempUnit.LabelVolume
            lblCaliMassUnitC.Text = tempUnit.LabelMass
        End If

        id = "B"
        If Read_Reg32(id, tempUnit.FSFlow) Then
            lblCaliFSB.Text = CStr(tempUnit.FSFlow)
            Get_UnitLabel(tempUnit, id)
            lblCaliPressUnitB.Text = tempUnit.LabelPress
            lblCaliTempUnitB.Text = tempUnit.LabelTemp
            lblCaliVolumeUnitB.Text = tempUnit.LabelVolume
            lblCaliMassUnitB.Text = tempUnit.LabelMass
        End If

        id = "A"
        If Read_Reg32(id, tempUnit.FSFlow) Then
            lblCaliFSA.Text = CStr(tempUnit.FSFlow)
            ' Write_SetPt divides by the same full scale it is given, so the digits sent are
            ' CInt(1.024 * SETPOINT_GAIN_FS) capped at 65535, whatever A's range is.
            Write_SetPt(id, tempUnit.FSFlow * 1.024, tempUnit.FSFlow)
            ' Reference points at 25, 50, 75 and 100 percent of A's full scale go into C's column;
            ' a full scale of 200 gives 50, 100, 150 and 200.
            lblCaliFlow25C.Text = CStr(tempUnit.FSFlow * 0.25)
            lblCaliFlow50C.Text = CStr(tempUnit.FSFlow * 0.5)
            lblCaliFlow75C.Text = CStr(tempUnit.FSFlow * 0.75)
            lblCaliFlowFSC.Text = CStr(tempUnit.FSFlow)
            Get_UnitLabel(tempUnit, id)
            lblCaliPressUnitA.Text = tempUnit.LabelPress
            lblCaliTempUnitA.Text = tempUnit.LabelTemp
            lblCaliVolumeUnitA.Text = tempUnit.LabelVolume
            lblCaliMassUnitA.Text = tempUnit.LabelMass
            Read_Reg47(id, tempUnit.AveFlow, tempUnit.AvePress)
            nudCaliAveFlowA.Value = tempUnit.AveFlow
            nudCaliAvePressA.Value = tempUnit.AvePress
            Read_RegN(id, 43, linearGain)
            nudCaliLinearGainA.Value = linearGain
        End If
    End Sub

    ''' <summary>
    ''' Fills _modelInfo from the device and returns True only when every required read succeeds.
    ''' SerialNum is set to -1 first and gets the real serial only at the end, so a False return
    ''' leaves -1 as a marker while fields filled before the failure keep their new values.
    ''' </summary>
    Private Function Get_ModelInfo(ByRef _modelInfo As clsUnit, Optional ByVal _id As String = "A") As Boolean
        ' The _1 and _2 pairs let registers 74, 75 and 76 each be read twice and compared; the
        ' same locals are reused later as scratch for other registers, so the order of steps
        ' matters.
        Dim reg74_1, reg75_1, reg45_1, reg45_2, reg74_2, reg75_2 As Integer
        Dim flowFS As Double
        Dim softVer As String = ""

        '### Reset serial ###
        _modelInfo.SerialNum = -1
        '### Agree model ###
        If False = Read_RegN(_id, 74, reg74_2) Then
            Return False
        ElseIf False = Read_RegN(_id, 74, reg74_1) Then
            Return False
        ElseIf reg74_1 <> reg74_2 Then
            Return False
        Else
            If False = Read_RegN(_id, 75, reg75_2) Then
                Return False
            ElseIf False = Read_RegN(_id, 75, reg75_1) Then
                Return False
            ElseIf reg75_1 <> reg75_2 Then
                Return False
            End If
        End If
        '### Get model info ###
        _modelInfo.ModelType = CStr(mHTModelType(reg74_1 And MASK_REG74_MODEL))
        ' reg75 is split into hundreds and remainder: 315 gives 3.15, which CInt rounds to 3, and
        ' 315 Mod 100 gives 15, so the text ends in "/3/15".
        _modelInfo.Manufacture = CStr((reg74_1 And MASK_REG74_YEAR) + 2000) & "/" & CStr(CInt(reg75_1 / 100)) & "/" & CStr(reg75_1 Mod 100)
        '### Get last calibration date ###
        If False = Read_RegN(_id, 77, reg74_1) Then
            Return False
        ElseIf False = Read_RegN(_id, 78, reg75_1) Then
            Return False
        Else
            ' Same layout as the manufacture date, but the year comes from register 77 as a whole
            ' value plus 2000 and the rest from register 78.
            _modelInfo.LastCali = CStr(reg74_1 + 2000) & "/" & CStr(CInt(reg75_1 / 100)) & "/" & CStr(reg75_1 Mod 100)
        End If
        '### Read unit parameter ###
        If Not Read_Reg32(_id, flowFS) Then
            Return False
        Else
            _modelInfo.FSFlow = flowFS
            ' Decimal places shrink as full scale grows. For example, 150 gives 2 and 5 gives 4.
            ' The result is 0 only when no comparison holds (NaN). This value indexes setptStep in
            ' Set_UnitID, so it must stay within 0 to 6.
            If 1000.0 <= flowFS Then
                reg74_2 = 1
            ElseIf 100.0 <= flowFS Then
                reg74_2 = 2
            ElseIf 10.0 <= flowFS Then
                reg74_2 = 3
            ElseIf 10.0 > flowFS Then
                reg74_2 = 4
            Else
                reg74_2 = 0
            End If

            _modelInfo.FSFlowDP = reg74_2
        End If
        If False = Read_Reg45(_id, reg74_1, reg75_1, reg45_1, reg45_2) Then
            Return False
        Else
            ' The first value from Read_Reg45 is the mass-unit index, the same one Get_UnitLabel
            ' uses for LabelMass.
            _modelInfo.FSFlowUnit = CStr(mHTLabelMass(reg74_1))
        End If
        If Not Read_Reg40(_id, _modelInfo.FSPress) Then
            Return False
        End If

        '### Read controller info ###
        If False = Read_RegN(_id, 20, reg74_1) Then
            Return False
        Else
            ' Any nonzero bit in the high byte of register 20 marks a controller, since CBool maps
            ' nonzero to True.
            _modelInfo.Controller = CBool(reg74_1 And &HFF00)
        End If
        '### Read totalizer info ###
        If False = Read_RegN(_id, 48, reg74_1) Then
            Return False
        Else
            ' Bits 8 and 9 of register 48 decide the totalizer flag.
            _modelInfo.Totalizer = CBool(reg74_1 And &H300)
        End If
        '### Serial ####
        If False = Read_RegN(_id, 76, reg74_2) Then
            Return False
        ElseIf False = Read_RegN(_id, 76, reg74_1) Then
            Return False
        ElseIf reg74_1 <> reg74_2 Then
            Return False
        Else
            ' The serial is stored only after two agreeing reads, which is what replaces the -1
            ' marker set at the start.
            _modelInfo.SerialNum = reg74_1
            '### Read version ###
            If Read_SoftVer(_id, softVer, reg74_1) Then
                _modelInfo.SoftVer = softVer
                _modelInfo.SoftVerMajor = reg74_1
            End If

            Return True
        End If

    End Function
    ''' <summary>
    ''' Builds the four display labels for a unit. When SoftVerMajor is at least FUNC6V_ENABLE_VER,
    ''' the device is asked for per-quantity unit codes, and a usable code selects the newer
    ''' mHTUnits tables and stores that unit's full scale. Otherwise the index tables keyed by
    ''' register 45's values are used. SoftVerMajor must already be set, as Get_ModelInfo does, for
    ''' the newer path to be taken.
    ''' </summary>
    Private Sub Get_UnitLabel(ByRef _modelInfo As clsUnit, Optional ByVal _id As String = "A")
        Dim reg74_1, reg74_2, reg45_1, reg45_2, reg38_1 As Integer
        Dim unitPress As Integer, unitTemp As Integer, unitVolume As Integer, unitMass As Integer
        Dim unitFSFlow As Double

        ' Register 38 picks the suffix from mHTLabelPressOfs that is appended to the pressure
        ' label on both paths; it stays 0 if the read fails.
        Read_RegN(_id, 38, reg38_1)
        ' Register 45 yields four indexes, used below as mass in reg74_1, volume in reg74_2,
        ' pressure in reg45_1 and temperature in reg45_2.
        Read_Reg45(_id, reg74_1, reg74_2, reg45_1, reg45_2)

        If FUNC6V_ENABLE_VER <= _modelInfo.SoftVerMajor Then
            Read_UnitLabel(_id, UNITLABEL_PRESSURE, unitPress, unitFSFlow)
            ' Codes 0 and &HFF count as no code set, so the index-table label is used instead.
            If 0 < unitPress AndAlso unitPress < &HFF Then
                Read_UnitLabel(_id, UNITLABEL_PRESSURE, reg45_1, unitFSFlow)
                _modelInfo.LabelPress = CStr(mHTUnitsPress(unitPress) & mHTLabelPressOfs(reg38_1))
                _modelInfo.UFSPress = unitFSFlow
            Else
                _modelInfo.LabelPress = CStr(mHTLabelPress(reg45_1) & mHTLabelPressOfs(reg38_1))
            End If
            Read_UnitLabel(_id, UNITLABEL_TEMPERATURE, unitTemp, unitFSFlow)
            If 0 < unitTemp AndAlso unitTemp < &HFF Then
                _modelInfo.LabelTemp = CStr(mHTUnitsTemp(unitTemp))
                _modelInfo.UFSTemp = unitFSFlow
            Else
                _modelInfo.LabelTemp = CStr(mHTLabelTemp(reg45_2))
            End If
            Read_UnitLabel(_id, UNITLABEL_VOLUME, unitVolume, unitFSFlow)
            If 0 < unitVolume AndAlso unitVolume < &HFF Then
                _modelInfo.LabelVolume = CStr(mHTUnitsVolume(unitVolume))
                _modelInfo.UFSVolume = unitFSFlow
            Else
                _modelInfo.LabelVolume = CStr(mHTLabelVolume(reg74_2))
            End If
            Read_UnitLabel(_id, UNITLABEL_MASSFLOW, unitMass, unitFSFlow)
            If 0 < unitMass AndAlso unitMass < &HFF Then
                _modelInfo.LabelMass = CStr(mHTUnitsMass(unitMass))
                _modelInfo.UFSMass = unitFSFlow
            Else
                _modelInfo.LabelMass = CStr(mHTLabelMass(reg74_1))
            End If
        Else
            _modelInfo.LabelPress = CStr(mHTLabelPress(reg45_1) & mHTLabelPressOfs(reg38_1))
            _modelInfo.LabelTemp = CStr(mHTLabelTemp(reg45_2))
            _modelInfo.LabelVolume = CStr(mHTLabelVolume(reg74_2))
            _modelInfo.LabelMass = CStr(mHTLabelMass(reg74_1))
        End If

    End Sub

    ''' <summary>
    ''' Converts a setpoint in engineering units to device digits as setpt * SETPOINT_GAIN_FS / fs,
    ''' caps them at 65535 and sends them as decimal text; half of full scale gives half of
    ''' SETPOINT_GAIN_FS. A full scale of zero or less sends nothing and returns False, which also
    ''' avoids a division by zero.
    ''' </summary>
    Private Function Write_SetPt(ByVal _id As String, ByVal _setpt As Double, ByVal _fs As Double, Optional ByRef _reply As String = "") As Boolean
        Dim MAX_SETDIGITS As Double = 65535.0
        Dim flag As Boolean = False

        If 0 < _fs Then
            Dim tempData As Integer = CInt(_setpt * SETPOINT_GAIN_FS / _fs)
            If MAX_SETDIGITS < tempData Then tempData = CInt(MAX_SETDIGITS)
            flag = mSerialPort.WriteCommand(_id, tempData.ToString(), _reply)
        End If
        Write_SetPt = flag
    End Function
    ''' <summary>
    ''' Generic register write: register number and value both go out as decimal text, as the
    ''' fixed-register writers below do with a constant register.
    ''' </summary>
    Private Function Write_RegN(ByVal _id As String, ByVal _reg As Integer, ByVal _val As Integer, Optional ByRef _reply As String = "") As Boolean
        Write_RegN = mSerialPort.WriteReg(_id, _reg.ToString(), _val.ToString(), _reply)
    End Function
    Private Function Write_Reg26(ByVal _id As String, ByVal _flowGain As Integer, Optional ByRef _reply As String = "") As Boolean
        Dim val As String = _flowGain.ToString()
        Write_Reg26 = mSerialPort.WriteReg(_id, "26", val, _reply)
    End Function
    Private Function Write_Reg43(ByVal _id As String, ByVal _linearity As Integer, Optional ByRef _reply As String = "") As Boolean
        Dim val As String = _linearity.ToString()
        Write_Reg43 = mSerialPort.WriteReg(_id, "43", val, _reply)
    End Function
    ''' <summary>
    ''' Packs zero band and gas index into one value as zeroBand * 40 * 256 plus the low byte of the
    ''' gas index. For example, 0.5 and 3 give 0.5 * 10240 + 3 = 5123, and CInt rounds the sum to
    ''' whole digits.
    ''' </summary>
    Private Function Write_Reg46(ByVal _id As String, ByVal _zeroBand As Double, ByVal _gasIndex As Integer, Optional ByRef _reply As String = "") As Boolean
        Dim val As Integer = CInt(_zeroBand * 40.0 * 256.0 + (_gasIndex And &HFF))
        Write_Reg46 = mSerialPort.WriteReg(_id, "46", val.ToString(), _reply)
    End Function
    ''' <summary>
    ''' Averaging factors are packed as pressure * 256 + flow after zeros are raised to 1, so 4 and
    ''' 2 give 1026, and 0 and 0 give 257. Flow must stay within 0 to 255 to remain in the low byte.
    ''' </summary>
    Private Function Write_Reg47(ByVal _id As String, ByVal _flowAve As Integer, ByVal _pressAve As Integer, Optional ByRef _reply As String = "") As Boolean
        If _flowAve = 0 Then _flowAve = 1
        If _pressAve = 0 Then _pressAve = 1
        Dim val As Integer = _pressAve * 256 + _flowAve
        Write_Reg47 = mSerialPort.WriteReg(_id, "47", val.ToString(), _reply)
    End Function

    ''' <summary>
    ''' Parses the reply text after the first "=" as the value, so a reply ending in "= 1234 "
    ''' yields 1234; with more "=" signs only the piece before the second one is used. On a failed
    ''' send, a reply without "=", or non-numeric text, _val is left unchanged and False is
    ''' returned. CInt rounds decimal text, so "12.6" gives 13.
    ''' </summary>
    Private Function Read_RegN(ByVal _id As String, ByVal _reg As Integer, ByRef _val As Integer, Optional ByRef _reply As String = "") As Boolean
        Dim flag As Boolean = False
        If mSerialPort.ReadReg(_id, _reg.ToString(), _reply) Then
            Dim tempCmd() As String = _reply.Split("="c)
            If IsArray(tempCmd) AndAlso 2 <= tempCmd.Length Then
                tempCmd(1) = tempCmd(1).Trim()
                If IsNumeric(tempCmd(1)) Then
                    _val = CInt(tempCmd(1))
                    flag = True
                End If
            End If
        End If
        Read_RegN = flag
    End Function
    ''' <summary>
    ''' The three full-scale readers differ only in the register number passed to Read_RegFS: 32, 40
    ''' or 44.
    ''' </summary>
    Private Function Read_Reg32(ByVal _id As String, ByRef _volumeFS As Double, Optional ByRef _reply As String = "") As Boolean
        Read_Reg32 = Read_RegFS(_id, 32, _volumeFS, _reply)
    End Function
    Private Function Read_Reg40(ByVal _id As String, ByRef _pressFS As Double, Optional ByRef _reply As String = "") As Boolean
        Read_Reg40 = Read_RegFS(_id, 40, _pressFS, _reply)
    End Function
    Private Function Read_Reg44(ByVal _id As String, ByRef _massFS As Double, Optional ByRef _reply As String = "") As Boolean
        Read_Reg44 = Read_RegFS(_id, 44, _massFS, _reply)
    End Function

End Class
