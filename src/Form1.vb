' Drives a power board over a serial port from a WinForms panel: a power value kept in Lb1_a is
' shown as three digit images and sent as a four-byte frame along with the TrackBar value and a
' direction flag. Labels act as the shared state between handlers, holding the handshake flag
' Lb_com4, the stop flag Lb_powS, the direction Lb_FR, the program phase Lb_PF1 and the tick
' counter Lb_PA2. Two timers take turns changing the power. Timer1 ramps it while the up or down
' button is held. Timer5 runs a looping program of music, ramp up, hold, ramp down and hold for
' two sections; starting the program disables Timer1 and stopping it enables Timer1 again. A port
' is used only after Timer3 sends a handshake byte and Rx_Main receives 180, and MP3 files play
' through MCI under one shared alias.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        Bt_sport.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/p_off.gif")
        PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/10n.gif")
        PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/10n.gif")
        PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/100.gif")
        PB00.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/t.gif")

        PB_F.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/F_ON.gif")
        PB_R.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/R_OFF.gif")

        Bt_PP.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/p.gif")
        BT_PS.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/s.gif")
        Bt_PA.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/st_off.gif")
        Bt_PA2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/st_clr.gif")

        Bt_PA3.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/U_F.gif")

        ' These labels hold numeric state as text, and the handlers below convert them back
        ' implicitly; empty text would throw on conversion, so each starts at 0.
        Lb1_a.Text = 0
        Lb_powU.Text = 0
        Lb_powD.Text = 0
        Lb_powS.Text = 0
        Lb_FR.Text = 0

        Lb_com1.Text = 0
        Lb_com2.Text = 0
        Lb_com3.Text = 0
        Lb_com4.Text = 0

        Lb_Tx1a.Text = 0
        Lb_Tx1b.Text = 0

        Lb_TB1.Text = 0


        Lb_PA1.Text = 0
        Lb_PA2.Text = 0
        Lb_PA3.Text = 0
        Lb_PA4.Text = 0


        Lb_PU1.Text = 0

        Tx_TB2.Text = "0Hz"

        ' Z must run before Timer1 is enabled, because Timer1_Tick reads Lb_Z0 and Lb_Z1 as
        ' integers on every tick.
        Call Z()
        ' Both lists are filled from the same MP3 folder, one for each program section.
        Call MP3_List()

        Call MP3_List2()


        ' Timer1 is the manual ramp; it stays enabled until a program start turns it off.
        Timer1.Enabled = True

        Call L_CLR()


    End Sub

    ''' <summary>
    ''' Sets the stop flag; while it is 1, Timer1_Tick writes 0 to the power on each tick. Pressing
    ''' up or down clears it, and so do 加速 and 減速 when they reach their limits.
    ''' </summary>
    Private Sub Bt_powS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_powS.Click

        Lb_powS.Text = 1

    End Sub

    ''' <summary>
    ''' Toggles the direction flag Lb_FR between 0 and 1 and swaps the two indicator images. Tx_Data
    ''' sends this flag as the fourth frame byte, and phases 4 and 9 of Timer5 toggle it the same
    ''' way when Lb_PU1 is 1.
    ''' </summary>
    Private Sub Bt_powK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_powK.Click

        If Lb_FR.Text = 0 Then

            Lb_FR.Text = 1
            PB_F.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/F_OFF.gif")
            PB_R.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/R_ON.gif")

        Else

            Lb_FR.Text = 0
            PB_F.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/F_ON.gif")
            PB_R.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/R_OFF.gif")

        End If

    End Sub

    ''' <summary>
    ''' Holding this button ramps the power up: the flag stays 1 from MouseDown until MouseUp, and
    ''' Timer1_Tick adds the step on each tick in between. Z runs first, so edits to TB_Z0 and TB_Z1
    ''' take effect on the next press.
    ''' </summary>
    Private Sub Bt_powU_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_powU.MouseDown

        Call Z()


        Lb_powS.Text = 0

        Bt_powU.BackColor = Color.Lime
        Lb_powU.Text = "1"

    End Sub

    ''' <summary>
    ''' Releasing the button restores the white background and clears the flag, so the ramp stops at
    ''' the value it has reached.
    ''' </summary>
    Private Sub Bt_powU_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_powU.MouseUp

        Bt_powU.BackColor = Color.FromArgb(255, 255, 255)
        Lb_powU.Text = "0"

    End Sub

    ''' <summary>
    ''' Mirror of the up button for the down flag, and it clears the stop flag the same way.
    ''' </summary>
    Private Sub Bt_powD_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_powD.MouseDown

        Call Z()

        Lb_powS.Text = 0
        Bt_powD.BackColor = Color.Lime
        Lb_powD.Text = "1"


    End Sub

    Private Sub Bt_powD_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_powD.MouseUp

        Bt_powD.BackColor = Color.FromArgb(255, 255, 255)
        Lb_powD.Text = "0"

    End Sub

    ''' <summary>
    ''' Validates the step (TB_Z0) and the brake floor (TB_Z1) and copies them into Lb_Z0 and Lb_Z1
    ''' for Timer1. Non-numeric input resets both to 2 and 0. A Z0 below 0 or above 10 becomes 2,
    ''' and a Z1 below 0 or above 50 becomes 0.
    ''' </summary>
    Public Sub Z()

        Dim Z0 As Integer = 0
        Dim Z1 As Integer = 0

        Try

            ' CInt rounds decimal text and throws on text that is not a number; a throw from
            ' either field sends both fields to their defaults in the Catch.
            Z0 = CInt(TB_Z0.Text)
            Z1 = CInt(TB_Z1.Text)

            Lb_Z0.Text = Z0
            Lb_Z1.Text = Z1

        Catch ex As Exception

            Z0 = 2
            Z1 = 0

            Lb_Z0.Text = Z0
            Lb_Z1.Text = Z1
            TB_Z0.Text = Z0
            TB_Z1.Text = Z1

        End Try

        ' The checks also run after the Catch, whose defaults 2 and 0 already pass them, so in
        ' practice they replace only values that parsed.
        If Z0 >= 0 And Z0 <= 10 Then

        Else

            Z0 = 2
            Lb_Z0.Text = Z0
            TB_Z0.Text = Z0

        End If

        If Z1 >= 0 And Z1 <= 50 Then

        Else

            Z1 = 0
            Lb_Z1.Text = Z1
            TB_Z1.Text = Z1

        End If

    End Sub


    ''' <summary>
    ''' Each tick moves the power by the step Z0 while a button flag is set. It clamps to 100 on the
    ''' way up and to the floor Z1 on the way down, then refreshes the digits and sends a frame
    ''' whether or not anything changed. Example with Z0 = 10 and Z1 = 20: holding up at 95 gives
    ''' 105, clamped to 100; holding down at 25 gives 15, raised to the floor 20.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        Dim Z0 As Integer = 0
        Dim Z1 As Integer = 0
        Dim pow As Integer

        Z0 = Lb_Z0.Text
        Z1 = Lb_Z1.Text

        ' The stop flag takes priority over both buttons and writes 0 on each tick until a press
        ' clears it.
        If Lb_powS.Text = 1 Then

            pow = 0

        Else

            pow = Lb1_a.Text

            ' When Z1 is 0 the floor for ramping down is 0; otherwise the floor is Z1.
            If Z1 = 0 Then

                If Lb_powU.Text = 1 Then

                    If pow < 100 Then

                        pow = pow + Z0

                        If pow > 100 Then
                            pow = 100
                        End If

                    End If

                ElseIf Lb_powD.Text = 1 Then

                    If pow > 0 Then

                        pow = pow - Z0

                        If pow < 0 Then
                            pow = 0
                        End If

                    End If


                End If

            Else

                If Lb_powU.Text = 1 Then

                    If pow < 100 Then

                        pow = pow + Z0

                        If pow > 100 Then
                            pow = 100
                        End If

                    End If

                ElseIf Lb_powD.Text = 1 Then

                    ' A power already at or below the floor is left unchanged, so pressing down
                    ' does not raise it up to the floor.
                    If pow > Z1 Then

                        pow = pow - Z0

                        If pow < Z1 Then

                            pow = Z1

                        End If

                    End If


                End If


            End If

        End If

        ' Writing back to Lb1_a makes the new value the shared power that the display, Tx_Data and
        ' the next tick all read.
        Lb1_a.Text = pow

        Call デジタル表示()
        Call Tx_Data()

    End Sub


    ''' <summary>
    ''' Toggles the connection. Opening uses the port name in Lb_com3, which ListBox1_MouseClick
    ''' sets, at 9600 baud with no parity, and it starts Timer3 to wait for the board's reply. The
    ''' button switches to the on image only after Timer3 sees the handshake flag.
    ''' </summary>
    Private Sub Bt_sport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_sport.Click

        If ListBox1.SelectedIndex = -1 Then

            MsgBox("接続先がありません", MsgBoxStyle.OkOnly, "COMポートエラー")

        Else

            If SerialPort1.IsOpen = False Then

                SerialPort1.PortName = Lb_com3.Text
                SerialPort1.BaudRate = 9600
                SerialPort1.Parity = IO.Ports.Parity.None

                ' Timer3's tick counter restarts from 0, so the handshake byte goes out on its
                ' second tick and the 20-tick limit counts from this attempt.
                Timer3.Enabled = True
                Lb_T3a.Text = 0

                Try
                    ' The power is reset before the port opens, so the first frames sent after the
                    ' handshake carry 0.
                    Lb1_a.Text = 0

                    SerialPort1.Open()
                    Tx_com1.Text = Lb_com3.Text & " に接続中"

                Catch ex As Exception
                    ' A failed open also disables Timer3, so it does not keep counting for a port
                    ' that did not open.
                    Timer3.Enabled = False
                    MessageBox.Show(ex.Message, "エラー")
                    Bt_sport.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/p_off.gif")

                End Try

            ElseIf SerialPort1.IsOpen = True Then

                Bt_sport.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/p_off.gif")

                Try
                    ' After closing, Lb_com4 is cleared, so a later connection must repeat the
                    ' handshake before Tx_Data sends or Rx_Main counts again.
                    SerialPort1.Close()
                    Tx_com1.Text = ""
                    Tx_TB2.Text = "0Hz"
                    Lb_Tx1a.Text = 0
                    Lb_com4.Text = 0

                Catch ex As Exception

                    MessageBox.Show(ex.Message, "エラー")

                End Try

            End If

        End If

    End Sub


    Private Sub ListBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseClick

        ' The chosen port name is copied here only on a mouse click; Bt_sport_Click reads it from
        ' Lb_com3, not from the list.
        Lb_com3.Text = ListBox1.Text

    End Sub

    ''' <summary>
    ''' Polls the system's serial port names and rebuilds ListBox1 only when their count differs
    ''' from the previous poll, which is kept in Lb_com1. If one port is replaced by another between
    ''' polls, the count stays the same and the list is not rebuilt. The names array holds up to 31
    ''' entries.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Dim names(30) As String
        Dim count As Integer = 0
        Dim oldCount As Integer = 0

        oldCount = Lb_com1.Text

        For Each portName As String In My.Computer.Ports.SerialPortNames


            Lb_com2.Text = portName

            names(count) = Lb_com2.Text

            count += 1

        Next

        Lb_com1.Text = count

        ' When the count is unchanged, the list and the user's selection are left alone; when it
        ' changes, the list is cleared and refilled, which also clears the selection.
        If oldCount = count Then

        ElseIf count = 0 Then

            ListBox1.Items.Clear()

        Else

            ListBox1.Items.Clear()

            For i As Integer = 0 To count - 1
                ListBox1.Items.Add(names(i))
            Next

        End If

    End Sub

    ''' <summary>
    ''' Builds a four-byte frame: the fixed lead byte 250, the power, the TrackBar value mirrored by
    ''' Timer4, and the direction flag. Frames are sent only while the port is open and the
    ''' handshake flag Lb_com4 is 1. Write errors are swallowed, so a failed send does not interrupt
    ''' the timer tick that called it.
    ''' </summary>
    Private Sub Tx_Data()


        Dim powData As Byte = Lb1_a.Text
        Dim barData As Byte = Lb_TB1.Text
        Dim frByte As Byte = Lb_FR.Text


        If SerialPort1.IsOpen = True Then

            If Lb_com4.Text = 1 Then

                Try

                    SerialPort1.Parity = IO.Ports.Parity.None
                    Dim frame(3) As Byte
                    frame(0) = 250
                    frame(1) = powData
                    frame(2) = barData
                    frame(3) = frByte

                    SerialPort1.Write(frame, 0, frame.Length)


                Catch ex As Exception

                End Try

            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows Lb1_a on three digit images: PB01 holds the ones digit, PB02 the tens and PB03 the
    ''' hundreds, each loaded as 10d.gif for digit d. Leading zeros use 10n.gif instead: the
    ''' hundreds shows it whenever its digit is 0, and the tens only when the hundreds is 0 as well.
    ''' Example: 7 pads to 007 and shows 10n, 10n, 107; 105 shows 101, 100, 105.
    ''' </summary>
    Sub デジタル表示()

        Dim digits As String = Lb1_a.Text
        ' Every digit is replaced below, so the images shown until now are disposed at the end.
        Dim oldImages() As Image = {PB01.Image, PB02.Image, PB03.Image}

        ' Padding to three characters keeps the three Substring calls valid for one- and two-digit
        ' values.
        digits = digits.PadLeft(3, "0"c)

        Dim B1, B2, B3 As Integer
        Dim B21, B22, B23 As String

        B1 = digits.Substring(2, 1)
        B2 = digits.Substring(1, 1)
        B3 = digits.Substring(0, 1)

        B21 = "/images/100.gif"
        B22 = "/images/101.gif"
        B23 = "/images/102.gif"

        Dim B24 As String = "/images/103.gif"
        Dim B25 As String = "/images/104.gif"
        Dim B26 As String = "/images/105.gif"
        Dim B27 As String = "/images/106.gif"
        Dim B28 As String = "/images/107.gif"
        Dim B29 As String = "/images/108.gif"
        Dim B30 As String = "/images/109.gif"

        Dim B11 As String = "/images/10n.gif"

        If B1 = 0 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B21)
        ElseIf B1 = 1 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B22)
        ElseIf B1 = 2 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B23)
        ElseIf B1 = 3 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B24)
        ElseIf B1 = 4 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B25)
        ElseIf B1 = 5 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B26)
        ElseIf B1 = 6 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B27)
        ElseIf B1 = 7 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B28)
        ElseIf B1 = 8 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B29)
        ElseIf B1 = 9 Then
            PB01.Image = System.Drawing.Image.FromFile(Application.StartupPath & B30)
        End If

        If B2 = 0 Then
            If B3 = 0 Then
                PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B11)
            Else
                PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B21)
            End If

        ElseIf B2 = 1 Then
            PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B22)
        ElseIf B2 = 2 Then
            PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B23)
        ElseIf B2 = 3 Then
            PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B24)
        ElseIf B2 = 4 Then
            PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B25)
        ElseIf B2 = 5 Then
            PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B26)
        ElseIf B2 = 6 Then
            PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B27)
        ElseIf B2 = 7 Then
            PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B28)
        ElseIf B2 = 8 Then
            PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B29)
        ElseIf B2 = 9 Then
            PB02.Image = System.Drawing.Image.FromFile(Application.StartupPath & B30)

        End If

        If B3 = 0 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B11)
        ElseIf B3 = 1 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B22)
        ElseIf B3 = 2 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B23)
        ElseIf B3 = 3 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B24)
        ElseIf B3 = 4 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B25)
        ElseIf B3 = 5 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B26)
        ElseIf B3 = 6 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B27)
        ElseIf B3 = 7 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B28)
        ElseIf B3 = 8 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B29)
        ElseIf B3 = 9 Then
            PB03.Image = System.Drawing.Image.FromFile(Application.StartupPath & B30)
        End If

        For Each oldImage As Image In oldImages
            oldImage.Dispose()
        Next

    End Sub

    ''' <summary>
    ''' The delegate lets the serial event pass each byte to Rx_Main on the form's thread.
    ''' </summary>
    Delegate Sub MyDelegate(ByVal RxData As Integer)

    ''' <summary>
    ''' SerialPort raises DataReceived on a worker thread, so each byte read is passed to Rx_Main
    ''' through Invoke. Invoke runs Rx_Main on the UI thread and waits for it to finish, so bytes
    ''' are handled one at a time in the order they arrived.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Dim func As New MyDelegate(AddressOf Rx_Main)

        Dim readSize As Integer

        ' BytesToRead may be 0; the buffer is then empty and nothing is invoked.
        readSize = SerialPort1.BytesToRead

        Dim rxBuf(readSize - 1) As Byte

        Try

            SerialPort1.Read(rxBuf, 0, readSize)

            For i As Integer = 0 To rxBuf.Length - 1
                Invoke(func, New Object() {rxBuf(i)})
            Next

        Catch ex As Exception

            '例外が起きた時に実行されます
        End Try

    End Sub

    ''' <summary>
    ''' Handles one received byte. Until the board answers with 180, nothing is counted. That byte
    ''' sets Lb_com4 to 1, which lets Tx_Data send, lets Timer3 complete the connection and starts
    ''' the counting here. Because the 180 test comes after the counting, the byte that completes
    ''' the handshake is not itself added. After that, each group of 10 bytes shows its sum with an
    ''' Hz suffix: ten bytes of 6 give 60Hz, then the sum and count restart from 0.
    ''' </summary>
    Private Sub Rx_Main(ByVal SP1Data As Integer)

        Dim rxByte As Byte = SP1Data
        Dim sum, received As Integer

        ' The latest byte is shown every time, whether or not the handshake has happened.
        Lb_TxM.Text = rxByte

        If Lb_com4.Text = 1 Then

            sum = Lb_Tx1a.Text
            received = Lb_Tx1b.Text

            sum = sum + rxByte

            received = received + 1

            If received = 10 Then

                Tx_TB2.Text = sum & "Hz"

                sum = 0
                received = 0

            End If

            Lb_Tx1a.Text = sum
            Lb_Tx1b.Text = received

        End If

        If rxByte = 180 Then

            Lb_com4.Text = 1

        End If

    End Sub

    ''' <summary>
    ''' Handshake watchdog started by Bt_sport_Click, with Lb_T3a counting its ticks. On the 2nd
    ''' tick it sends the single byte 251. On the 20th it gives up, closes the port and shows an
    ''' error. On any other tick, a set Lb_com4 counts as success: it shows the on image and stops
    ''' the timer. Because the count tests come first, a reply noticed only on tick 20 is not
    ''' accepted.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        Dim count As Integer = 0

        count = Lb_T3a.Text

        count = count + 1

        Lb_T3a.Text = count

        If count = 2 Then

            Try

                SerialPort1.Parity = IO.Ports.Parity.None
                Dim handshake(0) As Byte
                handshake(0) = 251

                SerialPort1.Write(handshake, 0, handshake.Length)

            Catch ex As Exception

            End Try


        ElseIf count = 20 Then


            Timer3.Enabled = False
            Bt_sport.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/p_off.gif")

            Try
                SerialPort1.Close()


            Catch ex As Exception

                MessageBox.Show(ex.Message, "エラー")

            End Try
            MessageBox.Show("パワー基板と通信確認ができませんでした", "接続エラー")
            Tx_com1.Text = ""

        ElseIf Lb_com4.Text = 1 Then

            Bt_sport.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/p_on.gif")

            Timer3.Enabled = False


        End If

    End Sub

    ''' <summary>
    ''' Mirrors the TrackBar into Lb_TB1, which Tx_Data sends as the third frame byte, and shows the
    ''' value padded to three digits, for example 7 as 007.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        Dim padded As String = TrackBar1.Value.ToString

        Lb_TB1.Text = TrackBar1.Value

        padded = padded.PadLeft(3, "0"c)
        Tx_TB1.Text = "バー数値 = " & padded

    End Sub


    ''' <summary>
    ''' One MCI alias is shared by both sections, so only one file can be open at a time; 音楽停止 must
    ''' close it before another open under the same alias can succeed.
    ''' </summary>
    Dim aliasName As String = "MediaFile"


    ''' <summary>
    ''' Sends an MCI command string through winmm; a return value of 0 means success, and that is
    ''' the only result the code here tests.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("winmm.dll", EntryPoint:="mciSendString", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Private Shared Function mciSendString(
   ByVal command As String,
   ByVal buffer As System.Text.StringBuilder,
   ByVal bufferSize As Integer,
   ByVal hwndCallback As System.IntPtr
    ) As Integer
    End Function

    ''' <summary>
    ''' Lists the files in the MP3 folder, which is resolved against the current working directory
    ''' rather than Application.StartupPath, where the images are loaded from. GetFiles throws if
    ''' that folder does not exist.
    ''' </summary>
    Private Sub MP3_List()

        ListBox2.Items.Clear()
        Dim di As New DirectoryInfo("MP3")
        ListBox2.Items.AddRange(di.GetFiles)

    End Sub

    ''' <summary>
    ''' The same listing, for the second section's list.
    ''' </summary>
    Private Sub MP3_List2()

        ListBox3.Items.Clear()
        Dim di As New DirectoryInfo("MP3")
        ListBox3.Items.AddRange(di.GetFiles)

    End Sub

    ''' <summary>
    ''' Opens the selected file under the shared alias and starts playback; MCI plays in the
    ''' background, so the call returns at once. If the open fails, for example because the alias is
    ''' still open, nothing plays and no message is shown.
    ''' </summary>
    Private Sub 音楽１再生()

        If ListBox2.SelectedIndex = -1 Then

            MsgBox("MP3ファイルを選択して下さい",, "エラー")
            Exit Sub

        End If

        ' The file path is built by prefixing MP3/ to the item's displayed text.
        Dim fileName2 As String = ListBox2.Text

        Dim fileName As String = "MP3/" & fileName2


        ' The path is wrapped in quotes so that a file name with spaces stays one argument of the
        ' MCI command.
        Dim sCmd As String = "open " & """" & fileName & """" & " alias " & aliasName

        If mciSendString(sCmd, Nothing, 0, IntPtr.Zero) <> 0 Then
            Exit Sub
        End If

        sCmd = "play " & aliasName
        mciSendString(sCmd, Nothing, 0, IntPtr.Zero)


    End Sub


    ''' <summary>
    ''' Same as 音楽１再生, but for the file selected in ListBox3, which belongs to the second section.
    ''' </summary>
    Private Sub 音楽２再生()

        If ListBox3.SelectedIndex = -1 Then

            MsgBox("MP3ファイルを選択して下さい",, "エラー")
            Exit Sub

        End If

        Dim fileName2 As String = ListBox3.Text
        Dim fileName As String = "MP3/" & fileName2

        Dim sCmd As String = "open " & """" & fileName & """" & " alias " & aliasName

        If mciSendString(sCmd, Nothing, 0, IntPtr.Zero) <> 0 Then
            Exit Sub
        End If

        sCmd = "play " & aliasName
        mciSendString(sCmd, Nothing, 0, IntPtr.Zero)

    End Sub
    ''' <summary>
    ''' Stops and then closes the alias, freeing it for the next open; when nothing is open, both
    ''' commands return a nonzero result that is ignored.
    ''' </summary>
    Private Sub 音楽停止()
        Dim sCmd As String = "stop " & aliasName
        mciSendString(sCmd, Nothing, 0, IntPtr.Zero)
        sCmd = "close " & aliasName
        mciSendString(sCmd, Nothing, 0, IntPtr.Zero)
    End Sub

    Private Sub Bt_PP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PP.Click

        ' Stopping first frees the shared alias; otherwise the open in 音楽２再生 would fail while
        ' another file is still open.
        Call 音楽停止()
        Call 音楽２再生()

    End Sub

    ''' <summary>
    ''' Ends a running program: it stops the music, turns off Timer5 and gives control of the power
    ''' back to Timer1. Unlike Bt_PA2_Click, it keeps the current power and the lamp images.
    ''' </summary>
    Private Sub Bt_PS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_PS.Click

        Call 音楽停止()

        Bt_PA.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/st_off.gif")
        Timer5.Enabled = False
        Timer1.Enabled = True

    End Sub

    Private Sub MS()

    End Sub


    ''' <summary>
    ''' Parses the program settings into labels that Timer5, 加速 and 減速 read: the lower and upper
    ''' power limits, the ramp rate, and two hold durations per section counted in Timer5 ticks. If
    ''' any field fails to parse, all seven fields reset to the defaults 0, 50, 1 and 10. Afterwards
    ''' only the limits and the rate are range checked: a lower limit outside 0 to 50 becomes 0, an
    ''' upper limit above 100 becomes 50, and a rate outside 0 to 100 becomes 1.
    ''' </summary>
    Private Sub 入力値検査()


        Dim lower As Integer = 0
        Dim upper As Integer = 0
        Dim rate As Integer = 0

        Dim AU11 As Integer = 0   '1/10秒
        Dim AU12 As Integer = 0   '1/10秒

        Dim AU21 As Integer = 0   '1/10秒
        Dim AU22 As Integer = 0   '1/10秒

        Try

            lower = CInt(TB_PB1.Text)

            upper = CInt(TB_PB2.Text)

            rate = CInt(TB_PB3.Text)

            AU11 = CInt(Tx_AU1_1.Text)

            AU12 = CInt(Tx_AU1_2.Text)

            AU21 = CInt(Tx_AU2_1.Text)

            AU22 = CInt(Tx_AU2_2.Text)


            Lb_PB1.Text = lower

            Lb_PB2.Text = upper

            Lb_PB3.Text = rate

            Lb_AU1_1.Text = AU11
            Lb_AU1_2.Text = AU12
            Lb_AU2_1.Text = AU21
            Lb_AU2_2.Text = AU22


        Catch ex As Exception

            lower = 0
            upper = 50
            rate = 1

            AU11 = 10   '1/10秒
            AU12 = 10   '1/10秒

            AU21 = 10   '1/10秒
            AU22 = 10   '1/10秒


            TB_PB1.Text = lower

            TB_PB2.Text = upper

            TB_PB3.Text = rate

            Lb_PB1.Text = lower

            Lb_PB2.Text = upper

            Lb_PB3.Text = rate

            Tx_AU1_1.Text = AU11
            Tx_AU1_2.Text = AU12
            Tx_AU2_1.Text = AU21
            Tx_AU2_2.Text = AU22


            Lb_AU1_1.Text = AU11
            Lb_AU1_2.Text = AU12
            Lb_AU2_1.Text = AU21
            Lb_AU2_2.Text = AU22

        End Try

        If lower < 0 Or lower > 50 Then


            lower = 0
            Lb_PB1.Text = lower
            TB_PB1.Text = lower

        End If

        If upper > 100 Then


            upper = 50
            Lb_PB2.Text = upper
            TB_PB2.Text = upper


        End If

        If rate < 0 Or rate > 100 Then


            rate = 1
            Lb_PB3.Text = rate
            TB_PB3.Text = rate


        End If


    End Sub

    ''' <summary>
    ''' Raises Lb1_a by 1 toward the upper limit Lb_PB2, with Lb_PA2 as a delay counter and Lb_PB3
    ''' as the rate. A rate of 0 steps on every call. Otherwise the counter runs from 0 up to the
    ''' rate, and the step happens on the call that finds the two equal, giving one step every rate
    ''' + 1 calls. Example with rate 2 and Timer5 at 100 ms: steps come on calls 3, 6 and 9, one
    ''' every 300 ms. At the limit, or above it, the phase moves from 1 to 2 or from 6 to 7.
    ''' </summary>
    Private Sub 加速()

        Dim delay As Integer = Lb_PA2.Text
        Dim power As Integer = Lb1_a.Text
        Dim upper As Integer = Lb_PB2.Text '強度上限

        If Lb_PB3.Text = 0 Then

            If power > upper Then

                Lb_powS.Text = 0

                ' Resetting Lb_PA2 matters because the hold phase that follows counts its duration
                ' from 0 in the same label.
                Lb_PA2.Text = 0
                If Lb_PF1.Text = 1 Then
                    Lb_PF1.Text = 2
                ElseIf Lb_PF1.Text = 6 Then
                    Lb_PF1.Text = 7

                End If


            Else

                power = power + 1
                Lb1_a.Text = power

                If power = upper Then

                    Lb_powS.Text = 0
                    Lb_PA2.Text = 0
                    If Lb_PF1.Text = 1 Then
                        Lb_PF1.Text = 2
                    ElseIf Lb_PF1.Text = 6 Then
                        Lb_PF1.Text = 7

                    End If


                End If


            End If

        Else

            If Lb_PB3.Text = delay Then

                delay = 0

                If power > upper Then

                    Lb_powS.Text = 0
                    Lb_PA2.Text = 0
                    If Lb_PF1.Text = 1 Then
                        Lb_PF1.Text = 2
                    ElseIf Lb_PF1.Text = 6 Then
                        Lb_PF1.Text = 7
                    End If


                Else

                    '強度が上限に達した時

                    power = power + 1
                    Lb1_a.Text = power

                    If power = upper Then

                        Lb_powS.Text = 0
                        Lb_PA2.Text = 0
                        If Lb_PF1.Text = 1 Then
                            Lb_PF1.Text = 2
                        ElseIf Lb_PF1.Text = 6 Then
                            Lb_PF1.Text = 7
                        End If

                    End If

                End If

            Else

                delay = delay + 1

            End If


            ' The counter is saved back into Lb_PA2 so the delay carries over between Timer5
            ' ticks.
            Lb_PA2.Text = delay

        End If

    End Sub

    ''' <summary>
    ''' Mirror of 加速. It lowers Lb1_a by 1 toward the lower limit Lb_PB1 at the same rate and
    ''' advances the phase from 3 to 4 or from 8 to 9; at the limit it takes no step, so the power
    ''' never goes below it.
    ''' </summary>
    Private Sub 減速()

        Dim delay As Integer = Lb_PA2.Text
        Dim power As Integer = Lb1_a.Text
        Dim lower As Integer = Lb_PB1.Text

        If Lb_PB3.Text = 0 Then

            ' A power already at or below the floor ends the phase without a step, and the counter
            ' reset lets the following hold phase count from 0.
            If power <= lower Then

                Lb_powS.Text = 0

                Lb_PA2.Text = 0
                If Lb_PF1.Text = 3 Then
                    Lb_PF1.Text = 4
                ElseIf Lb_PF1.Text = 8 Then
                    Lb_PF1.Text = 9

                End If


            Else

                power = power - 1
                Lb1_a.Text = power

                If power = lower Then

                    Lb_powS.Text = 0

                    Lb_PA2.Text = 0
                    If Lb_PF1.Text = 3 Then
                        Lb_PF1.Text = 4
                    ElseIf Lb_PF1.Text = 8 Then
                        Lb_PF1.Text = 9

                    End If

                End If

            End If


        Else

            ' Same timing as 加速: one step every rate + 1 calls, with the counter saved back to
            ' Lb_PA2 below.
            If Lb_PB3.Text = delay Then

                delay = 0

                If power <= lower Then      '最下限以下のとき


                    Lb_powS.Text = 0
                    Lb_PA2.Text = 0
                    If Lb_PF1.Text = 3 Then
                        Lb_PF1.Text = 4
                    ElseIf Lb_PF1.Text = 8 Then
                        Lb_PF1.Text = 9

                    End If


                Else

                    power = power - 1
                    Lb1_a.Text = power

                    If power = lower Then

                        Lb_powS.Text = 0
                        Lb_PA2.Text = 0
                        If Lb_PF1.Text = 3 Then
                            Lb_PF1.Text = 4
                        ElseIf Lb_PF1.Text = 8 Then
                            Lb_PF1.Text = 9

                        End If

                    End If

                End If

            Else

                delay = delay + 1

            End If


            Lb_PA2.Text = delay

        End If

    End Sub

    Private Sub BT_PA_Click(sender As Object, e As EventArgs) Handles Bt_PA.Click

        ' Starts the two-section program. A checked music box sets Lb_MF to 1, which makes the
        ' music phase skip playback. An unchecked box requires a selected file and derives the
        ' music phase length in Timer5 ticks from the file's size. A missing selection shows a
        ' message and sets Start2 to 0, so the program does not start.
        Dim Start2 As Byte = 1

        Call L_CLR()

        '?区間1  1 区間1音楽スタート

        If Cb_MF1.Checked = False Then
            Lb_MF1.Text = 0
        Else
            Lb_MF1.Text = 1
        End If

        '↓区間2 1 区間1音楽スタート

        If Cb_MF2.Checked = False Then
            Lb_MF2.Text = 0
        Else
            Lb_MF2.Text = 1
        End If


        '?区間1 他
        If Lb_MF1.Text = 0 Then

            If ListBox2.SelectedIndex = -1 Then

                MsgBox("MP3ファイルを選択して下さい",, "区間１側 エラー")
                Start2 = 0
            Else
                '区間１

                Dim fileName2 As String = ListBox2.Text
                Dim fileName As String = "MP3/" & fileName2

                ' GetFileInfo resolves the relative path against the current directory, the same
                ' folder MP3_List read.
                Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fileName)

                Dim FLs As Integer = fi.Length

                ' The / operator gives a Double, which is rounded back to Integer, so the length
                ' is the file size divided by 1630, rounded to a whole tick; for example, 163000
                ' bytes give 100 ticks.
                FLs = FLs / 1630

                Lb_PA1_1.Text = FLs

            End If

        End If


        '↓区間2 他
        If Lb_MF2.Text = 0 Then

            If ListBox3.SelectedIndex = -1 Then

                MsgBox("MP3ファイルを選択して下さい",, "区間２側 エラー")
                Start2 = 0
            Else

                Dim fileName2 As String = ListBox3.Text
                Dim fileName As String = "MP3/" & fileName2

                Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fileName)

                Dim FLs As Integer = fi.Length

                FLs = FLs / 1630

                Lb_PA1_2.Text = FLs

            End If

        End If


        ' Starting hands the power from Timer1 to Timer5: the settings are validated, the power
        ' jumps to the lower limit and is shown and sent at once, and the phase and counter
        ' restart from 0.
        If Start2 = 1 Then

            Timer1.Enabled = False

            Call 入力値検査()

            Lb1_a.Text = Lb_PB1.Text '初期値を書き込む
            デジタル表示()
            Tx_Data()

            Lb_PA2.Text = 0
            Lb_PF1.Text = 0

            ' The 100 ms interval is the unit for every duration: the music length, the hold times
            ' and the ramp delay are all counted in these ticks.
            Timer5.Interval = 100
            Timer5.Enabled = True

            Bt_PA.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/st_on.gif")


        End If

    End Sub

    ''' <summary>
    ''' Runs one step of the program held in Lb_PF1. Phase 0 plays section 1's music, 1 ramps up, 2
    ''' holds at the top, 3 ramps down and 4 holds at the bottom; phases 5 to 9 do the same for
    ''' section 2, and 10 returns to 0, so the program loops until stopped. Each phase swaps its
    ''' lamp images, and every tick ends by refreshing the digits and sending a frame. Phases are
    ''' tested from 9 down to 0, so a phase entered during a tick does not also run in that tick.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick

        Dim count As Integer

        '区間２
        If Lb_PF1.Text = 9 Then

            Pb4.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/G_F.gif")
            Pb5.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/ST_N.gif")

            ' A hold counts Lb_PA2 up from 0 on each tick and ends on the tick that finds it equal
            ' to the set duration, so a duration of 10 lasts 11 ticks.
            If Lb_AU2_2.Text = Lb_PA2.Text Then

                Lb_PF1.Text = 10

                Lb_PA2.Text = 0

                ' When Lb_PU1 has been set by Bt_PA3, the end of each section's bottom hold flips
                ' the direction and sends it at once, so the next section runs the other way.
                If Lb_PU1.Text = 1 Then

                    If Lb_FR.Text = 1 Then

                        Lb_FR.Text = 0

                        PB_F.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/F_ON.gif")
                        PB_R.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/R_OFF.gif")


                    ElseIf Lb_FR.Text = 0 Then

                        Lb_FR.Text = 1
                        PB_F.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/F_OFF.gif")
                        PB_R.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/R_ON.gif")

                    End If

                    Tx_Data()

                End If

            Else

                '区間２強度up
                count = Lb_PA2.Text
                count = count + 1
                Lb_PA2.Text = count

            End If

        End If

        If Lb_PF1.Text = 8 Then

            Pb3.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/S_F.gif")
            Pb4.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/G_N.gif")

            '区間２減速
            減速()
        End If

        If Lb_PF1.Text = 7 Then

            Pb3.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/S_N.gif")
            Pb2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/K_F.gif")

            '区間２強度
            If Lb_AU2_1.Text = Lb_PA2.Text Then

                Lb_PF1.Text = 8

                Lb_PA2.Text = 0

            Else

                '区間２強度up
                count = Lb_PA2.Text
                count = count + 1
                Lb_PA2.Text = count

            End If

        End If

        If Lb_PF1.Text = 6 Then

            Pb1.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/M_F.gif")
            Pb2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/K_N.gif")

            '区間２ 加速
            加速()

        End If

        If Lb_PF1.Text = 5 Then

            Pa5.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/ST_F.gif")
            Pb1.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/M_N.gif")



            ' Lb_MF2 is 0 before the music starts, 2 while it plays and 1 when music is switched
            ' off. It returns to 0 after playback so the next loop plays the music again. The tick
            ' that starts playback does not count, so the phase lasts the computed length plus one
            ' tick.
            If Lb_MF2.Text = 0 Then
                Call 音楽２再生()
                Lb_MF2.Text = 2

            ElseIf Lb_MF2.Text = 2 Then

                count = Lb_PA2.Text
                count = count + 1
                Lb_PA2.Text = count

                If Lb_PA1_2.Text = Lb_PA2.Text Then

                    Call 音楽停止()
                    Lb_MF2.Text = 0
                    Lb_PA2.Text = 0
                    Lb_PF1.Text = 6

                End If

            ElseIf Lb_MF2.Text = 1 Then

                Lb_PF1.Text = 6

            End If

        End If

        If Lb_PF1.Text = 4 Then

            Pa4.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/G_F.gif")
            Pa5.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/ST_N.gif")

            ' The bottom hold for section 1; when it ends, the program moves to section 2's music
            ' and may flip the direction, as in phase 9.
            If Lb_AU1_2.Text = Lb_PA2.Text Then

                Lb_PF1.Text = 5

                Lb_PA2.Text = 0

                If Lb_PU1.Text = 1 Then

                    If Lb_FR.Text = 1 Then

                        Lb_FR.Text = 0
                        PB_F.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/F_ON.gif")
                        PB_R.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/R_OFF.gif")

                    ElseIf Lb_FR.Text = 0 Then

                        Lb_FR.Text = 1
                        PB_F.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/F_OFF.gif")
                        PB_R.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/R_ON.gif")

                    End If

                    Tx_Data()

                End If

            Else

                '区間１強度up
                count = Lb_PA2.Text
                count = count + 1
                Lb_PA2.Text = count

            End If

        End If

        If Lb_PF1.Text = 3 Then

            Pa3.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/S_F.gif")
            Pa4.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/G_N.gif")

            '区間１減速
            減速()
        End If

        If Lb_PF1.Text = 2 Then

            Pa3.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/S_N.gif")
            Pa2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/K_F.gif")

            '区間１強度
            If Lb_AU1_1.Text = Lb_PA2.Text Then

                Lb_PF1.Text = 3

                Lb_PA2.Text = 0

            Else

                '区間１強度up
                count = Lb_PA2.Text
                count = count + 1
                Lb_PA2.Text = count

            End If

        End If

        If Lb_PF1.Text = 1 Then

            Pa1.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/M_F.gif")
            Pa2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/K_N.gif")

            '区間１ 加速
            加速()

        End If

        ' Phase 0 is section 1's music, handled like phase 5 but with Lb_MF1 and the length in
        ' Lb_PA1_1; it is also the first phase after a start.
        If Lb_PF1.Text = 0 Then

            Pb5.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/ST_F.gif")
            Pa1.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/M_N.gif")

            If Lb_MF1.Text = 0 Then
                Call 音楽１再生()
                Lb_MF1.Text = 2

            ElseIf Lb_MF1.Text = 2 Then

                count = Lb_PA2.Text
                count = count + 1
                Lb_PA2.Text = count

                If Lb_PA1_1.Text = Lb_PA2.Text Then

                    Call 音楽停止()
                    Lb_MF1.Text = 0
                    Lb_PA2.Text = 0
                    Lb_PF1.Text = 1

                End If

            ElseIf Lb_MF1.Text = 1 Then

                Lb_PF1.Text = 1

            End If

        End If

        ' Tested last, so the loop restarts at phase 0 on the following tick, with Lb_PA2 already
        ' reset by phase 9.
        If Lb_PF1.Text = 10 Then

            Lb_PF1.Text = 0

        End If

        デジタル表示()
        Tx_Data()

    End Sub

    ''' <summary>
    ''' Resets all ten lamps, five per section, to their _F images; it runs on load and whenever a
    ''' program is started or cleared, so no lamp from an earlier run stays changed.
    ''' </summary>
    Private Sub L_CLR()

        Pa1.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/M_F.gif")
        Pa2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/K_F.gif")
        Pa3.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/S_F.gif")
        Pa4.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/G_F.gif")
        Pa5.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/ST_F.gif")
        Pb1.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/M_F.gif")
        Pb2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/K_F.gif")
        Pb3.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/S_F.gif")
        Pb4.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/G_F.gif")
        Pb5.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/ST_F.gif")

    End Sub

    ''' <summary>
    ''' Aborts and clears the program: the lamps reset, power 0 is shown and sent at once, the music
    ''' stops and control returns to Timer1. Lb_PF1 keeps its value, but BT_PA_Click sets it to 0
    ''' before the next start.
    ''' </summary>
    Private Sub Bt_PA2_Click(sender As Object, e As EventArgs) Handles Bt_PA2.Click

        Call L_CLR()

        Bt_PA.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/st_off.gif")

        Lb1_a.Text = 0

        Call 音楽停止()

        デジタル表示()
        Tx_Data()

        Timer5.Enabled = False
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Toggles Lb_PU1, the option that makes phases 4 and 9 flip the direction at the end of each
    ''' section.
    ''' </summary>
    Private Sub Bt_PA3_Click(sender As Object, e As EventArgs) Handles Bt_PA3.Click

        If Lb_PU1.Text = 0 Then

            Lb_PU1.Text = 1

            Bt_PA3.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/U_N.gif")

        ElseIf Lb_PU1.Text = 1 Then

            Lb_PU1.Text = 0

            Bt_PA3.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/U_F.gif")

        End If

    End Sub

End Class
