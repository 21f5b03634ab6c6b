Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the game on one thread, as its player does: the default form instances (Forms.Form1 and
''' the rest) belong to the thread that first asks for them. Every modal box the game opens is
''' answered here: its text is kept in Messages, and Typed, when set, is entered once before OK.
''' </summary>
Friend Module Ui
    Public ReadOnly Messages As New List(Of String)
    Public Typed As String
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()

    Public ReadOnly Property Forms As FoxClicker.My.MyProject.MyForms
        Get
            Return FoxClicker.My.MyProject.Forms
        End Get
    End Property

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                Dim answer As New Windows.Forms.Timer With {.Interval = 50}
                                AddHandler answer.Tick, AddressOf AnswerModalBox
                                answer.Start()
                                For Each steps In work.GetConsumingEnumerable()
                                    steps()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private Sub AnswerModalBox(sender As Object, e As EventArgs)
        Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If box Is Nothing Then Return
        ' Mono's message box draws its text, which it keeps in msgbox_text; other boxes show a title.
        Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Messages.Add(If(text Is Nothing, box.Text, CStr(text.GetValue(box))))
        Dim entry = Descendants(box).FirstOrDefault(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
        If Typed IsNot Nothing AndAlso entry IsNot Nothing Then
            entry.Text = Typed
            Typed = Nothing
            box.AcceptButton.PerformClick()
        Else
            box.Close()
        End If
    End Sub

    Private Iterator Function Descendants(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild In Descendants(child)
                Yield grandchild
            Next
        Next
    End Function

    ''' <summary>
    ''' Runs a test's steps on the game's thread, in a game started afresh as the start does it.
    ''' </summary>
    Public Sub Play(steps As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             NewGame()
                             steps()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub NewGame()
        Messages.Clear()
        Typed = Nothing
        ' The lottery and the help page show another screen as they go, so they go first.
        Forms.lottery = Nothing
        Forms.prestigehelp = Nothing
        Forms.Form1 = Nothing
        Forms.shop = Nothing
        Forms.prestige = Nothing
        Forms.options = Nothing
        Forms.stats = Nothing
        Forms.Form1.Show()
        Wait(50)
    End Sub

    ''' <summary>
    ''' Lets the game's timers and messages run for a while, as time passes for the player.
    ''' </summary>
    Public Sub Wait(milliseconds As Integer)
        Dim clock = Diagnostics.Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>
    ''' A mouse click on a control that has no PerformClick, such as the berry.
    ''' </summary>
    Public Sub Click(target As Control)
        Raise(target, "OnClick")
    End Sub

    ''' <summary>
    ''' Calls a protected or private method of the game with empty event arguments, such as a
    ''' form's OnMouseEnter or a timer's Tick handler, without waiting for it.
    ''' </summary>
    Public Sub Raise(target As Object, method As String)
        Dim found = target.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Instance).First(Function(m) m.Name = method)
        Dim args As Object() = If(found.GetParameters().Length = 1, {EventArgs.Empty}, {Nothing, EventArgs.Empty})
        found.Invoke(target, args)
    End Sub

    ''' <summary>
    ''' Sets a private field of a form, such as the lottery's reels, to steer a rule's branch.
    ''' </summary>
    Public Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub
End Module
