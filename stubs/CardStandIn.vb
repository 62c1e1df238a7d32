' Stand-in for DCshow64 driver cards on a serial line, since no card or serial line is on these
' machines. It makes a pseudo-terminal, links its slave at a serial port name (first argument,
' default /dev/ttyUSB0) and answers as the cards whose numbers follow (default 1 2 3).
' The packet layout is the one that DCshow64_ConfigPacket_UI.vb writes and reads:
'   request, 30 bytes: [1] card number + &H80; [2..27] thirteen settings words, low byte first,
'   the packet type in bits 11-12 of the word at [2..3]; [28..29] &H55 &H55.
'   reply, 51 bytes: [0..27] the card's settings in the same layout; [28] card type; [29..30]
'   firmware; [31..48] nine telemetry words, high byte first, in tenths; [49..50] &H55 &H55.
Module CardStandIn
    Private Declare Function posix_openpt Lib "libc" (ByVal flags As Integer) As Integer
    Private Declare Function grantpt Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function unlockpt Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function ptsname Lib "libc" (ByVal fd As Integer) As IntPtr
    Private Declare Function open Lib "libc" (ByVal path As String, ByVal flags As Integer) As Integer
    Private Declare Function symlink Lib "libc" (ByVal target As String, ByVal link As String) As Integer
    Private Declare Function ReadFd Lib "libc" Alias "read" (ByVal fd As Integer, ByVal buffer As Byte(), ByVal count As IntPtr) As IntPtr
    Private Declare Function WriteFd Lib "libc" Alias "write" (ByVal fd As Integer, ByVal buffer As Byte(), ByVal count As IntPtr) As IntPtr

    Private Const O_RDWR As Integer = 2
    Private Const O_NOCTTY As Integer = &H100
    Private Const EINTR As Integer = 4

    ' Each served card's reply, bytes 0-50; a set packet overwrites its settings, bytes 2-27.
    Private ReadOnly Cards As New Dictionary(Of Integer, Byte())

    Sub Main(ByVal args As String())
        Dim link As String = If(args.Length > 0, args(0), "/dev/ttyUSB0")
        For Each n In If(args.Length > 1, args.Skip(1).Select(AddressOf Integer.Parse).ToArray(), {1, 2, 3})
            Cards(n) = NewCard(n)
        Next

        Dim master As Integer = posix_openpt(O_RDWR Or O_NOCTTY)
        If master < 0 OrElse grantpt(master) <> 0 OrElse unlockpt(master) <> 0 Then
            Throw New System.IO.IOException("No pseudo-terminal could be made.")
        End If
        Dim slaveName As String = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ptsname(master))
        ' Held open here, so that the master side stays readable while the program closes and
        ' reopens the port.
        Dim slave As Integer = open(slaveName, O_RDWR Or O_NOCTTY)
        If slave < 0 OrElse symlink(slaveName, link) <> 0 Then
            Throw New System.IO.IOException("Cannot link " & slaveName & " at " & link)
        End If
        Console.WriteLine("Cards " & String.Join(" ", Cards.Keys) & " on " & link & " (" & slaveName & ")")

        Dim pending As New List(Of Byte)
        Dim chunk(255) As Byte
        Do
            Dim count As Integer = ReadFd(master, chunk, New IntPtr(chunk.Length)).ToInt32()
            If count < 0 AndAlso System.Runtime.InteropServices.Marshal.GetLastWin32Error() = EINTR Then Continue Do
            If count <= 0 Then Exit Do
            pending.AddRange(chunk.Take(count))
            ' A request is 30 bytes, its card byte with bit 7 set, ending in &H55 &H55; bytes before
            ' one are dropped.
            Do While pending.Count >= 30
                If (pending(1) And &H80) <> 0 AndAlso pending(28) = &H55 AndAlso pending(29) = &H55 Then
                    Answer(master, pending.GetRange(0, 30).ToArray())
                    pending.RemoveRange(0, 30)
                Else
                    pending.RemoveAt(0)
                End If
            Loop
        Loop
    End Sub

    Private Sub Answer(ByVal master As Integer, ByVal request As Byte())
        Dim card As Byte() = Nothing
        ' A card number that is not served gets no answer, as no card is there.
        If Not Cards.TryGetValue(request(1) And &H1F, card) Then Return
        ' Packet type 1 (set) stores the settings words; the reply carries them back as type 0.
        If ((request(3) >> 3) And 3) = 1 Then
            Array.Copy(request, 2, card, 2, 26)
            card(3) = card(3) And Not &H18
        End If
        card(1) = request(1)
        WriteFd(master, card, New IntPtr(51))
    End Sub

    ' Card n as it starts: settings that every list in the window can show, card type n Mod 3
    ' (0 Unidir 4, 1 Bidir 4, 2 Bidir 1), firmware 2.n, and telemetry that differs per driver.
    Private Function NewCard(ByVal n As Integer) As Byte()
        Dim card(50) As Byte
        ' Enable channel 10 * n; damping index n Mod 7, stored + 1 in bits 13-15.
        SetWord(card, 2, 10 * n + ((n Mod 7) + 1) * &H2000)
        For k = 1 To 4
            Dim at As Integer = 4 + 6 * (k - 1)
            ' Direction channel 100 * k + n; mode index (k + n) Mod 4, stored + 1 in bits 11-13.
            SetWord(card, at, 100 * k + n + (((k + n) Mod 4) + 1) * &H800)
            ' Level channel 20 * k + n; curve index k Mod 3, stored + 1 in bits 11-12; limit index
            ' (k + n) Mod 7 in bits 13-15.
            SetWord(card, at + 2, 20 * k + n + ((k Mod 3) + 1) * &H800 + ((k + n) Mod 7) * &H2000)
            ' Level scale of 20 * k + n percent, as a share of 255 in the high byte.
            SetWord(card, at + 4, CInt((20 * k + n) * 2.55) * &H100)
        Next
        card(28) = n Mod 3
        card(29) = 2
        card(30) = n
        ' Volts 24.n, then for driver k: amps k.n and k*10 + 70.n degrees F.
        Dim telemetry() As Integer = {240 + n, 10 + n, 710 + n, 20 + n, 720 + n, 30 + n, 730 + n, 40 + n, 740 + n}
        For i = 0 To 8
            card(31 + 2 * i) = telemetry(i) >> 8
            card(32 + 2 * i) = telemetry(i) And 255
        Next
        card(49) = &H55
        card(50) = &H55
        Return card
    End Function

    Private Sub SetWord(ByVal card As Byte(), ByVal at As Integer, ByVal value As Integer)
        card(at) = value And 255
        card(at + 1) = value >> 8
    End Sub
End Module
