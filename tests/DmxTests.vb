Imports System.Collections.Concurrent
Imports System.Reflection

Public Class DmxTests

    ''' <summary>
    ''' The port list must offer this path; socat creates it as a link to one end of the pty pair.
    ''' </summary>
    Private Const Port As String = "/dev/ttyUSB-test"

    <Fact>
    Public Sub LevelsGoOutAsWidgetFrames()
        ' The stand-in widget: a pty pair, the program's end linked as Port.
        Dim Widget As String = Path.GetTempFileName()
        ' GetTempFileName creates the file, so it is deleted to leave a unique free name for
        ' socat's link and to let the wait below see when socat has made it.
        File.Delete(Widget)
        Using socat As Process = Process.Start("socat", "pty,raw,echo=0,link=" & Port & " pty,raw,echo=0,link=" & Widget)
            Try
                ' Both links must exist before the reader opens the far end.
                PumpUntil(Function() File.Exists(Port) And File.Exists(Widget))
                Dim Frames As New ConcurrentQueue(Of Byte())
                Dim Reader As Task = Task.Run(Sub()
                                                  Using r As New BinaryReader(New FileStream(Widget, FileMode.Open, FileAccess.Read))
                                                      Do
                                                          Dim Head As Byte() = r.ReadBytes(4)
                                                          ' Bytes 2 and 3 hold the data length, low byte
                                                          ' first, and that many bytes plus one closing byte
                                                          ' follow the header; a length of 513 reads 514 more,
                                                          ' 518 in all.
                                                          Frames.Enqueue(Head.Concat(r.ReadBytes(Head(2) + 256 * Head(3) + 1)).ToArray())
                                                      Loop
                                                  End Using
                                              End Sub)

                Dim Samples As Integer() = Sine(600, 10, 100000)
                ' A distinct final sample fixes the Raw level that the form holds after the last
                ' report.
                Samples(599) = -1234567
                PlugIn(Samples, 10)
                Using f As New frmMain
                    f.nudSmoothing.Value = 0
                    f.chkAutoMultiplier.Checked = False
                    f.Show()
                    f.cboDMXPort.SelectedItem = Port
                    ' Setting SelectedItem from code does not raise SelectionChangeCommitted, so
                    ' the protected raiser is called by reflection to run the handlers a user's
                    ' pick would.
                    GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.cboDMXPort, {EventArgs.Empty})
                    f.chkRawEnabled.Checked = True
                    f.cboDMXChRawMSB.SelectedIndex = 1
                    f.cboDMXChRawLSB.SelectedIndex = 2
                    f.chkAlpha2Enabled.Checked = True
                    f.cboDMXChAlpha2MSB.SelectedIndex = 300
                    f.cboDMXChAlpha2LSB.SelectedIndex = 512
                    ' Alpha 1 is enabled with its MSB left at (None); Beta 2 has channels but is disabled.
                    f.chkAlpha1Enabled.Checked = True
                    f.cboDMXChAlpha1LSB.SelectedIndex = 7
                    f.cboDMXChBeta2MSB.SelectedIndex = 8
                    f.cboDMXChBeta2LSB.SelectedIndex = 9
                    PumpUntil(Function() f.lblNIADisconnected.Visible)

                    ' A frame sent after the last report: ten more frames leave the reader half a second
                    ' to take any that were on their way.
                    Dim Seen As Integer = Frames.Count
                    PumpUntil(Function() Frames.Count > Seen + 10)
                    Dim Frame As Byte() = Frames.Last()

                    ' Index 0 is the DMX start code, left at 0, and index n is channel n.
                    Dim Expected(512) As Byte
                    ' Each level's MSB channel gets its high byte and its LSB channel gets its low
                    ' byte.
                    Expected(1) = f.prgRaw.Value >> 8
                    Expected(2) = f.prgRaw.Value And 255
                    Expected(300) = f.prgAlpha2.Value >> 8
                    Expected(512) = f.prgAlpha2.Value And 255
                    ' Alpha 1 sends only its low byte, on channel 7, while Beta 2's channels 8 and
                    ' 9 stay 0.
                    Expected(7) = f.prgAlpha1.Value And 255
                    ' 7153913 / 256 is about 27944.97, which CInt rounds to 27945, so channels 1
                    ' and 2 carry 109 and 41.
                    Assert.Equal(CInt((-1234567 + 8388480) / 256), f.prgRaw.Value)
                    ' The header is 7E, then label 6, then length 513 as 1 and 2 (1 + 2 × 256).
                    Assert.Equal(New Byte() {&H7E, 6, 1, 2}, Frame.Take(4))
                    Assert.Equal(Expected, Frame.Skip(4).Take(513))
                    Assert.Equal(&HE7, Frame(517))
                    Assert.Equal(518, Frame.Length)
                End Using
            Finally
                ' kill sends socat the default termination signal; waiting then lets Using dispose
                ' of a finished process.
                Process.Start("kill", socat.Id.ToString()).WaitForExit()
                socat.WaitForExit()
            End Try
        End Using
    End Sub
End Class
