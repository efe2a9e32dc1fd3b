Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test's window work on one thread with its own message loop, as the program does,
''' and answers the message boxes that the code under test shows.
''' </summary>
Friend Module Ui
    Private _host As Control
    Private ReadOnly _ready As New ManualResetEvent(False)

    ''' <summary>The program's default form instances (its My.Forms).</summary>
    Public ReadOnly Property Forms As Global.Belvitia.My.MyProject.MyForms
        Get
            Return Global.Belvitia.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Texts of the message boxes shown since the last call of Run.</summary>
    Public Messages As New List(Of String)

    ''' <summary>The answer that the next message boxes get (Yes, OK, ...).</summary>
    Public Answer As DialogResult = DialogResult.Yes

    Private Sub Start()
        If _host IsNot Nothing Then Return
        Dim t As New Thread(Sub()
                                _host = New Control()
                                _host.CreateControl()
                                Dim h = _host.Handle
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 30}
                                AddHandler timer.Tick, AddressOf CloseMessageBoxes
                                timer.Start()
                                _ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        _ready.WaitOne()
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(CStr(field.GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>Runs action on the window thread, with the main window loaded first.</summary>
    Public Sub Run(action As Action)
        Start()
        Messages.Clear()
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
