Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices

' One program, one display, one keyboard: the tests take turns.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread that stays: the program's default forms (My.Forms) belong to the
''' thread that first asks for them, and Windows Forms wants each window used on its own thread.
''' </summary>
Module Ui
    Private ReadOnly bodies As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()

    Private Function StartThread() As Thread
        ' Mono's file dialogs fall back to the desktop folder while the program's own folder is
        ' missing, and then refuse every typed name if that is missing too.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Dim t As New Thread(Sub()
                                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                Do
                                    bodies.Take()()
                                Loop
                            End Sub)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Starts the main window afresh, as the program starts it (FrmMain_Load runs), hands it to
    ''' body on the program's thread, disposes it, and rethrows what body throws.
    ''' </summary>
    Sub Run(body As Action(Of FrmMain))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        bodies.Add(Sub()
                       Try
                           Try
                               AutoEvents.My.MyProject.Forms.FrmMain.Show()
                               body(AutoEvents.My.MyProject.Forms.FrmMain)
                           Finally
                               ' Left open, the form would be finalized at exit, after its fonts.
                               AutoEvents.My.MyProject.Forms.FrmMain = Nothing
                           End Try
                       Catch ex As Exception
                           failure = ExceptionDispatchInfo.Capture(ex)
                       End Try
                       done.Set()
                   End Sub)
        Assert.True(done.Wait(TimeSpan.FromSeconds(90)), "the program did not come back")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Runs action once after ms, from whatever message loop the program is in by then (a dialog's,
    ''' or one of its own waits).
    ''' </summary>
    Sub Later(ms As Integer, action As Action)
        Dim t As New Windows.Forms.Timer With {.Interval = ms}
        AddHandler t.Tick, Sub()
                               t.Dispose()
                               action()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Types text into the window that has the keyboard by then (a file dialog's name box, say) and
    ''' presses Enter, as a user would, through xdotool.
    ''' </summary>
    Sub Answer(text As String, Optional ms As Integer = 500)
        Later(ms, Sub()
                       If text <> "" Then Process.Start("xdotool", "type --delay 20 " & text).WaitForExit()
                       Process.Start("xdotool", "key Return")
                   End Sub)
    End Sub

    ''' <summary>
    ''' Double-clicks row i of the list with the mouse; act gets FrmEdit once it is up, and this
    ''' returns once FrmEdit has closed.
    ''' </summary>
    Sub DoubleClickRow(f As FrmMain, i As Integer, act As Action(Of FrmEdit))
        Later(1000, Sub() act(AutoEvents.My.MyProject.Forms.FrmEdit))
        flgpos = False
        Click(f.LBxProgramList, f.LBxProgramList.GetItemRectangle(i), 2)
        Do
            Application.DoEvents()
        Loop Until flgpos
    End Sub

    ''' <summary>Clicks the middle of area (all of control by default) with the mouse.</summary>
    Sub Click(control As Control, Optional area As Rectangle = Nothing, Optional times As Integer = 1)
        If area.IsEmpty Then area = control.ClientRectangle
        Dim p = control.PointToScreen(New Point(area.X + area.Width \ 2, area.Y + area.Height \ 2))
        Process.Start("xdotool", "mousemove " & p.X & " " & p.Y & " click --repeat " & times & " --delay 80 1")
    End Sub

    Function Rows(f As FrmMain) As String()
        Return f.LBxProgramList.Items.Cast(Of String)().ToArray()
    End Function
End Module

''' <summary>
''' The program's start as ListGivenAsArgument runs it, in a process of its own so that FrmMain_Load
''' reads that process's arguments: three seconds in, it prints the name box and the list rows.
''' </summary>
Module ArgumentStart
    Sub Main(args As String())
        Console.OutputEncoding = Text.Encoding.UTF8
        Later(3000, Sub()
                        Console.WriteLine(AutoEvents.My.MyProject.Forms.FrmMain.TBxProgramListName.Text)
                        Console.WriteLine(String.Join("|", Rows(AutoEvents.My.MyProject.Forms.FrmMain)))
                        ' Disposed now, not by a finalizer at exit; Close would leave a message box waiting.
                        AutoEvents.My.MyProject.Forms.FrmMain = Nothing
                        Environment.Exit(0)
                    End Sub)
        AutoEvents.My.MyProject.Application.Run(args)
    End Sub
End Module
