' Form1's load and close handlers manage the motion card's lifetime for the form. Load first
' presets the digital input states, the two jog positions for each axis and a six-row axis status
' grid, then starts Timer1 and loads NcConfig. It then opens the cards and configures every axis
' on each card found. The first card becomes the current card, and the axis, config and DIO views
' are refreshed. If startup fails or no card is found, the application exits; closing the form
' closes the card library.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles MyBase.Load

        Dim axis, i, j As Integer
        Dim rtn As Integer

        For j = 0 To MOT_MAX_DIO - 1
            m_din(j) = 1
        Next j

        For axis = 0 To MOT_AXIS_MAX - 1
            m_AxisJogPos1(axis) = 0
            m_AxisJogPos2(axis) = 20000
        Next axis

        ' Six rows, one per axis from X to C, must exist before their header cells are labelled
        ' below.
        dgrdAxisStatus.Rows.Add()
        dgrdAxisStatus.Rows.Add()
        dgrdAxisStatus.Rows.Add()
        dgrdAxisStatus.Rows.Add()
        dgrdAxisStatus.Rows.Add()
        dgrdAxisStatus.Rows.Add()

        dgrdAxisStatus.Rows.Item(0).HeaderCell.Value = "X"
        dgrdAxisStatus.Rows.Item(1).HeaderCell.Value = "Y"
        dgrdAxisStatus.Rows.Item(2).HeaderCell.Value = "Z"
        dgrdAxisStatus.Rows.Item(3).HeaderCell.Value = "A"
        dgrdAxisStatus.Rows.Item(4).HeaderCell.Value = "B"
        dgrdAxisStatus.Rows.Item(5).HeaderCell.Value = "C"

        dgrdAxisStatus.RowHeadersWidth = 65
        dgrdAxisStatus.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        For j = 0 To dgrdAxisStatus.ColumnCount - 1
            dgrdAxisStatus.Columns.Item(j).SortMode = DataGridViewColumnSortMode.NotSortable
        Next j

        Timer1.Enabled = True
        NcConfig.Load()

        'open card
        rtn = Pci9016.p9016_initial(m_cardCount, m_cardIds)
        ' Any nonzero return means failure and is shown in the message. Exit Sub is needed because
        ' Application.Exit returns and setup would otherwise continue.
        If (0 <> rtn) Then
            MsgBox("控制卡初始化失败！(" & rtn.ToString & ")", MsgBoxStyle.Information, "错误提示")
            Application.Exit()
            Exit Sub
        End If

        If (m_cardCount < 1) Then
            MsgBox("找不到控制卡！", MsgBoxStyle.Information, "错误提示")
            Application.Exit()
        Else
            'Initial Axis
            For i = 0 To m_cardCount - 1
                ' Each card owns a contiguous block of axis numbers: card id 2 with 4 axes per
                ' device gives axes 8 through 11.
                Dim ibegin As Integer = m_cardIds(i) * AXES_PER_DEV + 0
                Dim iend As Integer = m_cardIds(i) * AXES_PER_DEV + AXES_PER_DEV - 1
                For axis = ibegin To iend
                    ConfigAxis(axis)
                Next axis

                ' Each menu item's text and Name are the loop index i, not the card id.
                ToolStripMenuItemDevSel.DropDownItems.Add(i.ToString, Nothing, AddressOf ToolStripMenuItemDevSel_Click).Name = i.ToString
            Next i
            ' The current card must be set before the refreshes below run.
            m_curCardNo = m_cardIds(0)
            Me.Text = "PCI-9016#" & m_curCardNo.ToString
            '刷新轴信息
            AxisUpdateDlg()
            '刷新Cfg信息
            CfgUpdateDlg()
            'update DIO
            UpdateDio()
        End If
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, _
     ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Pci9016.p9016_close()
    End Sub

End Class
