' Queues write requests for serially connected units and runs an automatic setpoint sequence.
' Button handlers fill a slot of mCmdRequest, chosen by a REQRS_ constant, with a unit id and a
' value. CommandWrite_Run later scans the slots and sends each filled one through CommandWrite,
' which dispatches by slot and then empties it, so a second click before sending overwrites the
' first request. The auto-setpoint path is ordered: the start routine validates the steps and
' chains their end times, UserSetptAutoStart locks the inputs and queues step 0, and each later
' call to UserSetptAuto moves on once the current step's end time has passed. Those routines share
' their state through mAutoSetpt, mAutoSetptIndex and mAutoSetptStart.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Constants"
    '   Cmd Order
#End Region

#Region "Member_Variables"



#End Region

#Region "Controls"
#End Region

#Region "Write Command Timer"


#Region "User Sub Tab"

    ''' <summary>
    ''' The button's Tag (1 to 3) chooses which user row supplies the unit and the value. With no
    ''' unit selected, or a Tag outside 1 to 3, id stays "", so the pending slot is overwritten with
    ''' an empty id and CommandWrite_Run skips it.
    ''' </summary>
    Private Sub btnUserPressAveN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUserPressAveWr1.Click, btnUserPressAveWr2.Click, btnUserPressAveWr3.Click

        Dim _unitID As String = ""
        Dim _pressAve As String = ""
        Select Case CType(sender, Button).Tag
            Case 1
                If cmbUserUnitID1.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID1.SelectedItem, String)
                ' Sent as text; Set_PressAve later converts it with CType to Integer, so any
                ' fractional part is rounded there.
                _pressAve = nudUserPressAve1.Value.ToString
            Case 2
                If cmbUserUnitID2.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID2.SelectedItem, String)
                _pressAve = nudUserPressAve2.Value.ToString
            Case 3
                If cmbUserUnitID3.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID3.SelectedItem, String)
                _pressAve = nudUserPressAve3.Value.ToString
        End Select

        mCmdRequest(REQRS_USER_PRESSAVE).id = _unitID
        mCmdRequest(REQRS_USER_PRESSAVE).val = _pressAve
    End Sub

    ''' <summary>
    ''' Same row selection as the pressure-averaging handler, but fills the flow-averaging slot,
    ''' which Set_FlowAve later merges into register 47.
    ''' </summary>
    Private Sub btnUserFlowAveN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUserFlowAveWr1.Click, btnUserFlowAveWr2.Click, btnUserFlowAveWr3.Click
        Dim _unitID As String = ""
        Dim _flowAve As String = ""
        Select Case CType(sender, Button).Tag
            Case 1
                If cmbUserUnitID1.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID1.SelectedItem, String)
                _flowAve = nudUserFlowAve1.Value.ToString
            Case 2
                If cmbUserUnitID2.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID2.SelectedItem, String)
                _flowAve = nudUserFlowAve2.Value.ToString
            Case 3
                If cmbUserUnitID3.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID3.SelectedItem, String)
                _flowAve = nudUserFlowAve3.Value.ToString
        End Select

        mCmdRequest(REQRS_USER_FLOWAVE).id = _unitID
        mCmdRequest(REQRS_USER_FLOWAVE).val = _flowAve
    End Sub

    Private Sub btnUserZeroBandN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUserZeroBandWr1.Click, btnUserZeroBandWr2.Click, btnUserZeroBandWr3.Click
        Dim _unitID As String = ""
        Dim _zeroband As String = ""
        Select Case CType(sender, Button).Tag
            Case 1
                If cmbUserUnitID1.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID1.SelectedItem, String)
                ' The Decimal value is converted implicitly to a string; Set_ZeroBandN scales it
                ' by 40 before writing.
                _zeroband = nudUserZeroBand1.Value
            Case 2
                If cmbUserUnitID2.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID2.SelectedItem, String)
                _zeroband = nudUserZeroBand2.Value
            Case 3
                If cmbUserUnitID3.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID3.SelectedItem, String)
                _zeroband = nudUserZeroBand3.Value
        End Select

        mCmdRequest(REQRS_USER_ZEROBAND).id = _unitID
        mCmdRequest(REQRS_USER_ZEROBAND).val = _zeroband
    End Sub
    ''' <summary>
    ''' Sends raw command text from the chosen row to the chosen unit.
    ''' </summary>
    Private Sub btnUserCommandN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUserCommand1.Click, btnUserCommand2.Click, btnUserCommand3.Click
        Dim _unitID As String = ""
        Dim _command As String = ""

        Select Case CType(sender, Button).Tag
            Case 1
                If cmbUserUnitID1.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID1.SelectedItem, String)
                _command = txtUserCommand1.Text
            Case 2
                If cmbUserUnitID2.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID2.SelectedItem, String)
                _command = txtUserCommand2.Text
            Case 3
                If cmbUserUnitID3.SelectedIndex <> -1 Then _unitID = CType(cmbUserUnitID3.SelectedItem, String)
                _command = txtUserCommand3.Text
        End Select
        ' Empty text queues nothing and leaves any pending command in place; text with no unit
        ' selected writes an empty id, which cancels that slot.
        If _command <> "" Then
            mCmdRequest(REQRS_USER_COMMAND).id = _unitID
            mCmdRequest(REQRS_USER_COMMAND).val = _command
        End If
    End Sub

#End Region

#End Region

#Region "User Set point Auto"
    ''' <summary>
    ''' Both start buttons run the same start routine.
    ''' </summary>
    Private Sub btnUserSetptAuto1Start_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUserSetptAuto1Start.Click
        btnUserSetptAuto1Start_Click_Sub()
    End Sub
    Private Sub btnSetptAuto1Start_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetptAuto1Start.Click
        btnUserSetptAuto1Start_Click_Sub()
    End Sub
    ''' <summary>
    ''' Resets the repeat counter to 1 and the step index to 0. If validation fails,
    ''' UserSetptAutoStart(False) keeps the inputs enabled and queues nothing.
    ''' </summary>
    Private Sub btnUserSetptAuto1Start_Click_Sub()
        txtUserSetptAutoRepeat1Count.Text = "1"
        mAutoSetptIndex = 0
        mAutoSetptStart = UserSetptAuto_CheckSetpt()
        UserSetptAutoStart(mAutoSetptStart)
    End Sub


    ''' <summary>
    ''' Stopping queues setpoint "0" for the selected unit, clears the current step's highlight and,
    ''' if a run is active, unlocks the inputs.
    ''' </summary>
    Private Sub btnUserSetptAuto1Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserSetptAuto1Stop.Click
        '   Write Command
        If cmbUserUnitID1.SelectedIndex <> -1 Then
            mCmdRequest(REQRS_USER_SETPT).id = CType(cmbUserUnitID1.SelectedItem, String)
            mCmdRequest(REQRS_USER_SETPT).val = "0"
        End If

        '   Change Control No Color
        If mAutoSetptIndex < mAutoSetpt.Length Then
            ' mAutoSetptIndex can equal mAutoSetpt.Length after a finished run, because
            ' UserSetptAuto stores the advanced index; the bound check above keeps this access in
            ' range.
            mAutoSetpt(mAutoSetptIndex).SetPtNumber.BackColor = Color.Transparent
        End If
        '   Change Start of Setpoint to Stop
        If mAutoSetptStart = True Then
            mAutoSetptStart = False
            UserSetptAutoStart(mAutoSetptStart)
        End If

    End Sub


    '--------------------------------------------------------------------------
    '   module      : User_SetptAuto_CheckSetpt
    '   input       : do this module if start button push.
    '   make date   :     1/2/2012
    '--------------------------------------------------------------------------

    Private Function UserSetptAuto_CheckSetpt() As Boolean
        ' Marks a step as a stop point when its time is 0 or its setpoint is empty or non-numeric.
        ' Every step still gets a cumulative end time: with times 10, 0, 5 from T, the ends are
        ' T+10, T+10 and T+15.
        Dim _TimeNow As Date = Date.Now
        Dim _checkStart As Boolean = False


        If cmbUserUnitID1.SelectedIndex <> -1 Then
            For _index As Integer = 0 To mAutoSetpt.Length - 1
                If mAutoSetpt(_index).ControlTime.Value = 0 Then
                    mAutoSetpt(_index).ControlStop = True
                ElseIf mAutoSetpt(_index).SetPoint.Text = "" Then
                    mAutoSetpt(_index).ControlStop = True
                ElseIf IsNumeric(mAutoSetpt(_index).SetPoint.Text) = False Then
                    mAutoSetpt(_index).ControlStop = True
                Else
                    mAutoSetpt(_index).ControlStop = False
                End If
                mAutoSetpt(_index).EndDateTime = _TimeNow.AddSeconds(mAutoSetpt(_index).ControlTime.Value)
                _TimeNow = mAutoSetpt(_index).EndDateTime
            Next

            ' Only step 0 decides whether the run may start. Later steps after the first stop
            ' point are never reached, because UserSetptAuto ends a pass there.
            If mAutoSetpt(0).ControlStop = False Then
                _checkStart = True
            End If
        End If

        ' Returns False when no unit is selected; in that case the end times are not recomputed.
        UserSetptAuto_CheckSetpt = _checkStart
    End Function

    '--------------------------------------------------------------------------
    '   module      : User_SetptAutoStart
    '   make date   :     1/2/2012
    '--------------------------------------------------------------------------

    Private Sub UserSetptAutoStart(ByVal _start As Boolean)

        ' Inputs are disabled while running and enabled again when stopped, so the steps cannot be
        ' edited during a run.
        For _index As Integer = 0 To mAutoSetpt.Length - 1
            mAutoSetpt(_index).SetPoint.Enabled = Not _start
            mAutoSetpt(_index).ControlTime.Enabled = Not _start
        Next

        cmbUserUnitID1.Enabled = Not _start
        nudUserSetptAutoRepeat1.Enabled = Not _start
        btnUserSetptAuto1Start.Enabled = Not _start
        btnSetptAuto1Start.Enabled = Not _start


        If _start = True Then
            ' Starting sends step 0's setpoint right away. Later steps are sent from
            ' UserSetptAuto.
            mCmdRequest(REQRS_USER_SETPT).id = CType(cmbUserUnitID1.SelectedItem, String)
            mCmdRequest(REQRS_USER_SETPT).val = mAutoSetpt(0).SetPoint.Text
            ' The highlighted SetPtNumber marks the step that is currently active.
            mAutoSetpt(0).SetPtNumber.BackColor = Color.Aquamarine
        End If

    End Sub
    '--------------------------------------------------------------------------
    '   module      : User_SetptAuto
    '   make date   :     1/2/2012
    '--------------------------------------------------------------------------
    Private Sub UserSetptAuto()
        ' Works on local copies of the index and run flag and writes them back only after a step
        ' has ended. Calls made before the current step's end time do nothing.
        Dim _TimeNow As Date = Date.Now
        Dim _setpt As String = "0"
        Dim _setptIndex As Integer = mAutoSetptIndex
        Dim _setptStart As Boolean = mAutoSetptStart
        ' The count text is set to "1" at start and raised by one on each repeat; CInt throws if
        ' it is not numeric.
        Dim _autoCount As Integer = CInt(txtUserSetptAutoRepeat1Count.Text)

        If _setptStart = True Then
            If cmbUserUnitID1.SelectedIndex <> -1 Then
                '   Check exist Setpt
                If mAutoSetpt(_setptIndex).EndDateTime < _TimeNow Then
                    '   set display
                    mAutoSetpt(_setptIndex).SetPtNumber.BackColor = Color.Transparent
                    '   next Setpt
                    _setptIndex += 1

                    ' Running past the last step, or onto a step marked ControlStop, ends the
                    ' current pass.
                    If mAutoSetpt.Length <= _setptIndex OrElse mAutoSetpt(_setptIndex).ControlStop = True Then
                        '   Exist Setpt
                        If nudUserSetptAutoRepeat1.Value = 1 OrElse nudUserSetptAutoRepeat1.Value <= _autoCount Then
                            '   stop
                            _setpt = "0"
                            ' Stops when the repeat setting is 1 or has been reached. For example,
                            ' with repeat 3 the count goes 1, 2, 3, and the pass ending at count 3
                            ' stops the run; a setting of 0 stops after the first pass.
                            _setptStart = False
                        Else
                            '   next Auto
                            Dim _timeAutoRepeat As Date = Date.Now

                            ' Another pass recomputes all end times from now, restarts at step 0
                            ' and raises the count by one.
                            For _index As Integer = 0 To mAutoSetpt.Length - 1
                                mAutoSetpt(_index).EndDateTime = _timeAutoRepeat.AddSeconds(mAutoSetpt(_index).ControlTime.Value)
                                _timeAutoRepeat = mAutoSetpt(_index).EndDateTime
                            Next
                            _setptIndex = 0
                            _setpt = mAutoSetpt(_setptIndex).SetPoint.Text
                            mAutoSetpt(_setptIndex).SetPtNumber.BackColor = Color.Aquamarine
                            txtUserSetptAutoRepeat1Count.Text = CStr(_autoCount + 1)
                        End If
                    Else
                        '   Exist Setpt
                        _setpt = mAutoSetpt(_setptIndex).SetPoint.Text
                        mAutoSetpt(_setptIndex).SetPtNumber.BackColor = Color.Aquamarine
                    End If

                    '   Write Command
                    mCmdRequest(REQRS_USER_SETPT).id = CType(cmbUserUnitID1.SelectedItem, String)
                    ' Each step change queues a write, including "0" when the run stops.
                    mCmdRequest(REQRS_USER_SETPT).val = _setpt

                    mAutoSetptIndex = _setptIndex
                    mAutoSetptStart = _setptStart

                    ' Unlocks the inputs at the end; no setpoint is queued in that case.
                    If _setptStart = False Then
                        UserSetptAutoStart(_setptStart)
                    End If

                End If
            End If
        End If
    End Sub
#End Region


#Region "Write command"
    '-----------------------------------------------------------------------
    '   Module      : CommandWrite_Run
    '   Input       : Nothing
    '   Output      : number of written requests
    '   Detail      : Run Command Write
    '   Date        :     5/30/2013(Check)
    '-----------------------------------------------------------------------
    Private Function CommandWrite_Run() As Integer

        ' Counts every slot that has an id, whether or not the write succeeded. If the port is
        ' closed, CommandWrite returns before emptying the slot, so the request stays pending for
        ' the next run and is counted again.
        Dim _writeRegNum As Integer = 0
        For _index As Integer = 0 To mCmdRequest.Length - 1
            If mCmdRequest(_index).id <> "" Then
                CommandWrite(_index)
                _writeRegNum += 1
            End If
        Next
        Return _writeRegNum

    End Function
    Private Function CommandWrite(ByVal _cmdNum As Integer) As Boolean

        Dim _result As Boolean = False
        Dim _errmsg As String = ""
        Dim _unitInfo As clsUnit

        ' A closed port leaves the request queued untouched.
        If IsPortOpen() = False Then
            Exit Function
        End If

        With mCmdRequest(_cmdNum)
            If .id <> "" Then
                ' The unit record is looked up in mHTUnitInfo by the unit id.
                _unitInfo = CType(mHTUnitInfo.Item(.id), clsUnit)

                ' For units whose SerialNum is 0 or less, nothing is sent, but the slot is still
                ' emptied below.
                If _unitInfo.SerialNum > 0 Then
                    ' Only the direct serial-write branches set _result; the register-helper
                    ' branches leave it False.
                    Select Case _cmdNum
                        Case REQRS_USER_TARE, REQRS_CALI_TARE
                            _result = mSerialPort.WriteCommand(.id, .val, _errmsg)
                        Case REQRS_USER_GAS
                            _result = mSerialPort.WriteCommand(.id, .val, _errmsg)
                            ' After a gas change, the unit's fluid information is read again using
                            ' its model type and major software version.
                            Get_Fluid(mHTIndexID(.id), _unitInfo.ModelType, _unitInfo.SoftVerMajor)
                        Case REQRS_USER_SETPT
                            Set_SetPoint(.id, .val)
                        Case REQRS_USER_ID
                            Set_UnitID(.id, .val)
                        Case REQRS_USER_RESET, REQRS_CALI_RESET
                            _result = mSerialPort.WriteCommand(.id, .val, _errmsg)
                        Case REQRS_USER_ZEROBAND
                            Set_ZeroBandN(.id, .val)
                        Case REQRS_USER_FLOWAVE
                            Set_FlowAve(.id, .val)
                        Case REQRS_USER_PRESSAVE
                            Set_PressAve(.id, .val)
                        Case REQRS_USER_LOCK, REQRS_USER_UNLOCK
                            _result = mSerialPort.WriteCommand(.id, .val, _errmsg)

                        Case REQRS_USER_COMMAND
                            ' Raw user text goes through WriteCommandDirect rather than
                            ' WriteCommand.
                            _result = mSerialPort.WriteCommandDirect(.id, .val, _errmsg)
                        Case REQRS_CALI_FLOWGAIN
                            Set_Cali_FlowGain(.id, .val)
                        Case REQRS_CALI_LINEARITY
                            Set_Cali_Linearity(.id, .val)
                        Case REQRS_CALI_AVERAGING
                            Set_Cali_Averaging(.id, .val)
                        Case REQRS_CALI_PRESSOFST
                            Set_Cali_PressOffset(.id, .val)
                        Case REQRS_CALI_SETPT
                            Set_Cali_SetPoint(.id, CInt(.val))
                        Case REQRS_CALI_RD_APSENS
                            Get_Cali_APSens(.id)
                        Case REQRS_CALI_RD_FLOWGAIN
                            Get_Cali_FlowGain(.id)
                        Case REQRS_CALI_RD_LINEARITY
                            Get_Cali_Linearity(.id)
                        Case REQRS_CALI
                            Get_Cali_Start()

                    End Select
                End If

                ' Emptying the slot after dispatch means each request is sent at most once, and a
                ' failed write is not retried.
                .id = ""
                .val = ""

            End If
        End With

        Return _result
    End Function
    ''' <summary>
    ''' Reads register 46 to get the unit's current fsr, then writes the new zero band with that fsr
    ''' kept.
    ''' </summary>
    Private Sub Set_ZeroBand(ByVal _id As String, ByVal _val As String)
        Dim _zeroband As Double = CType(_val, Double)
        Dim _rangeFlow As Double
        Dim _fsr As Integer

        Try
            Read_Reg46(_id, _rangeFlow, _fsr, "")
            Write_Reg46(_id, _val, _fsr, "")
        Catch ex As Exception
            ShowWarningMessage(ex, Me.Name, "Set_ZeroBand")
        End Try

    End Sub
    Private Sub Set_ZeroBandN(ByVal _id As String, ByVal _val As String)
        ' The zero band is stored in register 124 in units of 1/40. For example, 0.5 becomes 20,
        ' and 0.51 gives 20.4, which is rounded to 20 on assignment to Integer.
        Dim _zeroBandN As Integer = CDbl(_val) * 40
        Try
            Write_RegN(_id, 124, _zeroBandN, "")
        Catch ex As Exception
            ShowWarningMessage(ex, Me.Name, "Set_ZeroBandN")
        End Try

    End Sub

    Private Sub Set_FlowAve(ByVal _id As String, ByVal _val As String)
        ' This conversion sits outside the Try, so a non-integer value raises its exception in the
        ' caller rather than showing the warning.
        Dim _flowAve As Integer = CType(_val, Integer)
        Dim _read_flowAve As Integer
        Dim _pressAve As Integer

        Try
            ' Register 47 holds two values, so it is read first and the current pressure averaging
            ' is written back with the new flow averaging.
            ' Without the current value the write would set the other averaging to 1, so it is skipped.
            If Read_Reg47(_id, _read_flowAve, _pressAve, "") Then Write_Reg47(_id, _flowAve, _pressAve, "")
        Catch ex As Exception
            ShowWarningMessage(ex, Me.Name, "Set_FlowAve")
        End Try

    End Sub
    Private Sub Set_PressAve(ByVal _id As String, ByVal _val As String)
        Dim _pressAve As Integer = CType(_val, Integer)
        Dim _read_flowAve As Integer
        Dim _read_pressAve As Integer
        Try
            ' Keeps the flow averaging that was read from register 47 and replaces only the
            ' pressure averaging; nothing is written if the read fails.
            If Read_Reg47(_id, _read_flowAve, _read_pressAve, "") Then Write_Reg47(_id, _read_flowAve, _pressAve, "")
        Catch ex As Exception
            ShowWarningMessage(ex, Me.Name, "Set_PressAve")
        End Try

    End Sub
    '--------------------------------------------------------------------------
    '   module      : Set_SetPoint
    '   detail      : write command
    '   make date   :     1/20/2010
    '--------------------------------------------------------------------------
    Private Sub Set_SetPoint(ByVal _id As String, ByVal _setpt As String)
        ' Tries up to four reads of register 32 for the flow range. The setpoint is written,
        ' scaled against that range, only once a positive range is read. If all four reads return
        ' 0 or less, nothing is written and no warning is shown.
        Dim _setptData As Double = CType(_setpt, Double)
        Dim _rangeFlow As Double = 0

        Try
            '   Read module(Reg32 "range flow") 
            For _index As Integer = 0 To 3
                Read_Reg32(_id, _rangeFlow, "")
                '   If range flow exist
                If _rangeFlow > 0 Then
                    '   write command( Write Setting Point )
                    Write_SetPt(_id, _setptData, _rangeFlow, "")
                    Exit Sub
                End If
                ' Resets the range so that a value left over from a failed read cannot pass the
                ' check on the next try.
                _rangeFlow = 0
            Next
        Catch ex As Exception
            ShowWarningMessage(ex, Me.Name, "Set_SetPoint")
        End Try

    End Sub

#End Region

End Class
