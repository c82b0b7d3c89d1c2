Imports System.Threading

''' <summary>
''' Drives MotionPanel's Form1 as the program does: on a thread of its own, shown, with its
''' message loop pumped so that its timer ticks and its dialogs can be answered.
''' </summary>
Public Module Ui

    ''' <summary>
    ''' Runs body on a new STA thread, as a Windows Forms program's main thread, and passes on its
    ''' failure.
    ''' </summary>
    Public Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then
            Throw New Exception(failure.Message, failure)
        End If
    End Sub

    ''' <summary>
    ''' Creates and shows Form1 as My.Application does; the dialogs its start shows are closed and
    ''' their texts put in shown.
    ''' </summary>
    Public Function Start(Optional shown As List(Of String) = Nothing) As Form1
        Dim f As New Form1
        Dim texts = Dialogs(Sub() f.Show())
        If shown IsNot Nothing Then shown.AddRange(texts)
        Pump()
        Return f
    End Function

    ''' <summary>
    ''' Runs body on a Form1 started as the program starts it, and closes the form after.
    ''' </summary>
    Public Sub WithForm(body As Action(Of Form1))
        Run(Sub()
                Dim f = Start()
                body(f)
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' Pumps the message loop long enough for Timer1 to tick at least twice.
    ''' </summary>
    Public Sub Pump(Optional ms As Integer = 350)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>
    ''' Clicks the button as a user does: on its tab, brought to the front first.
    ''' </summary>
    Public Sub Press(button As Button)
        Dim page = button.Parent
        While Not TypeOf page Is TabPage
            page = page.Parent
        End While
        DirectCast(page.Parent, TabControl).SelectedTab = DirectCast(page, TabPage)
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' The text of a message box (its prompt), else the dialog's caption.
    ''' </summary>
    Public Function DialogText(dlg As Form) As String
        Dim prompt = dlg.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(prompt IsNot Nothing, CStr(prompt.GetValue(dlg)), dlg.Text)
    End Function

    ''' <summary>
    ''' Runs action; each modal dialog that it opens is handed to answer (by default closed) and its
    ''' text listed. A dialog that answer leaves open for a second is closed and listed as left open.
    ''' </summary>
    Public Function Dialogs(action As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New Dictionary(Of Form, DateTime)
        Dim tm As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each dlg As Form In Application.OpenForms
                                    If Not dlg.Modal Then Continue For
                                    If Not seen.ContainsKey(dlg) Then
                                        seen(dlg) = DateTime.Now
                                        texts.Add(DialogText(dlg))
                                        If answer Is Nothing Then dlg.Close() Else answer(dlg)
                                        Exit For
                                    ElseIf DateTime.Now > seen(dlg).AddSeconds(1) Then
                                        texts.Add("left open")
                                        dlg.Close()
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
        Return texts
    End Function

End Module
