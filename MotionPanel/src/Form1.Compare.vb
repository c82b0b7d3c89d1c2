' Two button handlers push position-compare settings from the form to the card at m_curCardNo,
' using compare channel 0. BtnCmpSetParam_Click stores the enable flag, reference source, output
' length and output level in NcConfig's per-card arrays, then sends them to the card.
' BtnCmpSetRef_Click checks that stored enable flag before sending any reference positions. So
' parameters must be applied with the comparator enabled before reference values are accepted.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' 设置比较器参考值
    ''' </summary>
    Private Sub BtnCmpSetRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCmpSetRef.Click
        Dim nResult As Integer
        Dim p As String
        Dim strPos() As String
        Dim strSplit() As String = {" ", vbTab, ",", ";"}

        ' 检查比较器是否使能
        If 0 = NcConfig.CmpEnable(m_curCardNo) Then
            MsgBox("比较器未使能！")
            Exit Sub
        End If

        ' Positions may be separated by spaces, tabs, commas or semicolons, and empty entries are
        ' dropped. For example, "100, 200;;300" yields three values, and blank text sends nothing.
        strPos = TxtCmpPosRef.Text.Split(strSplit, StringSplitOptions.RemoveEmptyEntries)

        For Each p In strPos
            ' Each value is sent in text order. A failed value shows a message, but the loop goes
            ' on with the rest. CInt throws on non-numeric text, which stops the loop at that
            ' value.
            nResult = p9016_cmp_set_ref(m_curCardNo, 0, CInt(p))
            If nResult <> 0 Then
                MsgBox("设置比较器参考值失败!(" & nResult.ToString & ")")
            End If
        Next
    End Sub

    ''' <summary>
    ''' 设置比较器参数
    ''' </summary>
    Private Sub BtnCmpSetParam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCmpSetParam.Click
        Dim nResult As Integer
        Dim nEnable As Integer = CInt(IIf(RadCmpEnable.Checked, 1, 0))
        Dim nRefSource As Integer
        Dim nLength As Integer
        Dim nOutLevel As Integer

        If RadCmpRefSource0.Checked Then
            nRefSource = 0
        ElseIf RadCmpRefSource1.Checked Then
            nRefSource = 1
        ElseIf RadCmpRefSource2.Checked Then
            nRefSource = 2
        Else
            ' Source 3 is chosen whenever none of the first three source buttons is checked.
            nRefSource = 3
        End If

        ' CInt throws on empty or non-numeric text, before NcConfig or the card is touched.
        nLength = CInt(TxtCmpOutLength.Text)
        nOutLevel = CInt(IIf(RadCmpOutLevelHigh.Checked, 1, 0))

        ' 设置相应的比较器配置
        NcConfig.CmpOutLength(m_curCardNo) = nLength
        NcConfig.CmpRefSource(m_curCardNo) = nRefSource
        NcConfig.CmpOutActiveLevel(m_curCardNo) = nOutLevel
        NcConfig.CmpEnable(m_curCardNo) = nEnable

        ' NcConfig was updated above, so it holds the form's values even when this call returns an
        ' error.
        nResult = p9016_cmp_enable(m_curCardNo, 0, nEnable, nOutLevel, nRefSource, nLength)
        If nResult <> 0 Then
            MsgBox("设置位置比较器失败(" & nResult.ToString & ")", MsgBoxStyle.Information, "错误提示")
        End If

    End Sub

End Class
