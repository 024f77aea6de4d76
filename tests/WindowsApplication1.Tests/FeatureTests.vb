''' <summary>
''' One test for each thing the window does, through Form1 as the program starts it.
''' </summary>
Public Class FeatureTests

    ''' <summary>
    ''' Sorts the displayed texts, so the checks hold whatever order the form adds the files in;
    ''' Open("b.mp3", "a.mp3") still gives {"a.mp3", "b.mp3"}.
    ''' </summary>
    Private Shared Function Names(list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(item) list.GetItemText(item)).OrderBy(Function(name) name).ToArray()
    End Function

    <Fact>
    Public Sub StartShowsPowerZeroTheStepFieldsTheMusicAndThePorts()
        ' The board is created before the form, so its port link already exists when the form
        ' first lists the ports; the list check pumps messages for up to five seconds.
        Using board As New Board(), form = Open("b.mp3", "a.mp3")
            Assert.Equal("0", form.Lb1_a.Text)
            Assert.Equal({"2", "0"}, {form.TB_Z0.Text, form.TB_Z1.Text})
            Assert.Equal({"a.mp3", "b.mp3"}, Names(form.ListBox2))
            Assert.Equal({"a.mp3", "b.mp3"}, Names(form.ListBox3))
            Assert.True(form.Timer1.Enabled)
            Assert.True(PumpUntil(Function() form.ListBox1.Items.Contains(Board.Port)))
        End Using
    End Sub

    <Fact>
    Public Sub PortListIsRebuiltWhenThePortCountChanges()
        ' The form opens with no board, then each Timer2 tick rebuilds the list: first with the
        ' link present, then after the board is disposed and its link is gone.
        Using form = Open()
            Using board As New Board()
                Tick(form.Timer2)
                Assert.Contains(Board.Port, form.ListBox1.Items.Cast(Of String)())
            End Using
            Tick(form.Timer2)
            Assert.DoesNotContain(Board.Port, form.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ConnectsAfterTheBoardAnswersTheHandshakeAndDisconnects()
        Using board As New Board(), form = Open()
            Connect(form, board)
            Assert.Equal(Board.Port & " に接続中", form.Tx_com1.Text)
            Assert.Equal("1", form.Lb_com4.Text)
            ' Disconnecting closes the port, clears the connection text and resets the shown
            ' frequency to 0Hz.
            form.Bt_sport.PerformClick()
            Assert.False(form.SerialPort1.IsOpen)
            Assert.Equal({"", "0Hz"}, {form.Tx_com1.Text, form.Tx_TB2.Text})
            ' Connecting again waits for the handshake: the first byte out is 251, not a frame.
            ClickThePortAndPressConnect(form)
            Tick(form.Timer1)
            Assert.Equal({251}, board.Take(1))
        End Using
    End Sub

    <Fact>
    Public Sub HoldingAccelerateRaisesThePowerAndEachTickSendsAFrame()
        ' With the default step of 2 and floor of 0, three held ticks raise the power to 2, 4 and
        ' 6, and one braking tick lowers it to 4; each tick sends exactly one frame 250, power,
        ' bar, direction.
        Using board As New Board(), form = Open()
            Connect(form, board)
            Mouse(form.Bt_powU, "OnMouseDown")
            Tick(form.Timer1, 3)
            Mouse(form.Bt_powU, "OnMouseUp")
            Mouse(form.Bt_powD, "OnMouseDown")
            Tick(form.Timer1)
            Assert.Equal({250, 2, 0, 0, 250, 4, 0, 0, 250, 6, 0, 0, 250, 4, 0, 0}, board.Take(16))
        End Using
    End Sub

    <Fact>
    Public Sub ZResetsANonNumericStepAndOutOfBoundValues()
        ' A non-numeric step resets both fields to 2 and 0, even the valid floor of 30. After that
        ' each value is checked on its own bound: step 11 falls back to 2 while floor 50 stays,
        ' and step 10 stays while floor 51 falls back to 0.
        Using form = Open()
            form.TB_Z0.Text = "x"
            form.TB_Z1.Text = "30"
            Mouse(form.Bt_powU, "OnMouseDown")
            Assert.Equal({"2", "0", "2", "0"}, {form.TB_Z0.Text, form.TB_Z1.Text, form.Lb_Z0.Text, form.Lb_Z1.Text})
            form.TB_Z0.Text = "11"
            form.TB_Z1.Text = "50"
            Mouse(form.Bt_powD, "OnMouseDown")
            Assert.Equal({"2", "50"}, {form.Lb_Z0.Text, form.Lb_Z1.Text})
            form.TB_Z0.Text = "10"
            form.TB_Z1.Text = "51"
            Mouse(form.Bt_powU, "OnMouseDown")
            Assert.Equal({"10", "0", "0"}, {form.Lb_Z0.Text, form.Lb_Z1.Text, form.TB_Z1.Text})
            ' A negative step or floor would drive the power below 0, which no frame can carry.
            form.TB_Z0.Text = "-2"
            form.TB_Z1.Text = "-5"
            Mouse(form.Bt_powD, "OnMouseDown")
            Assert.Equal({"2", "0"}, {form.Lb_Z0.Text, form.Lb_Z1.Text})
        End Using
    End Sub

    <Fact>
    Public Sub DirectionToggleIsTheFramesFourthByte()
        ' Each click toggles the direction label between 0 and 1, and the next frame's last byte
        ' carries that value.
        Using board As New Board(), form = Open()
            Connect(form, board)
            form.Bt_powK.PerformClick()
            Assert.Equal("1", form.Lb_FR.Text)
            Tick(form.Timer1)
            form.Bt_powK.PerformClick()
            Tick(form.Timer1)
            Assert.Equal({250, 0, 0, 1, 250, 0, 0, 0}, board.Take(8))
        End Using
    End Sub

    <Fact>
    Public Sub BarValueIsShownPaddedAndIsTheFramesThirdByte()
        ' Timer4 shows the bar value padded to three digits, so 45 reads "045"; the next frame
        ' carries 45 unpadded as its third byte.
        Using board As New Board(), form = Open()
            Connect(form, board)
            form.TrackBar1.Value = 45
            Tick(form.Timer4)
            Assert.Equal("バー数値 = 045", form.Tx_TB1.Text)
            Tick(form.Timer1)
            Assert.Equal({250, 0, 45, 0}, board.Take(4))
        End Using
    End Sub

    <Fact>
    Public Sub TenBytesAfterTheHandshakeAreSummedIntoHertz()
        ' Ten bytes of 6 add up to 60, which the form shows as "60Hz".
        Using board As New Board(), form = Open()
            Connect(form, board)
            board.Send(6, 6, 6, 6, 6, 6, 6, 6, 6, 6)
            Assert.True(PumpUntil(Function() form.Tx_TB2.Text = "60Hz"))
        End Using
    End Sub

    <Fact>
    Public Sub PlayNeedsASectionTwoFileAndStopClosesIt()
        Using form = Open("a.mp3")
            ' Play with no file selected in ListBox3 only shows an error; once a file is selected,
            ' play opens the MediaFile alias and stop closes it.
            Assert.Equal("エラー: MP3ファイルを選択して下さい", Messages(AddressOf form.Bt_PP.PerformClick))
            form.ListBox3.SelectedIndex = 0
            form.Bt_PP.PerformClick()
            Assert.True(AliasIsOpen())
            form.BT_PS.PerformClick()
            Assert.False(AliasIsOpen())
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticModeRunsBothSectionsFlippingTheDirectionAndRepeats()
        ' With lower 0, upper 2, rate 0 and hold 1, each trace is "power/phase" per Timer5 tick.
        ' The power moves one step per tick, each hold lasts two ticks, and phases 1 to 4 run
        ' section one. The first run ends in phase 5 with the direction flipped to 1; the second
        ' ends back in phase 0 with it at 0. Timer1 is stopped while automatic mode runs.
        Using form = Open()
            Fields(form, "0", "2", "0", "1")
            form.Bt_PA3.PerformClick()
            form.Bt_PA.PerformClick()
            Assert.False(form.Timer1.Enabled)
            Assert.Equal("0/1 1/1 2/2 2/2 2/3 1/3 0/4 0/4 0/5", Run(form, 9))
            Assert.Equal("1", form.Lb_FR.Text)
            Assert.Equal("0/6 1/6 2/7 2/7 2/8 1/8 0/9 0/9 0/0", Run(form, 9))
            Assert.Equal("0", form.Lb_FR.Text)
        End Using
    End Sub

End Class
