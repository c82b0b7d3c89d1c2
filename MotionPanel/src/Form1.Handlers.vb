' Implements the event handlers of the motion-control form for a PCI-9016 card. A timer tick polls
' every axis of the current card, fills the status grid, keeps any repeat moves going, reads the
' digital inputs, writes the digital outputs and shows compare and version data. Button and radio
' handlers turn text boxes into motion commands and store the values in NcConfig, which the timer
' reuses for repeat moves. Axis indices are global: m_curCardNo times AXES_PER_DEV plus the axis
' offset within the card. Changing the card through the device menu reloads the DO, configuration
' and jog panels.
Imports MotionPanel.Pci9016
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call walks the axes of the selected card, then does the card-wide I/O, compare and
    ''' version work once. A failed command-position read on any axis ends the tick early, so that
    ''' tick skips the DIO, compare and version updates.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim Res As Integer
        Dim AxisSel As Integer
        Dim status As Pci9016.MOT_CMP_STAT
        Dim DO_ret As UInt32
        Dim CmdPos, FbPos As Integer
        Dim CurVel As Double
        Dim PosLimit As Integer
        Dim NegLimit As Integer
        Dim HomeSwitch As Integer
        Dim Alarm As Integer
        Dim StopSet As Integer
        Dim EmgStop As Integer
        Dim IO As UInt32
        Dim DiData As UInt32
        Dim Versions(3) As UInt32
        Dim j As Integer
        ' Color.Empty clears a cell's back colour back to the grid default when its flag is off.
        Dim CLR = System.Drawing.Color.Empty

        DiData = 0

        For j = 0 To AXES_PER_DEV - 1
            ' Global axis index; for example, card 1 and j = 2 give AXES_PER_DEV + 2.
            AxisSel = m_curCardNo * Me.AXES_PER_DEV + j

            ' 得到脉冲个数
            Res = p9016_get_pos(AxisSel, 0, CmdPos)
            If Res <> 0 Then
                Exit Sub
            End If

            ' Source 1 reads the feedback counter, where 0 above read the command counter; this
            ' result is not checked.
            Res = p9016_get_pos(AxisSel, 1, FbPos)

            ' 电机状态
            p9016_get_motion_status(AxisSel, IO)
            ' A motion status of zero counts as stopped, so StopSet is 1 only when the axis is
            ' idle.
            StopSet = IIf(IO = 0, 1, 0)

            ' 获得实时速度
            Res = p9016_get_current_speed(AxisSel, CurVel)

            ' + - 按键
            p9016_get_io_status(AxisSel, IO)
            ' Bits 0, 1, 2 and 8 of the I/O word are active-high here, while bit 4 is inverted
            ' below, so EmgStop is 1 when that bit is cleared.
            PosLimit = IIf((IO And CUInt(1 << 0)) = 0, 0, 1)
            NegLimit = IIf((IO And CUInt(1 << 1)) = 0, 0, 1)

            ' Soft org
            HomeSwitch = IIf((IO And CUInt(1 << 2)) = 0, 0, 1)
            ' Index
            Alarm = IIf((IO And CUInt(1 << 8)) = 0, 0, 1)
            ' EMG
            EmgStop = IIf((IO And CUInt(1 << 4)) = 0, 1, 0)

            ' Column order is fixed: command position, feedback, speed, stopped, +limit, -limit,
            ' home, bit-8 flag, emergency stop; cells 4, 5, 7 and 8 turn red when set.
            dgrdAxisStatus.Rows(j).Cells(0).Value = CmdPos.ToString()
            dgrdAxisStatus.Rows(j).Cells(1).Value = FbPos.ToString()
            dgrdAxisStatus.Rows(j).Cells(2).Value = CurVel.ToString("f1")
            dgrdAxisStatus.Rows(j).Cells(3).Value = IIf(StopSet = 0, "N", "Y")
            dgrdAxisStatus.Rows(j).Cells(4).Value = IIf(PosLimit = 0, "N", "Y")
            dgrdAxisStatus.Rows(j).Cells(4).Style.BackColor = IIf(PosLimit = 0, CLR, System.Drawing.Color.Red)
            dgrdAxisStatus.Rows(j).Cells(5).Value = IIf(NegLimit = 0, "N", "Y")
            dgrdAxisStatus.Rows(j).Cells(5).Style.BackColor = IIf(NegLimit = 0, CLR, System.Drawing.Color.Red)
            dgrdAxisStatus.Rows(j).Cells(6).Value = IIf(HomeSwitch = 0, "N", "Y")
            dgrdAxisStatus.Rows(j).Cells(7).Value = IIf(Alarm = 0, "N", "Y")
            dgrdAxisStatus.Rows(j).Cells(7).Style.BackColor = IIf(Alarm = 0, CLR, System.Drawing.Color.Red)
            dgrdAxisStatus.Rows(j).Cells(8).Value = IIf(EmgStop = 0, "N", "Y")
            dgrdAxisStatus.Rows(j).Cells(8).Style.BackColor = IIf(EmgStop = 0, CLR, System.Drawing.Color.Red)
            ' AxisRepeatMove
            If (m_AxisRepeatMove(AxisSel) And (StopSet <> 0)) Then
                ' The positions are integers, so a difference under 1 means the command position
                ' equals the endpoint exactly. The profile is reloaded from NcConfig before each
                ' leg so that the speeds last applied by the run button are used.
                If (Math.Abs(CmdPos - m_AxisJogPos1(AxisSel)) < 1) Then
                    p9016_set_t_profile(AxisSel, NcConfig.AxisMinVel(AxisSel), NcConfig.AxisMaxVel(AxisSel), NcConfig.AxisAccel(AxisSel), NcConfig.AxisDecel(AxisSel))
                    ' Third argument 1 is the absolute form, matching the absolute-jog radio; the
                    ' axis heads to the other endpoint, and the next idle tick sends it back.
                    p9016_pmove(AxisSel, m_AxisJogPos2(AxisSel), 1, 2)
                ElseIf (Math.Abs(CmdPos - m_AxisJogPos2(AxisSel)) < 1) Then
                    p9016_set_t_profile(AxisSel, NcConfig.AxisMinVel(AxisSel), NcConfig.AxisMaxVel(AxisSel), NcConfig.AxisAccel(AxisSel), NcConfig.AxisDecel(AxisSel))
                    p9016_pmove(AxisSel, m_AxisJogPos1(AxisSel), 1, 2)
                End If
            End If
        Next
        ' 获得DI口
        p9016_get_di(m_curCardNo, DiData)
        Dim i As Int32
        For i = 0 To MOT_MAX_DIO - 1
            ' Inputs are inverted: a cleared bit shows as on, so DiData = 0 marks every input
            ' active.
            m_din(i) = IIf((DiData And (1 << i)) = 0, 1, 0)
        Next
        ' UpdateDio runs before the output word is built so the DO checkboxes as they stand now go
        ' out in this same tick.
        UpdateDio()
        ' 设置DO口
        DO_ret = 0
        For i = 0 To MOT_MAX_DIO - 1
            If m_dout(i) = 0 Then
                ' Outputs are inverted too: each channel whose m_dout is 0 sets its bit. With only
                ' channel 1 cleared, DO_ret is 2.
                DO_ret = DO_ret + (1 << (i))
            End If
        Next
        p9016_set_do(m_curCardNo, DO_ret)
        ' 获得比较
        Res = p9016_cmp_get_status(m_curCardNo, 0, status)
        ' Compare channel 0 of the card; the text boxes keep their old values when the read fails.
        If Res = 0 Then
            Me.TxtCmpMatchCount.Text = status.matchCount.ToString()
            Me.TxtCmpCurrentRef.Text = status.curRef.ToString()
            Me.TxtCmpQueueEmpty.Text = IIf(status.queEmpty = 0, "N", "Y")
            Me.TxtCmpQueueFull.Text = IIf(status.queFull = 0, "N", "Y")
            Me.TxtCmpRefCount.Text = status.queItem.ToString()
        End If
        Me.LblAppVer.Text = g_AppVersionStr
        p9016_get_version(m_curCardNo, Versions(0), Versions(1), Versions(2))
        ' "x4" pads to four lowercase hex digits, so 26 shows as "0x001a".
        Me.lblApiVer.Text = "0x" + Versions(0).ToString("x4")
        Me.LblDriverVer.Text = "0x" + Versions(1).ToString("x4")
        Me.LblLogicVer.Text = "0x" + Versions(2).ToString("x4")
    End Sub

    ' 更新IO界面
    Public Sub UpdateDio()
        Dim ChkDIs() As CheckBox = {ChkDI0, ChkDI1, ChkDI2, ChkDI3, ChkDI4, ChkDI5, ChkDI6, ChkDI7, ChkDI8, ChkDI9, ChkDI10, ChkDI11, ChkDI12, ChkDI13, ChkDI14, ChkDI15}
        Dim ChkDOs() As CheckBox = {ChkDO0, ChkDO1, ChkDO2, ChkDO3, ChkDO4, ChkDO5, ChkDO6, ChkDO7, ChkDO8, ChkDO9, ChkDO10, ChkDO11, ChkDO12, ChkDO13, ChkDO14, ChkDO15}
        Dim i As Int32

        For i = 0 To Me.MOT_MAX_DIO - 1
            ChkDIs(i).Checked = IIf(m_din(i) <> 0, True, False)
            m_dout(i) = IIf(ChkDOs(i).Checked = True, 1, 0)
        Next
    End Sub

    ' 获得单个轴序号
    Private Function GetAxisSel() As Integer
        If (Me.RadAxisSel0.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 0
        ElseIf (Me.RadAxisSel1.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 1
        ElseIf (Me.RadAxisSel2.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 2
        ElseIf (Me.RadAxisSel3.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 3
        ElseIf (Me.RadAxisSel4.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 4
        Else
            Return m_curCardNo * Me.AXES_PER_DEV + 5
        End If
    End Function

    ''' <summary>
    ''' The run button dispatches on the mode radio. Every text box is parsed first, so a
    ''' non-numeric entry throws before any command reaches the card. Res starts at 0, so a mode
    ''' that sends nothing raises no error box.
    ''' </summary>
    Private Sub BtnAxisRun_Click(sender As Object, e As EventArgs) Handles BtnAxisRun.Click
        Dim Res As Integer
        Dim AxisSel As Integer
        Dim MinVel As Double
        Dim MaxVel As Double
        Dim Accel As Double
        Dim Decel As Double
        Dim AxisJogPos1 As Integer
        Dim AxisJogPos2 As Integer

        ' 获得位置设置
        AxisJogPos1 = CType(Me.TxtAxisPos1.Text, Integer)
        AxisJogPos2 = CType(Me.TxtAxisPos2.Text, Integer)
        ' 获得速度设置对话框
        MinVel = CType(Me.TxtAxisMinVel.Text, Double)
        MaxVel = CType(Me.TxtAxisMaxVel.Text, Double)
        Accel = CType(Me.TxtAxisAccel.Text, Double)
        Decel = CType(Me.TxtAxisDecel.Text, Double)

        ' 轴序号
        AxisSel = GetAxisSel()

        ' The speed profile is skipped for the two set-position modes, which issue no motion.
        If (Me.RadAxisSetCmdPos.Checked = False And (Me.RadAxisSetFbPos.Checked = False)) Then
            ' 速度设置
            Res = p9016_set_t_profile(AxisSel, MinVel, MaxVel, Accel, Decel)
        End If

        ' 更新对话框数据
        NcConfig.AxisMinVel(AxisSel) = MinVel
        NcConfig.AxisMaxVel(AxisSel) = MaxVel
        NcConfig.AxisAccel(AxisSel) = Accel
        NcConfig.AxisDecel(AxisSel) = Decel

        ' + Jog
        If (Me.RadAxisAbsJog.Checked = True) Then
            Res = p9016_pmove(AxisSel, AxisJogPos1, 1, 2)
        ElseIf (Me.RadAxisIncrJog.Checked = True) Then
            ' 0 selects a relative move by AxisJogPos1 pulses instead of a move to that position.
            Res = p9016_pmove(AxisSel, AxisJogPos1, 0, 2)
        ElseIf (Me.RadAxisJogPos.Checked = True) Then
            ' The second argument gives the jog direction: 1 for positive and 0 for negative.
            Res = p9016_vmove(AxisSel, 1, 2)
            ' - Jog
        ElseIf (Me.RadAxisJogNeg.Checked = True) Then
            Res = p9016_vmove(AxisSel, 0, 2)
            ' Home +
        ElseIf (Me.RadAxisHomePos.Checked = True) Then
            Res = p9016_home_move(AxisSel, 1)
            ' Home -
        ElseIf (Me.RadAxisHomeNeg.Checked = True) Then
            Res = p9016_home_move(AxisSel, 0)
            ' Repeat move
        ElseIf (Me.RadAxisRepeatMove.Checked = True) Then
            ' A repeat already running on this axis is left alone. Otherwise the first leg goes to
            ' position 1, and the stored endpoints let the timer take over once the axis stops.
            If (m_AxisRepeatMove(AxisSel) = False) Then
                Res = p9016_pmove(AxisSel, AxisJogPos1, 1, 2)
                m_AxisJogPos1(AxisSel) = AxisJogPos1
                m_AxisJogPos2(AxisSel) = AxisJogPos2
                m_AxisRepeatMove(AxisSel) = True
            End If

            ' set cmd pos
        ElseIf (Me.RadAxisSetCmdPos.Checked = True) Then
            ' Both set-position modes load the position 1 box into a counter: 0 for the command
            ' counter, 1 for the feedback counter.
            Res = p9016_set_pos(AxisSel, 0, AxisJogPos1)
        ElseIf (Me.RadAxisSetFbPos.Checked = True) Then
            Res = p9016_set_pos(AxisSel, 1, AxisJogPos1)
        End If

        If (Res <> 0) Then
            ' Codes GetErrorString does not know give an empty text, so the box then shows only
            ' the number and a dash.
            MsgBox("发送命令失败(" + Res.ToString + "-" + GetErrorString(Res) + ")", MsgBoxStyle.Information, "错误提示")
        End If
    End Sub


    Private Sub BtnAxisAbort_Click(sender As Object, e As EventArgs) Handles BtnAxisAbort.Click
        Dim AxisSel As Integer

        ' 获得单元选择的轴
        AxisSel = GetAxisSel()
        ' The repeat flag is cleared before the stop, so the timer does not send the axis off
        ' again once it stops.
        If (m_AxisRepeatMove(AxisSel)) Then
            m_AxisRepeatMove(AxisSel) = False
        End If

        p9016_stop(AxisSel, 0)
    End Sub

    Private Sub RadAxisSel_CheckedChanged(sender As Object, e As EventArgs) Handles RadAxisSel5.CheckedChanged, RadAxisSel4.CheckedChanged, RadAxisSel3.CheckedChanged, RadAxisSel2.CheckedChanged, RadAxisSel1.CheckedChanged, RadAxisSel0.CheckedChanged
        AxisUpdateDlg()
    End Sub

    '  更新单轴JOG对话框
    Private Sub AxisUpdateDlg()
        Dim axisSel As Integer

        axisSel = GetAxisSel()
        ' Guards against a negative index, which GetAxisSel can give only when m_curCardNo is
        ' negative.
        If (axisSel < 0) Then
            Return
        End If

        Me.TxtAxisPos1.Text = m_AxisJogPos1(axisSel).ToString()
        Me.TxtAxisPos2.Text = m_AxisJogPos2(axisSel).ToString()
        Me.TxtAxisMinVel.Text = NcConfig.AxisMinVel(axisSel).ToString("f1")
        Me.TxtAxisMaxVel.Text = NcConfig.AxisMaxVel(axisSel).ToString("f1")
        Me.TxtAxisAccel.Text = NcConfig.AxisAccel(axisSel).ToString("f1")
        Me.TxtAxisDecel.Text = NcConfig.AxisDecel(axisSel).ToString("f1")
    End Sub

    ''' <summary>
    ''' The second position box is live only in repeat mode, the one mode that reads it.
    ''' </summary>
    Private Sub RadAxisRepeatMove_CheckedChanged(sender As Object, e As EventArgs) Handles RadAxisRepeatMove.CheckedChanged
        If (Me.RadAxisRepeatMove.Checked) Then
            TxtAxisPos2.Enabled = True
            LabelAxisPos2.Enabled = True
        Else
            TxtAxisPos2.Enabled = False
            LabelAxisPos2.Enabled = False
        End If
    End Sub

    Private Sub BtnAxisServoONToggle_Click(sender As Object, e As EventArgs) Handles BtnAxisServoONToggle.Click
        Dim axisSel As Integer

        axisSel = GetAxisSel()
        If (axisSel < 0) Then
            Return
        End If

        ' Only flips the stored flag between 0 and 1; no card call is made in this handler.
        NcConfig.AxisServoON(axisSel) = IIf(NcConfig.AxisServoON(axisSel) <> 0, 0, 1)
    End Sub

    ''' <summary>
    ''' Maps the card's numeric error codes to message text; any other code gives "".
    ''' </summary>
    Private Function GetErrorString(err As Int32) As String
        If err = 1 Then
            Return "无效参数"
        ElseIf err = 2 Then
            Return "分配系统资源失败"
        ElseIf err = 7 Then
            Return "无法访问驱动程序"
        ElseIf err = 12 Then
            Return "设备已经打开"
        ElseIf err = 201 Then
            Return "无法识别的运动错误"
        ElseIf err = 202 Then
            Return "控制轴忙"
        ElseIf err = 205 Then
            Return "控制轴限位或告警有效"
        End If
        Return ""
    End Function

    ' 获取NC参数设置的轴序号
    Private Function CfgGetAxisSel() As Integer
        If (Me.RadCfgAxisSel0.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 0
        ElseIf (Me.RadCfgAxisSel1.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 1
        ElseIf (Me.RadCfgAxisSel2.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 2
        ElseIf (Me.RadCfgAxisSel3.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 3
        ElseIf (Me.RadCfgAxisSel4.Checked = True) Then
            Return m_curCardNo * Me.AXES_PER_DEV + 4
        Else
            Return m_curCardNo * Me.AXES_PER_DEV + 5
        End If
    End Function

    ''' <summary>
    ''' Each setting feeds a pair of radios. A stored value outside 0 or 1 leaves both of its radios
    ''' unchecked. Per-axis settings are indexed by axis, while compare settings are indexed by card
    ''' number.
    ''' </summary>
    Private Sub CfgUpdateDlg()
        Dim axisSel As Integer
        axisSel = CfgGetAxisSel()

        Me.RadAxisOutputPulDir.Checked = IIf(NcConfig.AxisOutputMode(axisSel) = 0, True, False)
        Me.RadAxisOutputCwCcw.Checked = IIf(NcConfig.AxisOutputMode(axisSel) = 1, True, False)
        Me.RadOutputInvDisable.Checked = IIf(NcConfig.AxisOutputDirInv(axisSel) = 0, True, False)
        Me.RadOutputInvEnable.Checked = IIf(NcConfig.AxisOutputDirInv(axisSel) = 1, True, False)

        Me.RadAxisInputPulDir.Checked = IIf(NcConfig.AxisInputMode(axisSel) = 0, True, False)
        Me.RadAxisInputQuadrature.Checked = IIf(NcConfig.AxisInputMode(axisSel) = 1, True, False)
        Me.RadInputInvDisable.Checked = IIf(NcConfig.AxisInputDirInv(axisSel) = 0, True, False)
        Me.RadInputInvEnable.Checked = IIf(NcConfig.AxisInputDirInv(axisSel) = 1, True, False)

        Me.RadPHLNormalOpen.Checked = IIf(NcConfig.AxisPelType(axisSel) = 0, True, False)
        Me.RadPHLNormalClose.Checked = IIf(NcConfig.AxisPelType(axisSel) = 1, True, False)
        Me.RadPHLEnable.Checked = IIf(NcConfig.AxisPelEnable(axisSel) = 1, True, False)
        Me.RadPHLDisable.Checked = IIf(NcConfig.AxisPelEnable(axisSel) = 0, True, False)
        Me.RadNHLEnable.Checked = IIf(NcConfig.AxisNelEnable(axisSel) = 1, True, False)
        Me.RadNHLDisable.Checked = IIf(NcConfig.AxisNelEnable(axisSel) = 0, True, False)

        Me.RadFaultDisable.Checked = IIf(NcConfig.AxisFaultEnable(axisSel) = 0, True, False)
        Me.RadFaultEnable.Checked = IIf(NcConfig.AxisFaultEnable(axisSel) = 1, True, False)
        Me.RadFaultNormalOpen.Checked = IIf(NcConfig.AxisFaultType(axisSel) = 0, True, False)
        Me.RadFaultNormalClose.Checked = IIf(NcConfig.AxisFaultType(axisSel) = 1, True, False)

        Me.RadHomeOnly.Checked = IIf(NcConfig.AxisHomeMode(axisSel) = 0, True, False)
        Me.RadHomeAndIndex.Checked = IIf(NcConfig.AxisHomeMode(axisSel) = 1, True, False)
        Me.RadHomeSwNormalOpen.Checked = IIf(NcConfig.AxisHomeSwType(axisSel) = 0, True, False)
        Me.RadHomeSwNormalClose.Checked = IIf(NcConfig.AxisHomeSwType(axisSel) = 1, True, False)
        Me.RadIndexRisingEdge.Checked = IIf(NcConfig.AxisIndexPolarity(axisSel) = 1, True, False)
        Me.RadIndexFallingEdge.Checked = IIf(NcConfig.AxisIndexPolarity(axisSel) = 0, True, False)

        ' Compare enable and output level treat any nonzero value as on, unlike the axis settings,
        ' which need exactly 1.
        Me.RadCmpEnable.Checked = IIf(NcConfig.CmpEnable(m_curCardNo) <> 0, True, False)
        Me.RadCmpDisable.Checked = IIf(NcConfig.CmpEnable(m_curCardNo) = 0, True, False)
        Me.TxtCmpOutLength.Text = NcConfig.CmpOutLength(m_curCardNo).ToString
        Me.RadCmpOutLevelHigh.Checked = IIf(NcConfig.CmpOutActiveLevel(m_curCardNo) <> 0, True, False)
        Me.RadCmpOutLevelLow.Checked = IIf(NcConfig.CmpOutActiveLevel(m_curCardNo) = 0, True, False)
        Me.RadCmpRefSource0.Checked = IIf(NcConfig.CmpRefSource(m_curCardNo) = 0, True, False)
        Me.RadCmpRefSource1.Checked = IIf(NcConfig.CmpRefSource(m_curCardNo) = 1, True, False)
        Me.RadCmpRefSource2.Checked = IIf(NcConfig.CmpRefSource(m_curCardNo) = 2, True, False)
        Me.RadCmpRefSource3.Checked = IIf(NcConfig.CmpRefSource(m_curCardNo) = 3, True, False)
    End Sub

    ' 更新DIO界面
    Private Sub DioUpdateDlg()
        Dim Res As Integer
        Dim DoData As UInt32
        Dim i As Int32
        Dim ChkDOs() As CheckBox = {ChkDO0, ChkDO1, ChkDO2, ChkDO3, ChkDO4, ChkDO5, ChkDO6, ChkDO7, ChkDO8, ChkDO9, ChkDO10, ChkDO11, ChkDO12, ChkDO13, ChkDO14, ChkDO15}

        ' DO
        Res = p9016_get_do(m_curCardNo, DoData)
        If (Res <> 0) Then
            Return
        End If

        For i = 0 To MOT_MAX_DIO - 1
            ' Inverted the same way as the timer's output write: a cleared bit shows as checked,
            ' so the next tick writes the same word back.
            ChkDOs(i).Checked = IIf((DoData And (1 << i)) = 0, True, False)
        Next
    End Sub

    Private Sub RadCfgAxisSel_CheckedChanged(sender As Object, e As EventArgs) Handles RadCfgAxisSel1.CheckedChanged, RadCfgAxisSel0.CheckedChanged, RadCfgAxisSel3.CheckedChanged, RadCfgAxisSel2.CheckedChanged, RadCfgAxisSel4.CheckedChanged, RadCfgAxisSel5.CheckedChanged
        Dim axisSel As Integer

        axisSel = CfgGetAxisSel()
        ' Index polarity and home-with-index are offered only on the first four axes of a card.
        If ((axisSel Mod AXES_PER_DEV) < 4) Then
            Me.GroupBoxCfgIndexPolarity.Enabled = True
            Me.RadHomeAndIndex.Enabled = True
        Else
            Me.GroupBoxCfgIndexPolarity.Enabled = False
            Me.RadHomeAndIndex.Enabled = False
        End If
        ' Runs after the enabling above so that the radios are loaded for the new axis.
        CfgUpdateDlg()
    End Sub

    ' 配置NC参数到卡
    Private Sub BtnCfgApply_Click(sender As Object, e As EventArgs) Handles BtnCfgApply.Click
        ' Copies the radios into NcConfig, saves it, then pushes the axis settings to the card.
        ' Only per-axis fields are written here, so the compare settings shown on the page are not
        ' stored by this handler.
        Dim axisSel As Integer

        axisSel = CfgGetAxisSel()

        If (Me.RadAxisOutputPulDir.Checked) Then
            NcConfig.AxisOutputMode(axisSel) = 0
        Else
            NcConfig.AxisOutputMode(axisSel) = 1
        End If
        NcConfig.AxisOutputDirInv(axisSel) = IIf(Me.RadOutputInvEnable.Checked, 1, 0)

        ' An unchecked pulse/direction radio is stored as 1, the quadrature value.
        NcConfig.AxisInputMode(axisSel) = IIf(Me.RadAxisInputPulDir.Checked, 0, 1)
        NcConfig.AxisInputDirInv(axisSel) = IIf(Me.RadInputInvEnable.Checked, 1, 0)

        If (Me.RadPHLNormalClose.Checked) Then
            NcConfig.AxisPelType(axisSel) = 1
        Else
            NcConfig.AxisPelType(axisSel) = 0
        End If
        NcConfig.AxisPelEnable(axisSel) = IIf(Me.RadPHLEnable.Checked, 1, 0)
        NcConfig.AxisNelEnable(axisSel) = IIf(Me.RadNHLEnable.Checked, 1, 0)

        If (Me.RadFaultEnable.Checked) Then
            NcConfig.AxisFaultEnable(axisSel) = 1
        Else
            NcConfig.AxisFaultEnable(axisSel) = 0
        End If
        If (Me.RadFaultNormalClose.Checked) Then
            NcConfig.AxisFaultType(axisSel) = 1
        Else
            NcConfig.AxisFaultType(axisSel) = 0
        End If
        If (Me.RadHomeSwNormalClose.Checked) Then
            NcConfig.AxisHomeSwType(axisSel) = 1
        Else
            NcConfig.AxisHomeSwType(axisSel) = 0
        End If
        If (Me.RadHomeAndIndex.Checked) Then
            NcConfig.AxisHomeMode(axisSel) = 1
        Else
            NcConfig.AxisHomeMode(axisSel) = 0
        End If
        If (Me.RadIndexRisingEdge.Checked) Then
            NcConfig.AxisIndexPolarity(axisSel) = 1
        Else
            NcConfig.AxisIndexPolarity(axisSel) = 0
        End If

        ' Saving comes before ConfigAxis, so the stored file holds the new values even when a card
        ' call fails.
        NcConfig.Save()
        ConfigAxis(axisSel)
    End Sub


    ''' <summary>
    ''' No result is checked.
    ''' </summary>
    Public Sub ConfigAxis(axis As Int32)
        ' 输出模式
        p9016_set_pls_outmode(axis, NcConfig.AxisOutputMode(axis))
        ' Each setting is applied through the card's own call or through a generic parameter
        ' number; the values are passed as stored, 0 or 1.
        p9016_axis_set_parameter(axis, Pci9016.PN_NUMBER.PN_InvertOutputDirection, NcConfig.AxisOutputDirInv(axis))
        ' 输入模式
        p9016_set_pls_iptmode(axis, NcConfig.AxisInputMode(axis))
        p9016_axis_set_parameter(axis, Pci9016.PN_NUMBER.PN_InvertInputDirection, NcConfig.AxisInputDirInv(axis))
        ' set EL
        p9016_set_el_level(axis, NcConfig.AxisPelType(axis))
        p9016_axis_set_parameter(axis, Pci9016.PN_NUMBER.PN_PosLimitSwitchEnable, NcConfig.AxisPelEnable(axis))
        p9016_axis_set_parameter(axis, Pci9016.PN_NUMBER.PN_NegLimitSwitchEnable, NcConfig.AxisNelEnable(axis))
        ' 故障设置
        p9016_set_alarm(axis, NcConfig.AxisFaultEnable(axis), NcConfig.AxisFaultType(axis))
        ' set Home
        p9016_home_config(axis, IIf(NcConfig.AxisHomeMode(axis) <> 0, 2, 0), NcConfig.AxisHomeSwType(axis), NcConfig.AxisIndexPolarity(axis))
    End Sub

    '  关于, 弹出关于对话框
    Private Sub ToolStripMenuItemAbout_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemAbout.Click
        Dim AboutDlg As AboutBox1

        AboutDlg = New AboutBox1
        ' The dialog is modal and blocks the form until it closes.
        AboutDlg.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItemDevSel_Click(sender As Object, e As EventArgs)
        Dim DeviceID As Int32

        ' The sender's text must be a number, used as an index into m_cardIds; other text throws
        ' an invalid cast.
        DeviceID = CType(sender.ToString, Int32)
        Me.Text = "PCI-9016#" + sender.ToString
        ' The menu index and the card number can differ, since the number is looked up in
        ' m_cardIds.
        m_curCardNo = m_cardIds(DeviceID)
        ' All three panels are reloaded so that the output boxes, configuration radios and jog
        ' fields show the new card before the next timer tick.
        DioUpdateDlg()
        CfgUpdateDlg()
        AxisUpdateDlg()
    End Sub

End Class
