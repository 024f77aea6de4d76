' Stand-in for SerialPort.DataReceived, which Mono never raises: a background thread raises it,
' about every 10 ms, for each SerialPort held in a field of the program's open forms that has
' bytes to read, as .NET Framework does on a worker thread. Started on its own by the tests, or
' as the launcher that then runs WindowsApplication1.exe in the same process; it sits in the
' program's folder, because Mono takes Application.StartupPath from the exe it was started with.

Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading

Public Module DataReceivedRaiser

    Private ReadOnly Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Sub Main(args As String())
        Start()
        Dim program = Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe"))
        program.EntryPoint.Invoke(Nothing, {args})
    End Sub

    Public Sub Start()
        Dim watcher As New Thread(AddressOf Watch) With {.IsBackground = True}
        watcher.Start()
    End Sub

    Private Sub Watch()
        Dim raise = GetType(SerialPort).GetMethod("OnDataReceived", Instance, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim chars = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), Instance, Nothing, New Object() {SerialData.Chars}, Nothing)
        Do
            Thread.Sleep(10)
            Try
                For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    For Each field In form.GetType().GetFields(Instance)
                        Dim port = TryCast(field.GetValue(form), SerialPort)
                        If port IsNot Nothing AndAlso port.IsOpen AndAlso port.BytesToRead > 0 Then
                            raise.Invoke(port, {chars})
                        End If
                    Next
                Next
            Catch ex As Exception
                ' A form or port closed while it was looked at; the next round sees it as it is.
            End Try
        Loop
    End Sub

End Module
