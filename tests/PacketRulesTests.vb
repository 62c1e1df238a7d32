' The packet rules that the query and set jobs rest on, through the form's own functions.
Public Class PacketRulesTests
    ''' <summary>
    ''' The tested functions read no form state, so this form is never shown.
    ''' </summary>
    Private ReadOnly Form As New DCshow64_Config.DCshow64_Config()

    <Fact>
    Public Sub SplitsAndJoinsSixteenBitWords()
        Assert.Equal(CByte(&H12), Form.HighByte(&H1234))
        Assert.Equal(CByte(&H34), Form.LowByte(&H1234))
        Assert.Equal(CUShort(&H1234), Form.Make16(&H12, &H34))
    End Sub

    <Fact>
    Public Sub SendsChannels256And512As513And514AndClampsBothEnds()
        ' 600 masks to 600, is clamped to 512 and goes out as 514; 0 is clamped to 1.
        Assert.Equal(CUShort(513), Form.Encode_DMX_Chan(256))
        Assert.Equal(CUShort(514), Form.Encode_DMX_Chan(512))
        Assert.Equal(CUShort(1), Form.Encode_DMX_Chan(0))
        Assert.Equal(CUShort(514), Form.Encode_DMX_Chan(600))
        Assert.Equal(CUShort(37), Form.Encode_DMX_Chan(37))
        Assert.Equal(CUShort(256), Form.Decode_DMX_Chan(2, 1))
        Assert.Equal(CUShort(512), Form.Decode_DMX_Chan(2, 2))
        ' &HF800 leaves 0 in the low ten bits, read as 1; (3, 0) is 768, clamped to 512; &HE8 sets
        ' only bits above the channel.
        Assert.Equal(CUShort(1), Form.Decode_DMX_Chan(&HF8, 0))
        Assert.Equal(CUShort(512), Form.Decode_DMX_Chan(3, 0))
        Assert.Equal(CUShort(37), Form.Decode_DMX_Chan(&HE8, 37))
    End Sub

    <Fact>
    Public Sub PutsPacketTypeInBits11And12()
        Assert.Equal(CUShort(&H800), Form.Encode_PacketType(1))
        ' 7 masks to 3, giving &H1800; &HEB has 01 in bits &H18 and &HE7 has 00.
        Assert.Equal(CUShort(&H1800), Form.Encode_PacketType(7))
        Assert.Equal(CByte(1), Form.Decode_PacketType(&HEB, &HFF))
        Assert.Equal(CByte(0), Form.Decode_PacketType(&HE7, &HFF))
    End Sub

    <Fact>
    Public Sub StoresDampingIndexPlusOneInBits13To15()
        Assert.Equal(CUShort(&H2000), Form.Encode_DampTime(0))
        ' 7 is clamped to 6 and stored as 7 * &H2000; &HBF keeps &HA0, so 5 - 1 = 4; &H1F leaves
        ' the field zero.
        Assert.Equal(CUShort(&HE000), Form.Encode_DampTime(7))
        Assert.Equal(CByte(4), Form.Decode_DampTime(&HBF, &HFF))
        Assert.Equal(CByte(0), Form.Decode_DampTime(&H1F, &HFF))
    End Sub

    <Fact>
    Public Sub KeepsPowerCurveAndCurrentLimitApartInOneWord()
        ' 514 + &H1800 + &HC000 = &HDA02; the three fields do not overlap, and each decodes back
        ' alone.
        Dim word As UInt16 = Form.Encode_DMX_Chan(512) + Form.Encode_Curve(2) + Form.Encode_ILimit(6)
        Assert.Equal(CUShort(&HDA02), word)
        Assert.Equal(CByte(2), Form.Decode_Curve(Form.HighByte(word), Form.LowByte(word)))
        Assert.Equal(CByte(6), Form.Decode_ILimit(Form.HighByte(word), Form.LowByte(word)))
        Assert.Equal(CUShort(512), Form.Decode_DMX_Chan(Form.HighByte(word), Form.LowByte(word)))
        ' Curve index 0 still sets &H800 while limit index 0 adds nothing, and limit bits alone
        ' leave the curve at 0.
        Assert.Equal(CUShort(&H800), Form.Encode_Curve(0) + Form.Encode_ILimit(0))
        Assert.Equal(CByte(0), Form.Decode_Curve(&HE0, 0))
    End Sub

    <Fact>
    Public Sub StoresDriverModeIndexPlusOneInBits11To13()
        Assert.Equal(CUShort(&H800), Form.Encode_Mode(0))
        Assert.Equal(CUShort(&H2000), Form.Encode_Mode(3))
        ' &H23 keeps &H20 under the mode mask, giving 4 - 1 = 3; &HC7 keeps none.
        Assert.Equal(CByte(3), Form.Decode_Mode(&H23, &HFF))
        Assert.Equal(CByte(0), Form.Decode_Mode(&HC7, &HFF))
    End Sub

    <Fact>
    Public Sub SendsLevelScaleAsShareOf255InHighByte()
        Assert.Equal(CByte(127), Form.HighByte(Form.Encode_Scale(50)))
        Assert.Equal(CByte(50), Form.Decode_Scale(127))
        ' Each percent from 1 to 100 comes back unchanged through the high byte.
        For percent As UInt16 = 1 To 100
            Assert.Equal(CByte(percent), Form.Decode_Scale(Form.HighByte(Form.Encode_Scale(percent))))
        Next
    End Sub

    <Fact>
    Public Sub SetsTheHighBitOfTheCardNumber()
        Assert.Equal(CByte(&H81), Form.Encode_CardNum(1))
        ' 16 masks to 16 and gains bit 7, giving &H90; decoding drops bit 7.
        Assert.Equal(CByte(&H90), Form.Encode_CardNum(16))
        Assert.Equal(CByte(16), Form.Decode_CardNum(&H90))
    End Sub
End Class
