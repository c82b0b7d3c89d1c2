Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BtnAxisServoONToggle = New System.Windows.Forms.Button()
        Me.dgrdAxisStatus = New System.Windows.Forms.DataGridView()
        Me.BtnAxisAbort = New System.Windows.Forms.Button()
        Me.BtnAxisRun = New System.Windows.Forms.Button()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.RadAxisSel5 = New System.Windows.Forms.RadioButton()
        Me.RadAxisSel4 = New System.Windows.Forms.RadioButton()
        Me.RadAxisSel3 = New System.Windows.Forms.RadioButton()
        Me.RadAxisSel2 = New System.Windows.Forms.RadioButton()
        Me.RadAxisSel1 = New System.Windows.Forms.RadioButton()
        Me.RadAxisSel0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.TxtAxisJerk = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtAxisMinVel = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtAxisDecel = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtAxisAccel = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtAxisMaxVel = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtAxisPos2 = New System.Windows.Forms.TextBox()
        Me.LabelAxisPos2 = New System.Windows.Forms.Label()
        Me.TxtAxisPos1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.RadAxisJogNeg = New System.Windows.Forms.RadioButton()
        Me.RadAxisHomeNeg = New System.Windows.Forms.RadioButton()
        Me.RadAxisSetFbPos = New System.Windows.Forms.RadioButton()
        Me.RadAxisRepeatMove = New System.Windows.Forms.RadioButton()
        Me.RadAxisSetCmdPos = New System.Windows.Forms.RadioButton()
        Me.RadAxisHomePos = New System.Windows.Forms.RadioButton()
        Me.RadAxisJogPos = New System.Windows.Forms.RadioButton()
        Me.RadAxisIncrJog = New System.Windows.Forms.RadioButton()
        Me.RadAxisAbsJog = New System.Windows.Forms.RadioButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.ChkDO15 = New System.Windows.Forms.CheckBox()
        Me.ChkDO14 = New System.Windows.Forms.CheckBox()
        Me.ChkDO13 = New System.Windows.Forms.CheckBox()
        Me.ChkDO12 = New System.Windows.Forms.CheckBox()
        Me.ChkDO11 = New System.Windows.Forms.CheckBox()
        Me.ChkDO10 = New System.Windows.Forms.CheckBox()
        Me.ChkDO9 = New System.Windows.Forms.CheckBox()
        Me.ChkDO8 = New System.Windows.Forms.CheckBox()
        Me.ChkDO7 = New System.Windows.Forms.CheckBox()
        Me.ChkDO6 = New System.Windows.Forms.CheckBox()
        Me.ChkDO5 = New System.Windows.Forms.CheckBox()
        Me.ChkDO4 = New System.Windows.Forms.CheckBox()
        Me.ChkDO3 = New System.Windows.Forms.CheckBox()
        Me.ChkDO2 = New System.Windows.Forms.CheckBox()
        Me.ChkDO1 = New System.Windows.Forms.CheckBox()
        Me.ChkDO0 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ChkDI15 = New System.Windows.Forms.CheckBox()
        Me.ChkDI14 = New System.Windows.Forms.CheckBox()
        Me.ChkDI13 = New System.Windows.Forms.CheckBox()
        Me.ChkDI12 = New System.Windows.Forms.CheckBox()
        Me.ChkDI11 = New System.Windows.Forms.CheckBox()
        Me.ChkDI10 = New System.Windows.Forms.CheckBox()
        Me.ChkDI9 = New System.Windows.Forms.CheckBox()
        Me.ChkDI8 = New System.Windows.Forms.CheckBox()
        Me.ChkDI7 = New System.Windows.Forms.CheckBox()
        Me.ChkDI6 = New System.Windows.Forms.CheckBox()
        Me.ChkDI5 = New System.Windows.Forms.CheckBox()
        Me.ChkDI4 = New System.Windows.Forms.CheckBox()
        Me.ChkDI3 = New System.Windows.Forms.CheckBox()
        Me.ChkDI2 = New System.Windows.Forms.CheckBox()
        Me.ChkDI1 = New System.Windows.Forms.CheckBox()
        Me.ChkDI0 = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.RadCmpOutLevelLow = New System.Windows.Forms.RadioButton()
        Me.RadCmpOutLevelHigh = New System.Windows.Forms.RadioButton()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.RadCmpEnable = New System.Windows.Forms.RadioButton()
        Me.RadCmpDisable = New System.Windows.Forms.RadioButton()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.RadCmpRefSource3 = New System.Windows.Forms.RadioButton()
        Me.RadCmpRefSource2 = New System.Windows.Forms.RadioButton()
        Me.RadCmpRefSource1 = New System.Windows.Forms.RadioButton()
        Me.RadCmpRefSource0 = New System.Windows.Forms.RadioButton()
        Me.BtnCmpSetParam = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtCmpOutLength = New System.Windows.Forms.TextBox()
        Me.GroupBoxCMP0 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtCmpQueueEmpty = New System.Windows.Forms.TextBox()
        Me.BtnCmpSetRef = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtCmpPosRef = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtCmpQueueFull = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtCmpCurrentRef = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtCmpActPos = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtCmpRefCount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCmpMatchCount = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.RadAbortEnable = New System.Windows.Forms.RadioButton()
        Me.RadAbortDisable = New System.Windows.Forms.RadioButton()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.RadAbortNormalClose = New System.Windows.Forms.RadioButton()
        Me.RadAbortNormalOpen = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.RadNHLEnable = New System.Windows.Forms.RadioButton()
        Me.RadNHLDisable = New System.Windows.Forms.RadioButton()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.RadNHLNormalClose = New System.Windows.Forms.RadioButton()
        Me.RadNHLNormalOpen = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadPHLEnable = New System.Windows.Forms.RadioButton()
        Me.RadPHLDisable = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadPHLNormalClose = New System.Windows.Forms.RadioButton()
        Me.RadPHLNormalOpen = New System.Windows.Forms.RadioButton()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.RadInputInvEnable = New System.Windows.Forms.RadioButton()
        Me.RadInputInvDisable = New System.Windows.Forms.RadioButton()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.RadOutputInvEnable = New System.Windows.Forms.RadioButton()
        Me.RadOutputInvDisable = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadAxisInputQuadrature = New System.Windows.Forms.RadioButton()
        Me.RadAxisInputPulDir = New System.Windows.Forms.RadioButton()
        Me.BtnCfgApply = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxCfgIndexPolarity = New System.Windows.Forms.GroupBox()
        Me.RadIndexFallingEdge = New System.Windows.Forms.RadioButton()
        Me.RadIndexRisingEdge = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.RadHomeAndIndex = New System.Windows.Forms.RadioButton()
        Me.RadHomeOnly = New System.Windows.Forms.RadioButton()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.RadHomeSwNormalClose = New System.Windows.Forms.RadioButton()
        Me.RadHomeSwNormalOpen = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.RadFaultEnable = New System.Windows.Forms.RadioButton()
        Me.RadFaultDisable = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.RadFaultNormalClose = New System.Windows.Forms.RadioButton()
        Me.RadFaultNormalOpen = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadCfgAxisSel5 = New System.Windows.Forms.RadioButton()
        Me.RadCfgAxisSel4 = New System.Windows.Forms.RadioButton()
        Me.RadCfgAxisSel3 = New System.Windows.Forms.RadioButton()
        Me.RadCfgAxisSel2 = New System.Windows.Forms.RadioButton()
        Me.RadCfgAxisSel1 = New System.Windows.Forms.RadioButton()
        Me.RadCfgAxisSel0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadAxisOutputCwCcw = New System.Windows.Forms.RadioButton()
        Me.RadAxisOutputPulDir = New System.Windows.Forms.RadioButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.TxtHalDataOut = New System.Windows.Forms.TextBox()
        Me.TxtHalOffset = New System.Windows.Forms.TextBox()
        Me.TxtHalDataIn = New System.Windows.Forms.TextBox()
        Me.BtnHalWrite = New System.Windows.Forms.Button()
        Me.BtnHalRead = New System.Windows.Forms.Button()
        Me.LblHalWriteData = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblLogicVer = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblDriverVer = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblApiVer = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblAppVer = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItemDevSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgrdAxisStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBoxCMP0.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBoxCfgIndexPolarity.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 31)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(784, 530)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.BtnAxisServoONToggle)
        Me.TabPage1.Controls.Add(Me.dgrdAxisStatus)
        Me.TabPage1.Controls.Add(Me.BtnAxisAbort)
        Me.TabPage1.Controls.Add(Me.BtnAxisRun)
        Me.TabPage1.Controls.Add(Me.GroupBox24)
        Me.TabPage1.Controls.Add(Me.GroupBox23)
        Me.TabPage1.Controls.Add(Me.GroupBox22)
        Me.TabPage1.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(776, 500)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "控制轴运动"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'BtnAxisServoONToggle
        '
        Me.BtnAxisServoONToggle.Enabled = False
        Me.BtnAxisServoONToggle.Location = New System.Drawing.Point(613, 238)
        Me.BtnAxisServoONToggle.Name = "BtnAxisServoONToggle"
        Me.BtnAxisServoONToggle.Size = New System.Drawing.Size(120, 60)
        Me.BtnAxisServoONToggle.TabIndex = 7
        Me.BtnAxisServoONToggle.Text = "伺服使能切换"
        Me.BtnAxisServoONToggle.UseVisualStyleBackColor = True
        Me.BtnAxisServoONToggle.Visible = False
        '
        'dgrdAxisStatus
        '
        Me.dgrdAxisStatus.AllowUserToAddRows = False
        Me.dgrdAxisStatus.AllowUserToDeleteRows = False
        Me.dgrdAxisStatus.AllowUserToResizeColumns = False
        Me.dgrdAxisStatus.AllowUserToResizeRows = False
        Me.dgrdAxisStatus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrdAxisStatus.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
        Me.dgrdAxisStatus.Location = New System.Drawing.Point(6, 19)
        Me.dgrdAxisStatus.MultiSelect = False
        Me.dgrdAxisStatus.Name = "dgrdAxisStatus"
        Me.dgrdAxisStatus.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrdAxisStatus.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgrdAxisStatus.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgrdAxisStatus.RowTemplate.Height = 23
        Me.dgrdAxisStatus.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgrdAxisStatus.Size = New System.Drawing.Size(763, 164)
        Me.dgrdAxisStatus.TabIndex = 6
        '
        'BtnAxisAbort
        '
        Me.BtnAxisAbort.BackColor = System.Drawing.Color.Red
        Me.BtnAxisAbort.Location = New System.Drawing.Point(613, 406)
        Me.BtnAxisAbort.Name = "BtnAxisAbort"
        Me.BtnAxisAbort.Size = New System.Drawing.Size(120, 60)
        Me.BtnAxisAbort.TabIndex = 5
        Me.BtnAxisAbort.Text = "停止"
        Me.BtnAxisAbort.UseVisualStyleBackColor = False
        '
        'BtnAxisRun
        '
        Me.BtnAxisRun.Location = New System.Drawing.Point(613, 322)
        Me.BtnAxisRun.Name = "BtnAxisRun"
        Me.BtnAxisRun.Size = New System.Drawing.Size(120, 60)
        Me.BtnAxisRun.TabIndex = 4
        Me.BtnAxisRun.Text = "运行"
        Me.BtnAxisRun.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RadAxisSel5)
        Me.GroupBox24.Controls.Add(Me.RadAxisSel4)
        Me.GroupBox24.Controls.Add(Me.RadAxisSel3)
        Me.GroupBox24.Controls.Add(Me.RadAxisSel2)
        Me.GroupBox24.Controls.Add(Me.RadAxisSel1)
        Me.GroupBox24.Controls.Add(Me.RadAxisSel0)
        Me.GroupBox24.Location = New System.Drawing.Point(8, 203)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(75, 242)
        Me.GroupBox24.TabIndex = 3
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "控制轴"
        '
        'RadAxisSel5
        '
        Me.RadAxisSel5.AutoSize = True
        Me.RadAxisSel5.Location = New System.Drawing.Point(18, 204)
        Me.RadAxisSel5.Name = "RadAxisSel5"
        Me.RadAxisSel5.Size = New System.Drawing.Size(34, 20)
        Me.RadAxisSel5.TabIndex = 5
        Me.RadAxisSel5.Text = "C"
        Me.RadAxisSel5.UseVisualStyleBackColor = True
        '
        'RadAxisSel4
        '
        Me.RadAxisSel4.AutoSize = True
        Me.RadAxisSel4.Location = New System.Drawing.Point(18, 168)
        Me.RadAxisSel4.Name = "RadAxisSel4"
        Me.RadAxisSel4.Size = New System.Drawing.Size(34, 20)
        Me.RadAxisSel4.TabIndex = 4
        Me.RadAxisSel4.Text = "B"
        Me.RadAxisSel4.UseVisualStyleBackColor = True
        '
        'RadAxisSel3
        '
        Me.RadAxisSel3.AutoSize = True
        Me.RadAxisSel3.Location = New System.Drawing.Point(18, 132)
        Me.RadAxisSel3.Name = "RadAxisSel3"
        Me.RadAxisSel3.Size = New System.Drawing.Size(34, 20)
        Me.RadAxisSel3.TabIndex = 3
        Me.RadAxisSel3.Text = "A"
        Me.RadAxisSel3.UseVisualStyleBackColor = True
        '
        'RadAxisSel2
        '
        Me.RadAxisSel2.AutoSize = True
        Me.RadAxisSel2.Location = New System.Drawing.Point(18, 96)
        Me.RadAxisSel2.Name = "RadAxisSel2"
        Me.RadAxisSel2.Size = New System.Drawing.Size(34, 20)
        Me.RadAxisSel2.TabIndex = 2
        Me.RadAxisSel2.Text = "Z"
        Me.RadAxisSel2.UseVisualStyleBackColor = True
        '
        'RadAxisSel1
        '
        Me.RadAxisSel1.AutoSize = True
        Me.RadAxisSel1.Location = New System.Drawing.Point(18, 60)
        Me.RadAxisSel1.Name = "RadAxisSel1"
        Me.RadAxisSel1.Size = New System.Drawing.Size(34, 20)
        Me.RadAxisSel1.TabIndex = 1
        Me.RadAxisSel1.Text = "Y"
        Me.RadAxisSel1.UseVisualStyleBackColor = True
        '
        'RadAxisSel0
        '
        Me.RadAxisSel0.AutoSize = True
        Me.RadAxisSel0.Checked = True
        Me.RadAxisSel0.Location = New System.Drawing.Point(18, 24)
        Me.RadAxisSel0.Name = "RadAxisSel0"
        Me.RadAxisSel0.Size = New System.Drawing.Size(34, 20)
        Me.RadAxisSel0.TabIndex = 0
        Me.RadAxisSel0.TabStop = True
        Me.RadAxisSel0.Text = "X"
        Me.RadAxisSel0.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.TxtAxisJerk)
        Me.GroupBox23.Controls.Add(Me.Label10)
        Me.GroupBox23.Controls.Add(Me.TxtAxisMinVel)
        Me.GroupBox23.Controls.Add(Me.Label9)
        Me.GroupBox23.Controls.Add(Me.TxtAxisDecel)
        Me.GroupBox23.Controls.Add(Me.Label7)
        Me.GroupBox23.Controls.Add(Me.TxtAxisAccel)
        Me.GroupBox23.Controls.Add(Me.Label5)
        Me.GroupBox23.Controls.Add(Me.TxtAxisMaxVel)
        Me.GroupBox23.Controls.Add(Me.Label23)
        Me.GroupBox23.Controls.Add(Me.TxtAxisPos2)
        Me.GroupBox23.Controls.Add(Me.LabelAxisPos2)
        Me.GroupBox23.Controls.Add(Me.TxtAxisPos1)
        Me.GroupBox23.Controls.Add(Me.Label21)
        Me.GroupBox23.Location = New System.Drawing.Point(258, 203)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(287, 267)
        Me.GroupBox23.TabIndex = 2
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "命令参数"
        '
        'TxtAxisJerk
        '
        Me.TxtAxisJerk.Enabled = False
        Me.TxtAxisJerk.Location = New System.Drawing.Point(155, 233)
        Me.TxtAxisJerk.Name = "TxtAxisJerk"
        Me.TxtAxisJerk.Size = New System.Drawing.Size(105, 26)
        Me.TxtAxisJerk.TabIndex = 13
        Me.TxtAxisJerk.Text = "500000000.0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(12, 237)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "加加速度(P/s^3):"
        '
        'TxtAxisMinVel
        '
        Me.TxtAxisMinVel.Location = New System.Drawing.Point(157, 93)
        Me.TxtAxisMinVel.Name = "TxtAxisMinVel"
        Me.TxtAxisMinVel.Size = New System.Drawing.Size(105, 26)
        Me.TxtAxisMinVel.TabIndex = 11
        Me.TxtAxisMinVel.Text = "1000.0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(28, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "起始速度(P/s):"
        '
        'TxtAxisDecel
        '
        Me.TxtAxisDecel.Location = New System.Drawing.Point(155, 198)
        Me.TxtAxisDecel.Name = "TxtAxisDecel"
        Me.TxtAxisDecel.Size = New System.Drawing.Size(105, 26)
        Me.TxtAxisDecel.TabIndex = 9
        Me.TxtAxisDecel.Text = "500000.0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "减速度(P/s^2):"
        '
        'TxtAxisAccel
        '
        Me.TxtAxisAccel.Location = New System.Drawing.Point(155, 163)
        Me.TxtAxisAccel.Name = "TxtAxisAccel"
        Me.TxtAxisAccel.Size = New System.Drawing.Size(105, 26)
        Me.TxtAxisAccel.TabIndex = 7
        Me.TxtAxisAccel.Text = "500000.0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "加速度(P/s^2):"
        '
        'TxtAxisMaxVel
        '
        Me.TxtAxisMaxVel.Location = New System.Drawing.Point(156, 128)
        Me.TxtAxisMaxVel.Name = "TxtAxisMaxVel"
        Me.TxtAxisMaxVel.Size = New System.Drawing.Size(105, 26)
        Me.TxtAxisMaxVel.TabIndex = 5
        Me.TxtAxisMaxVel.Text = "100000.0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(28, 133)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 16)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "最大速度(P/s):"
        '
        'TxtAxisPos2
        '
        Me.TxtAxisPos2.Enabled = False
        Me.TxtAxisPos2.Location = New System.Drawing.Point(156, 58)
        Me.TxtAxisPos2.Name = "TxtAxisPos2"
        Me.TxtAxisPos2.Size = New System.Drawing.Size(105, 26)
        Me.TxtAxisPos2.TabIndex = 3
        Me.TxtAxisPos2.Text = "20000"
        '
        'LabelAxisPos2
        '
        Me.LabelAxisPos2.AutoSize = True
        Me.LabelAxisPos2.Enabled = False
        Me.LabelAxisPos2.Location = New System.Drawing.Point(68, 63)
        Me.LabelAxisPos2.Name = "LabelAxisPos2"
        Me.LabelAxisPos2.Size = New System.Drawing.Size(80, 16)
        Me.LabelAxisPos2.TabIndex = 2
        Me.LabelAxisPos2.Text = "位置2(P):"
        '
        'TxtAxisPos1
        '
        Me.TxtAxisPos1.Location = New System.Drawing.Point(156, 23)
        Me.TxtAxisPos1.Name = "TxtAxisPos1"
        Me.TxtAxisPos1.Size = New System.Drawing.Size(105, 26)
        Me.TxtAxisPos1.TabIndex = 1
        Me.TxtAxisPos1.Text = "10000"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(76, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "位置(P):"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.RadAxisJogNeg)
        Me.GroupBox22.Controls.Add(Me.RadAxisHomeNeg)
        Me.GroupBox22.Controls.Add(Me.RadAxisSetFbPos)
        Me.GroupBox22.Controls.Add(Me.RadAxisRepeatMove)
        Me.GroupBox22.Controls.Add(Me.RadAxisSetCmdPos)
        Me.GroupBox22.Controls.Add(Me.RadAxisHomePos)
        Me.GroupBox22.Controls.Add(Me.RadAxisJogPos)
        Me.GroupBox22.Controls.Add(Me.RadAxisIncrJog)
        Me.GroupBox22.Controls.Add(Me.RadAxisAbsJog)
        Me.GroupBox22.Location = New System.Drawing.Point(98, 203)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(144, 282)
        Me.GroupBox22.TabIndex = 1
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "命令类型"
        '
        'RadAxisJogNeg
        '
        Me.RadAxisJogNeg.AutoSize = True
        Me.RadAxisJogNeg.Location = New System.Drawing.Point(14, 110)
        Me.RadAxisJogNeg.Name = "RadAxisJogNeg"
        Me.RadAxisJogNeg.Size = New System.Drawing.Size(122, 20)
        Me.RadAxisJogNeg.TabIndex = 10
        Me.RadAxisJogNeg.Text = "负向连续运动"
        Me.RadAxisJogNeg.UseVisualStyleBackColor = True
        '
        'RadAxisHomeNeg
        '
        Me.RadAxisHomeNeg.AutoSize = True
        Me.RadAxisHomeNeg.Location = New System.Drawing.Point(14, 166)
        Me.RadAxisHomeNeg.Name = "RadAxisHomeNeg"
        Me.RadAxisHomeNeg.Size = New System.Drawing.Size(122, 20)
        Me.RadAxisHomeNeg.TabIndex = 9
        Me.RadAxisHomeNeg.Text = "负向查找原点"
        Me.RadAxisHomeNeg.UseVisualStyleBackColor = True
        '
        'RadAxisSetFbPos
        '
        Me.RadAxisSetFbPos.AutoSize = True
        Me.RadAxisSetFbPos.Location = New System.Drawing.Point(16, 250)
        Me.RadAxisSetFbPos.Name = "RadAxisSetFbPos"
        Me.RadAxisSetFbPos.Size = New System.Drawing.Size(122, 20)
        Me.RadAxisSetFbPos.TabIndex = 8
        Me.RadAxisSetFbPos.Text = "设置反馈位置"
        Me.RadAxisSetFbPos.UseVisualStyleBackColor = True
        '
        'RadAxisRepeatMove
        '
        Me.RadAxisRepeatMove.AutoSize = True
        Me.RadAxisRepeatMove.Location = New System.Drawing.Point(14, 194)
        Me.RadAxisRepeatMove.Name = "RadAxisRepeatMove"
        Me.RadAxisRepeatMove.Size = New System.Drawing.Size(90, 20)
        Me.RadAxisRepeatMove.TabIndex = 7
        Me.RadAxisRepeatMove.Text = "往复运动"
        Me.RadAxisRepeatMove.UseVisualStyleBackColor = True
        '
        'RadAxisSetCmdPos
        '
        Me.RadAxisSetCmdPos.AutoSize = True
        Me.RadAxisSetCmdPos.Location = New System.Drawing.Point(14, 222)
        Me.RadAxisSetCmdPos.Name = "RadAxisSetCmdPos"
        Me.RadAxisSetCmdPos.Size = New System.Drawing.Size(122, 20)
        Me.RadAxisSetCmdPos.TabIndex = 6
        Me.RadAxisSetCmdPos.Text = "设置命令位置"
        Me.RadAxisSetCmdPos.UseVisualStyleBackColor = True
        '
        'RadAxisHomePos
        '
        Me.RadAxisHomePos.AutoSize = True
        Me.RadAxisHomePos.Location = New System.Drawing.Point(14, 138)
        Me.RadAxisHomePos.Name = "RadAxisHomePos"
        Me.RadAxisHomePos.Size = New System.Drawing.Size(122, 20)
        Me.RadAxisHomePos.TabIndex = 4
        Me.RadAxisHomePos.Text = "正向查找原点"
        Me.RadAxisHomePos.UseVisualStyleBackColor = True
        '
        'RadAxisJogPos
        '
        Me.RadAxisJogPos.AutoSize = True
        Me.RadAxisJogPos.Location = New System.Drawing.Point(14, 82)
        Me.RadAxisJogPos.Name = "RadAxisJogPos"
        Me.RadAxisJogPos.Size = New System.Drawing.Size(122, 20)
        Me.RadAxisJogPos.TabIndex = 2
        Me.RadAxisJogPos.Text = "正向连续运动"
        Me.RadAxisJogPos.UseVisualStyleBackColor = True
        '
        'RadAxisIncrJog
        '
        Me.RadAxisIncrJog.AutoSize = True
        Me.RadAxisIncrJog.Location = New System.Drawing.Point(14, 54)
        Me.RadAxisIncrJog.Name = "RadAxisIncrJog"
        Me.RadAxisIncrJog.Size = New System.Drawing.Size(122, 20)
        Me.RadAxisIncrJog.TabIndex = 1
        Me.RadAxisIncrJog.Text = "相对位置运动"
        Me.RadAxisIncrJog.UseVisualStyleBackColor = True
        '
        'RadAxisAbsJog
        '
        Me.RadAxisAbsJog.AutoSize = True
        Me.RadAxisAbsJog.Checked = True
        Me.RadAxisAbsJog.Location = New System.Drawing.Point(14, 26)
        Me.RadAxisAbsJog.Name = "RadAxisAbsJog"
        Me.RadAxisAbsJog.Size = New System.Drawing.Size(122, 20)
        Me.RadAxisAbsJog.TabIndex = 0
        Me.RadAxisAbsJog.TabStop = True
        Me.RadAxisAbsJog.Text = "绝对位置运动"
        Me.RadAxisAbsJog.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CheckBox33)
        Me.TabPage3.Controls.Add(Me.CheckBox32)
        Me.TabPage3.Controls.Add(Me.GroupBox21)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Size = New System.Drawing.Size(776, 500)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "DI/DO"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoCheck = False
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(58, 336)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(171, 20)
        Me.CheckBox33.TabIndex = 10
        Me.CheckBox33.Text = "表示输入或输出截至"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoCheck = False
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Checked = True
        Me.CheckBox32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox32.Location = New System.Drawing.Point(58, 310)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(171, 20)
        Me.CheckBox32.TabIndex = 9
        Me.CheckBox32.Text = "表示输入或输出导通"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ChkDO15)
        Me.GroupBox21.Controls.Add(Me.ChkDO14)
        Me.GroupBox21.Controls.Add(Me.ChkDO13)
        Me.GroupBox21.Controls.Add(Me.ChkDO12)
        Me.GroupBox21.Controls.Add(Me.ChkDO11)
        Me.GroupBox21.Controls.Add(Me.ChkDO10)
        Me.GroupBox21.Controls.Add(Me.ChkDO9)
        Me.GroupBox21.Controls.Add(Me.ChkDO8)
        Me.GroupBox21.Controls.Add(Me.ChkDO7)
        Me.GroupBox21.Controls.Add(Me.ChkDO6)
        Me.GroupBox21.Controls.Add(Me.ChkDO5)
        Me.GroupBox21.Controls.Add(Me.ChkDO4)
        Me.GroupBox21.Controls.Add(Me.ChkDO3)
        Me.GroupBox21.Controls.Add(Me.ChkDO2)
        Me.GroupBox21.Controls.Add(Me.ChkDO1)
        Me.GroupBox21.Controls.Add(Me.ChkDO0)
        Me.GroupBox21.Location = New System.Drawing.Point(34, 170)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(632, 98)
        Me.GroupBox21.TabIndex = 1
        Me.GroupBox21.TabStop = False
        '
        'ChkDO15
        '
        Me.ChkDO15.AutoSize = True
        Me.ChkDO15.Location = New System.Drawing.Point(542, 57)
        Me.ChkDO15.Name = "ChkDO15"
        Me.ChkDO15.Size = New System.Drawing.Size(59, 20)
        Me.ChkDO15.TabIndex = 15
        Me.ChkDO15.Text = "DO15"
        Me.ChkDO15.UseVisualStyleBackColor = True
        '
        'ChkDO14
        '
        Me.ChkDO14.AutoSize = True
        Me.ChkDO14.Location = New System.Drawing.Point(468, 57)
        Me.ChkDO14.Name = "ChkDO14"
        Me.ChkDO14.Size = New System.Drawing.Size(59, 20)
        Me.ChkDO14.TabIndex = 14
        Me.ChkDO14.Text = "DO14"
        Me.ChkDO14.UseVisualStyleBackColor = True
        '
        'ChkDO13
        '
        Me.ChkDO13.AutoSize = True
        Me.ChkDO13.Location = New System.Drawing.Point(394, 57)
        Me.ChkDO13.Name = "ChkDO13"
        Me.ChkDO13.Size = New System.Drawing.Size(59, 20)
        Me.ChkDO13.TabIndex = 13
        Me.ChkDO13.Text = "DO13"
        Me.ChkDO13.UseVisualStyleBackColor = True
        '
        'ChkDO12
        '
        Me.ChkDO12.AutoSize = True
        Me.ChkDO12.Location = New System.Drawing.Point(320, 57)
        Me.ChkDO12.Name = "ChkDO12"
        Me.ChkDO12.Size = New System.Drawing.Size(59, 20)
        Me.ChkDO12.TabIndex = 12
        Me.ChkDO12.Text = "DO12"
        Me.ChkDO12.UseVisualStyleBackColor = True
        '
        'ChkDO11
        '
        Me.ChkDO11.AutoSize = True
        Me.ChkDO11.Location = New System.Drawing.Point(246, 57)
        Me.ChkDO11.Name = "ChkDO11"
        Me.ChkDO11.Size = New System.Drawing.Size(59, 20)
        Me.ChkDO11.TabIndex = 11
        Me.ChkDO11.Text = "DO11"
        Me.ChkDO11.UseVisualStyleBackColor = True
        '
        'ChkDO10
        '
        Me.ChkDO10.AutoSize = True
        Me.ChkDO10.Location = New System.Drawing.Point(172, 57)
        Me.ChkDO10.Name = "ChkDO10"
        Me.ChkDO10.Size = New System.Drawing.Size(59, 20)
        Me.ChkDO10.TabIndex = 10
        Me.ChkDO10.Text = "DO10"
        Me.ChkDO10.UseVisualStyleBackColor = True
        '
        'ChkDO9
        '
        Me.ChkDO9.AutoSize = True
        Me.ChkDO9.Location = New System.Drawing.Point(98, 57)
        Me.ChkDO9.Name = "ChkDO9"
        Me.ChkDO9.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO9.TabIndex = 9
        Me.ChkDO9.Text = "DO9"
        Me.ChkDO9.UseVisualStyleBackColor = True
        '
        'ChkDO8
        '
        Me.ChkDO8.AutoSize = True
        Me.ChkDO8.Location = New System.Drawing.Point(24, 57)
        Me.ChkDO8.Name = "ChkDO8"
        Me.ChkDO8.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO8.TabIndex = 8
        Me.ChkDO8.Text = "DO8"
        Me.ChkDO8.UseVisualStyleBackColor = True
        '
        'ChkDO7
        '
        Me.ChkDO7.AutoSize = True
        Me.ChkDO7.Location = New System.Drawing.Point(542, 22)
        Me.ChkDO7.Name = "ChkDO7"
        Me.ChkDO7.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO7.TabIndex = 7
        Me.ChkDO7.Text = "DO7"
        Me.ChkDO7.UseVisualStyleBackColor = True
        '
        'ChkDO6
        '
        Me.ChkDO6.AutoSize = True
        Me.ChkDO6.Location = New System.Drawing.Point(468, 22)
        Me.ChkDO6.Name = "ChkDO6"
        Me.ChkDO6.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO6.TabIndex = 6
        Me.ChkDO6.Text = "DO6"
        Me.ChkDO6.UseVisualStyleBackColor = True
        '
        'ChkDO5
        '
        Me.ChkDO5.AutoSize = True
        Me.ChkDO5.Enabled = False
        Me.ChkDO5.Location = New System.Drawing.Point(394, 22)
        Me.ChkDO5.Name = "ChkDO5"
        Me.ChkDO5.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO5.TabIndex = 5
        Me.ChkDO5.Text = "DO5"
        Me.ChkDO5.UseVisualStyleBackColor = True
        '
        'ChkDO4
        '
        Me.ChkDO4.AutoSize = True
        Me.ChkDO4.Enabled = False
        Me.ChkDO4.Location = New System.Drawing.Point(320, 22)
        Me.ChkDO4.Name = "ChkDO4"
        Me.ChkDO4.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO4.TabIndex = 4
        Me.ChkDO4.Text = "DO4"
        Me.ChkDO4.UseVisualStyleBackColor = True
        '
        'ChkDO3
        '
        Me.ChkDO3.AutoSize = True
        Me.ChkDO3.Location = New System.Drawing.Point(246, 22)
        Me.ChkDO3.Name = "ChkDO3"
        Me.ChkDO3.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO3.TabIndex = 3
        Me.ChkDO3.Text = "DO3"
        Me.ChkDO3.UseVisualStyleBackColor = True
        '
        'ChkDO2
        '
        Me.ChkDO2.AutoSize = True
        Me.ChkDO2.Location = New System.Drawing.Point(172, 22)
        Me.ChkDO2.Name = "ChkDO2"
        Me.ChkDO2.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO2.TabIndex = 2
        Me.ChkDO2.Text = "DO2"
        Me.ChkDO2.UseVisualStyleBackColor = True
        '
        'ChkDO1
        '
        Me.ChkDO1.AutoSize = True
        Me.ChkDO1.Enabled = False
        Me.ChkDO1.Location = New System.Drawing.Point(98, 22)
        Me.ChkDO1.Name = "ChkDO1"
        Me.ChkDO1.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO1.TabIndex = 1
        Me.ChkDO1.Text = "DO1"
        Me.ChkDO1.UseVisualStyleBackColor = True
        '
        'ChkDO0
        '
        Me.ChkDO0.AutoSize = True
        Me.ChkDO0.Enabled = False
        Me.ChkDO0.Location = New System.Drawing.Point(24, 22)
        Me.ChkDO0.Name = "ChkDO0"
        Me.ChkDO0.Size = New System.Drawing.Size(51, 20)
        Me.ChkDO0.TabIndex = 0
        Me.ChkDO0.Text = "DO0"
        Me.ChkDO0.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ChkDI15)
        Me.GroupBox5.Controls.Add(Me.ChkDI14)
        Me.GroupBox5.Controls.Add(Me.ChkDI13)
        Me.GroupBox5.Controls.Add(Me.ChkDI12)
        Me.GroupBox5.Controls.Add(Me.ChkDI11)
        Me.GroupBox5.Controls.Add(Me.ChkDI10)
        Me.GroupBox5.Controls.Add(Me.ChkDI9)
        Me.GroupBox5.Controls.Add(Me.ChkDI8)
        Me.GroupBox5.Controls.Add(Me.ChkDI7)
        Me.GroupBox5.Controls.Add(Me.ChkDI6)
        Me.GroupBox5.Controls.Add(Me.ChkDI5)
        Me.GroupBox5.Controls.Add(Me.ChkDI4)
        Me.GroupBox5.Controls.Add(Me.ChkDI3)
        Me.GroupBox5.Controls.Add(Me.ChkDI2)
        Me.GroupBox5.Controls.Add(Me.ChkDI1)
        Me.GroupBox5.Controls.Add(Me.ChkDI0)
        Me.GroupBox5.Location = New System.Drawing.Point(34, 35)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(632, 98)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'ChkDI15
        '
        Me.ChkDI15.AutoCheck = False
        Me.ChkDI15.AutoSize = True
        Me.ChkDI15.Location = New System.Drawing.Point(542, 57)
        Me.ChkDI15.Name = "ChkDI15"
        Me.ChkDI15.Size = New System.Drawing.Size(59, 20)
        Me.ChkDI15.TabIndex = 15
        Me.ChkDI15.Text = "DI15"
        Me.ChkDI15.UseVisualStyleBackColor = True
        '
        'ChkDI14
        '
        Me.ChkDI14.AutoCheck = False
        Me.ChkDI14.AutoSize = True
        Me.ChkDI14.Location = New System.Drawing.Point(468, 57)
        Me.ChkDI14.Name = "ChkDI14"
        Me.ChkDI14.Size = New System.Drawing.Size(59, 20)
        Me.ChkDI14.TabIndex = 14
        Me.ChkDI14.Text = "DI14"
        Me.ChkDI14.UseVisualStyleBackColor = True
        '
        'ChkDI13
        '
        Me.ChkDI13.AutoCheck = False
        Me.ChkDI13.AutoSize = True
        Me.ChkDI13.Location = New System.Drawing.Point(394, 57)
        Me.ChkDI13.Name = "ChkDI13"
        Me.ChkDI13.Size = New System.Drawing.Size(59, 20)
        Me.ChkDI13.TabIndex = 13
        Me.ChkDI13.Text = "DI13"
        Me.ChkDI13.UseVisualStyleBackColor = True
        '
        'ChkDI12
        '
        Me.ChkDI12.AutoCheck = False
        Me.ChkDI12.AutoSize = True
        Me.ChkDI12.Location = New System.Drawing.Point(320, 57)
        Me.ChkDI12.Name = "ChkDI12"
        Me.ChkDI12.Size = New System.Drawing.Size(59, 20)
        Me.ChkDI12.TabIndex = 12
        Me.ChkDI12.Text = "DI12"
        Me.ChkDI12.UseVisualStyleBackColor = True
        '
        'ChkDI11
        '
        Me.ChkDI11.AutoCheck = False
        Me.ChkDI11.AutoSize = True
        Me.ChkDI11.Location = New System.Drawing.Point(246, 57)
        Me.ChkDI11.Name = "ChkDI11"
        Me.ChkDI11.Size = New System.Drawing.Size(59, 20)
        Me.ChkDI11.TabIndex = 11
        Me.ChkDI11.Text = "DI11"
        Me.ChkDI11.UseVisualStyleBackColor = True
        '
        'ChkDI10
        '
        Me.ChkDI10.AutoCheck = False
        Me.ChkDI10.AutoSize = True
        Me.ChkDI10.Location = New System.Drawing.Point(172, 57)
        Me.ChkDI10.Name = "ChkDI10"
        Me.ChkDI10.Size = New System.Drawing.Size(59, 20)
        Me.ChkDI10.TabIndex = 10
        Me.ChkDI10.Text = "DI10"
        Me.ChkDI10.UseVisualStyleBackColor = True
        '
        'ChkDI9
        '
        Me.ChkDI9.AutoCheck = False
        Me.ChkDI9.AutoSize = True
        Me.ChkDI9.Location = New System.Drawing.Point(98, 57)
        Me.ChkDI9.Name = "ChkDI9"
        Me.ChkDI9.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI9.TabIndex = 9
        Me.ChkDI9.Text = "DI9"
        Me.ChkDI9.UseVisualStyleBackColor = True
        '
        'ChkDI8
        '
        Me.ChkDI8.AutoCheck = False
        Me.ChkDI8.AutoSize = True
        Me.ChkDI8.Location = New System.Drawing.Point(24, 57)
        Me.ChkDI8.Name = "ChkDI8"
        Me.ChkDI8.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI8.TabIndex = 8
        Me.ChkDI8.Text = "DI8"
        Me.ChkDI8.UseVisualStyleBackColor = True
        '
        'ChkDI7
        '
        Me.ChkDI7.AutoCheck = False
        Me.ChkDI7.AutoSize = True
        Me.ChkDI7.Location = New System.Drawing.Point(542, 22)
        Me.ChkDI7.Name = "ChkDI7"
        Me.ChkDI7.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI7.TabIndex = 7
        Me.ChkDI7.Text = "DI7"
        Me.ChkDI7.UseVisualStyleBackColor = True
        '
        'ChkDI6
        '
        Me.ChkDI6.AutoCheck = False
        Me.ChkDI6.AutoSize = True
        Me.ChkDI6.Enabled = False
        Me.ChkDI6.Location = New System.Drawing.Point(468, 22)
        Me.ChkDI6.Name = "ChkDI6"
        Me.ChkDI6.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI6.TabIndex = 6
        Me.ChkDI6.Text = "DI6"
        Me.ChkDI6.UseVisualStyleBackColor = True
        '
        'ChkDI5
        '
        Me.ChkDI5.AutoCheck = False
        Me.ChkDI5.AutoSize = True
        Me.ChkDI5.Enabled = False
        Me.ChkDI5.Location = New System.Drawing.Point(394, 22)
        Me.ChkDI5.Name = "ChkDI5"
        Me.ChkDI5.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI5.TabIndex = 5
        Me.ChkDI5.Text = "DI5"
        Me.ChkDI5.UseVisualStyleBackColor = True
        '
        'ChkDI4
        '
        Me.ChkDI4.AutoCheck = False
        Me.ChkDI4.AutoSize = True
        Me.ChkDI4.Enabled = False
        Me.ChkDI4.Location = New System.Drawing.Point(320, 22)
        Me.ChkDI4.Name = "ChkDI4"
        Me.ChkDI4.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI4.TabIndex = 4
        Me.ChkDI4.Text = "DI4"
        Me.ChkDI4.UseVisualStyleBackColor = True
        '
        'ChkDI3
        '
        Me.ChkDI3.AutoCheck = False
        Me.ChkDI3.AutoSize = True
        Me.ChkDI3.Location = New System.Drawing.Point(246, 22)
        Me.ChkDI3.Name = "ChkDI3"
        Me.ChkDI3.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI3.TabIndex = 3
        Me.ChkDI3.Text = "DI3"
        Me.ChkDI3.UseVisualStyleBackColor = True
        '
        'ChkDI2
        '
        Me.ChkDI2.AutoCheck = False
        Me.ChkDI2.AutoSize = True
        Me.ChkDI2.Enabled = False
        Me.ChkDI2.Location = New System.Drawing.Point(172, 22)
        Me.ChkDI2.Name = "ChkDI2"
        Me.ChkDI2.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI2.TabIndex = 2
        Me.ChkDI2.Text = "DI2"
        Me.ChkDI2.UseVisualStyleBackColor = True
        '
        'ChkDI1
        '
        Me.ChkDI1.AutoCheck = False
        Me.ChkDI1.AutoSize = True
        Me.ChkDI1.Enabled = False
        Me.ChkDI1.Location = New System.Drawing.Point(98, 22)
        Me.ChkDI1.Name = "ChkDI1"
        Me.ChkDI1.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI1.TabIndex = 1
        Me.ChkDI1.Text = "DI1"
        Me.ChkDI1.UseVisualStyleBackColor = True
        '
        'ChkDI0
        '
        Me.ChkDI0.AutoCheck = False
        Me.ChkDI0.AutoSize = True
        Me.ChkDI0.Enabled = False
        Me.ChkDI0.Location = New System.Drawing.Point(24, 22)
        Me.ChkDI0.Name = "ChkDI0"
        Me.ChkDI0.Size = New System.Drawing.Size(51, 20)
        Me.ChkDI0.TabIndex = 0
        Me.ChkDI0.Text = "DI0"
        Me.ChkDI0.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox27)
        Me.TabPage2.Controls.Add(Me.GroupBoxCMP0)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(776, 500)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "位置比较器"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.GroupBox30)
        Me.GroupBox27.Controls.Add(Me.GroupBox29)
        Me.GroupBox27.Controls.Add(Me.GroupBox28)
        Me.GroupBox27.Controls.Add(Me.BtnCmpSetParam)
        Me.GroupBox27.Controls.Add(Me.Label25)
        Me.GroupBox27.Controls.Add(Me.TxtCmpOutLength)
        Me.GroupBox27.Location = New System.Drawing.Point(10, 196)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(756, 148)
        Me.GroupBox27.TabIndex = 1
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "比较器设置"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.RadCmpOutLevelLow)
        Me.GroupBox30.Controls.Add(Me.RadCmpOutLevelHigh)
        Me.GroupBox30.Location = New System.Drawing.Point(231, 77)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(180, 54)
        Me.GroupBox30.TabIndex = 16
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "输出有效电平"
        '
        'RadCmpOutLevelLow
        '
        Me.RadCmpOutLevelLow.AutoSize = True
        Me.RadCmpOutLevelLow.Location = New System.Drawing.Point(83, 25)
        Me.RadCmpOutLevelLow.Name = "RadCmpOutLevelLow"
        Me.RadCmpOutLevelLow.Size = New System.Drawing.Size(42, 20)
        Me.RadCmpOutLevelLow.TabIndex = 1
        Me.RadCmpOutLevelLow.Text = "低"
        Me.RadCmpOutLevelLow.UseVisualStyleBackColor = True
        '
        'RadCmpOutLevelHigh
        '
        Me.RadCmpOutLevelHigh.AutoSize = True
        Me.RadCmpOutLevelHigh.Checked = True
        Me.RadCmpOutLevelHigh.Location = New System.Drawing.Point(11, 25)
        Me.RadCmpOutLevelHigh.Name = "RadCmpOutLevelHigh"
        Me.RadCmpOutLevelHigh.Size = New System.Drawing.Size(42, 20)
        Me.RadCmpOutLevelHigh.TabIndex = 0
        Me.RadCmpOutLevelHigh.TabStop = True
        Me.RadCmpOutLevelHigh.Text = "高"
        Me.RadCmpOutLevelHigh.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.RadCmpEnable)
        Me.GroupBox29.Controls.Add(Me.RadCmpDisable)
        Me.GroupBox29.Location = New System.Drawing.Point(25, 22)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(180, 45)
        Me.GroupBox29.TabIndex = 15
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "使能"
        '
        'RadCmpEnable
        '
        Me.RadCmpEnable.AutoSize = True
        Me.RadCmpEnable.Location = New System.Drawing.Point(97, 18)
        Me.RadCmpEnable.Name = "RadCmpEnable"
        Me.RadCmpEnable.Size = New System.Drawing.Size(58, 20)
        Me.RadCmpEnable.TabIndex = 1
        Me.RadCmpEnable.Text = "使能"
        Me.RadCmpEnable.UseVisualStyleBackColor = True
        '
        'RadCmpDisable
        '
        Me.RadCmpDisable.AutoSize = True
        Me.RadCmpDisable.Checked = True
        Me.RadCmpDisable.Location = New System.Drawing.Point(14, 19)
        Me.RadCmpDisable.Name = "RadCmpDisable"
        Me.RadCmpDisable.Size = New System.Drawing.Size(58, 20)
        Me.RadCmpDisable.TabIndex = 0
        Me.RadCmpDisable.TabStop = True
        Me.RadCmpDisable.Text = "禁止"
        Me.RadCmpDisable.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.RadCmpRefSource3)
        Me.GroupBox28.Controls.Add(Me.RadCmpRefSource2)
        Me.GroupBox28.Controls.Add(Me.RadCmpRefSource1)
        Me.GroupBox28.Controls.Add(Me.RadCmpRefSource0)
        Me.GroupBox28.Location = New System.Drawing.Point(25, 77)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(180, 54)
        Me.GroupBox28.TabIndex = 14
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "参考位置源"
        '
        'RadCmpRefSource3
        '
        Me.RadCmpRefSource3.AutoSize = True
        Me.RadCmpRefSource3.Location = New System.Drawing.Point(138, 25)
        Me.RadCmpRefSource3.Name = "RadCmpRefSource3"
        Me.RadCmpRefSource3.Size = New System.Drawing.Size(34, 20)
        Me.RadCmpRefSource3.TabIndex = 3
        Me.RadCmpRefSource3.Text = "A"
        Me.RadCmpRefSource3.UseVisualStyleBackColor = True
        '
        'RadCmpRefSource2
        '
        Me.RadCmpRefSource2.AutoSize = True
        Me.RadCmpRefSource2.Location = New System.Drawing.Point(98, 24)
        Me.RadCmpRefSource2.Name = "RadCmpRefSource2"
        Me.RadCmpRefSource2.Size = New System.Drawing.Size(34, 20)
        Me.RadCmpRefSource2.TabIndex = 2
        Me.RadCmpRefSource2.Text = "Z"
        Me.RadCmpRefSource2.UseVisualStyleBackColor = True
        '
        'RadCmpRefSource1
        '
        Me.RadCmpRefSource1.AutoSize = True
        Me.RadCmpRefSource1.Location = New System.Drawing.Point(58, 25)
        Me.RadCmpRefSource1.Name = "RadCmpRefSource1"
        Me.RadCmpRefSource1.Size = New System.Drawing.Size(34, 20)
        Me.RadCmpRefSource1.TabIndex = 1
        Me.RadCmpRefSource1.Text = "Y"
        Me.RadCmpRefSource1.UseVisualStyleBackColor = True
        '
        'RadCmpRefSource0
        '
        Me.RadCmpRefSource0.AutoSize = True
        Me.RadCmpRefSource0.Checked = True
        Me.RadCmpRefSource0.Location = New System.Drawing.Point(18, 24)
        Me.RadCmpRefSource0.Name = "RadCmpRefSource0"
        Me.RadCmpRefSource0.Size = New System.Drawing.Size(34, 20)
        Me.RadCmpRefSource0.TabIndex = 0
        Me.RadCmpRefSource0.TabStop = True
        Me.RadCmpRefSource0.Text = "X"
        Me.RadCmpRefSource0.UseVisualStyleBackColor = True
        '
        'BtnCmpSetParam
        '
        Me.BtnCmpSetParam.Location = New System.Drawing.Point(643, 81)
        Me.BtnCmpSetParam.Name = "BtnCmpSetParam"
        Me.BtnCmpSetParam.Size = New System.Drawing.Size(96, 49)
        Me.BtnCmpSetParam.TabIndex = 13
        Me.BtnCmpSetParam.Text = "设置"
        Me.BtnCmpSetParam.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(227, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(152, 16)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "输出脉冲宽度(ns)："
        '
        'TxtCmpOutLength
        '
        Me.TxtCmpOutLength.Location = New System.Drawing.Point(384, 40)
        Me.TxtCmpOutLength.Name = "TxtCmpOutLength"
        Me.TxtCmpOutLength.Size = New System.Drawing.Size(77, 26)
        Me.TxtCmpOutLength.TabIndex = 1
        Me.TxtCmpOutLength.Text = "100000"
        '
        'GroupBoxCMP0
        '
        Me.GroupBoxCMP0.Controls.Add(Me.Label16)
        Me.GroupBoxCMP0.Controls.Add(Me.TxtCmpQueueEmpty)
        Me.GroupBoxCMP0.Controls.Add(Me.BtnCmpSetRef)
        Me.GroupBoxCMP0.Controls.Add(Me.Label15)
        Me.GroupBoxCMP0.Controls.Add(Me.TxtCmpPosRef)
        Me.GroupBoxCMP0.Controls.Add(Me.Label14)
        Me.GroupBoxCMP0.Controls.Add(Me.TxtCmpQueueFull)
        Me.GroupBoxCMP0.Controls.Add(Me.Label13)
        Me.GroupBoxCMP0.Controls.Add(Me.TxtCmpCurrentRef)
        Me.GroupBoxCMP0.Controls.Add(Me.Label12)
        Me.GroupBoxCMP0.Controls.Add(Me.TxtCmpActPos)
        Me.GroupBoxCMP0.Controls.Add(Me.Label11)
        Me.GroupBoxCMP0.Controls.Add(Me.TxtCmpRefCount)
        Me.GroupBoxCMP0.Controls.Add(Me.Label3)
        Me.GroupBoxCMP0.Controls.Add(Me.TxtCmpMatchCount)
        Me.GroupBoxCMP0.Location = New System.Drawing.Point(12, 18)
        Me.GroupBoxCMP0.Name = "GroupBoxCMP0"
        Me.GroupBoxCMP0.Size = New System.Drawing.Size(756, 172)
        Me.GroupBoxCMP0.TabIndex = 0
        Me.GroupBoxCMP0.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(442, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "队列空："
        '
        'TxtCmpQueueEmpty
        '
        Me.TxtCmpQueueEmpty.Location = New System.Drawing.Point(530, 54)
        Me.TxtCmpQueueEmpty.Name = "TxtCmpQueueEmpty"
        Me.TxtCmpQueueEmpty.ReadOnly = True
        Me.TxtCmpQueueEmpty.Size = New System.Drawing.Size(77, 26)
        Me.TxtCmpQueueEmpty.TabIndex = 14
        Me.TxtCmpQueueEmpty.Text = "Y"
        '
        'BtnCmpSetRef
        '
        Me.BtnCmpSetRef.Location = New System.Drawing.Point(643, 112)
        Me.BtnCmpSetRef.Name = "BtnCmpSetRef"
        Me.BtnCmpSetRef.Size = New System.Drawing.Size(96, 49)
        Me.BtnCmpSetRef.TabIndex = 13
        Me.BtnCmpSetRef.Text = "设置参考值"
        Me.BtnCmpSetRef.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 103)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(248, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "比较器参考值（使用空格隔开）："
        '
        'TxtCmpPosRef
        '
        Me.TxtCmpPosRef.Location = New System.Drawing.Point(23, 130)
        Me.TxtCmpPosRef.Name = "TxtCmpPosRef"
        Me.TxtCmpPosRef.Size = New System.Drawing.Size(565, 26)
        Me.TxtCmpPosRef.TabIndex = 11
        Me.TxtCmpPosRef.Text = "10000 20000 30000 40000 50000 60000 70000 80000 90000"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(442, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "队列满："
        '
        'TxtCmpQueueFull
        '
        Me.TxtCmpQueueFull.Location = New System.Drawing.Point(530, 20)
        Me.TxtCmpQueueFull.Name = "TxtCmpQueueFull"
        Me.TxtCmpQueueFull.ReadOnly = True
        Me.TxtCmpQueueFull.Size = New System.Drawing.Size(77, 26)
        Me.TxtCmpQueueFull.TabIndex = 9
        Me.TxtCmpQueueFull.Text = "N"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(233, 59)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 16)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "当前参考值："
        '
        'TxtCmpCurrentRef
        '
        Me.TxtCmpCurrentRef.Location = New System.Drawing.Point(349, 54)
        Me.TxtCmpCurrentRef.Name = "TxtCmpCurrentRef"
        Me.TxtCmpCurrentRef.ReadOnly = True
        Me.TxtCmpCurrentRef.Size = New System.Drawing.Size(77, 26)
        Me.TxtCmpCurrentRef.TabIndex = 7
        Me.TxtCmpCurrentRef.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(249, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "反馈位置："
        '
        'TxtCmpActPos
        '
        Me.TxtCmpActPos.Location = New System.Drawing.Point(349, 20)
        Me.TxtCmpActPos.Name = "TxtCmpActPos"
        Me.TxtCmpActPos.ReadOnly = True
        Me.TxtCmpActPos.Size = New System.Drawing.Size(77, 26)
        Me.TxtCmpActPos.TabIndex = 5
        Me.TxtCmpActPos.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 16)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "参考位置个数："
        '
        'TxtCmpRefCount
        '
        Me.TxtCmpRefCount.Location = New System.Drawing.Point(144, 54)
        Me.TxtCmpRefCount.Name = "TxtCmpRefCount"
        Me.TxtCmpRefCount.ReadOnly = True
        Me.TxtCmpRefCount.Size = New System.Drawing.Size(77, 26)
        Me.TxtCmpRefCount.TabIndex = 3
        Me.TxtCmpRefCount.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "比较成功次数："
        '
        'TxtCmpMatchCount
        '
        Me.TxtCmpMatchCount.Location = New System.Drawing.Point(144, 20)
        Me.TxtCmpMatchCount.Name = "TxtCmpMatchCount"
        Me.TxtCmpMatchCount.ReadOnly = True
        Me.TxtCmpMatchCount.Size = New System.Drawing.Size(77, 26)
        Me.TxtCmpMatchCount.TabIndex = 1
        Me.TxtCmpMatchCount.Text = "0"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox36)
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox20)
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.BtnCfgApply)
        Me.TabPage4.Controls.Add(Me.GroupBox15)
        Me.TabPage4.Controls.Add(Me.GroupBox12)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 26)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(776, 500)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "参数配置"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.GroupBox37)
        Me.GroupBox36.Controls.Add(Me.GroupBox38)
        Me.GroupBox36.Location = New System.Drawing.Point(642, 18)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(120, 199)
        Me.GroupBox36.TabIndex = 14
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "急停输入"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.RadAbortEnable)
        Me.GroupBox37.Controls.Add(Me.RadAbortDisable)
        Me.GroupBox37.Enabled = False
        Me.GroupBox37.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(108, 75)
        Me.GroupBox37.TabIndex = 3
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "使能设置"
        '
        'RadAbortEnable
        '
        Me.RadAbortEnable.AutoSize = True
        Me.RadAbortEnable.Enabled = False
        Me.RadAbortEnable.Location = New System.Drawing.Point(14, 46)
        Me.RadAbortEnable.Name = "RadAbortEnable"
        Me.RadAbortEnable.Size = New System.Drawing.Size(47, 16)
        Me.RadAbortEnable.TabIndex = 1
        Me.RadAbortEnable.Text = "使能"
        Me.RadAbortEnable.UseVisualStyleBackColor = True
        '
        'RadAbortDisable
        '
        Me.RadAbortDisable.AutoSize = True
        Me.RadAbortDisable.Checked = True
        Me.RadAbortDisable.Enabled = False
        Me.RadAbortDisable.Location = New System.Drawing.Point(14, 19)
        Me.RadAbortDisable.Name = "RadAbortDisable"
        Me.RadAbortDisable.Size = New System.Drawing.Size(47, 16)
        Me.RadAbortDisable.TabIndex = 0
        Me.RadAbortDisable.TabStop = True
        Me.RadAbortDisable.Text = "禁止"
        Me.RadAbortDisable.UseVisualStyleBackColor = True
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.RadAbortNormalClose)
        Me.GroupBox38.Controls.Add(Me.RadAbortNormalOpen)
        Me.GroupBox38.Enabled = False
        Me.GroupBox38.Location = New System.Drawing.Point(6, 113)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(108, 75)
        Me.GroupBox38.TabIndex = 2
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "类型"
        '
        'RadAbortNormalClose
        '
        Me.RadAbortNormalClose.AutoSize = True
        Me.RadAbortNormalClose.Enabled = False
        Me.RadAbortNormalClose.Location = New System.Drawing.Point(14, 46)
        Me.RadAbortNormalClose.Name = "RadAbortNormalClose"
        Me.RadAbortNormalClose.Size = New System.Drawing.Size(47, 16)
        Me.RadAbortNormalClose.TabIndex = 1
        Me.RadAbortNormalClose.Text = "常闭"
        Me.RadAbortNormalClose.UseVisualStyleBackColor = True
        '
        'RadAbortNormalOpen
        '
        Me.RadAbortNormalOpen.AutoSize = True
        Me.RadAbortNormalOpen.Checked = True
        Me.RadAbortNormalOpen.Enabled = False
        Me.RadAbortNormalOpen.Location = New System.Drawing.Point(14, 19)
        Me.RadAbortNormalOpen.Name = "RadAbortNormalOpen"
        Me.RadAbortNormalOpen.Size = New System.Drawing.Size(47, 16)
        Me.RadAbortNormalOpen.TabIndex = 0
        Me.RadAbortNormalOpen.TabStop = True
        Me.RadAbortNormalOpen.Text = "常开"
        Me.RadAbortNormalOpen.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.GroupBox25)
        Me.GroupBox11.Controls.Add(Me.GroupBox26)
        Me.GroupBox11.Location = New System.Drawing.Point(392, 18)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(120, 199)
        Me.GroupBox11.TabIndex = 13
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "负限位输入"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.RadNHLEnable)
        Me.GroupBox25.Controls.Add(Me.RadNHLDisable)
        Me.GroupBox25.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(108, 75)
        Me.GroupBox25.TabIndex = 3
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "使能设置"
        '
        'RadNHLEnable
        '
        Me.RadNHLEnable.AutoSize = True
        Me.RadNHLEnable.Checked = True
        Me.RadNHLEnable.Location = New System.Drawing.Point(14, 46)
        Me.RadNHLEnable.Name = "RadNHLEnable"
        Me.RadNHLEnable.Size = New System.Drawing.Size(47, 16)
        Me.RadNHLEnable.TabIndex = 1
        Me.RadNHLEnable.TabStop = True
        Me.RadNHLEnable.Text = "使能"
        Me.RadNHLEnable.UseVisualStyleBackColor = True
        '
        'RadNHLDisable
        '
        Me.RadNHLDisable.AutoSize = True
        Me.RadNHLDisable.Location = New System.Drawing.Point(14, 19)
        Me.RadNHLDisable.Name = "RadNHLDisable"
        Me.RadNHLDisable.Size = New System.Drawing.Size(47, 16)
        Me.RadNHLDisable.TabIndex = 0
        Me.RadNHLDisable.Text = "禁止"
        Me.RadNHLDisable.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.RadNHLNormalClose)
        Me.GroupBox26.Controls.Add(Me.RadNHLNormalOpen)
        Me.GroupBox26.Enabled = False
        Me.GroupBox26.Location = New System.Drawing.Point(6, 113)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(108, 75)
        Me.GroupBox26.TabIndex = 2
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "类型"
        '
        'RadNHLNormalClose
        '
        Me.RadNHLNormalClose.AutoSize = True
        Me.RadNHLNormalClose.Location = New System.Drawing.Point(14, 46)
        Me.RadNHLNormalClose.Name = "RadNHLNormalClose"
        Me.RadNHLNormalClose.Size = New System.Drawing.Size(47, 16)
        Me.RadNHLNormalClose.TabIndex = 1
        Me.RadNHLNormalClose.Text = "常闭"
        Me.RadNHLNormalClose.UseVisualStyleBackColor = True
        '
        'RadNHLNormalOpen
        '
        Me.RadNHLNormalOpen.AutoSize = True
        Me.RadNHLNormalOpen.Checked = True
        Me.RadNHLNormalOpen.Enabled = False
        Me.RadNHLNormalOpen.Location = New System.Drawing.Point(14, 19)
        Me.RadNHLNormalOpen.Name = "RadNHLNormalOpen"
        Me.RadNHLNormalOpen.Size = New System.Drawing.Size(47, 16)
        Me.RadNHLNormalOpen.TabIndex = 0
        Me.RadNHLNormalOpen.TabStop = True
        Me.RadNHLNormalOpen.Text = "常开"
        Me.RadNHLNormalOpen.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.GroupBox10)
        Me.GroupBox8.Location = New System.Drawing.Point(267, 18)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(120, 199)
        Me.GroupBox8.TabIndex = 12
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "正限位输入"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadPHLEnable)
        Me.GroupBox9.Controls.Add(Me.RadPHLDisable)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(108, 75)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "使能设置"
        '
        'RadPHLEnable
        '
        Me.RadPHLEnable.AutoSize = True
        Me.RadPHLEnable.Checked = True
        Me.RadPHLEnable.Location = New System.Drawing.Point(14, 46)
        Me.RadPHLEnable.Name = "RadPHLEnable"
        Me.RadPHLEnable.Size = New System.Drawing.Size(47, 16)
        Me.RadPHLEnable.TabIndex = 1
        Me.RadPHLEnable.TabStop = True
        Me.RadPHLEnable.Text = "使能"
        Me.RadPHLEnable.UseVisualStyleBackColor = True
        '
        'RadPHLDisable
        '
        Me.RadPHLDisable.AutoSize = True
        Me.RadPHLDisable.Location = New System.Drawing.Point(14, 19)
        Me.RadPHLDisable.Name = "RadPHLDisable"
        Me.RadPHLDisable.Size = New System.Drawing.Size(47, 16)
        Me.RadPHLDisable.TabIndex = 0
        Me.RadPHLDisable.Text = "禁止"
        Me.RadPHLDisable.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadPHLNormalClose)
        Me.GroupBox10.Controls.Add(Me.RadPHLNormalOpen)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 113)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(108, 75)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "类型"
        '
        'RadPHLNormalClose
        '
        Me.RadPHLNormalClose.AutoSize = True
        Me.RadPHLNormalClose.Location = New System.Drawing.Point(14, 46)
        Me.RadPHLNormalClose.Name = "RadPHLNormalClose"
        Me.RadPHLNormalClose.Size = New System.Drawing.Size(47, 16)
        Me.RadPHLNormalClose.TabIndex = 1
        Me.RadPHLNormalClose.Text = "常闭"
        Me.RadPHLNormalClose.UseVisualStyleBackColor = True
        '
        'RadPHLNormalOpen
        '
        Me.RadPHLNormalOpen.AutoSize = True
        Me.RadPHLNormalOpen.Checked = True
        Me.RadPHLNormalOpen.Location = New System.Drawing.Point(14, 19)
        Me.RadPHLNormalOpen.Name = "RadPHLNormalOpen"
        Me.RadPHLNormalOpen.Size = New System.Drawing.Size(47, 16)
        Me.RadPHLNormalOpen.TabIndex = 0
        Me.RadPHLNormalOpen.TabStop = True
        Me.RadPHLNormalOpen.Text = "常开"
        Me.RadPHLNormalOpen.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RadInputInvEnable)
        Me.GroupBox20.Controls.Add(Me.RadInputInvDisable)
        Me.GroupBox20.Location = New System.Drawing.Point(142, 109)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(110, 64)
        Me.GroupBox20.TabIndex = 11
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "反转输入方向"
        '
        'RadInputInvEnable
        '
        Me.RadInputInvEnable.AutoSize = True
        Me.RadInputInvEnable.Location = New System.Drawing.Point(14, 38)
        Me.RadInputInvEnable.Name = "RadInputInvEnable"
        Me.RadInputInvEnable.Size = New System.Drawing.Size(47, 16)
        Me.RadInputInvEnable.TabIndex = 1
        Me.RadInputInvEnable.Text = "使能"
        Me.RadInputInvEnable.UseVisualStyleBackColor = True
        '
        'RadInputInvDisable
        '
        Me.RadInputInvDisable.AutoSize = True
        Me.RadInputInvDisable.Checked = True
        Me.RadInputInvDisable.Location = New System.Drawing.Point(14, 19)
        Me.RadInputInvDisable.Name = "RadInputInvDisable"
        Me.RadInputInvDisable.Size = New System.Drawing.Size(47, 16)
        Me.RadInputInvDisable.TabIndex = 0
        Me.RadInputInvDisable.TabStop = True
        Me.RadInputInvDisable.Text = "禁止"
        Me.RadInputInvDisable.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.RadOutputInvEnable)
        Me.GroupBox19.Controls.Add(Me.RadOutputInvDisable)
        Me.GroupBox19.Location = New System.Drawing.Point(17, 106)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(110, 64)
        Me.GroupBox19.TabIndex = 10
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "反转输出方向"
        '
        'RadOutputInvEnable
        '
        Me.RadOutputInvEnable.AutoSize = True
        Me.RadOutputInvEnable.Location = New System.Drawing.Point(14, 38)
        Me.RadOutputInvEnable.Name = "RadOutputInvEnable"
        Me.RadOutputInvEnable.Size = New System.Drawing.Size(47, 16)
        Me.RadOutputInvEnable.TabIndex = 1
        Me.RadOutputInvEnable.Text = "使能"
        Me.RadOutputInvEnable.UseVisualStyleBackColor = True
        '
        'RadOutputInvDisable
        '
        Me.RadOutputInvDisable.AutoSize = True
        Me.RadOutputInvDisable.Checked = True
        Me.RadOutputInvDisable.Location = New System.Drawing.Point(14, 19)
        Me.RadOutputInvDisable.Name = "RadOutputInvDisable"
        Me.RadOutputInvDisable.Size = New System.Drawing.Size(47, 16)
        Me.RadOutputInvDisable.TabIndex = 0
        Me.RadOutputInvDisable.TabStop = True
        Me.RadOutputInvDisable.Text = "禁止"
        Me.RadOutputInvDisable.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadAxisInputQuadrature)
        Me.GroupBox1.Controls.Add(Me.RadAxisInputPulDir)
        Me.GroupBox1.Location = New System.Drawing.Point(142, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(110, 75)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "脉冲输入格式"
        '
        'RadAxisInputQuadrature
        '
        Me.RadAxisInputQuadrature.AutoSize = True
        Me.RadAxisInputQuadrature.Checked = True
        Me.RadAxisInputQuadrature.Location = New System.Drawing.Point(14, 43)
        Me.RadAxisInputQuadrature.Name = "RadAxisInputQuadrature"
        Me.RadAxisInputQuadrature.Size = New System.Drawing.Size(47, 16)
        Me.RadAxisInputQuadrature.TabIndex = 2
        Me.RadAxisInputQuadrature.TabStop = True
        Me.RadAxisInputQuadrature.Text = "4xAB"
        Me.RadAxisInputQuadrature.UseVisualStyleBackColor = True
        '
        'RadAxisInputPulDir
        '
        Me.RadAxisInputPulDir.AutoSize = True
        Me.RadAxisInputPulDir.Location = New System.Drawing.Point(14, 21)
        Me.RadAxisInputPulDir.Name = "RadAxisInputPulDir"
        Me.RadAxisInputPulDir.Size = New System.Drawing.Size(65, 16)
        Me.RadAxisInputPulDir.TabIndex = 0
        Me.RadAxisInputPulDir.Text = "PUL/DIR"
        Me.RadAxisInputPulDir.UseVisualStyleBackColor = True
        '
        'BtnCfgApply
        '
        Me.BtnCfgApply.Location = New System.Drawing.Point(636, 414)
        Me.BtnCfgApply.Name = "BtnCfgApply"
        Me.BtnCfgApply.Size = New System.Drawing.Size(126, 59)
        Me.BtnCfgApply.TabIndex = 7
        Me.BtnCfgApply.Text = "应用"
        Me.BtnCfgApply.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.GroupBoxCfgIndexPolarity)
        Me.GroupBox15.Controls.Add(Me.GroupBox16)
        Me.GroupBox15.Controls.Add(Me.GroupBox17)
        Me.GroupBox15.Location = New System.Drawing.Point(16, 227)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(201, 164)
        Me.GroupBox15.TabIndex = 6
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "查找原点设置"
        '
        'GroupBoxCfgIndexPolarity
        '
        Me.GroupBoxCfgIndexPolarity.Controls.Add(Me.RadIndexFallingEdge)
        Me.GroupBoxCfgIndexPolarity.Controls.Add(Me.RadIndexRisingEdge)
        Me.GroupBoxCfgIndexPolarity.Location = New System.Drawing.Point(6, 89)
        Me.GroupBoxCfgIndexPolarity.Name = "GroupBoxCfgIndexPolarity"
        Me.GroupBoxCfgIndexPolarity.Size = New System.Drawing.Size(84, 62)
        Me.GroupBoxCfgIndexPolarity.TabIndex = 4
        Me.GroupBoxCfgIndexPolarity.TabStop = False
        Me.GroupBoxCfgIndexPolarity.Text = "Index输入"
        '
        'RadIndexFallingEdge
        '
        Me.RadIndexFallingEdge.AutoSize = True
        Me.RadIndexFallingEdge.Location = New System.Drawing.Point(11, 40)
        Me.RadIndexFallingEdge.Name = "RadIndexFallingEdge"
        Me.RadIndexFallingEdge.Size = New System.Drawing.Size(59, 16)
        Me.RadIndexFallingEdge.TabIndex = 1
        Me.RadIndexFallingEdge.Text = "下降沿"
        Me.RadIndexFallingEdge.UseVisualStyleBackColor = True
        '
        'RadIndexRisingEdge
        '
        Me.RadIndexRisingEdge.AutoSize = True
        Me.RadIndexRisingEdge.Checked = True
        Me.RadIndexRisingEdge.Location = New System.Drawing.Point(11, 18)
        Me.RadIndexRisingEdge.Name = "RadIndexRisingEdge"
        Me.RadIndexRisingEdge.Size = New System.Drawing.Size(59, 16)
        Me.RadIndexRisingEdge.TabIndex = 0
        Me.RadIndexRisingEdge.TabStop = True
        Me.RadIndexRisingEdge.Text = "上升沿"
        Me.RadIndexRisingEdge.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadHomeAndIndex)
        Me.GroupBox16.Controls.Add(Me.RadHomeOnly)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(120, 62)
        Me.GroupBox16.TabIndex = 3
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "方式"
        '
        'RadHomeAndIndex
        '
        Me.RadHomeAndIndex.AutoSize = True
        Me.RadHomeAndIndex.Location = New System.Drawing.Point(11, 39)
        Me.RadHomeAndIndex.Name = "RadHomeAndIndex"
        Me.RadHomeAndIndex.Size = New System.Drawing.Size(83, 16)
        Me.RadHomeAndIndex.TabIndex = 1
        Me.RadHomeAndIndex.Text = "Home+Index"
        Me.RadHomeAndIndex.UseVisualStyleBackColor = True
        '
        'RadHomeOnly
        '
        Me.RadHomeOnly.AutoSize = True
        Me.RadHomeOnly.Checked = True
        Me.RadHomeOnly.Location = New System.Drawing.Point(11, 19)
        Me.RadHomeOnly.Name = "RadHomeOnly"
        Me.RadHomeOnly.Size = New System.Drawing.Size(47, 16)
        Me.RadHomeOnly.TabIndex = 0
        Me.RadHomeOnly.TabStop = True
        Me.RadHomeOnly.Text = "Home"
        Me.RadHomeOnly.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RadHomeSwNormalClose)
        Me.GroupBox17.Controls.Add(Me.RadHomeSwNormalOpen)
        Me.GroupBox17.Location = New System.Drawing.Point(108, 93)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(84, 62)
        Me.GroupBox17.TabIndex = 2
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "原点输入"
        '
        'RadHomeSwNormalClose
        '
        Me.RadHomeSwNormalClose.AutoSize = True
        Me.RadHomeSwNormalClose.Location = New System.Drawing.Point(11, 40)
        Me.RadHomeSwNormalClose.Name = "RadHomeSwNormalClose"
        Me.RadHomeSwNormalClose.Size = New System.Drawing.Size(47, 16)
        Me.RadHomeSwNormalClose.TabIndex = 1
        Me.RadHomeSwNormalClose.Text = "常闭"
        Me.RadHomeSwNormalClose.UseVisualStyleBackColor = True
        '
        'RadHomeSwNormalOpen
        '
        Me.RadHomeSwNormalOpen.AutoSize = True
        Me.RadHomeSwNormalOpen.Checked = True
        Me.RadHomeSwNormalOpen.Location = New System.Drawing.Point(11, 19)
        Me.RadHomeSwNormalOpen.Name = "RadHomeSwNormalOpen"
        Me.RadHomeSwNormalOpen.Size = New System.Drawing.Size(47, 16)
        Me.RadHomeSwNormalOpen.TabIndex = 0
        Me.RadHomeSwNormalOpen.TabStop = True
        Me.RadHomeSwNormalOpen.Text = "常开"
        Me.RadHomeSwNormalOpen.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Controls.Add(Me.GroupBox14)
        Me.GroupBox12.Enabled = False
        Me.GroupBox12.Location = New System.Drawing.Point(517, 18)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(120, 199)
        Me.GroupBox12.TabIndex = 5
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "告警输入"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.RadFaultEnable)
        Me.GroupBox13.Controls.Add(Me.RadFaultDisable)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(108, 75)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "使能设置"
        '
        'RadFaultEnable
        '
        Me.RadFaultEnable.AutoSize = True
        Me.RadFaultEnable.Location = New System.Drawing.Point(14, 46)
        Me.RadFaultEnable.Name = "RadFaultEnable"
        Me.RadFaultEnable.Size = New System.Drawing.Size(47, 16)
        Me.RadFaultEnable.TabIndex = 1
        Me.RadFaultEnable.Text = "使能"
        Me.RadFaultEnable.UseVisualStyleBackColor = True
        '
        'RadFaultDisable
        '
        Me.RadFaultDisable.AutoSize = True
        Me.RadFaultDisable.Checked = True
        Me.RadFaultDisable.Location = New System.Drawing.Point(14, 19)
        Me.RadFaultDisable.Name = "RadFaultDisable"
        Me.RadFaultDisable.Size = New System.Drawing.Size(47, 16)
        Me.RadFaultDisable.TabIndex = 0
        Me.RadFaultDisable.TabStop = True
        Me.RadFaultDisable.Text = "禁止"
        Me.RadFaultDisable.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RadFaultNormalClose)
        Me.GroupBox14.Controls.Add(Me.RadFaultNormalOpen)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 118)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(108, 75)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "类型"
        '
        'RadFaultNormalClose
        '
        Me.RadFaultNormalClose.AutoSize = True
        Me.RadFaultNormalClose.Location = New System.Drawing.Point(14, 46)
        Me.RadFaultNormalClose.Name = "RadFaultNormalClose"
        Me.RadFaultNormalClose.Size = New System.Drawing.Size(47, 16)
        Me.RadFaultNormalClose.TabIndex = 1
        Me.RadFaultNormalClose.Text = "常闭"
        Me.RadFaultNormalClose.UseVisualStyleBackColor = True
        '
        'RadFaultNormalOpen
        '
        Me.RadFaultNormalOpen.AutoSize = True
        Me.RadFaultNormalOpen.Checked = True
        Me.RadFaultNormalOpen.Location = New System.Drawing.Point(14, 19)
        Me.RadFaultNormalOpen.Name = "RadFaultNormalOpen"
        Me.RadFaultNormalOpen.Size = New System.Drawing.Size(47, 16)
        Me.RadFaultNormalOpen.TabIndex = 0
        Me.RadFaultNormalOpen.TabStop = True
        Me.RadFaultNormalOpen.Text = "常开"
        Me.RadFaultNormalOpen.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadCfgAxisSel5)
        Me.GroupBox4.Controls.Add(Me.RadCfgAxisSel4)
        Me.GroupBox4.Controls.Add(Me.RadCfgAxisSel3)
        Me.GroupBox4.Controls.Add(Me.RadCfgAxisSel2)
        Me.GroupBox4.Controls.Add(Me.RadCfgAxisSel1)
        Me.GroupBox4.Controls.Add(Me.RadCfgAxisSel0)
        Me.GroupBox4.Location = New System.Drawing.Point(641, 223)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(115, 132)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "控制轴"
        '
        'RadCfgAxisSel5
        '
        Me.RadCfgAxisSel5.AutoSize = True
        Me.RadCfgAxisSel5.Location = New System.Drawing.Point(71, 94)
        Me.RadCfgAxisSel5.Name = "RadCfgAxisSel5"
        Me.RadCfgAxisSel5.Size = New System.Drawing.Size(29, 16)
        Me.RadCfgAxisSel5.TabIndex = 5
        Me.RadCfgAxisSel5.Text = "C"
        Me.RadCfgAxisSel5.UseVisualStyleBackColor = True
        '
        'RadCfgAxisSel4
        '
        Me.RadCfgAxisSel4.AutoSize = True
        Me.RadCfgAxisSel4.Location = New System.Drawing.Point(71, 59)
        Me.RadCfgAxisSel4.Name = "RadCfgAxisSel4"
        Me.RadCfgAxisSel4.Size = New System.Drawing.Size(29, 16)
        Me.RadCfgAxisSel4.TabIndex = 4
        Me.RadCfgAxisSel4.Text = "B"
        Me.RadCfgAxisSel4.UseVisualStyleBackColor = True
        '
        'RadCfgAxisSel3
        '
        Me.RadCfgAxisSel3.AutoSize = True
        Me.RadCfgAxisSel3.Location = New System.Drawing.Point(71, 24)
        Me.RadCfgAxisSel3.Name = "RadCfgAxisSel3"
        Me.RadCfgAxisSel3.Size = New System.Drawing.Size(29, 16)
        Me.RadCfgAxisSel3.TabIndex = 3
        Me.RadCfgAxisSel3.Text = "A"
        Me.RadCfgAxisSel3.UseVisualStyleBackColor = True
        '
        'RadCfgAxisSel2
        '
        Me.RadCfgAxisSel2.AutoSize = True
        Me.RadCfgAxisSel2.Location = New System.Drawing.Point(18, 94)
        Me.RadCfgAxisSel2.Name = "RadCfgAxisSel2"
        Me.RadCfgAxisSel2.Size = New System.Drawing.Size(29, 16)
        Me.RadCfgAxisSel2.TabIndex = 2
        Me.RadCfgAxisSel2.Text = "Z"
        Me.RadCfgAxisSel2.UseVisualStyleBackColor = True
        '
        'RadCfgAxisSel1
        '
        Me.RadCfgAxisSel1.AutoSize = True
        Me.RadCfgAxisSel1.Location = New System.Drawing.Point(18, 59)
        Me.RadCfgAxisSel1.Name = "RadCfgAxisSel1"
        Me.RadCfgAxisSel1.Size = New System.Drawing.Size(29, 16)
        Me.RadCfgAxisSel1.TabIndex = 1
        Me.RadCfgAxisSel1.Text = "Y"
        Me.RadCfgAxisSel1.UseVisualStyleBackColor = True
        '
        'RadCfgAxisSel0
        '
        Me.RadCfgAxisSel0.AutoSize = True
        Me.RadCfgAxisSel0.Checked = True
        Me.RadCfgAxisSel0.Location = New System.Drawing.Point(18, 24)
        Me.RadCfgAxisSel0.Name = "RadCfgAxisSel0"
        Me.RadCfgAxisSel0.Size = New System.Drawing.Size(29, 16)
        Me.RadCfgAxisSel0.TabIndex = 0
        Me.RadCfgAxisSel0.TabStop = True
        Me.RadCfgAxisSel0.Text = "X"
        Me.RadCfgAxisSel0.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadAxisOutputCwCcw)
        Me.GroupBox3.Controls.Add(Me.RadAxisOutputPulDir)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(110, 75)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "脉冲输出格式"
        '
        'RadAxisOutputCwCcw
        '
        Me.RadAxisOutputCwCcw.AutoSize = True
        Me.RadAxisOutputCwCcw.Location = New System.Drawing.Point(14, 40)
        Me.RadAxisOutputCwCcw.Name = "RadAxisOutputCwCcw"
        Me.RadAxisOutputCwCcw.Size = New System.Drawing.Size(59, 16)
        Me.RadAxisOutputCwCcw.TabIndex = 1
        Me.RadAxisOutputCwCcw.Text = "CW/CCW"
        Me.RadAxisOutputCwCcw.UseVisualStyleBackColor = True
        '
        'RadAxisOutputPulDir
        '
        Me.RadAxisOutputPulDir.AutoSize = True
        Me.RadAxisOutputPulDir.Checked = True
        Me.RadAxisOutputPulDir.Location = New System.Drawing.Point(14, 21)
        Me.RadAxisOutputPulDir.Name = "RadAxisOutputPulDir"
        Me.RadAxisOutputPulDir.Size = New System.Drawing.Size(65, 16)
        Me.RadAxisOutputPulDir.TabIndex = 0
        Me.RadAxisOutputPulDir.TabStop = True
        Me.RadAxisOutputPulDir.Text = "PUL/DIR"
        Me.RadAxisOutputPulDir.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox40)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabPage5.Location = New System.Drawing.Point(4, 26)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(776, 500)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "版本信息"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.TxtHalDataOut)
        Me.GroupBox40.Controls.Add(Me.TxtHalOffset)
        Me.GroupBox40.Controls.Add(Me.TxtHalDataIn)
        Me.GroupBox40.Controls.Add(Me.BtnHalWrite)
        Me.GroupBox40.Controls.Add(Me.BtnHalRead)
        Me.GroupBox40.Controls.Add(Me.LblHalWriteData)
        Me.GroupBox40.Controls.Add(Me.Label48)
        Me.GroupBox40.Controls.Add(Me.Label50)
        Me.GroupBox40.Enabled = False
        Me.GroupBox40.Location = New System.Drawing.Point(379, 24)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(276, 164)
        Me.GroupBox40.TabIndex = 11
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "寄存器数据读写"
        Me.GroupBox40.Visible = False
        '
        'TxtHalDataOut
        '
        Me.TxtHalDataOut.Location = New System.Drawing.Point(123, 53)
        Me.TxtHalDataOut.Name = "TxtHalDataOut"
        Me.TxtHalDataOut.ReadOnly = True
        Me.TxtHalDataOut.Size = New System.Drawing.Size(105, 26)
        Me.TxtHalDataOut.TabIndex = 18
        Me.TxtHalDataOut.Text = "00000000"
        '
        'TxtHalOffset
        '
        Me.TxtHalOffset.Location = New System.Drawing.Point(123, 21)
        Me.TxtHalOffset.Name = "TxtHalOffset"
        Me.TxtHalOffset.Size = New System.Drawing.Size(105, 26)
        Me.TxtHalOffset.TabIndex = 17
        Me.TxtHalOffset.Text = "0000"
        '
        'TxtHalDataIn
        '
        Me.TxtHalDataIn.Location = New System.Drawing.Point(123, 85)
        Me.TxtHalDataIn.Name = "TxtHalDataIn"
        Me.TxtHalDataIn.Size = New System.Drawing.Size(105, 26)
        Me.TxtHalDataIn.TabIndex = 16
        Me.TxtHalDataIn.Text = "00000000"
        '
        'BtnHalWrite
        '
        Me.BtnHalWrite.Location = New System.Drawing.Point(168, 122)
        Me.BtnHalWrite.Name = "BtnHalWrite"
        Me.BtnHalWrite.Size = New System.Drawing.Size(71, 36)
        Me.BtnHalWrite.TabIndex = 15
        Me.BtnHalWrite.Text = "写"
        Me.BtnHalWrite.UseVisualStyleBackColor = True
        '
        'BtnHalRead
        '
        Me.BtnHalRead.Location = New System.Drawing.Point(45, 122)
        Me.BtnHalRead.Name = "BtnHalRead"
        Me.BtnHalRead.Size = New System.Drawing.Size(71, 36)
        Me.BtnHalRead.TabIndex = 14
        Me.BtnHalRead.Text = "读"
        Me.BtnHalRead.UseVisualStyleBackColor = True
        '
        'LblHalWriteData
        '
        Me.LblHalWriteData.AutoSize = True
        Me.LblHalWriteData.Location = New System.Drawing.Point(46, 90)
        Me.LblHalWriteData.Name = "LblHalWriteData"
        Me.LblHalWriteData.Size = New System.Drawing.Size(72, 16)
        Me.LblHalWriteData.TabIndex = 12
        Me.LblHalWriteData.Text = "写数据："
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(46, 58)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(72, 16)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "读数据："
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(30, 26)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(88, 16)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "地址偏移："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblLogicVer)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.LblDriverVer)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lblApiVer)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.LblAppVer)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(48, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(276, 164)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "版本信息"
        '
        'LblLogicVer
        '
        Me.LblLogicVer.AutoSize = True
        Me.LblLogicVer.Location = New System.Drawing.Point(144, 119)
        Me.LblLogicVer.Name = "LblLogicVer"
        Me.LblLogicVer.Size = New System.Drawing.Size(64, 16)
        Me.LblLogicVer.TabIndex = 15
        Me.LblLogicVer.Text = "1.0.0.0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(38, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "FPGA版本："
        '
        'LblDriverVer
        '
        Me.LblDriverVer.AutoSize = True
        Me.LblDriverVer.Location = New System.Drawing.Point(144, 90)
        Me.LblDriverVer.Name = "LblDriverVer"
        Me.LblDriverVer.Size = New System.Drawing.Size(64, 16)
        Me.LblDriverVer.TabIndex = 13
        Me.LblDriverVer.Text = "1.0.0.0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "驱动程序版本："
        '
        'lblApiVer
        '
        Me.lblApiVer.AutoSize = True
        Me.lblApiVer.Location = New System.Drawing.Point(144, 61)
        Me.lblApiVer.Name = "lblApiVer"
        Me.lblApiVer.Size = New System.Drawing.Size(64, 16)
        Me.lblApiVer.TabIndex = 11
        Me.lblApiVer.Text = "1.0.0.0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "函数库版本："
        '
        'LblAppVer
        '
        Me.LblAppVer.AutoSize = True
        Me.LblAppVer.Location = New System.Drawing.Point(144, 32)
        Me.LblAppVer.Name = "LblAppVer"
        Me.LblAppVer.Size = New System.Drawing.Size(64, 16)
        Me.LblAppVer.TabIndex = 9
        Me.LblAppVer.Text = "1.0.0.0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "应用程序版本："
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemDevSel, Me.ToolStripMenuItemAbout})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItemDevSel
        '
        Me.ToolStripMenuItemDevSel.Name = "ToolStripMenuItemDevSel"
        Me.ToolStripMenuItemDevSel.Size = New System.Drawing.Size(95, 20)
        Me.ToolStripMenuItemDevSel.Text = "控制卡选择"
        '
        'ToolStripMenuItemAbout
        '
        Me.ToolStripMenuItemAbout.Name = "ToolStripMenuItemAbout"
        Me.ToolStripMenuItemAbout.Size = New System.Drawing.Size(50, 20)
        Me.ToolStripMenuItemAbout.Text = "关于"
        '
        'Column1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.HeaderText = "命令位置"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 97
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.HeaderText = "反馈位置"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 78
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column3.HeaderText = "当前速度"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 97
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column4.HeaderText = "停止"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 65
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column7.HeaderText = "正限位"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 81
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column8.HeaderText = "负限位"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Width = 81
        '
        'Column9
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column9.HeaderText = "原点"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 65
        '
        'Column10
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column10.HeaderText = "告警"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 65
        '
        'Column11
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column11.HeaderText = "急停"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 65
        '
        'Column12
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column12.HeaderText = "使能"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 5
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "PCI-9016"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgrdAxisStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBoxCMP0.ResumeLayout(False)
        Me.GroupBoxCMP0.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBoxCfgIndexPolarity.ResumeLayout(False)
        Me.GroupBoxCfgIndexPolarity.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
