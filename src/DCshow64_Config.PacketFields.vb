Partial Class DCshow64_Config

    Public Function HighByte(ByVal input As UInt16) As Byte
        '  Breaks input 16-bit value into high-order byte.

        ' shift bits to the right 8 positions
        input = (input >> 8) And 255

        ' After the shift the value is at most 255 and fits a Byte; &H1234 gives &H12.
        HighByte = input
    End Function

    Public Function LowByte(ByVal input As UInt16) As Byte
        '  Breaks input 16-bit value into low-order byte.

        ' AND with 255 to mask off all bits except those 1's
        LowByte = (input And 255)
    End Function

    Public Function Make16(ByVal HighB As Byte, ByVal LowB As Byte) As UInt16
        '  Combines 2 byte values (HighB & LowB) and returns one 16-bit value.

        Make16 = (HighB * 256) + LowB
    End Function


    '   The next functions handle masking, encoding, decoding and rollover
    '   of values in several different bit fields within a packet.

    '   Functions prefixed with Encode_ take an input value of the actual
    '   value as described to the user, and masks off and returns the value
    '   in the packet format.

    '   Functions prefixed with Decode_ take inputs of the high & low order
    '   bytes of a packet, and unpacks them into the value as described to
    '   the user.


    ' Encodes value of DMX Channel number (range of 1-512)
    Public Function Encode_DMX_Chan(ByVal source As UInt16) As UInt16
        'mask off 10 lowest bits
        source = source And &H3FF

        'Simulate rollover of 10-bit value; this is needed because DMX channel
        'output of UserInterface.ValueChanged always moves by 1; and if we are
        'decrementing below 1, the value does not roll from 1 to 0.
        'So, for 1 and 0 the DMX rollover value is 513; and
        '-1 & 1 the rollover value is 514.
        If (source > 514) Then
            ' Inputs 513 and 514 pass through unchanged and decode as channels 256 and 512.
            source = 512
        End If
        If (source < 1) Then
            source = 1
        End If
        'channel 256 is sent as 513
        If (source = &H100) Then
            source = &H201
        End If
        'channel 512 is sent as 514
        If (source = 512) Then
            source = &H202
        End If

        Return source
    End Function

    ' Decodes high & low bytes and returns value of DMX Channel number.  Applies
    ' rollover condition to ES's values also.
    Public Function Decode_DMX_Chan(ByVal HighB As Byte, ByVal LowB As Byte) As UInt16
        ' Bits 11 and up hold other fields of the same word and are ignored here.
        Dim tempData As UInt16 = Make16(HighB, LowB) And &H3FF 'mask off 10 lowest bits

        '513 stands for channel 256
        If (tempData = 513) Then
            tempData = &H100
        End If
        '514 stands for channel 512
        If (tempData = 514) Then
            tempData = 512
        End If

        'Simulate rollover of 10-bit value; this is needed because DMX channel
        'output of UserInterface.ValueChanged always moves by 1; and if we are
        'decrementing below 1, the value does not roll from 1 to 0.
        'So, for 1 and 0 the DMX rollover value is 513; and
        '-1 & 1 the rollover value is 514.
        If (tempData > 512) Then tempData = 512
        ' Raw 0 reads as 1 and raw 515-1023 as 512, matching the 1-512 range of the channel
        ' inputs.
        If (tempData < 1) Then tempData = 1

        Return tempData
    End Function

    ' Encodes value of the card number (range of 0-31)
    Public Function Encode_CardNum(ByVal source As Byte) As Byte
        ' mask off 5 lowest bits
        ' also make sure bit 8 is always set to 1
        Encode_CardNum = (source And &H1F) + &H80
    End Function

    ' Decodes value of Card Number (range of 0-31)
    Public Function Decode_CardNum(ByVal source As Byte) As Byte
        Decode_CardNum = (source) And &H1F
    End Function

    ' Encodes value of Packet Type (range 0-3)
    Public Function Encode_PacketType(ByVal source As UInt16) As UInt16
        ' Type 1 gives &H800, in bits 11-12.
        Return (source And &H3) * 2048 'mask off 2 bits and shift upward 11 bits
    End Function

    ' Decodes high & low bytes and returns value of Packet Type (range of 0-3)
    Public Function Decode_PacketType(ByVal HighB As Byte, ByVal LowB As Byte) As Byte
        Dim tempData As UInt16 = Make16(HighB, LowB) And &H1800 'mask off all but packet type bits

        If (tempData = 0) Then Return 0

        ' The masked value is an exact multiple of 2048, so the floating division leaves no
        ' fraction.
        tempData = tempData / 2048
        Decode_PacketType = tempData And &H3
    End Function

    ' Encodes Damping Time value (range 0-6)
    Public Function Encode_DampTime(ByVal source As UInt16) As UInt16
        source = source And &H7 ' mask off first 3 bits
        If (source > 6) Then source = 6
        If (source < 0) Then source = 0
        ' Stored as index + 1 in bits 13-15: index 0 gives &H2000, index 6 gives &HE000.
        Return (source + 1) * &H2000
    End Function

    ' Decodes high & low bytes and returns value of Damping Time (range 0-6)
    Public Function Decode_DampTime(ByVal HighB As Byte, ByVal LowB As Byte) As Byte
        Dim tempData As UInt16 = Make16(HighB, LowB) And &HE000

        ' A zero field reads as index 0; without this return, 0 - 1 would not fit a UInt16.
        If (tempData = 0) Then Return 0

        tempData = (tempData / &H2000) - 1
        If (tempData > 6) Then tempData = 6
        If (tempData < 0) Then tempData = 0
        Return tempData
    End Function

    ' Encodes Curve value (range 0-2)
    Public Function Encode_Curve(ByVal source As UInt16) As UInt16
        source = source And &H3 ' mask off first 2 bits
        If (source > 2) Then source = 2
        If (source < 0) Then source = 0
        ' Index 0 gives &H800 and index 2 gives &H1800, below the limit bits 13-15 of the same
        ' word.
        Return (source + 1) * &H800
    End Function

    ' Decodes high & low bytes and returns value of Curve (range 0-2)
    Public Function Decode_Curve(ByVal HighB As Byte, ByVal LowB As Byte) As Byte
        Dim tempData As UInt16 = Make16(HighB, LowB) And &H1800

        If (tempData = 0) Then Return 0

        tempData = (tempData / &H800) - 1
        If (tempData > 2) Then tempData = 2
        If (tempData < 0) Then tempData = 0
        Return tempData
    End Function

    ' Encodes Current Limit value (range 0-7)
    Public Function Encode_ILimit(ByVal source As UInt16) As UInt16
        source = source And &H7 ' mask off first 3 bits
        If (source > 7) Then source = 7
        If (source < 0) Then source = 0
        ' There is no +1 offset here: index 0 sends 0 and index 6 sends &HC000.
        Return (source * &H2000)
    End Function

    ' Decodes high & low bytes and returns value of Current Limit (range 0-6, as in the limit lists)
    Public Function Decode_ILimit(ByVal HighB As Byte, ByVal LowB As Byte) As Byte
        Dim tempData As UInt16 = Make16(HighB, LowB) And &HE000

        If (tempData = 0) Then Return 0

        tempData = (tempData / &H2000)
        If (tempData > 6) Then tempData = 6
        If (tempData < 0) Then tempData = 0
        Return tempData
    End Function

    ' Encodes Mode value (range of 0-7)
    Public Function Encode_Mode(ByVal source As UInt16) As UInt16
        source = source And &H7 ' mask off first 3 bits
        If (source > 7) Then source = 7
        If (source < 0) Then source = 0
        ' UI indices 0-3 give &H800 to &H2000, inside the &H3800 mask of Decode_Mode.
        Return (source + 1) * &H800
    End Function

    ' Decodes high & low bytes and returns value of Mode (range 0-3, as in the mode lists)
    Public Function Decode_Mode(ByVal HighB As Byte, ByVal LowB As Byte) As Byte
        Dim tempData As UInt16 = Make16(HighB, LowB) And &H3800

        If (tempData = 0) Then Return 0

        tempData = (tempData / &H800) - 1
        If (tempData > 3) Then tempData = 3
        If (tempData < 0) Then tempData = 0
        Return tempData
    End Function

    ' Encodes Scaling Resolution value (range 0-100%)
    Public Function Encode_Scale(ByVal source As UInt16) As UInt16
        ' The percentage lands in the high byte: 50 gives 0.5 * 255 * 256 + 28 = 32668 (&H7F9C),
        ' high byte 127.
        Return ((source / 100) * 255 * &H100) + 28
    End Function

    ' Decodes the scaling byte (range 0-255) and returns Scaling Resolution (range 0-100%)
    Public Function Decode_Scale(ByVal input As Byte) As Byte
        ' Callers pass the high byte only. 127 gives 49.8, rounded to 50; 0 and 1 give 1, the
        ' Scale inputs' minimum.
        Return Math.Max((input / 255) * 100, 1)
    End Function

End Class
