Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' Opens Form1 as the program does and raises its controls' and timers' own events.
''' </summary>
Public Module Harness

    Private ReadOnly Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
    Private raiserStarted As Boolean
    Private ReadOnly shown As New List(Of String)

    ' Mono takes Application.StartupPath from the command line, which names the test host, so it
    ' is pointed at the program beside the tests, where its images and MP3 folder are.
    <DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(argc As Integer, argv As String()) As Integer
    End Function

    ' The winmm stand-in the program loads, asked whether its alias is open.
    <DllImport("winmm.dll", CharSet:=CharSet.Auto)>
    Public Function mciSendString(command As String, buffer As Text.StringBuilder, size As Integer, callback As IntPtr) As Integer
    End Function

    Public Function AliasIsOpen() As Boolean
        Return mciSendString("play MediaFile", Nothing, 0, IntPtr.Zero) = 0
    End Function

    ''' <summary>Shows Form1 with these MP3 files of 16,300 bytes (10 Timer5 ticks) each.</summary>
    Public Function Open(ParamArray music As String()) As Form1
        Dim exe = GetType(Form1).Assembly.Location
        mono_runtime_set_main_args(1, {exe})
        Environment.CurrentDirectory = Path.GetDirectoryName(exe)
        If Directory.Exists("MP3") Then Directory.Delete("MP3", True)
        Directory.CreateDirectory("MP3")
        For Each name In music
            File.WriteAllBytes(Path.Combine("MP3", name), New Byte(16299) {})
        Next
        mciSendString("close MediaFile", Nothing, 0, IntPtr.Zero)
        If Not raiserStarted Then
            SerialEvents.DataReceivedRaiser.Start()
            raiserStarted = True
        End If
        Dim form As New Form1()
        ' Message boxes are modal under Mono too: each is noted and closed, so that none stops a run.
        Dim closer As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler closer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
                    shown.Add(box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", Hidden).GetValue(box)))
                    box.Close()
                Next
            End Sub
        AddHandler form.Disposed, Sub() closer.Dispose()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Sub Tick(timer As Timer, Optional times As Integer = 1)
        For i = 1 To times
            GetType(Timer).GetMethod("OnTick", Hidden).Invoke(timer, {EventArgs.Empty})
        Next
    End Sub

    ''' <summary>Raises OnMouseDown, OnMouseUp or OnMouseClick on the control.</summary>
    Public Sub Mouse(control As Control, raise As String)
        GetType(Control).GetMethod(raise, Hidden).Invoke(control, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    Public Function PumpUntil(condition As Func(Of Boolean)) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(5)
        Do Until condition() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return condition()
    End Function

    ''' <summary>Runs the action and returns the message boxes it opened as "caption: text".</summary>
    Public Function Messages(action As Action) As String
        shown.Clear()
        action()
        Return String.Join(" / ", shown)
    End Function

    ''' <summary>
    ''' Clicks the board's port, presses Bt_sport and answers 251 with 180. Timer1 is then stopped,
    ''' so that frames are sent only by the ticks a test raises.
    ''' </summary>
    Public Sub Connect(form As Form1, board As Board)
        ClickThePortAndPressConnect(form)
        Assert.Equal({251}, board.Take(1))
        board.Send(180)
        Assert.True(PumpUntil(Function() Not form.Timer3.Enabled))
        form.Timer1.Enabled = False
        board.Clear()
    End Sub

    Public Sub ClickThePortAndPressConnect(form As Form1)
        Tick(form.Timer2)
        form.ListBox1.SelectedItem = Board.Port
        Mouse(form.ListBox1, "OnMouseClick")
        form.Bt_sport.PerformClick()
    End Sub

    ''' <summary>Sets the automatic-mode fields: both sections without music.</summary>
    Public Sub Fields(form As Form1, lower As String, upper As String, rate As String, Optional time As String = "0")
        form.TB_PB1.Text = lower
        form.TB_PB2.Text = upper
        form.TB_PB3.Text = rate
        For Each field In {form.Tx_AU1_1, form.Tx_AU1_2, form.Tx_AU2_1, form.Tx_AU2_2}
            field.Text = time
        Next
        form.Cb_MF1.Checked = True
        form.Cb_MF2.Checked = True
    End Sub

    ''' <summary>Raises Timer5 and returns "power/phase" after each tick.</summary>
    Public Function Run(form As Form1, ticks As Integer) As String
        Dim states As New List(Of String)
        For i = 1 To ticks
            Tick(form.Timer5)
            states.Add(form.Lb1_a.Text & "/" & form.Lb_PF1.Text)
        Next
        Return String.Join(" ", states)
    End Function

End Module

''' <summary>
''' The power board's end of a pseudo-terminal that socat links at /dev/ttyUSB9; the test answers
''' as the board.
''' </summary>
Public Class Board
    Implements IDisposable

    Public Const Port As String = "/dev/ttyUSB9"
    Private ReadOnly socat As Process
    Private ReadOnly received As New ConcurrentQueue(Of Integer)

    Public Sub New()
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Port & " STDIO") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        Dim reader As New Threading.Thread(
            Sub()
                Dim b = socat.StandardOutput.BaseStream.ReadByte()
                Do While b >= 0
                    received.Enqueue(b)
                    b = socat.StandardOutput.BaseStream.ReadByte()
                Loop
            End Sub) With {.IsBackground = True}
        reader.Start()
        Threading.SpinWait.SpinUntil(Function() File.Exists(Port), 5000)
    End Sub

    Public Sub Send(ParamArray bytes As Byte())
        socat.StandardInput.BaseStream.Write(bytes, 0, bytes.Length)
        socat.StandardInput.BaseStream.Flush()
    End Sub

    ''' <summary>The next bytes the program sent, pumping the form's messages while they come.</summary>
    Public Function Take(count As Integer) As Integer()
        PumpUntil(Function() received.Count >= count)
        Dim bytes As New List(Of Integer)
        Dim b As Integer
        Do While bytes.Count < count AndAlso received.TryDequeue(b)
            bytes.Add(b)
        Loop
        Return bytes.ToArray()
    End Function

    Public Sub Clear()
        Threading.Thread.Sleep(100)
        Dim b As Integer
        Do While received.TryDequeue(b)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", CStr(socat.Id)).WaitForExit()
        If Not socat.WaitForExit(5000) Then socat.Kill()
    End Sub

End Class
