' Sets up the configuration form: at load it titles the window with the version, hides the
' settings boxes until a valid card reply is decoded, lists the serial ports and picks default
' list entries, and on close it closes the serial port.
Imports System
Imports System.IO.Ports


Partial Class DCshow64_Config
    ''' <summary>
    ''' Blocks the UI thread; RecConfigPacket waits 250 ms with it before reading the reply.
    ''' </summary>
    Public Sub delay_ms(ByVal period As UInt16)
        Threading.Thread.Sleep(period)
    End Sub


    ''' <summary>
    ''' DecodeUIsettings shows the boxes again; ClearRecDebugString hides them before each exchange.
    ''' </summary>
    Private Sub hide_boxes()
        GlobalBox.Visible = False
        StatusBox.Visible = False
        Out1Box.Visible = False
        Out2Box.Visible = False
        Out3Box.Visible = False
        Out4Box.Visible = False
    End Sub

    Private Sub show_boxes()
        GlobalBox.Visible = True
        StatusBox.Visible = True
        Out1Box.Visible = True
        Out2Box.Visible = True
        Out3Box.Visible = True
        Out4Box.Visible = True

    End Sub

    Private Sub DCshow64_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "DCshow64 Config - " & VERSION_STRING
        hide_boxes()

        Call SetPortNameValues(listCOM)
        ' Selecting the first port raises listCOM_SelectedIndexChanged, which opens it.
        If listCOM.Items.Count > 0 Then listCOM.SelectedIndex = 0
        ' Index 0 is the placeholder that CardNum_SelectedIndexChanged ignores, so loading sends
        ' no query.
        CardNum.SelectedIndex = 0
        GlobalDampTime.SelectedIndex = 0

        Out1Mode.SelectedIndex = 0
        Out1Curve.SelectedIndex = 0
        Out1ILim.SelectedIndex = 0

        Out2Mode.SelectedIndex = 0
        Out2Curve.SelectedIndex = 0
        Out2ILim.SelectedIndex = 0

        Out3Mode.SelectedIndex = 0
        Out3Curve.SelectedIndex = 0
        Out3ILim.SelectedIndex = 0

        Out4Mode.SelectedIndex = 0
        Out4Curve.SelectedIndex = 0
        Out4ILim.SelectedIndex = 0
    End Sub

    Private Sub DCshow64_UnLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed
        '  Close any COM ports as form is unloaded.
        Call CloseSerialPort()

    End Sub
End Class
