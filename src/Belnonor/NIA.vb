' Receives samples from a USB HID device and raises them as ReceivedSample events. AssignHandle
' hooks a window so that WndProc passes its messages to the HID port. This lets Open find the
' device by vendor and product ID, and keeps Active in step through the arrival and removal
' handlers.
Imports UsbLibrary

Namespace Belnonor
Public Class NIA
    Inherits NativeWindow

    Private WithEvents USB As New UsbLibrary.UsbHidPort
    Public Active As Boolean = False
    Public Event ReceivedSample(ByVal Sample As Integer, ByVal SeqNum As Integer)
    Private LastSampleTime As Double
    Private LastSampleSeqNum As Integer
    Public SampleRate As Double


    Public Sub AssignHandle(ByVal hWnd As IntPtr)
        USB.RegisterHandle(hWnd)
        MyBase.AssignHandle(hWnd)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        USB.ParseMessages(m)
        MyBase.WndProc(m)
    End Sub

    Private Sub USB_OnDataRecieved(ByVal sender As Object, ByVal args As UsbLibrary.DataRecievedEventArgs) Handles USB.OnDataRecieved
        Dim State As Integer = args.data(55)
        ' Bytes 54 and 53 give a 16-bit count, minus the state byte. If the count fell below the
        ' last one, the last is lowered by 65536 to keep the step positive across wraparound.
        Dim SeqNum As Integer = args.data(54) * (2 ^ 8) + args.data(53) - State
        If Me.LastSampleSeqNum > SeqNum Then
            Me.LastSampleSeqNum -= (2 ^ 16)
        End If

        ' This simplifies to 3906.25 divided by the sequence step: a step of 1 gives 3906.25, and
        ' a step of 2 gives 1953.125.
        Me.SampleRate = 1 / ((SeqNum - Me.LastSampleSeqNum) / (1 / (512 / 2000000)))

        Me.LastSampleSeqNum = SeqNum

        ' Bytes 1 to 3 form a little-endian 24-bit value, shifted down by a fixed offset.
        RaiseEvent ReceivedSample(args.data(1) + (2 ^ 8) * args.data(2) + (2 ^ 16) * args.data(3) - 8388480, SeqNum)
    End Sub

    Public Sub Open()
        USB.VendorId = &H1234
        USB.ProductId = &H0
        USB.CheckDevicePresent()
    End Sub

    Public Sub Close()
        Active = False
        USB.UnregisterHandle()
    End Sub

    Private Sub USB_OnSpecifiedDeviceArrived(ByVal sender As Object, ByVal e As System.EventArgs) Handles USB.OnSpecifiedDeviceArrived
        Active = True
    End Sub

    Private Sub USB_OnSpecifiedDeviceRemoved(ByVal sender As Object, ByVal e As System.EventArgs) Handles USB.OnSpecifiedDeviceRemoved
        Active = False
    End Sub

    Private Function DateTimeToEpoch(ByVal DateTimeValue As Date) As Double
        Try
            Return DateTimeValue.Subtract(CType("1.1.1970 00:00:00", Date)).TotalSeconds + (Now.Millisecond / 1000)
        Catch ex As OverflowException
            Return -1
        End Try
    End Function
End Class
End Namespace
