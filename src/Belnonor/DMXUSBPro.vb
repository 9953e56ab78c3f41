' Frames byte payloads for a serial-port DMX interface. Open binds the port named in COMPortName,
' and SendDMX wraps the data in a header and trailer through SendData before writing it to that
' port.
Imports System.IO.Ports

Namespace Belnonor
Public Class DMXUSBPro
    Public COMPortName As String
    Private Comm As New SerialPort

    Private Enum RequestMessageType As Byte
        ReprogramFirmware = &H1
        ProgramFlashPage = &H2
        GetWidgetParameters = &H3
        SetWidgetParameters = &H4
        SendDMXPacket = &H6
        SendRDMPacket = &H7
        ReceiveDMXOnChange = &H8
        GetWidgetSerialNumber = &HA
        SendRDMDiscovery = &HB
    End Enum

    Public Function GetHardwareParams()
        Return False
    End Function

    Public Sub Open()
        ' COMPortName must be set before Open is called, and SendDMX needs the port to be open
        ' first.
        Comm.PortName = COMPortName
        Comm.Open()
    End Sub

    Public Sub SendDMX(ByVal DMXData As Byte())
        Me.SendData(RequestMessageType.SendDMXPacket, DMXData)
    End Sub

    Private Sub SendData(ByVal MessageType As RequestMessageType, ByVal Data As Byte())
        ' The frame is 0x7E, the message type, then the payload length as low byte and high byte;
        ' for example, 513 bytes gives 0x01, 0x02. Lengths over 65535 make CByte throw.
        Dim header() As Byte = {&H7E, MessageType, CByte(Data.Length Mod 256), CByte(Data.Length \ 256)}
        Dim trailer() As Byte = {&HE7}
        Comm.Write(header, 0, header.Length)
        Comm.Write(Data, 0, Data.Length)
        Comm.Write(trailer, 0, trailer.Length)
    End Sub

    Public Function IsOpen() As Boolean
        Return Comm.IsOpen
    End Function

    Public Function GetPortNames() As String()
        Return SerialPort.GetPortNames
    End Function
End Class
End Namespace
