''' <summary>
''' The limits, branches and error paths that the window's features rest on.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub ManualPowerIsCappedBrakesToTheFloorOrZeroAndStopHoldsZero()
        ' Accelerating from 99 by a step of 2 is capped at 100. Braking from 21 toward a floor of
        ' 20 stops at 20 rather than 19, and with floor 0, braking from 1 reaches 0.
        Using form = Open()
            form.Lb1_a.Text = "99"
            Mouse(form.Bt_powU, "OnMouseDown")
            Tick(form.Timer1)
            Assert.Equal("100", form.Lb1_a.Text)
            Mouse(form.Bt_powU, "OnMouseUp")
            form.TB_Z1.Text = "20"
            form.Lb1_a.Text = "21"
            Mouse(form.Bt_powD, "OnMouseDown")
            Tick(form.Timer1, 2)
            Assert.Equal("20", form.Lb1_a.Text)
            form.TB_Z1.Text = "0"
            form.Lb1_a.Text = "1"
            Mouse(form.Bt_powD, "OnMouseDown")
            Tick(form.Timer1)
            Assert.Equal("0", form.Lb1_a.Text)
            Mouse(form.Bt_powD, "OnMouseUp")
            ' Stop sets the power to 0 and keeps it there over later ticks, but a new accelerate
            ' press still raises it from 0 to 2.
            form.Lb1_a.Text = "30"
            form.Bt_powS.PerformClick()
            Tick(form.Timer1, 2)
            Assert.Equal("0", form.Lb1_a.Text)
            Mouse(form.Bt_powU, "OnMouseDown")
            Tick(form.Timer1)
            Assert.Equal("2", form.Lb1_a.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectReportsNoPortAFailedOpenAndNoAnswer()
        ' With no port selected, connect only shows a message. With the board present, the port
        ' opens and 251 goes out; with no reply, twenty Timer3 ticks report the failure and close
        ' the port.
        Using form = Open()
            Assert.Equal("COMポートエラー: 接続先がありません", Messages(AddressOf form.Bt_sport.PerformClick))
            Using board As New Board()
                ClickThePortAndPressConnect(form)
                Assert.True(form.SerialPort1.IsOpen)
                Assert.Equal("接続エラー: パワー基板と通信確認ができませんでした", Messages(Sub() Tick(form.Timer3, 20)))
                Assert.Equal({251}, board.Take(1))
            End Using
            ' With the board gone, the port is closed and the connection text is empty; connecting
            ' again to the vanished port gives another "エラー: " message.
            Assert.False(form.SerialPort1.IsOpen)
            Assert.Equal("", form.Tx_com1.Text)
            Assert.StartsWith("エラー: ", Messages(AddressOf form.Bt_sport.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticFieldsResetAllOnABadOneAndEachOnItsBound()
        ' The bad rate "x" resets every automatic field to its default: lower 0, upper 50, rate 1
        ' and each time 10. Later out-of-range values (51, 101, -1) each fall back to their own
        ' default, while an in-range 50 stays.
        Using form = Open()
            Fields(form, "5", "60", "x", "3")
            form.Bt_PA.PerformClick()
            Assert.Equal({"0", "50", "1", "10", "10", "10", "10"}, {form.TB_PB1.Text, form.TB_PB2.Text, form.TB_PB3.Text, form.Tx_AU1_1.Text, form.Tx_AU1_2.Text, form.Tx_AU2_1.Text, form.Lb_AU2_2.Text})
            form.Bt_PA2.PerformClick()
            Fields(form, "51", "101", "101")
            form.Bt_PA.PerformClick()
            Assert.Equal({"0", "50", "1"}, {form.Lb_PB1.Text, form.Lb_PB2.Text, form.Lb_PB3.Text})
            form.Bt_PA2.PerformClick()
            Fields(form, "-1", "50", "-1")
            form.Bt_PA.PerformClick()
            Assert.Equal({"0", "50", "1"}, {form.Lb_PB1.Text, form.Lb_PB2.Text, form.Lb_PB3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub RampsStepEveryRatePlusOneTicksAndAdvanceAtOrBeyondTheLimit()
        ' With rate 1, the power changes every second tick (rate + 1). A phase ends as soon as the
        ' power reaches its limit, and with hold 0 the hold phase lasts a single tick.
        Using form = Open()
            Fields(form, "0", "2", "1")
            form.Bt_PA.PerformClick()
            Assert.Equal("0/1 0/1 1/1 1/1 2/2 2/3 2/3 1/3 1/3 0/4", Run(form, 10))
            form.Bt_PA2.PerformClick()
            ' With the upper limit 20 below the lower limit 30, every ramp is already at or past
            ' its limit, so each tick moves to the next phase and the power stays at 30.
            Fields(form, "30", "20", "0")
            form.Bt_PA.PerformClick()
            ' Braking that starts at the lower limit ends there, not a step below it.
            Assert.Equal("30/1 30/2 30/3 30/4", Run(form, 4))
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticStartNeedsAFileForEachSectionWithMusic()
        ' Both sections expect music at start, and neither has a file selected, so each section
        ' reports its own error and Timer5 never starts.
        Using form = Open("a.mp3")
            Assert.Equal("区間１側 エラー: MP3ファイルを選択して下さい / 区間２側 エラー: MP3ファイルを選択して下さい", Messages(AddressOf form.Bt_PA.PerformClick))
            Assert.False(form.Timer5.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SectionMusicPlaysForTheFileSizeOver1630Ticks()
        ' A 16,300-byte file gives 16300 / 1630 = 10 ticks, shown as "10". The alias stays open
        ' for those ten Timer5 ticks in phase 0; the eleventh tick closes it and moves to phase 1.
        Using form = Open("a.mp3")
            form.ListBox2.SelectedIndex = 0
            form.Cb_MF2.Checked = True
            form.Bt_PA.PerformClick()
            Assert.Equal("10", form.Lb_PA1_1.Text)
            Tick(form.Timer5, 10)
            Assert.True(AliasIsOpen())
            Assert.Equal("0", form.Lb_PF1.Text)
            Tick(form.Timer5)
            Assert.Equal("1", form.Lb_PF1.Text)
            Assert.False(AliasIsOpen())
        End Using
    End Sub

    <Fact>
    Public Sub StopKeepsTheAutomaticPowerAndClearSendsZero()
        ' Stop leaves the automatic power of 5 in place and hands control back to Timer1. After
        ' the clear button, the board receives two frames with power 5 and then one with power 0.
        Using board As New Board(), form = Open()
            Connect(form, board)
            Fields(form, "5", "50", "0")
            form.Bt_PA.PerformClick()
            form.BT_PS.PerformClick()
            Assert.Equal("5", form.Lb1_a.Text)
            Assert.True(form.Timer1.Enabled And Not form.Timer5.Enabled)
            form.Bt_PA.PerformClick()
            form.Bt_PA2.PerformClick()
            Assert.True(form.Timer1.Enabled And Not form.Timer5.Enabled)
            Assert.Equal({250, 5, 0, 0, 250, 5, 0, 0, 250, 0, 0, 0}, board.Take(12))
        End Using
    End Sub

End Class
