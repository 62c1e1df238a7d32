Imports System
Imports System.IO.Ports

Partial Class DCshow64_Config

    '   No matter what packet type is selected, all packets will have all values
    '   filled into the packet with the chosen values represented by the GUI settings.
    '   Since packet type 0 and type 1 are read/write respectively, that's easy!
    '   But, for type 2 and type 3 the proper packet contents are not initialized;
    '   packets of those types would be nonsense because the later configuration 
    '   settings crowd out earlier configuration values.
    '   So, for type 2 and type 3 packets; we must query the card for its settings,
    '   let the card update the UI to display its settings, and THEN send the
    '   modified packet to the card.

    '   For types 0 and 1, need not re-update the UI controls with returned values;
    '   user has already selected which parameters to act on.  For types 2 and 3,
    '   user will be setting only one or a portion of parameters for the card.


    '   DataBuffer holds the outgoing packet data, one sequential array of bytes.
    Dim DataBuffer(32) As Byte
    '   DataRecBuffer holds the incoming response data, one sequential array of bytes.
    Dim DataRecBuffer(64) As Byte


    '   Values below are host-generated representations of correct card values
    '   corresponding to parameters set by the user.
    Dim GlobalData, Out1DirMode, Out1LevCurveLim, Out1ScaleRes, _
        Out2DirMode, Out2LevCurveLim, Out2ScaleRes, _
        Out3DirMode, Out3LevCurveLim, Out3ScaleRes, _
        Out4DirMode, Out4LevCurveLim, Out4ScaleRes As UInt16
    Dim PacketCardNum As Byte


    Public Sub ClearRecDebugString()
        '   Blank out the incoming packet data; used to show event of UI updating.
        DebugRec.Text = " "
        ' The boxes stay hidden until DecodeUIsettings shows them, so after a failed reply they
        ' remain hidden.
        Call hide_boxes()
        ' Clears bytes 0-50, the REC_PACK_LENGTH span, so a short read leaves the trailer bytes
        ' 49-50 at zero and fails the &H55 check.
        For c = 0 To 50
            DataRecBuffer(c) = 0
        Next
    End Sub

    Private DownCount As UInt16 = 0

    ''' <summary>
    ''' Bytes 0-29 of DataBuffer are sent; the reply is 51 bytes, 0-50, ending in the same &amp;H55
    ''' pair.
    ''' </summary>
    Private Const SEND_PACK_LENGTH As Byte = 30
    Private Const REC_PACK_LENGTH As Byte = 51

    Public Sub EncodeUIsettings(ByVal PacketType As Byte)
        '   Use current UI settings for all parameters, except for those
        '   sections which are not returned in packet types 2 and 3.
        '   (Those sections need to be retrieved by Querying and then
        '   updating UI, and sending the merged result back to the card.)

        If PacketType > PACKET_TYPE3 Then PacketType = PACKET_TYPE3
        If PacketType < 0 Then PacketType = 0

        ' Card list indices 1-16 give &H81-&H90; the placeholder index 0 would give &H80.
        PacketCardNum = Encode_CardNum(CardNum.SelectedIndex)

        ' The fields use separate bits (channel 0-9, type 11-12, damping 13-15), so the sum equals
        ' a bitwise OR. Channel 1, type 1, damping 0 gives 1 + &H800 + &H2000 = &H2801.
        GlobalData = Encode_DMX_Chan(GlobalEnChan.Value) _
            + Encode_PacketType(PacketType) _
            + Encode_DampTime(GlobalDampTime.SelectedIndex)

        Out1DirMode = Encode_DMX_Chan(Out1DirCh.Value) _
            + Encode_Mode(Out1Mode.SelectedIndex)
        ' Channel 256, Linear and 8A give &H201 + &H800 + &H2000 = &H2A01.
        Out1LevCurveLim = Encode_DMX_Chan(Out1LevCh.Value) _
            + Encode_Curve(Out1Curve.SelectedIndex) _
            + Encode_ILimit(Out1ILim.SelectedIndex)
        Out1ScaleRes = Encode_Scale(Out1Scale.Value)

        Out2DirMode = Encode_DMX_Chan(Out2DirCh.Value) _
            + Encode_Mode(Out2Mode.SelectedIndex)
        Out2LevCurveLim = Encode_DMX_Chan(Out2LevCh.Value) _
            + Encode_Curve(Out2Curve.SelectedIndex) _
            + Encode_ILimit(Out2ILim.SelectedIndex)
        Out2ScaleRes = Encode_Scale(Out2Scale.Value)

        Out3DirMode = Encode_DMX_Chan(Out3DirCh.Value) _
            + Encode_Mode(Out3Mode.SelectedIndex)
        Out3LevCurveLim = Encode_DMX_Chan(Out3LevCh.Value) _
            + Encode_Curve(Out3Curve.SelectedIndex) _
            + Encode_ILimit(Out3ILim.SelectedIndex)
        Out3ScaleRes = Encode_Scale(Out3Scale.Value)

        Out4DirMode = Encode_DMX_Chan(Out4DirCh.Value) _
            + Encode_Mode(Out4Mode.SelectedIndex)
        Out4LevCurveLim = Encode_DMX_Chan(Out4LevCh.Value) _
            + Encode_Curve(Out4Curve.SelectedIndex) _
            + Encode_ILimit(Out4ILim.SelectedIndex)
        Out4ScaleRes = Encode_Scale(Out4Scale.Value)

    End Sub

    Public Sub DecodeUIsettings(ByVal CardType As Byte)
        '   Use contents of returned data packet DataRecBuffer() to represent 
        '   all parameters to UI.  But, since not all parameters may not be present,
        '   since they may not be part of a packet type 2, keep some parameters 
        '   unchanged in the UI.  Since they don't affect the outbound packet for 
        '   this packet type, it doesn't matter what they are left set to.
        '   Basically, only the output section settings may be unspecified by
        '   packet type 2.

        If (CardType > 3) Then CardType = 3
        If (CardType < 0) Then CardType = 0

        ' Type 0 shows "Unidir 4 Chan"; types 3 and above show "-".
        GlobalCardType.SelectedIndex = CardType + 1


        ' These contents represent values for all packet types.
        fwVersion.Text = CStr(DataRecBuffer(29)) & "." & CStr(DataRecBuffer(30))
        ' Telemetry words arrive high byte first, the reverse of the settings words; bytes 0 and
        ' 123 show "12.3V".
        Volts.Text = CStr(Make16(DataRecBuffer(31), DataRecBuffer(32)) / 10) + "V"
        Amps1.Text = CStr(Make16(DataRecBuffer(33), DataRecBuffer(34)) / 10) + "A"
        Ftemp1.Text = CStr(Make16(DataRecBuffer(35), DataRecBuffer(36)) / 10) + "ºF"
        Amps2.Text = CStr(Make16(DataRecBuffer(37), DataRecBuffer(38)) / 10) + "A"
        Ftemp2.Text = CStr(Make16(DataRecBuffer(39), DataRecBuffer(40)) / 10) + "ºF"
        Amps3.Text = CStr(Make16(DataRecBuffer(41), DataRecBuffer(42)) / 10) + "A"
        Ftemp3.Text = CStr(Make16(DataRecBuffer(43), DataRecBuffer(44)) / 10) + "ºF"
        Amps4.Text = CStr(Make16(DataRecBuffer(45), DataRecBuffer(46)) / 10) + "A"
        Ftemp4.Text = CStr(Make16(DataRecBuffer(47), DataRecBuffer(48)) / 10) + "ºF"

        If (CardType = CARD_UNIDIR4) Then 'Unidir4 card; disable Dir Chan box.
            Out1DirCh.Enabled = False
            Out2DirCh.Enabled = False
            Out3DirCh.Enabled = False
            Out4DirCh.Enabled = False

            Out1Mode.Enabled = False
            Out2Mode.Enabled = False
            Out3Mode.Enabled = False
            Out4Mode.Enabled = False
        Else
            Out1DirCh.Enabled = True
            Out2DirCh.Enabled = True
            Out3DirCh.Enabled = True
            Out4DirCh.Enabled = True

            Out1Mode.Enabled = True
            Out2Mode.Enabled = True
            Out3Mode.Enabled = True
            Out4Mode.Enabled = True
        End If

        '   byte 2-3 represent the DMX512 channel number select for 
        '           Global Enable and also Damping Time.
        '   NOTE:   ordering of high and low bytes swapped for these two bytes!
        GlobalEnChan.Value = Decode_DMX_Chan(DataRecBuffer(3), DataRecBuffer(2))
        ' Bits 11-12 of this word, the packet type, are not read back.
        GlobalDampTime.SelectedIndex = Decode_DampTime(DataRecBuffer(3), DataRecBuffer(2))

        ' byte 4-5 represent the DMX512 channel number select for Output 1 Direction Control
        ' and Output 1 Mode; byte 6-7 the DMX512 channel number select for Output 1 Level
        ' Control, Power Curve and Current Limit.
        Out1DirCh.Value = Decode_DMX_Chan(DataRecBuffer(5), DataRecBuffer(4))
        ' Settings words arrive low byte first, so the odd index is passed as the high byte. The
        ' channel is clamped to 1-512, within the inputs' range.
        Out1LevCh.Value = Decode_DMX_Chan(DataRecBuffer(7), DataRecBuffer(6))
        ' Decode_Mode returns 0-3, the mode lists' indices. A change here raises
        ' Out1Mode_SelectedIndexChanged.
        Out1Mode.SelectedIndex = Decode_Mode(DataRecBuffer(5), DataRecBuffer(4))
        Out1Curve.SelectedIndex = Decode_Curve(DataRecBuffer(7), DataRecBuffer(6))
        ' Decode_ILimit returns 0-6, the limit lists' indices.
        Out1ILim.SelectedIndex = Decode_ILimit(DataRecBuffer(7), DataRecBuffer(6))

        ' byte 9 represents the Output 1 Scaling Resolution.
        Out1Scale.Value = Decode_Scale(DataRecBuffer(9))

        '---

        ' byte 10-11 represent the DMX512 channel number select for Output 2 Direction Control
        ' and Output 2 Mode; byte 12-13 the DMX512 channel number select for Output 2 Level
        ' Control, Power Curve and Current Limit.
        Out2DirCh.Value = Decode_DMX_Chan(DataRecBuffer(11), DataRecBuffer(10))
        Out2LevCh.Value = Decode_DMX_Chan(DataRecBuffer(13), DataRecBuffer(12))
        Out2Mode.SelectedIndex = Decode_Mode(DataRecBuffer(11), DataRecBuffer(10))
        Out2Curve.SelectedIndex = Decode_Curve(DataRecBuffer(13), DataRecBuffer(12))
        Out2ILim.SelectedIndex = Decode_ILimit(DataRecBuffer(13), DataRecBuffer(12))

        ' byte 15 represents the Output 2 Scaling Resolution.
        Out2Scale.Value = Decode_Scale(DataRecBuffer(15))

        '---

        ' byte 16-17 represent the DMX512 channel number select for Output 3 Direction Control
        ' and Output 3 Mode; byte 18-19 the DMX512 channel number select for Output 3 Level
        ' Control, Power Curve and Current Limit.
        Out3DirCh.Value = Decode_DMX_Chan(DataRecBuffer(17), DataRecBuffer(16))
        Out3LevCh.Value = Decode_DMX_Chan(DataRecBuffer(19), DataRecBuffer(18))
        Out3Mode.SelectedIndex = Decode_Mode(DataRecBuffer(17), DataRecBuffer(16))
        Out3Curve.SelectedIndex = Decode_Curve(DataRecBuffer(19), DataRecBuffer(18))
        Out3ILim.SelectedIndex = Decode_ILimit(DataRecBuffer(19), DataRecBuffer(18))

        ' byte 21 represents the Output 3 Scaling Resolution.
        Out3Scale.Value = Decode_Scale(DataRecBuffer(21))

        '---

        ' byte 22-23 represent the DMX512 channel number select for Output 4 Direction Control
        ' and Output 4 Mode; byte 24-25 the DMX512 channel number select for Output 4 Level
        ' Control, Power Curve and Current Limit.
        Out4DirCh.Value = Decode_DMX_Chan(DataRecBuffer(23), DataRecBuffer(22))
        Out4LevCh.Value = Decode_DMX_Chan(DataRecBuffer(25), DataRecBuffer(24))
        Out4Mode.SelectedIndex = Decode_Mode(DataRecBuffer(23), DataRecBuffer(22))
        Out4Curve.SelectedIndex = Decode_Curve(DataRecBuffer(25), DataRecBuffer(24))
        Out4ILim.SelectedIndex = Decode_ILimit(DataRecBuffer(25), DataRecBuffer(24))

        ' byte 27 represents the Output 4 Scaling Resolution.
        Out4Scale.Value = Decode_Scale(DataRecBuffer(27))

        ' This runs after the card-type block, so each DirCh is enabled only when its mode is
        ' index 3, whatever the card type. The Mode boxes keep the card-type setting.
        Call setDirChanEnables()

        'When UI updates are complete...
        Call show_boxes()
    End Sub

    Public Sub SendConfigPacket(ByVal PacketType As Byte)
        '   Update packet data with contents of UI settings.
        '   Send outbound packet of selected type to selected card.

        Dim TestString As String = ""

        ' The packet is always built from the current UI; for a type 0 query these values are sent
        ' too.
        Call EncodeUIsettings(PacketType)

        '   Blank first byte
        DataBuffer(0) = 0
        '   Fill in packet values from UI settings
        DataBuffer(1) = PacketCardNum
        ' Settings words are sent low byte first, matching how DecodeUIsettings reads them.
        DataBuffer(2) = LowByte(GlobalData)
        DataBuffer(3) = HighByte(GlobalData)

        DataBuffer(4) = LowByte(Out1DirMode)
        DataBuffer(5) = HighByte(Out1DirMode)
        DataBuffer(6) = LowByte(Out1LevCurveLim)
        DataBuffer(7) = HighByte(Out1LevCurveLim)
        DataBuffer(8) = LowByte(Out1ScaleRes)
        DataBuffer(9) = HighByte(Out1ScaleRes)

        DataBuffer(10) = LowByte(Out2DirMode)
        DataBuffer(11) = HighByte(Out2DirMode)
        DataBuffer(12) = LowByte(Out2LevCurveLim)
        DataBuffer(13) = HighByte(Out2LevCurveLim)
        DataBuffer(14) = LowByte(Out2ScaleRes)
        DataBuffer(15) = HighByte(Out2ScaleRes)

        DataBuffer(16) = LowByte(Out3DirMode)
        DataBuffer(17) = HighByte(Out3DirMode)
        DataBuffer(18) = LowByte(Out3LevCurveLim)
        DataBuffer(19) = HighByte(Out3LevCurveLim)
        DataBuffer(20) = LowByte(Out3ScaleRes)
        DataBuffer(21) = HighByte(Out3ScaleRes)

        DataBuffer(22) = LowByte(Out4DirMode)
        DataBuffer(23) = HighByte(Out4DirMode)
        DataBuffer(24) = LowByte(Out4LevCurveLim)
        DataBuffer(25) = HighByte(Out4LevCurveLim)
        DataBuffer(26) = LowByte(Out4ScaleRes)
        DataBuffer(27) = HighByte(Out4ScaleRes)

        ' Trailer pair; RecConfigPacket expects the same pair at reply bytes 49-50.
        DataBuffer(28) = &H55
        DataBuffer(29) = &H55

        ' Clearing before the write means a failed exchange shows no values from an earlier card.
        Call ClearRecDebugString()


        ' Try to send the contents of the packet.
        Try
            SerialPort.Write(DataBuffer, 0, SEND_PACK_LENGTH)      'Send the message to the port

            '   Fill bytes with contents of the packet, for debug display.
            For c = 0 To 29
                ' Str puts a leading space before non-negative numbers, which separates the
                ' values.
                TestString = TestString & Str(DataBuffer(c))
            Next
            DebugSend.Text = TestString

        Catch ex As System.InvalidOperationException
            MsgBox("Unable to write data to COM port." & vbCr & "Be sure it is selected and open.")
        End Try

    End Sub


    Public Sub RecConfigPacket()
        '   Read incoming packet data, check for validity checksum and results.
        '   If successful, call function to update UI with settings.

        Dim tempCardType As Byte
        Dim c As Byte = 0
        Dim TestString As String = ""
        Dim ComErrorCount As Byte = 5


        Call ClearRecDebugString()

        ' Try to receive the contents of the packet.
        Try
            ' Blocks the UI thread for 250 ms so the reply can arrive before the read.
            Call delay_ms(250)
            ' Read returns once any bytes are available, up to 51, and its count is not checked;
            ' the zeroed buffer makes a short reply fail the trailer check. If nothing arrives
            ' within ReadTimeout (500 ms), it throws TimeoutException.
            SerialPort.Read(DataRecBuffer, 0, REC_PACK_LENGTH)      'Read the reply from the port
            ' Leftover bytes are dropped so they cannot be read as the start of the next reply.
            SerialPort.DiscardInBuffer()

            '   Fill bytes with content of the packet for debug display.
            For c = 0 To 50
                TestString = TestString & Str(DataRecBuffer(c))
            Next
            DebugRec.Text = TestString


            If ((DataRecBuffer(49) = &H55) And (DataRecBuffer(50) = &H55)) Then
                ComErrorCount = 0

                '   Update the UI with card settings contained in the received packet.
                tempCardType = DataRecBuffer(28) And &H7F

                ' Bit 7 of byte 28 is dropped to get the card type.
                Call DecodeUIsettings(tempCardType)


            Else
                ComErrorCount -= 1
                MsgBox("Error in data packet.  Please try again.")

            End If


        Catch ex As System.InvalidOperationException
            MsgBox("COM port not working." & vbCr & "Be sure it is selected and open.")
            ComErrorCount -= 1

        Catch ex As System.TimeoutException
            ComErrorCount -= 1
            DebugRec.Text = "No confirmation data received. " & CardNum.Text & " might not be present. Be sure card number has been assigned. Check COM port. "

        End Try


    End Sub


    Private Sub SendConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendConfig.Click
        '    Send UI settings to the card as a packet of type 1,
        '    then read the card's reply.

        Call SendConfigPacket(PACKET_SET)

        ' The decoded reply replaces the UI values with those in the card's answer.
        Call RecConfigPacket()
    End Sub

    Public Sub Wait(ByVal seconds As Single)
        '    Program a delay.

        Dim future As Date = Now.AddSeconds(seconds)
        ' Unlike delay_ms, this keeps pumping messages, so other handlers can run during the wait;
        ' the loop spins without sleeping.
        Do While Now.Ticks <= future.Ticks
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Sub


    Private Sub CardNum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardNum.SelectedIndexChanged
        '   When user picks a new card, run query of card to return its parameters.
        '   Ignore the first zero entry; this serves as a place holder only.

        If (CardNum.SelectedIndex) Then
            ' The index is used as a Boolean, so any card but the placeholder is queried; the
            ' reply then overwrites the UI.
            Call SendConfigPacket(PACKET_QUERY)
            Call RecConfigPacket()
        End If

    End Sub

    Private Sub DebugRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebugRec.Click
        DebugRec.Text = ""
    End Sub

    Public Sub setDirChanEnables()
        ' Only mode index 3, "Bidir2 2 DMX Chans", enables its direction channel input.
        If (Out1Mode.SelectedIndex = 3) Then
            Out1DirCh.Enabled = True
        Else
            Out1DirCh.Enabled = False
        End If

        If (Out2Mode.SelectedIndex = 3) Then
            Out2DirCh.Enabled = True
        Else
            Out2DirCh.Enabled = False
        End If

        If (Out3Mode.SelectedIndex = 3) Then
            Out3DirCh.Enabled = True
        Else
            Out3DirCh.Enabled = False
        End If

        If (Out4Mode.SelectedIndex = 3) Then
            Out4DirCh.Enabled = True
        Else
            Out4DirCh.Enabled = False
        End If

    End Sub

    Private Sub Out1Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Out1Mode.SelectedIndexChanged
        setDirChanEnables()

    End Sub

    Private Sub Out2Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Out2Mode.SelectedIndexChanged
        setDirChanEnables()
    End Sub

    Private Sub Out3Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Out3Mode.SelectedIndexChanged
        setDirChanEnables()
    End Sub

    Private Sub Out4Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Out4Mode.SelectedIndexChanged
        setDirChanEnables()
    End Sub
End Class
