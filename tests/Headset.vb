' Helpers for driving frmMain: the stand-in headset's reports file, and pumping the form's messages.
Friend Module Headset

    Public Const Variable As String = "USBHID_1234_0000"

    ''' <summary>
    ''' Writes one 56-byte report a sample, as NIA reads them, with the sequence number stepping by 10
    ''' from FirstSeq and wrapping at 16 bits, and points the stand-in headset at the file.
    ''' </summary>
    Public Sub PlugIn(ByVal Samples As Integer(), ByVal FirstSeq As Integer)
        Dim path As String = IO.Path.GetTempFileName()
        Using output As New FileStream(path, FileMode.Create)
            For i As Integer = 0 To Samples.Length - 1
                Dim raw As Integer = Samples(i) + 8388480
                Dim seq As Integer = (FirstSeq + 10 * i) Mod 65536
                Dim report(55) As Byte
                report(0) = 1
                report(1) = raw And 255
                report(2) = (raw >> 8) And 255
                report(3) = (raw >> 16) And 255
                report(53) = seq And 255
                report(54) = seq >> 8
                output.Write(report, 0, report.Length)
            Next
        End Using
        Environment.SetEnvironmentVariable(Variable, path)
    End Sub

    Public Sub Unplug()
        Environment.SetEnvironmentVariable(Variable, Nothing)
    End Sub

    ''' <summary>
    ''' Runs the form's messages until Done holds.
    ''' </summary>
    Public Sub PumpUntil(ByVal Done As Func(Of Boolean))
        Dim Deadline As Date = Now.AddSeconds(60)
        Do Until Done()
            If Now > Deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(1)
        Loop
    End Sub

    ''' <summary>
    ''' Clicks Item, which opens a dialog over f, and hands that dialog to Act once it shows.
    ''' </summary>
    Public Sub InDialog(ByVal f As frmMain, ByVal Item As ToolStripMenuItem, ByVal Act As Action(Of Form))
        Using t As New Windows.Forms.Timer
            t.Interval = 10
            AddHandler t.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x IsNot f)
                                   If dialog Is Nothing Then Return
                                   t.Stop()
                                   Act(dialog)
                               End Sub
            t.Start()
            Item.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Shows a frmMain, after Setup has set its controls, on a headset that sends Samples from sequence
    ''' number 10, and runs it to the end of the reports.
    ''' </summary>
    Public Function Played(ByVal Samples As Integer(), ByVal Setup As Action(Of frmMain)) As frmMain
        PlugIn(Samples, 10)
        Dim f As New frmMain
        Setup(f)
        f.Show()
        PumpUntil(Function() f.lblNIADisconnected.Visible)
        Return f
    End Function

    Public Function Sine(ByVal Count As Integer, ByVal Freq As Double, ByVal Amplitude As Double) As Integer()
        Dim Samples(Count - 1) As Integer
        For i As Integer = 0 To Count - 1
            Samples(i) = Amplitude * Math.Sin(2 * Math.PI * Freq * i / 390.625)
        Next
        Return Samples
    End Function
End Module
