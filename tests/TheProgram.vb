Imports System.Threading

''' <summary>
''' Starts the program once per test run as its own start does (My.Application.Run, which makes the
''' frmMain default instance the main form), on a thread of its own with its message loop, again
''' once it has been quit, and lets a test act there and answer the dialogs a job opens.
''' </summary>
Public Module TheProgram

    Private main As frmMain
    Private ui As Thread
    Private stopping As Boolean

    Public Function Program() As frmMain
        If main Is Nothing Then
            ' One thread for every start: under Mono, posts to a thread go to the first one's loop.
            ui = New Thread(Sub()
                                Do
                                    OBVORIA.My.MyProject.Application.Run(New String() {})
                                Loop Until stopping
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

    ''' <summary>Ends the program, so that no window is left when the runner exits.</summary>
    Public Sub Quit()
        If main Is Nothing Then Return
        stopping = True
        If Not main.IsDisposed Then OnUi(Sub() main.Close())
        ui.Join(10000)
    End Sub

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
    Public Function Dialog(ByVal title As String, Optional ByVal seconds As Integer = 20) As Form
        Dim found As Form = Nothing
        WaitFor(Function()
                    found = OnUi(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot main AndAlso f.Visible AndAlso f.Text.Contains(title)))
                    Return found IsNot Nothing
                End Function, seconds)
        Return found
    End Function

    ''' <summary>Clicks the button with that text on the dialog with that title.</summary>
    Public Sub Answer(ByVal title As String, Optional ByVal button As String = "OK")
        Dim form As Form = Dialog(title)
        OnUi(Sub() All(form).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick())
        WaitFor(Function() OnUi(Function() Not form.Visible))
    End Sub

    ''' <summary>Types the path into the file dialog with that title and clicks its button.</summary>
    Public Sub ChooseFile(ByVal title As String, ByVal path As String, ByVal button As String)
        Dim form As Form = Dialog(title)
        OnUi(Sub() All(form).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path)
        Answer(title, button)
    End Sub

    ''' <summary>Types the text into the control, a key press at a time, as a user does.</summary>
    Public Sub Type(ByVal box As Control, ByVal text As String)
        OnUi(Sub()
                 For Each c As Char In text
                     Dim e As New KeyPressEventArgs(c)
                     Raise(box, "OnKeyPress", e)
                     If e.KeyChar <> Chr(0) AndAlso Not e.Handled Then box.Text &= e.KeyChar
                 Next
             End Sub)
    End Sub

    ''' <summary>Reads two bytes of the radio's memory, as hex, through Terminal Mode's read.</summary>
    Public Function RadioMemory(ByVal address As Integer) As String
        Dim shown As String = InTerminal(Program().rbReadEE, address.ToString("X4")).TrimEnd()
        Return shown.Substring(shown.Length - 4)
    End Function

    ''' <summary>Writes one byte, two hex digits, into the radio's memory through Terminal Mode's write.</summary>
    Public Sub SetRadioMemory(ByVal address As Integer, ByVal value As String)
        InTerminal(Program().rbWriteEE, address.ToString("X4") & value)
    End Sub

    ''' <summary>Reads a pot, &amp;H13 to &amp;H18, as hex, through Terminal Mode's Read Pots.</summary>
    Public Function RadioPot(ByVal pot As Integer) As String
        Dim shown As String = InTerminal(Program().rbReadPot, pot.ToString("X2")).TrimEnd()
        Return shown.Substring(shown.Length - 2)
    End Function

    Private Function InTerminal(ByVal mode As RadioButton, ByVal typed As String) As String
        Dim main As frmMain = Program()
        OnUi(Sub()
                 main.TerminalModeToolStripMenuItem.PerformClick()
                 mode.PerformClick()
             End Sub)
        Type(main.rtbTerminal, typed)
        Dim shown As String = OnUi(Function() main.rtbTerminal.Text)
        OnUi(Sub() main.TerminalModeToolStripMenuItem.PerformClick())
        Return shown
    End Function

    ''' <summary>Raises the control's event through its protected On method, on the program's thread.</summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>The commands the radio stand-in receives while the action runs, one hex line each.</summary>
    Public Function RadioLog(ByVal action As Action) As String()
        Dim log As String = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("OBVORIA_RADIO_LOG", log)
        Try
            action()
        Finally
            Environment.SetEnvironmentVariable("OBVORIA_RADIO_LOG", Nothing)
        End Try
        Return IO.File.ReadAllLines(log)
    End Function

    Private Function All(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) All(c).Concat({c}))
    End Function

    ''' <summary>Radio > Read Radio, answering the box the standard model shows after it.</summary>
    Public Sub ReadTheRadio()
        Dim main As frmMain = Program()
        Begin(Sub() main.ReadRadioToolStripMenuItem.PerformClick())
        If Environment.GetEnvironmentVariable("OBVORIA_RADIO") Is Nothing Then Answer("Message Configuration")
        WaitFor(Function() OnUi(Function() main.gbMain.Visible OrElse main.gbMain_2.Visible))
    End Sub

    ''' <summary>Double-clicks the grid's column, as a user opens an input's or the power editor.</summary>
    Public Sub OpenEditor(ByVal column As Integer)
        Dim main As frmMain = Program()
        OnUi(Sub()
                 main.DataGridView1.CurrentCell = main.DataGridView1.Rows(0).Cells(column)
                 Raise(main.DataGridView1, "OnDoubleClick", EventArgs.Empty)
             End Sub)
    End Sub

    ''' <summary>Radio > Program Radio, waiting until it is done.</summary>
    Public Sub ProgramTheRadio()
        Dim main As frmMain = Program()
        OnUi(Sub() main.ProgramRadioToolStripMenuItem.PerformClick())
    End Sub

End Module

<CollectionDefinition("program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramShutdown)
End Class

''' <summary>Quits the program after the last test.</summary>
Public Class ProgramShutdown
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
    End Sub
End Class
