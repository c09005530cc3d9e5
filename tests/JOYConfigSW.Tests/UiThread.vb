Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program itself does, and
''' answers its modal dialogs and message boxes the way a person would.
''' </summary>
Public Module UiThread

    Private host As Form
    Private ReadOnly answers As New Dictionary(Of Type, Action(Of Form))
    ''' <summary>Texts of the message boxes that were shown and closed.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Title and filter of the file dialogs that were shown.</summary>
    Public ReadOnly FileDialogs As New List(Of String)
    ''' <summary>The file the next file dialog chooses; Nothing cancels it.</summary>
    Public NextFileName As String

    Private Sub EnsureHost()
        If host IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                host = New Form With {.ShowInTaskbar = False, .Opacity = 0}
                                AddHandler host.Load, Sub() ready.Set()
                                Dim answerTimer As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler answerTimer.Tick, AddressOf AnswerDialogs
                                answerTimer.Start()
                                AddHandler Application.ThreadException, Sub(o, ev) Console.WriteLine("UI: " & ev.Exception.Message)
                                Application.Run(host)
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        ' At exit the runtime ends the forms' thread wherever it is; parked here it cannot be
        ' caught inside a drawing call, whose broken end would fail the run.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            Dim parked As New ManualResetEvent(False)
                                                            host.BeginInvoke(New MethodInvoker(Sub()
                                                                                                   parked.Set()
                                                                                                   Thread.Sleep(Timeout.Infinite)
                                                                                               End Sub))
                                                            parked.WaitOne(5000)
                                                        End Sub
    End Sub

    ''' <summary>Runs the action on the forms' thread and waits for it.</summary>
    Public Sub Run(ByVal action As Action)
        EnsureHost()
        Dim failure As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              action()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>The next time a form of this type is shown modally, the answer handles it.</summary>
    Public Sub Answer(Of T As Form)(ByVal handler As Action(Of T))
        SyncLock answers
            answers(GetType(T)) = Sub(f) handler(CType(f, T))
        End SyncLock
    End Sub

    ''' <summary>
    ''' Lets the forms' thread work through its timers and events for a while, or only while
    ''' the condition holds.
    ''' </summary>
    Public Sub Pump(ByVal milliseconds As Integer, Optional ByVal condition As Func(Of Boolean) = Nothing)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until AndAlso (condition Is Nothing OrElse condition())
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            Dim textField = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If textField IsNot Nothing Then
                Messages.Add(CStr(textField.GetValue(f)))
                f.DialogResult = DialogResult.OK
                Continue For
            End If
            Dim owner = f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)
            If TypeOf owner Is FileDialog Then
                Dim dialog As FileDialog = owner
                FileDialogs.Add(dialog.Title & " " & dialog.Filter)
                If NextFileName Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    AllControls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = NextFileName
                    f.BeginInvoke(New MethodInvoker(AddressOf CType(f.AcceptButton, Button).PerformClick))
                End If
                NextFileName = Nothing
                Continue For
            End If
            Dim handler As Action(Of Form) = Nothing
            SyncLock answers
                If answers.TryGetValue(f.GetType(), handler) Then answers.Remove(f.GetType())
            End SyncLock
            If handler IsNot Nothing Then f.BeginInvoke(New MethodInvoker(Sub() handler(f)))
        Next
    End Sub

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) AllControls(c).Concat({c}))
    End Function

End Module
