<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class frmMainTests

    <Fact>
    Public Sub Start()
        ' Clears the headset variable so that the form starts with no device.
        Unplug()
        Using f As New frmMain
            f.Show()
            Assert.Equal("(None)", f.cboDMXPort.Items(0))
            For Each cbo As ComboBox In {f.cboDMXChRawMSB, f.cboDMXChRawLSB, f.cboDMXChAlpha1MSB, f.cboDMXChBeta3LSB}
                ' The list is (None) plus channels 1 to 512, so each box's index equals its
                ' channel.
                Assert.Equal(513, cbo.Items.Count)
                Assert.Equal("(None)", cbo.Items(0))
                Assert.Equal("1", cbo.Items(1))
                Assert.Equal("512", cbo.Items(512))
            Next
            Assert.True(f.lblNIADisconnected.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Signal()
        ' The sequence number wraps from 65530 to 4 on the last report.
        Dim Samples As Integer() = Sine(2000, 10, 4000000)
        Samples(1999) = -1234567
        ' 65540 - 19990 makes the first number 45550, and PlugIn's Mod 65536 turns the last one,
        ' 65540, into 4.
        PlugIn(Samples, 65540 - 10 * 1999)
        Using f As New frmMain
            f.Show()
            ' The label must already be hidden straight after Show, before any messages are
            ' pumped.
            Assert.False(f.lblNIADisconnected.Visible)
            PumpUntil(Function() f.lblNIADisconnected.Visible)
            Assert.Equal(CInt((-1234567 + 8388480) / 256), f.prgRaw.Value)
            Assert.Equal("Sample Rate: 390.6Hz   Freq. Resolution: 0.8Hz", f.lblNIASampleRate.Text)
        End Using
    End Sub

    <Fact>
    Public Sub About()
        Unplug()
        ' Captured inside the dialog before OK closes it, and checked after the form is gone.
        Dim Shown As String = Nothing
        Using f As New frmMain
            f.Show()
            InDialog(f, f.mnuHelp_About, Sub(box)
                                             Shown = DirectCast(box, frmAbout).lblVersion.Text
                                             DirectCast(box, frmAbout).btnOK.PerformClick()
                                         End Sub)
        End Using
        ' All four version parts, as the About box's load handler formats them.
        Assert.Equal("Version " & GetType(frmMain).Assembly.GetName().Version.ToString(), Shown)
    End Sub
End Class
