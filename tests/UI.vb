Imports System.Threading

''' <summary>
''' Runs each test on a thread of its own that acts as the program's UI thread, so My.Forms hands
''' out fresh default forms, and answers the dialogs the program shows on that thread.
''' </summary>
Module UI
    Public ReadOnly AppData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "/AVERT"

    <ThreadStatic> Private timers As List(Of System.Windows.Forms.Timer)

    Sub RunUI(ByVal body As Action, Optional ByVal timeoutSeconds As Integer = 180)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                timers = New List(Of System.Windows.Forms.Timer)
                                Try
                                    body()
                                Catch ex As ThreadAbortException
                                    Thread.ResetAbort()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    ' Forms and timers left to the finalizer crash Mono when the tests end.
                                    For Each timer As System.Windows.Forms.Timer In timers
                                        timer.Dispose()
                                    Next
                                    timers.Clear()
                                    Dim defaults As Object = AVERT.My.MyProject.Forms
                                    Dim forms As IEnumerable(Of Form) = defaults.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).
                                        Select(Function(f) TryCast(f.GetValue(defaults), Form))
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).Concat(forms).Where(Function(x) x IsNot Nothing).ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(timeoutSeconds * 1000) Then
            t.Abort()
            Throw New TimeoutException("The UI thread did not finish")
        End If
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Shows the main window as the program does, through My.Forms.</summary>
    Function ShowMain() As AVERT.frmMain
        Dim main As AVERT.frmMain = AVERT.My.MyProject.Forms.frmMain
        main.Show()
        Return main
    End Function

    ''' <summary>Pumps messages until done returns True.</summary>
    Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 120)
        Dim until As Date = Now.AddSeconds(seconds)
        While Not done()
            If Now > until Then Throw New TimeoutException("Timed out waiting")
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' Calls act every tick on this thread, also inside modal loops, until it returns True.
    ''' </summary>
    Sub Whenever(ByVal act As Func(Of Boolean))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        timers.Add(timer)
        AddHandler timer.Tick, Sub()
                                   If act() Then timer.Stop()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Clicks a control as the user does, raising its Click event.</summary>
    Sub ClickOn(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Follows a link label's link, raising its LinkClicked event.</summary>
    Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>The open form of the given type, or Nothing.</summary>
    Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>The text of the open message box, or Nothing.</summary>
    Function MessageBoxText() As String
        Dim box As Form = MessageBoxForm()
        If box Is Nothing Then Return Nothing
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    Private Function MessageBoxForm() As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
    End Function

    ''' <summary>
    ''' Answers every message box shown from now on with answer(text) and keeps their texts.
    ''' Answering Nothing leaves a box open.
    ''' </summary>
    Class Boxes
        Public ReadOnly Texts As New List(Of String)
        Private ReadOnly answer As Func(Of String, DialogResult?)
        Private ReadOnly answered As New HashSet(Of Form)

        Sub New(ByVal answer As Func(Of String, DialogResult?))
            Me.answer = answer
            Whenever(AddressOf Tick)
        End Sub

        Private Function Tick() As Boolean
            Dim box As Form = MessageBoxForm()
            If box Is Nothing Then Return False
            Dim text As String = MessageBoxText()
            Dim result As DialogResult? = answer(text)
            If result.HasValue AndAlso answered.Add(box) Then
                Texts.Add(text)
                ' The box may belong to another thread, so it is closed on its own.
                box.BeginInvoke(New MethodInvoker(Sub()
                                                      box.DialogResult = result.Value
                                                      box.Close()
                                                  End Sub))
            End If
            Return False
        End Function
    End Class
End Module
