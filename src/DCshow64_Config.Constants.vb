Partial Class DCshow64_Config
    ''' <summary>
    ''' These match the card-type code in reply byte 28; GlobalCardType shows each at its value + 1.
    ''' </summary>
    Private Const CARD_UNIDIR4 As Byte = 0
    Private Const CARD_BIDIR4 As Byte = 1
    Private Const CARD_BIDIR1 As Byte = 2

    '   Packet Types (aka RW+FLAG field)
    '       0 = Request, Query, or Reply
    '       1 = Response, Set, or Write--complete contents
    '       2 = Response, Set, or Write--write only Output Vals
    '       3 = Response, Set, or Write--write only Input & Output Vals
    Private Const PACKET_QUERY As Byte = 0      'request or reply
    Private Const PACKET_SET As Byte = 1        'response
    Private Const PACKET_TYPE2 As Byte = 2      'response
    Private Const PACKET_TYPE3 As Byte = 3      'response

    ''' <summary>
    ''' Shown in the window title.
    ''' </summary>
    Private Const VERSION_STRING As String = "1.100 Beta"

End Class
