' Stand-in for the UsbLibrary HID library and for the NIA headset behind it, for machines without
' the device. Only the members that NIA calls are here. The environment variable named after the
' ids, USBHID_<VendorId>_<ProductId> in four hex digits each (USBHID_1234_0000 for the NIA), holds
' the path of a file or FIFO of 56-byte input reports: byte 0 the report id, bytes 1-3 the sample,
' 53-54 the sequence number, 55 the state. While that file exists the device is present: its
' reports are raised in order, then the device is removed at the end of the file. The events come
' on the thread that called CheckDevicePresent, through its SynchronizationContext.

Public Class DataRecievedEventArgs
    Inherits EventArgs

    Public data As Byte()

    Public Sub New(ByVal data As Byte())
        Me.data = data
    End Sub
End Class

Public Class UsbHidPort
    Public VendorId As Integer
    Public ProductId As Integer

    Public Event OnSpecifiedDeviceArrived As EventHandler
    Public Event OnSpecifiedDeviceRemoved As EventHandler
    Public Event OnDataRecieved(ByVal sender As Object, ByVal args As DataRecievedEventArgs)

    Private Const ReportLength As Integer = 56
    Private Stopped As Boolean

    ' The reports come from a file, so no window messages need watching.
    Public Sub RegisterHandle(ByVal hWnd As IntPtr)
    End Sub

    Public Sub ParseMessages(ByRef m As Message)
    End Sub

    Public Sub UnregisterHandle()
        Stopped = True
    End Sub

    Public Sub CheckDevicePresent()
        Dim path As String = Environment.GetEnvironmentVariable(String.Format("USBHID_{0:X4}_{1:X4}", VendorId, ProductId))
        If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return

        Dim context As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext())
        Stopped = False
        RaiseEvent OnSpecifiedDeviceArrived(Me, EventArgs.Empty)

        Dim reader As New Thread(Sub() ReadReports(path, context))
        reader.IsBackground = True
        reader.Start()
    End Sub

    Private Sub ReadReports(ByVal path As String, ByVal context As SynchronizationContext)
        Using input As New FileStream(path, FileMode.Open, FileAccess.Read)
            ' Each report waits for the last to be handled, as a device's do, so that the form can
            ' paint between them.
            Dim handled As New AutoResetEvent(False)
            Dim report As Byte() = ReadReport(input)
            Do While report IsNot Nothing And Not Stopped
                Dim args As New DataRecievedEventArgs(report)
                context.Post(Sub()
                                 Try
                                     If Not Stopped Then RaiseEvent OnDataRecieved(Me, args)
                                 Finally
                                     handled.Set()
                                 End Try
                             End Sub, Nothing)
                handled.WaitOne()
                report = ReadReport(input)
            Loop
        End Using
        context.Post(Sub() If Not Stopped Then RaiseEvent OnSpecifiedDeviceRemoved(Me, EventArgs.Empty), Nothing)
    End Sub

    ' Returns the next whole report, or Nothing at the end of the file.
    Private Function ReadReport(ByVal input As Stream) As Byte()
        Dim report(ReportLength - 1) As Byte
        Dim count As Integer = 0
        Do While count < ReportLength
            Dim n As Integer = input.Read(report, count, ReportLength - count)
            If n = 0 Then Return Nothing
            count += n
        Loop
        Return report
    End Function
End Class
