Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test's window work on one thread with its own message loop, as the program does,
''' and answers the message boxes, file dialogs and modal forms that the code under test shows.
''' </summary>
Friend Module Ui
    Private _host As Control
    Private ReadOnly _ready As New ManualResetEvent(False)
    Private ReadOnly _whenShown As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly _answering As New HashSet(Of Form)

    ''' <summary>The program's default form instances (its My.Forms).</summary>
    Public ReadOnly Property Forms As Global.Belvitia.My.MyProject.MyForms
        Get
            Return Global.Belvitia.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Texts of the message boxes shown since the last call of Run.</summary>
    Public Messages As New List(Of String)

    ''' <summary>The answer that the message boxes get (Yes, OK, ...); reset by Run.</summary>
    Public Answer As DialogResult = DialogResult.Yes

    ''' <summary>The path that the next open or save file dialog is given; Nothing cancels it.</summary>
    Public FileAnswer As String

    Private Sub Start()
        If _host IsNot Nothing Then Return
        ' Mono's file dialogs open in the desktop folder and refuse every path while it is missing.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Dim t As New Thread(Sub()
                                _host = New Control()
                                _host.CreateControl()
                                Dim h = _host.Handle
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 30}
                                AddHandler timer.Tick, AddressOf AnswerDialogs
                                timer.Start()
                                _ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        _ready.WaitOne()
    End Sub

    Private Function Field(target As Object, type As Type, name As String) As Object
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse _answering.Contains(f) Then Continue For
            Dim name = f.GetType().Name
            Dim pending = _whenShown.FirstOrDefault(Function(p) p.Key = name)
            If pending.Value IsNot Nothing Then
                _whenShown.Remove(pending)
                Later(f, Sub() pending.Value.Invoke(f))
            ElseIf name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(f, f.GetType(), "msgbox_text")))
                f.DialogResult = Answer
            ElseIf name = "DialogForm" AndAlso TypeOf Field(f, f.GetType(), "owner") Is FileDialog Then
                Dim dialog = Field(f, f.GetType(), "owner")
                If FileAnswer Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    Dim path = FileAnswer
                    Later(f, Sub()
                                 CType(Field(dialog, GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = path
                                 CType(Field(dialog, GetType(FileDialog), "openSaveButton"), Button).PerformClick()
                             End Sub)
                End If
            End If
        Next
    End Sub

    ''' <summary>Runs act on form f after this tick, so that the boxes act opens are answered too.</summary>
    Private Sub Later(f As Form, act As Action)
        _answering.Add(f)
        _host.BeginInvoke(New MethodInvoker(Sub()
                                                Try
                                                    act()
                                                Finally
                                                    _answering.Remove(f)
                                                End Try
                                            End Sub))
    End Sub

    ''' <summary>
    ''' The next visible form whose class is named typeName (a form of the program, or one of the
    ''' framework's such as PrintDialog's "DialogForm") is handed to act instead of being answered.
    ''' </summary>
    Public Sub WhenShown(typeName As String, act As Action(Of Form))
        _whenShown.Add(New KeyValuePair(Of String, Action(Of Form))(typeName, act))
    End Sub

    Public Sub WhenShown(Of T As Form)(act As Action(Of T))
        WhenShown(GetType(T).Name, Sub(f) act(CType(f, T)))
    End Sub

    ''' <summary>
    ''' Clicks a button of the main window's tab pages as the user does: its page is shown first (a
    ''' button on a page that is not shown takes no click), then the page shown before.
    ''' </summary>
    Public Sub Press(button As Button)
        Dim tabs = Forms.MainForm.MetroTabControl1, shown = tabs.SelectedIndex
        tabs.SelectedTab = CType(button.Parent, TabPage)
        button.PerformClick()
        tabs.SelectedIndex = shown
    End Sub

    ''' <summary>Clicks a label, picture or list the way the user does: raises its Click event.</summary>
    Public Sub Click(target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs action on the window thread, with the main window loaded first.</summary>
    Public Sub Run(action As Action)
        Start()
        Messages.Clear()
        Answer = DialogResult.Yes
        FileAnswer = Nothing
        _whenShown.Clear()
        Dim failure As Exception = Nothing
        _host.Invoke(New MethodInvoker(Sub()
                                           Try
                                               If Not Forms.MainForm.Visible Then Forms.MainForm.Show()
                                               action()
                                           Catch ex As Exception
                                               failure = ex
                                           End Try
                                       End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub
End Module
