<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' RadPHLNormalClose and RadPHLNormalOpen work as a pair. WinForms radio buttons that share one
    ''' parent control, with AutoCheck left at True, clear each other when one is clicked, so at
    ''' most one of them reads Checked as True.
    ''' </summary>
    Friend WithEvents RadPHLNormalClose As System.Windows.Forms.RadioButton
    Friend WithEvents RadPHLNormalOpen As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Enable and Disable pairs here and below follow the same rule. Once one button of a pair
    ''' has been checked, code that reads the setting only needs to test that one button.
    ''' </summary>
    Friend WithEvents RadInputInvEnable As System.Windows.Forms.RadioButton
    Friend WithEvents RadInputInvDisable As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents RadOutputInvEnable As System.Windows.Forms.RadioButton
    Friend WithEvents RadOutputInvDisable As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The numbered GroupBox names mean nothing to the code. Which radio buttons each box contains
    ''' is set where the controls are added to it, so moving a button to another box changes which
    ''' buttons clear each other.
    ''' </summary>
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents RadAbortEnable As System.Windows.Forms.RadioButton
    Friend WithEvents RadAbortDisable As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    Friend WithEvents RadAbortNormalClose As System.Windows.Forms.RadioButton
    Friend WithEvents RadAbortNormalOpen As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxCMP0 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The button is declared WithEvents so that a method can bind to its Click event through a
    ''' Handles clause. Assigning a new Button to this field moves that binding to the new instance.
    ''' </summary>
    Friend WithEvents BtnCmpSetRef As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is a String, so a number typed here must be parsed before use. Code that reads
    ''' it must decide what to do with empty or non-numeric text.
    ''' </summary>
    Friend WithEvents TxtCmpPosRef As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpQueueFull As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpCurrentRef As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpActPos As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpRefCount As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpMatchCount As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpQueueEmpty As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCmpSetParam As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtCmpOutLength As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents RadCmpOutLevelLow As System.Windows.Forms.RadioButton
    Friend WithEvents RadCmpOutLevelHigh As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents RadCmpEnable As System.Windows.Forms.RadioButton
    Friend WithEvents RadCmpDisable As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These four buttons clear each other only if they share one parent. If they do, the code can
    ''' find the single selected source by testing Checked on each button in turn.
    ''' </summary>
    Friend WithEvents RadCmpRefSource3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadCmpRefSource2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadCmpRefSource1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadCmpRefSource0 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' RadAxisSel4/5 and RadCfgAxisSel4/5 are separate controls. Choosing an axis in one set does
    ''' not change the other unless the two sets share a parent or handler code copies the state
    ''' across.
    ''' </summary>
    Friend WithEvents RadAxisSel5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadAxisSel4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadCfgAxisSel5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadCfgAxisSel4 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The grid shows these columns in the order of its Columns collection, not in the numeric
    ''' order of their field names.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Code that reads cells should refer to these fields or their Name properties rather than a
    ''' fixed index. A numeric index follows the order of the Columns collection.
    ''' </summary>
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Both fields start at zero, as Integer fields do. Nothing here ties m_curCardNo to the range
    ''' of m_cardCount, so code that indexes cards by m_curCardNo must check it against m_cardCount
    ''' itself.
    ''' </summary>
    Private m_cardCount As Integer    'Count of the selected cards
    Private m_curCardNo As Integer    'Current card no

End Class
