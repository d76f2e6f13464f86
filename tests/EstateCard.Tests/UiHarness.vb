Imports System.Reflection

''' <summary>
''' Drives the program's windows from a test: starts the main window on a fresh copy of the
''' default card, answers message boxes and fills modal dialogs as they open.
''' </summary>
Public Module UiHarness

    ''' <summary>Texts of every message box seen since the last Start.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next message boxes, in order; without one, No where the box has it, else OK.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>Handlers for the next modal dialogs (not message boxes), in order.</summary>
    Public ReadOnly Dialogs As New Queue(Of Action(Of Form))
    ''' <summary>Modal dialogs that opened with no handler queued; they were cancelled.</summary>
    Public ReadOnly Unexpected As New List(Of String)

    ' A thread timer posts each tick to the test thread's message queue, which every modal loop,
    ' nested or not, goes on reading.
    Private PumpTarget As Control
    Private PumpTimer As Threading.Timer
    Private TickPosted As Integer
    Private ReadOnly Seen As New HashSet(Of Form)
    Private ReadOnly Answered As New HashSet(Of Form)
    Private ReadOnly HandlerErrors As New List(Of Exception)
    Private ReadOnly ShownField As FieldInfo = GetType(Form).GetField("shown_raised", BindingFlags.NonPublic Or BindingFlags.Instance)
    Private ReadOnly FirstSeen As New Dictionary(Of Form, DateTime)

    Public ReadOnly Property AppDir As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>Resets the card to the shipped default, opens the main window and waits until the card is loaded; answers are for the start's message boxes.</summary>
    Public Function StartMain(ParamArray startAnswers As DialogResult()) As EstateCard.MainForm
        CloseMain()
        Messages.Clear() : Answers.Clear() : Dialogs.Clear() : Unexpected.Clear() : HandlerErrors.Clear()
        For Each answer In startAnswers : Answers.Enqueue(answer) : Next
        Dim data = Path.Combine(AppDir, "Data")
        For Each f In Directory.GetFiles(data) : File.Delete(f) : Next
        If Directory.Exists(Path.Combine(data, "attachments")) Then Directory.Delete(Path.Combine(data, "attachments"), True)
        For Each f In Directory.GetFiles(Path.Combine(AppDir, "Archive"), "*.ece") : File.Delete(f) : Next
        StartPump()
        Dim main = EstateCard.My.MyProject.Forms.MainForm
        main.Show()
        DoEventsFor(300)
        Return main
    End Function

    Public Sub CloseMain()
        If EstateCard.My.MyProject.Forms.m_MainForm IsNot Nothing Then
            Dim main = EstateCard.My.MyProject.Forms.MainForm
            If Not main.IsDisposed Then
                main.Close()
                main.Dispose()
            End If
            EstateCard.My.MyProject.Forms.MainForm = Nothing
        End If
        ' Dialogs the program never disposes would be finalized at exit, which Mono may not survive.
        For Each f In Answered : f.Dispose() : Next
        Answered.Clear()
        If HandlerErrors.Count > 0 Then
            Dim errors = HandlerErrors.ToArray()
            HandlerErrors.Clear()
            Throw New AggregateException("A dialog handler failed", errors)
        End If
    End Sub

    ''' <summary>Runs the message loop for a while, so that Load, Shown and timers run.</summary>
    Public Sub DoEventsFor(milliseconds As Integer)
        StartPump()
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>Queues a handler for the next modal dialog.</summary>
    Public Sub OnDialog(handler As Action(Of Form))
        StartPump()
        Dialogs.Enqueue(handler)
    End Sub

    ''' <summary>Queues a handler for the next modal dialog, typed.</summary>
    Public Sub OnDialog(Of T As Form)(handler As Action(Of T))
        OnDialog(Sub(f As Form) handler(DirectCast(f, T)))
    End Sub

    ''' <summary>Answers the next file or folder dialog with a path, as if the user picked it.</summary>
    Public Sub OnFileDialog(path As String)
        OnDialog(Sub(f)
                            Dim owner = CommonDialogOf(f)
                            If TypeOf owner Is FileDialog Then
                                ' Types the name into the dialog's own box and presses its Open/Save button.
                                Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                                DirectCast(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(owner), Control).Text = path
                                DirectCast(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(owner), Button).PerformClick()
                            Else
                                DirectCast(owner, FolderBrowserDialog).SelectedPath = path
                                f.DialogResult = DialogResult.OK
                            End If
                        End Sub)
    End Sub

    ''' <summary>Brings every tab page that holds the control to the front, as the user does before pressing in it.</summary>
    Public Sub ShowTabsOf(c As Control)
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
            c = c.Parent
        Loop
        DoEventsFor(100)
    End Sub

    ''' <summary>Presses a button as the user does, its tab pages first: PerformClick does nothing on a hidden page.</summary>
    Public Sub Press(button As Button)
        ShowTabsOf(button)
        button.PerformClick()
    End Sub

    ''' <summary>Clicks a control's button by name inside a form (searching child controls).</summary>
    Public Sub Click(form As Form, buttonName As String)
        DirectCast(Find(form, buttonName), Button).PerformClick()
    End Sub

    ''' <summary>Finds a control by name anywhere under a parent.</summary>
    Public Function Find(parent As Control, name As String) As Control
        Dim found = parent.Controls.Find(name, True)
        If found.Length = 0 Then Throw New ArgumentException("No control " & name & " in " & parent.Name)
        Return found(0)
    End Function

    Private PumpThread As Integer

    ' Starts answering dialogs on the calling thread.
    Private Sub StartPump()
        If PumpTarget Is Nothing OrElse PumpThread <> Threading.Thread.CurrentThread.ManagedThreadId Then
            PumpTarget = New Control()
            PumpTarget.CreateControl()
            PumpThread = Threading.Thread.CurrentThread.ManagedThreadId
            If PumpTimer Is Nothing Then PumpTimer = New Threading.Timer(AddressOf PostTick, Nothing, 50, 50)
        End If
    End Sub

    Private Sub PostTick(state As Object)
        If Threading.Interlocked.Exchange(TickPosted, 1) = 1 Then Return
        Try
            PumpTarget.BeginInvoke(New MethodInvoker(AddressOf Pump_Tick))
        Catch
            TickPosted = 0
        End Try
    End Sub

    Private Sub Pump_Tick()
        TickPosted = 0
        ' A default-instance dialog is hidden, not closed: once hidden it is answered again when shown.
        Seen.RemoveWhere(Function(f) f.IsDisposed OrElse Not f.Visible)
        For Each f In FirstSeen.Keys.Where(Function(k) k.IsDisposed OrElse Not k.Visible).ToList() : FirstSeen.Remove(f) : Next
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Seen.Contains(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
            ' A dialog is answered once it has settled; a file dialog reads its folder first.
            If Not FirstSeen.ContainsKey(f) Then FirstSeen(f) = DateTime.Now
            If (DateTime.Now - FirstSeen(f)).TotalMilliseconds < If(CommonDialogOf(f) Is Nothing, 150, 1500) Then Continue For
            ' A dialog whose Load pumps messages is answered only once it has been shown.
            If ShownField IsNot Nothing AndAlso Not CBool(ShownField.GetValue(f)) Then Continue For
            Seen.Add(f)
            If IsMessageBox(f) Then
                Messages.Add(MessageText(f))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), If(HasNo(f), DialogResult.No, DialogResult.OK))
            ElseIf Dialogs.Count > 0 Then
                ' Posted, so that this tick ends and the timer goes on answering what the handler opens.
                Dim handler = Dialogs.Dequeue()
                ' A default-instance dialog may be shown again before a tick sees it hidden.
                If Answered.Add(f) Then AddHandler f.VisibleChanged, Sub() If Not f.Visible Then Seen.Remove(f)
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 handler(f)
                                             Catch ex As Exception
                                                 ' Reported by CloseMain; the dialog is cancelled so the test goes on.
                                                 HandlerErrors.Add(ex)
                                                 f.DialogResult = DialogResult.Cancel
                                             End Try
                                         End Sub))
            Else
                Unexpected.Add(f.GetType().Name & ": " & f.Text)
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Private Function IsMessageBox(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Function MessageText(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field IsNot Nothing, CStr(field.GetValue(f)), f.Text)
    End Function

    Private Function HasNo(f As Form) As Boolean
        Dim field = f.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim buttons = If(field IsNot Nothing, CType(field.GetValue(f), MessageBoxButtons), MessageBoxButtons.OK)
        Return buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel
    End Function

    Private Function CommonDialogOf(f As Form) As CommonDialog
        For Each field In f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
            If GetType(CommonDialog).IsAssignableFrom(field.FieldType) Then Return DirectCast(field.GetValue(f), CommonDialog)
        Next
        Return Nothing
    End Function
End Module
