Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once per test run as its own start does (My.Application.Run, which makes the
''' frmMain default instance the main form), on a thread of its own with its message loop, again
''' once it has been quit, and lets a test act there and answer the dialogs a job opens.
''' </summary>
Public Module TheProgram

    Private main As frmMain

    Public Function Program() As frmMain
        If main Is Nothing Then
            ' One thread for every start: under Mono, posts to a thread go to the first one's loop.
            Dim ui As New Thread(Sub()
                                     Do
                                         OBVORIA.My.MyProject.Application.Run(New String() {})
                                     Loop
                                 End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
        End If
        If main Is Nothing OrElse main.IsDisposed Then
            Dim quit As frmMain = main
            WaitFor(Function()
                        main = CType(Application.OpenForms("frmMain"), frmMain)
                        Return main IsNot Nothing AndAlso main IsNot quit AndAlso main.IsHandleCreated
                    End Function)
            WaitFor(Function() OnUi(Function() main.Label1.Text = "Connected"))
        End If
        Return main
    End Function

    ''' <summary>Runs the action on the program's thread and waits for it.</summary>
    Public Sub OnUi(ByVal action As Action)
        main.Invoke(action)
    End Sub

    Public Function OnUi(Of T)(ByVal f As Func(Of T)) As T
        Return CType(main.Invoke(f), T)
    End Function

    ''' <summary>Starts the action on the program's thread, for one that opens a modal dialog.</summary>
    Public Sub Begin(ByVal action As Action)
        main.BeginInvoke(action)
    End Sub

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Throw New TimeoutException("the program did not get there in time")
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Waits for an open form other than frmMain whose title contains the text.</summary>
    Public Function Dialog(ByVal title As String) As Form
        Dim found As Form = Nothing
        WaitFor(Function()
                    found = OnUi(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot main AndAlso f.Visible AndAlso f.Text.Contains(title)))
                    Return found IsNot Nothing
                End Function)
        Return found
    End Function

    ''' <summary>Clicks the button with that text on the dialog with that title.</summary>
    Public Sub Answer(ByVal title As String, Optional ByVal button As String = "OK")
        Dim form As Form = Dialog(title)
        OnUi(Sub() Buttons(form).First(Function(b) b.Text.Replace("&", "") = button).PerformClick())
        WaitFor(Function() OnUi(Function() Not form.Visible))
    End Sub

    Private Function Buttons(ByVal parent As Control) As IEnumerable(Of Button)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is Button, {CType(c, Button)}, Buttons(c)))
    End Function

    ''' <summary>Radio > Read Radio, answering the box the standard model shows after it.</summary>
    Public Sub ReadTheRadio()
        Dim main As frmMain = Program()
        Begin(Sub() main.ReadRadioToolStripMenuItem.PerformClick())
        If Environment.GetEnvironmentVariable("OBVORIA_RADIO") Is Nothing Then Answer("Message Configuration")
        WaitFor(Function() OnUi(Function() main.gbMain.Visible OrElse main.gbMain_2.Visible))
    End Sub

End Module
