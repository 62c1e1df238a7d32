' One test a job, through the form as the program joins it, against the card stand-in that
' stubs/run starts at $CARD_PORT with cards 1 (Bidir 4), 2 (Bidir 1) and 3 (Unidir 4).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class JobTests
    ''' <summary>
    ''' Falls back to the same name that CardStandIn links by default, so the tests and the cards
    ''' agree when CARD_PORT is unset.
    ''' </summary>
    Private ReadOnly Port As String = If(Environment.GetEnvironmentVariable("CARD_PORT"), "/dev/ttyUSB0")

    ''' <summary>
    ''' Selecting the port name fires listCOM_SelectedIndexChanged, which opens the port through
    ''' OpenSerialPort; the caller's Using block owns the returned form.
    ''' </summary>
    Private Function OpenOnStandIn() As DCshow64_Config.DCshow64_Config
        Dim form As New DCshow64_Config.DCshow64_Config()
        form.Show()
        form.listCOM.SelectedItem = Port
        Return form
    End Function

    <Fact>
    Public Sub StartTitlesWindowListsPortsAndHidesBoxes()
        Using form As New DCshow64_Config.DCshow64_Config()
            form.Show()
            Assert.Equal("DCshow64 Config - 1.100 Beta", form.Text)
            ' Every later test selects this name, so it must be among the serial port names that
            ' listCOM was filled with.
            Assert.Contains(Port, form.listCOM.Items.Cast(Of String)())
            Assert.False(form.GlobalBox.Visible)
            Assert.False(form.Out4Box.Visible)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PickingThePortOpensItAndClosingTheWindowClosesIt()
        Using form = OpenOnStandIn()
            Assert.Equal("Port is Open", form.ComStatus.Text)
            Assert.True(form.SerialPort.IsOpen)
            Assert.Equal(Port, form.SerialPort.PortName)
            ' A listed port that has since been unplugged gives a message, not a crash.
            Dim messages As Integer = 0
            ' Selecting a bad port blocks inside the modal message that OpenSerialPort shows. This
            ' timer ticks inside that message loop, then closes and counts every open form other
            ' than the main window, so the selection can return.
            Using closer As New Timer With {.Interval = 100}
                AddHandler closer.Tick, Sub()
                                            For Each shown In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                                messages += 1
                                                shown.Close()
                                            Next
                                        End Sub
                closer.Start()
                form.listCOM.Items.Add("/dev/ttyUSB9")
                ' OpenSerialPort closes the open port before it sets the new name, then Open fails
                ' and a Catch branch shows one message.
                form.listCOM.SelectedItem = "/dev/ttyUSB9"
            End Using
            Assert.Equal(1, messages)
            ' The close came before the failed Open, so no port is left open.
            Assert.False(form.SerialPort.IsOpen)
            form.Close()
            Assert.False(form.SerialPort.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub PickingACardQueriesItAndShowsItsAnswer()
        Using form = OpenOnStandIn()
            ' Index 1 is card 1, which CardStandIn builds as Bidir 4 (1 Mod 3 = 1) with firmware
            ' 2.1. Its telemetry is 241 tenths of a volt, and driver 3 reads 31 tenths of an amp
            ' and 731 tenths of a degree.
            form.CardNum.SelectedIndex = 1
            Dim sent = form.DebugSend.Text.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            ' Byte 1 is 129, which is Encode_CardNum(1) = &H81; bits &H18 of byte 3 hold the
            ' packet type, and 0 there means a query.
            Assert.Equal({"0", "129"}, sent.Take(2))
            Assert.Equal(0, CInt(sent(3)) And &H18)
            Assert.Equal("Bidir 4 Chan", form.GlobalCardType.Text)
            Assert.Equal("2.1", form.fwVersion.Text)
            Assert.Equal("24.1V", form.Volts.Text)
            Assert.Equal("3.1A", form.Amps3.Text)
            Assert.Equal("73.1ºF", form.Ftemp3.Text)
            ' These follow NewCard with n = 1: channel 10, damping 1 Mod 7 = 1 and limit (4 + 1)
            ' Mod 7 = 5. The output 3 scale of 61 percent is sent as CInt(61 * 2.55) = 156 and
            ' decodes back to 61.
            Assert.Equal(10D, form.GlobalEnChan.Value)
            Assert.Equal(1, form.GlobalDampTime.SelectedIndex)
            Assert.Equal(201D, form.Out2DirCh.Value)
            Assert.Equal(2, form.Out1Mode.SelectedIndex)
            Assert.Equal(2, form.Out2Curve.SelectedIndex)
            Assert.Equal(5, form.Out4ILim.SelectedIndex)
            Assert.Equal(61D, form.Out3Scale.Value)
            Assert.True(form.GlobalBox.Visible)
            Assert.True(form.Out4Box.Visible)
            ' Card 3, once set by a packet with every settings bit on and output 1's scale byte 0,
            ' answers with a mode, limit and scale beyond the lists and inputs: their nearest
            ' entries show.
            Dim packet(29) As Byte
            packet(1) = &H83
            For i = 2 To 27
                packet(i) = &HFF
            Next
            ' &HEF puts 01 in bits &H18, so CardStandIn takes this as a set and stores bytes 2-27
            ' for card 3; byte 9 is the high byte of output 1's scale word.
            packet(3) = &HEF
            packet(9) = 0
            packet(28) = &H55
            packet(29) = &H55
            form.SerialPort.Write(packet, 0, 30)
            Threading.Thread.Sleep(250)
            ' CardStandIn's 51-byte reply to this raw write is dropped, so the next query reads
            ' only its own answer.
            form.SerialPort.DiscardInBuffer()
            form.CardNum.SelectedIndex = 3
            ' The mode field decodes to 7 - 1 = 6 and is clamped to 3; the limit decodes to 7 and
            ' is clamped to 6; scale byte 0 is raised to 1.
            Assert.Equal(3, form.Out1Mode.SelectedIndex)
            Assert.Equal(6, form.Out1ILim.SelectedIndex)
            Assert.Equal(1D, form.Out1Scale.Value)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SetCardSendsTheWindowsSettingsToTheCard()
        Using form = OpenOnStandIn()
            form.CardNum.SelectedIndex = 2
            ' 512 and 256 go out as 514 and 513, and damping 6 and limit 6 fill bits 13-15, so the
            ' read-back covers the ends of each field.
            form.GlobalEnChan.Value = 512
            form.GlobalDampTime.SelectedIndex = 6
            form.Out1LevCh.Value = 256
            form.Out2DirCh.Value = 77
            form.Out2Mode.SelectedIndex = 3
            form.Out3Curve.SelectedIndex = 2
            form.Out4ILim.SelectedIndex = 6
            form.Out4Scale.Value = 50
            form.SendConfig.PerformClick()
            ' Moving to card 1 and back queries card 2 again, so the asserts read what CardStandIn
            ' stored rather than what was left in the inputs.
            form.CardNum.SelectedIndex = 1
            form.CardNum.SelectedIndex = 2
            Assert.Equal(512D, form.GlobalEnChan.Value)
            Assert.Equal(6, form.GlobalDampTime.SelectedIndex)
            Assert.Equal(256D, form.Out1LevCh.Value)
            Assert.Equal(77D, form.Out2DirCh.Value)
            Assert.Equal(3, form.Out2Mode.SelectedIndex)
            Assert.Equal(2, form.Out3Curve.SelectedIndex)
            Assert.Equal(6, form.Out4ILim.SelectedIndex)
            Assert.Equal(50D, form.Out4Scale.Value)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OnlyBidir2ModeEnablesDirChannelAndUnidirCardDisablesModes()
        Using form = OpenOnStandIn()
            form.CardNum.SelectedIndex = 1
            ' Card 1's output 2 starts in mode index (2 + 1) Mod 4 = 3 and output 1 in index 2, so
            ' only output 2's direction channel is enabled.
            Assert.True(form.Out2DirCh.Enabled)
            Assert.False(form.Out1DirCh.Enabled)
            Assert.True(form.Out1Mode.Enabled)
            form.Out1Mode.SelectedIndex = 3
            Assert.True(form.Out1DirCh.Enabled)
            form.Out2Mode.SelectedIndex = 1
            Assert.False(form.Out2DirCh.Enabled)
            form.CardNum.SelectedIndex = 3
            Assert.Equal("Unidir 4 Chan", form.GlobalCardType.Text)
            Assert.False(form.Out1Mode.Enabled)
            Assert.False(form.Out4Mode.Enabled)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClickingTheIncomingDebugLineClearsIt()
        Using form = OpenOnStandIn()
            form.CardNum.SelectedIndex = 1
            Assert.NotEqual("", form.DebugRec.Text.Trim())
            ' OnClick is protected on Control, so reflection raises DebugRec's Click event without
            ' a mouse.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(form.DebugRec, {EventArgs.Empty})
            Assert.Equal("", form.DebugRec.Text)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PickingAMissingCardSaysSoAndKeepsBoxesHidden()
        Using form = OpenOnStandIn()
            ' No card 9 is served, so the query gets no reply.
            form.CardNum.SelectedIndex = 9
            Assert.StartsWith("No confirmation data received. Card 9 might not be present.", form.DebugRec.Text)
            Assert.False(form.GlobalBox.Visible)
            Assert.False(form.StatusBox.Visible)
            form.Close()
        End Using
    End Sub
End Class
