Imports System.Reflection

''' <summary>
''' Test helper: runs every test on one WinForms thread, as the program runs, and answers the
''' dialogs the program opens there (message boxes, InputBox, the program's own dialogs).
''' </summary>
Friend Module Ui

    Private host As Control
    Private ReadOnly answers As New List(Of Tuple(Of Type, Action(Of Form)))
    Private ReadOnly handled As New HashSet(Of Form)
    ''' <summary>Text typed into each InputBox, in order; an InputBox with none left is cancelled.</summary>
    Friend ReadOnly Typed As New Queue(Of String)
    ''' <summary>The text of every message box shown, closed at once.</summary>
    Friend ReadOnly Messages As New List(Of String)

    Friend ReadOnly Property Main As frmMain
        Get
            Return My.MyProject.Forms.frmMain
        End Get
    End Property

    Friend Sub Run(body As Func(Of Task), Optional seconds As Integer = 90)
        If host Is Nothing Then
            Dim ready As New ManualResetEventSlim()
            Dim t As New Thread(Sub()
                                    SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                    host = New Control()
                                    host.CreateControl()
                                    Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                    AddHandler timer.Tick, AddressOf AnswerDialogs
                                    timer.Start()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.Wait()
        End If
        Dim done As New TaskCompletionSource(Of Boolean)
        host.BeginInvoke(New Action(Async Sub()
                                        Try
                                            Await body()
                                            done.SetResult(True)
                                        Catch ex As Exception
                                            done.SetException(ex)
                                        End Try
                                    End Sub))
        If Not done.Task.Wait(seconds * 1000) Then Throw New TimeoutException("The test did not finish on the UI thread.")
        done.Task.GetAwaiter().GetResult()
    End Sub

    ''' <summary>Answers the next form of type T that opens with the given action.</summary>
    Friend Sub Answer(Of T As Form)(action As Action(Of T))
        answers.Add(Tuple.Create(Of Type, Action(Of Form))(GetType(T), Sub(f) action(CType(f, T))))
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse handled.Contains(f) Then Continue For
            Dim answer = answers.FirstOrDefault(Function(a) a.Item1 Is f.GetType())
            If answer IsNot Nothing Then
                answers.Remove(answer)
                handled.Add(f)
                ' Posted, so that the dialogs the answer opens in turn are answered too (a timer's
                ' Tick is not raised again while its handler runs).
                ' Once answered, the same default instance shown again is answered again.
                ' A moment's wait lets Mono finish showing it, so that its buttons take a click.
                host.BeginInvoke(New Action(Async Sub()
                                                Await Task.Delay(200)
                                                answer.Item2.Invoke(f)
                                                handled.Remove(f)
                                            End Sub))
            ElseIf f.GetType().Name.Contains("MessageBox") Then
                handled.Add(f)
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.Close()
            ElseIf f.GetType().Assembly IsNot GetType(frmMain).Assembly AndAlso Find(Of TextBox)(f) IsNot Nothing Then
                handled.Add(f)
                If Typed.Count = 0 Then
                    f.Close()
                Else
                    Find(Of TextBox)(f).Text = Typed.Dequeue()
                    host.BeginInvoke(New Action(Async Sub()
                                                    Await Task.Delay(200)
                                                    CType(f.AcceptButton, Button).PerformClick()
                                                End Sub))
                End If
            End If
        Next
    End Sub

    '''<summary>The activity log's messages, oldest first, one a line.</summary>
    Friend Function LogText() As String
        Return String.Join(vbLf, Enumerable.Range(0, Main.gridActivityLog.Rows.Count).Select(Function(i) CStr(Main.gridActivityLog.Rows(i).Cells(2).Value)))
    End Function

    ''' <summary>Types a number into a spin editor's box, as the player does.</summary>
    Friend Sub TypeInto(spin As Control, number As Integer)
        spin.Focus()
        Find(Of TextBox)(spin).Text = number
    End Sub

    Friend Function Find(Of T As Control)(parent As Control) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then Return CType(c, T)
            Dim inner = Find(Of T)(c)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Waits on the UI thread, pumping its messages, until the condition holds.</summary>
    Friend Async Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Task
        Dim until = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Throw New TimeoutException("Condition not reached.")
            Await Task.Delay(50)
        Loop
    End Function

    ''' <summary>
    ''' Resets the stand-in's universe, opens the main window logged out, and logs in through
    ''' File > Login as the given player; returns once the player is logged in and shown.
    ''' </summary>
    Friend Async Function Login(Optional email As String = "captain@localhost", Optional password As String = "captain1") As Task
        My.MySettings.Default.AgreedEULA = True
        If Not Main.Visible Then Main.Show()
        If account.isLoggedIn Then Await Main.DoLogout()
        Await modServerAPI.GetData("/test/reset")
        Main.gridActivityLog.Rows.Clear()
        CurrentSector = Nothing
        Messages.Clear()
        Typed.Enqueue(email)
        Typed.Enqueue(password)
        Main.miFileLogin.PerformClick()
        Await WaitFor(Function() Typed.Count = 0 AndAlso (Messages.Count > 0 OrElse
            account.isLoggedIn AndAlso (Main.pvMain.SelectedPage Is Main.pvpStarbasePrime OrElse CurrentSector.Sector.Id <> 0)))
    End Function

End Module
