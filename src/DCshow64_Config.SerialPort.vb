Imports System
Imports System.IO.Ports

Partial Class DCshow64_Config

    Public Sub SetPortNameValues(ByVal obj As Object)
        '   Fill in a list of COM ports installed on this machine.
        Dim port As String
        ' Names are appended without clearing the list, so a second call would list each port
        ' twice.
        For Each port In My.Computer.Ports.SerialPortNames
            listCOM.Items.Add(port)
        Next port
    End Sub

    Public Sub CloseSerialPort()
        '  Close selected serial port, if any is open.
        If SerialPort.IsOpen Then
            SerialPort.Close()
            ComStatus.Text = "Port is Closed"
        End If
    End Sub

    Public Sub OpenSerialPort(ByVal Port As String)
        '  Open and initialize selected COM port for use.

        Try
            ' The port must be closed before PortName is changed, because SerialPort throws
            ' InvalidOperationException when it is set on an open port.
            CloseSerialPort()

            SerialPort.PortName = Port
            SerialPort.BaudRate = 57600
            SerialPort.DataBits = 8
            SerialPort.Parity = Parity.None
            SerialPort.StopBits = StopBits.Two
            SerialPort.Handshake = Handshake.None
            SerialPort.ReadBufferSize = 64


            SerialPort.Open()
            ' ComStatus changes only if Open succeeds.
            ComStatus.Text = "Port is Open"

        Catch ex As System.InvalidOperationException
            MsgBox("Unable to open COM port.")
        Catch ex As System.UnauthorizedAccessException
            MsgBox("Unable to open COM port.")
        Catch ex As System.IO.IOException
            MsgBox("Unable to open COM port.")
        End Try

    End Sub


    Private Sub listCOM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listCOM.SelectedIndexChanged
        '   When user changes the port selection, open the selected port.
        Call OpenSerialPort(listCOM.Text)
    End Sub

End Class
