''' <summary>
''' The jobs of MotionPanel, each run through Form1 on the card stand-in.
''' </summary>
Public Class Form1Tests
    Inherits CardFixture

    ''' <summary>
    ''' The caption is built in AboutBox1_Load as "关于 " plus the assembly title, so these checks
    ''' hold only while that title is MotionPanel.
    ''' </summary>
    <Fact>
    Public Sub AboutShowsTheTitleAndOkClosesIt()
        Ui.WithForm(Sub(f)
                        Dim about As Form = Nothing
                        Dim texts = Ui.Dialogs(Sub() f.ToolStripMenuItemAbout.PerformClick(),
                                               Sub(dlg)
                                                   about = dlg
                                                   DirectCast(dlg, AboutBox1).OKButton.PerformClick()
                                               End Sub)
                        Assert.Equal({"关于 MotionPanel"}, texts)
                        Assert.Equal("MotionPanel", DirectCast(about, AboutBox1).LabelProductName.Text)
                        ' The dialog is no longer visible after its OK button is clicked, which
                        ' shows that OK closes it.
                        Assert.False(about.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutCardTellsAndExits()
        ' A blank card list is expected to make p9016_initial report a card count below 1, which
        ' takes the not-found branch of Form1_Load.
        SetCards(" ")
        Ui.Run(Sub()
                   Dim shown As New List(Of String)
                   Dim f = Ui.Start(shown)
                   ' On that branch Form1_Load shows only this one message, configures no axis and
                   ' calls Application.Exit, so the form does not stay visible.
                   Assert.Equal({"找不到控制卡！"}, shown)
                   Assert.False(f.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartOpensEachCardAndListsIt()
        Ui.WithForm(Sub(f)
                        ' The title shows the first card's id; with one card of id 0 it reads
                        ' "PCI-9016#0".
                        Assert.Equal("PCI-9016#0", f.Text)
                        Assert.Equal({"0"}, MenuEntries(f))
                        ' 250000.0 is the maximum speed NcConfig.Load gives axis 0 when no setting
                        ' is saved, shown with one decimal by AxisUpdateDlg.
                        Assert.Equal("250000.0", f.TxtAxisMaxVel.Text)
                    End Sub)
        SetCards("0 2")
        Ui.WithForm(Sub(f)
                        ' With card ids 0 and 2 the menu shows "0" and "1", because Form1_Load
                        ' names each entry by list position, not by card id.
                        Assert.Equal({"0", "1"}, MenuEntries(f))
                    End Sub)
    End Sub

    <Fact>
    Public Sub StartReportsAFailedOpen()
        Dim count As Integer
        Dim ids(15) As Integer
        ' Opening the card here first makes the form's own open fail with code 12.
        Assert.Equal(0, Pci9016.p9016_initial(count, ids))
        Ui.Run(Sub()
                   Dim shown As New List(Of String)
                   Ui.Start(shown)
                   ' Form1_Load puts only the number in the message, not the text GetErrorString
                   ' has for 12.
                   Assert.Equal({"控制卡初始化失败！(12)"}, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowClosesTheCard()
        Ui.Run(Sub()
                   ' Closing the first form runs p9016_close in Form1_FormClosed, so the second
                   ' open gets no code 12 and shows no message.
                   Ui.Start().Close()
                   Dim shown As New List(Of String)
                   Dim f = Ui.Start(shown)
                   Assert.Empty(shown)
                   Assert.Equal("PCI-9016#0", f.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ApplyStoresSavesAndSendsTheAxisSettings()
        Ui.WithForm(Sub(f)
                        f.RadCfgAxisSel1.Checked = True
                        f.RadAxisOutputCwCcw.Checked = True
                        ' Home-with-index can be chosen here because axis 1 mod 6 is below 4.
                        f.RadHomeAndIndex.Checked = True
                        f.RadOutputInvEnable.Checked = True
                        ' Apply stores the radios in NcConfig, saves them, which creates the ini
                        ' file, and then sends them through ConfigAxis.
                        Ui.Press(f.BtnCfgApply)
                        Assert.True(IO.File.Exists(IniPath))
                        f.RadAxisSel1.Checked = True
                        ' With output direction inverted for axis 1, an absolute move to 100 reads
                        ' back as feedback -100 while the command stays 100.
                        Assert.Equal({"100", "-100"}, RunAndRead(f, f.RadAxisAbsJog, "100", 1))
                    End Sub)
        ' A new form reloads NcConfig from the saved file, so axis 1 shows the applied settings
        ' and axis 0 keeps its defaults, proving the settings are kept per axis.
        Ui.WithForm(Sub(f)
                        f.RadCfgAxisSel1.Checked = True
                        Assert.True(f.RadAxisOutputCwCcw.Checked)
                        Assert.True(f.RadHomeAndIndex.Checked)
                        f.RadCfgAxisSel0.Checked = True
                        Assert.True(f.RadAxisOutputPulDir.Checked)
                        Assert.True(f.RadHomeOnly.Checked)
                    End Sub)
    End Sub

    <Fact>
    Public Sub RunMovesTheSelectedAxisAndSetsItsPositions()
        Ui.WithForm(Sub(f)
                        f.RadAxisSel1.Checked = True
                        ' Each step runs one mode with its own Pos1 and reads row 1, the second
                        ' axis of card 0, after the timer has ticked.
                        Assert.Equal({"10000", "10000"}, RunAndRead(f, f.RadAxisAbsJog, "10000", 1))
                        ' An incremental move adds to the current position: 10000 plus 500 gives
                        ' 10500.
                        Assert.Equal({"10500", "10500"}, RunAndRead(f, f.RadAxisIncrJog, "500", 1))
                        Assert.Equal({"0", "0"}, RunAndRead(f, f.RadAxisHomePos, "0", 1))
                        Assert.Equal({"-300", "-300"}, RunAndRead(f, f.RadAxisIncrJog, "-300", 1))
                        Assert.Equal({"0", "0"}, RunAndRead(f, f.RadAxisHomeNeg, "0", 1))
                        ' Setting the command position changes only cell 0; the feedback keeps its
                        ' earlier 0, and the next step changes only the feedback.
                        Assert.Equal({"-70", "0"}, RunAndRead(f, f.RadAxisSetCmdPos, "-70", 1))
                        Assert.Equal({"-70", "33"}, RunAndRead(f, f.RadAxisSetFbPos, "33", 1))
                        ' Row 0 still reads 0, so none of these commands reached axis 0.
                        Assert.Equal("0", f.dgrdAxisStatus.Rows(0).Cells(0).Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub RunKeepsTheSpeedsOfEachAxis()
        Ui.WithForm(Sub(f)
                        f.TxtAxisMaxVel.Text = "5000"
                        ' Run writes the typed speeds into NcConfig for the selected axis, here
                        ' axis 0.
                        RunAndRead(f, f.RadAxisAbsJog, "100", 0)
                        f.RadAxisSel2.Checked = True
                        ' Selecting another axis reloads the fields from its own NcConfig entries
                        ' through AxisUpdateDlg, so axis 2 still shows the default.
                        Assert.Equal("250000.0", f.TxtAxisMaxVel.Text)
                        f.RadAxisSel0.Checked = True
                        Assert.Equal("5000.0", f.TxtAxisMaxVel.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ContinuousMovesRunUntilStopAndABusyAxisRefusesRun()
        Ui.WithForm(Sub(f)
                        f.TxtAxisMaxVel.Text = "1000"
                        f.RadAxisJogPos.Checked = True
                        Ui.Press(f.BtnAxisRun)
                        Ui.Pump()
                        Dim row = f.dgrdAxisStatus.Rows(0)
                        ' A positive continuous move runs at the typed maximum speed of 1000 and
                        ' the axis shows as not stopped.
                        Assert.Equal({"1000.0", "N"}, {row.Cells(2).Value, row.Cells(3).Value})
                        Assert.True(CInt(row.Cells(0).Value) > 0)
                        ' A second Run on the moving axis returns 202, shown with GetErrorString's
                        ' text for that code.
                        Assert.Equal({"发送命令失败(202-控制轴忙)"}, Ui.Dialogs(Sub() Ui.Press(f.BtnAxisRun)))
                        Ui.Press(f.BtnAxisAbort)
                        Ui.Pump()
                        Dim stopped = row.Cells(0).Value
                        ' After Abort the speed reads 0.0 and the axis shows as stopped, so a new
                        ' continuous move is accepted.
                        Assert.Equal({"0.0", "Y"}, {row.Cells(2).Value, row.Cells(3).Value})
                        f.RadAxisJogNeg.Checked = True
                        Ui.Press(f.BtnAxisRun)
                        Ui.Pump()
                        Assert.Equal("-1000.0", row.Cells(2).Value)
                        ' The negative move runs at -1000 and lowers the command position below
                        ' where Abort left it.
                        Assert.True(CInt(row.Cells(0).Value) < CInt(stopped))
                        Ui.Press(f.BtnAxisAbort)
                    End Sub)
    End Sub

    <Fact>
    Public Sub RepeatMoveAlternatesUntilStop()
        Ui.WithForm(Sub(f)
                        Dim seen As New HashSet(Of String)
                        ' Choosing repeat move enables the Pos2 field through
                        ' RadAxisRepeatMove_CheckedChanged.
                        f.RadAxisRepeatMove.Checked = True
                        f.TxtAxisPos1.Text = "100"
                        f.TxtAxisPos2.Text = "200"
                        Ui.Press(f.BtnAxisRun)
                        Ui.Pump()
                        ' Over ten sampled ticks the command position is always one of the two
                        ' endpoints and both appear, as the timer sends a new leg each time the
                        ' stopped axis reaches one.
                        For i = 1 To 10
                            Ui.Pump(60)
                            seen.Add(CStr(f.dgrdAxisStatus.Rows(0).Cells(0).Value))
                        Next
                        Assert.Equal({"100", "200"}, seen.OrderBy(Function(v) v))
                        Ui.Press(f.BtnAxisAbort)
                        Ui.Pump()
                        Dim stopped = f.dgrdAxisStatus.Rows(0).Cells(0).Value
                        Ui.Pump()
                        ' Abort clears the repeat flag before stopping, so later ticks start no
                        ' new leg and the position stays where it stopped.
                        Assert.Equal(stopped, f.dgrdAxisStatus.Rows(0).Cells(0).Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub StatusGridShowsTheCardsSixAxes()
        Ui.WithForm(Sub(f)
                        f.RadAxisSel2.Checked = True
                        RunAndRead(f, f.RadAxisAbsJog, "300", 2)
                        For j = 0 To 5
                            Dim cells = f.dgrdAxisStatus.Rows(j).Cells.Cast(Of DataGridViewCell).Take(9).Select(Function(c) CStr(c.Value))
                            Dim pos = If(j = 2, "300", "0")
                            ' Only axis 2 left 0; the home switch reads N there and Y on the axes
                            ' still at 0, and EMG reads N, so bit 4 of each axis's I/O status is
                            ' set.
                            Assert.Equal({pos, pos, "0.0", "Y", "N", "N", If(j = 2, "N", "Y"), "N", "N"}, cells)
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub CheckedOutputsAreWrittenAndInputsRead()
        Ui.WithForm(Sub(f)
                        f.ChkDO3.Checked = True
                        ' One tick writes the DO word from the checkboxes and reads the inputs
                        ' back.
                        Ui.Pump()
                        Dim inputs = {f.ChkDI0, f.ChkDI1, f.ChkDI2, f.ChkDI3, f.ChkDI4, f.ChkDI15}
                        Assert.Equal({False, False, False, True, False, False}, inputs.Select(Function(c) c.Checked))
                        Dim word As UInteger
                        Pci9016.p9016_get_do(0, word)
                        ' Outputs are written inverted: with 16 channels and only DO3 checked,
                        ' every bit but bit 3 is set, giving 0xFFF7.
                        Assert.Equal(&HFFF7UI, word)
                    End Sub)
    End Sub

    <Fact>
    Public Sub CompareTakesItsSettingsAndReferencesAndCountsMatches()
        Ui.WithForm(Sub(f)
                        f.TxtCmpPosRef.Text = "100"
                        ' Setting references while the comparator is disabled shows this message
                        ' instead.
                        Assert.Equal({"比较器未使能！"}, Ui.Dialogs(Sub() Ui.Press(f.BtnCmpSetRef)))
                        Ui.Pump()
                        Assert.Equal("0", f.TxtCmpRefCount.Text)
                        f.RadCmpEnable.Checked = True
                        f.RadCmpRefSource1.Checked = True
                        Ui.Press(f.BtnCmpSetParam)
                        ' Commas, semicolons, tabs and spaces all separate references, so this
                        ' text gives five references.
                        f.TxtCmpPosRef.Text = "100, 200;300" & vbTab & "400  500"
                        Assert.Empty(Ui.Dialogs(Sub() Ui.Press(f.BtnCmpSetRef)))
                        Ui.Pump()
                        ' The fields read: five references queued, current reference 100, queue
                        ' neither empty nor full, no match yet.
                        Assert.Equal({"5", "100", "N", "N", "0"}, CompareFields(f))
                        RunAndRead(f, f.RadAxisAbsJog, "250", 0)
                        ' Moving axis 0 past 100 counts no match with reference source 1.
                        Assert.Equal("0", f.TxtCmpMatchCount.Text)
                        f.RadAxisSel1.Checked = True
                        RunAndRead(f, f.RadAxisAbsJog, "250", 1)
                        ' Moving axis 1 to 250 passes 100 and 200, leaving three references with
                        ' 300 current and two matches.
                        Assert.Equal({"3", "300", "N", "N", "2"}, CompareFields(f))
                    End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingACardMakesItCurrent()
        SetCards("0 2")
        Ui.WithForm(Sub(f)
                        Pci9016.p9016_set_do(2, &HFFFEUI)
                        ' Axis 12 is the first axis of card id 2, as 2 times 6 plus 0.
                        NcConfig.AxisMaxVel(12) = 1234
                        NcConfig.AxisOutputMode(12) = 1
                        ' Entry "1" is list position 1, which maps through m_cardIds to card id 2;
                        ' the handler reloads the DIO, config and axis panels for it.
                        f.ToolStripMenuItemDevSel.DropDownItems("1").PerformClick()
                        ' The handler puts the menu text in the title, so it reads #1 although the
                        ' card id is 2.
                        Assert.Equal("PCI-9016#1", f.Text)
                        ' Card 2's DO word has bit 0 clear, and DioUpdateDlg reads a clear bit as
                        ' checked.
                        Assert.True(f.ChkDO0.Checked)
                        Assert.Equal("1234.0", f.TxtAxisMaxVel.Text)
                        Assert.True(f.RadAxisOutputCwCcw.Checked)
                        f.RadCfgAxisSel1.Checked = True
                        Assert.True(f.RadHomeAndIndex.Enabled)
                        ' Axis 13 is local axis 1 of card 2, so it shows in grid row 1.
                        Pci9016.p9016_set_pos(13, 0, 4321)
                        Ui.Pump()
                        Assert.Equal("4321", f.dgrdAxisStatus.Rows(1).Cells(0).Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub VersionsShowTheProgramsAndTheCards()
        Ui.WithForm(Sub(f)
                        ' Each card version is shown as 0x and four hex digits, next to the fixed
                        ' program version string.
                        Assert.Equal({"0x0106", "0x0201", "0x0102", "0x0003"}, {f.LblAppVer.Text, f.lblApiVer.Text, f.LblDriverVer.Text, f.LblLogicVer.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub GoingFromAxisBToCShowsCsValuesOnBothTabs()
        Ui.WithForm(Sub(f)
                        NcConfig.AxisMaxVel(5) = 777
                        NcConfig.AxisOutputMode(5) = 1
                        ' Selecting B first makes the C radio change state, so its CheckedChanged
                        ' reloads the fields for axis 5, which GetAxisSel reaches through its
                        ' final Else branch.
                        f.RadAxisSel4.Checked = True
                        f.RadAxisSel5.Checked = True
                        Assert.Equal("777.0", f.TxtAxisMaxVel.Text)
                        f.RadCfgAxisSel4.Checked = True
                        f.RadCfgAxisSel5.Checked = True
                        Assert.True(f.RadAxisOutputCwCcw.Checked)
                    End Sub)
    End Sub

    Private Shared Function MenuEntries(f As Form1) As IEnumerable(Of String)
        Return f.ToolStripMenuItemDevSel.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text)
    End Function

    ''' <summary>
    ''' Runs the mode with position pos1 and gives the grid's command and feedback positions of row
    ''' after the next ticks.
    ''' </summary>
    Private Shared Function RunAndRead(f As Form1, mode As RadioButton, pos1 As String, row As Integer) As String()
        ' Pos1 is set after the mode radio, so a radio change that reloads the fields cannot
        ' overwrite it.
        mode.Checked = True
        f.TxtAxisPos1.Text = pos1
        Ui.Press(f.BtnAxisRun)
        Ui.Pump()
        Return {CStr(f.dgrdAxisStatus.Rows(row).Cells(0).Value), CStr(f.dgrdAxisStatus.Rows(row).Cells(1).Value)}
    End Function

    Private Shared Function CompareFields(f As Form1) As String()
        Return {f.TxtCmpRefCount.Text, f.TxtCmpCurrentRef.Text, f.TxtCmpQueueEmpty.Text, f.TxtCmpQueueFull.Text, f.TxtCmpMatchCount.Text}
    End Function

End Class
