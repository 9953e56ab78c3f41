' Reads samples delivered by the nia object's ReceivedSample event, draws them as a scrolling
' trace and a raw level, and keeps a sliding window of the newest samples. Once the window has
' filled, each new sample triggers a Hamming window and a Goertzel measurement of six user-chosen
' frequencies. Each result is scaled, smoothed and clamped to 16 bits, then split into a high and
' a low byte at user-chosen DMX channels in the shared DMXValues buffer. A separate timer sends
' that buffer, so the output rate follows the timer and not the sample rate. Band settings can be
' saved to and loaded from an XML file.
Imports MindMasterDMX.Belnonor
Imports System.Xml


Public Class frmMain

    ''' <summary>
    ''' WithEvents is what lets nia_ReceivedSample attach to this object's ReceivedSample event
    ''' through Handles.
    ''' </summary>
    Private WithEvents nia As New NIA

    Private DMX As New DMXUSBPro()
    ''' <summary>
    ''' Pen position of the trace on picRaw: the column of the next segment and the y of the
    ''' previous point.
    ''' </summary>
    Private graphX As Integer, graphY As Integer

    ''' <summary>
    ''' Sliding analysis window. The enqueue-then-trim logic in nia_ReceivedSample keeps it at 511
    ''' entries once full.
    ''' </summary>
    Private Samples As New Queue(Of Long)

    Private Spectrum() As Long

    Private LastSeq As Integer
    Private LastSample As Long
    Private LastHold As Boolean = True

    ''' <summary>
    ''' Smoothed band levels in 0..65535. Each new value is blended with the previous one, so these
    ''' fields carry state from one window to the next.
    ''' </summary>
    Private Alpha1Val As Integer = 0
    Private Alpha2Val As Integer = 0
    Private Alpha3Val As Integer = 0
    Private Beta1Val As Integer = 0
    Private Beta2Val As Integer = 0
    Private Beta3Val As Integer = 0

    ''' <summary>
    ''' Moving average of nia.SampleRate. It sets which bin each band frequency maps to and feeds
    ''' the status text.
    ''' </summary>
    Private SampleRateAvg As Double

    ''' <summary>
    ''' Indices 0..512. Index i holds DMX channel i, because combo index i lists channel i. Index 0
    ''' is never written by a mapping, so it stays 0.
    ''' </summary>
    Private DMXValues(512) As Byte

    ''' <summary>
    ''' Drawn on directly by UpdateGraph instead of through a Paint handler.
    ''' </summary>
    Dim g As System.Drawing.Graphics

    Private sDump As String = ""

    Private Sub frmMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        nia.Close()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sample events update controls directly, and this turns off the cross-thread check on
        ' those updates.
        CheckForIllegalCrossThreadCalls = False

        If Process.GetProcessesByName("nia").Length > 0 Then
            ' Yes kills every process named "nia", No continues without closing it, and Cancel
            ' ends the application.
            Select Case MsgBox("NIA software is currently running and must be closed before running MindMaster MIDI.  Close it now?", MsgBoxStyle.YesNoCancel, "NIA Access Conflict")
                Case MsgBoxResult.Cancel : End
                Case MsgBoxResult.Yes
                    For Each p As Process In Process.GetProcessesByName("nia")
                        p.Kill()
                    Next
            End Select

        End If

        g = picRaw.CreateGraphics()
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' The form's window handle goes to nia before Open is called.
        nia.AssignHandle(Me.Handle)
        nia.Open()

        lblNIADisconnected.BackColor = picRaw.BackColor
        ' Centres the label over picRaw: left edge plus half the box width, minus half the label
        ' width.
        lblNIADisconnected.Left = picRaw.Left + (picRaw.Width / 2) - (lblNIADisconnected.Width / 2)
        lblNIADisconnected.Top = picRaw.Top + (picRaw.Height / 2) - (lblNIADisconnected.Height / 2)

        ' Called once directly, so the disconnected label and the rate text are correct before the
        ' first tick.
        timStatus_Tick(Nothing, Nothing)

        cboDMXPort.Items.Add("(None)")
        ' Index 0 stays "(None)", and committing any item later triggers
        ' cboDMXPort_SelectionChangeCommitted.
        cboDMXPort.Items.AddRange(DMX.GetPortNames())
        cboDMXPort.SelectedIndex = 0

        cboDMXChRawMSB.Items.AddRange(DMXChannelList)
        cboDMXChRawLSB.Items.AddRange(DMXChannelList)
        cboDMXChAlpha1MSB.Items.AddRange(DMXChannelList)
        cboDMXChAlpha1LSB.Items.AddRange(DMXChannelList)
        cboDMXChAlpha2MSB.Items.AddRange(DMXChannelList)
        cboDMXChAlpha2LSB.Items.AddRange(DMXChannelList)
        cboDMXChAlpha3MSB.Items.AddRange(DMXChannelList)
        cboDMXChAlpha3LSB.Items.AddRange(DMXChannelList)
        cboDMXChBeta1MSB.Items.AddRange(DMXChannelList)
        cboDMXChBeta1LSB.Items.AddRange(DMXChannelList)
        cboDMXChBeta2MSB.Items.AddRange(DMXChannelList)
        cboDMXChBeta2LSB.Items.AddRange(DMXChannelList)
        cboDMXChBeta3MSB.Items.AddRange(DMXChannelList)
        cboDMXChBeta3LSB.Items.AddRange(DMXChannelList)

        ' Index 0 means no channel. Every DMX write below checks SelectedIndex > 0, so nothing is
        ' output until a channel is picked.
        cboDMXChRawMSB.SelectedIndex = 0
        cboDMXChRawLSB.SelectedIndex = 0
        cboDMXChAlpha1MSB.SelectedIndex = 0
        cboDMXChAlpha1LSB.SelectedIndex = 0
        cboDMXChAlpha2MSB.SelectedIndex = 0
        cboDMXChAlpha2LSB.SelectedIndex = 0
        cboDMXChAlpha3MSB.SelectedIndex = 0
        cboDMXChAlpha3LSB.SelectedIndex = 0
        cboDMXChBeta1MSB.SelectedIndex = 0
        cboDMXChBeta1LSB.SelectedIndex = 0
        cboDMXChBeta2MSB.SelectedIndex = 0
        cboDMXChBeta2LSB.SelectedIndex = 0
        cboDMXChBeta3MSB.SelectedIndex = 0
        cboDMXChBeta3LSB.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Builds 513 entries so that each list index equals the channel number it shows. For example,
    ''' index 12 displays "12" and writes DMXValues(12).
    ''' </summary>
    Private Function DMXChannelList() As String()
        Dim ReturnList(512) As String

        ReturnList(0) = "(None)"

        For i As Integer = 1 To 512
            ' The integer is converted implicitly to its string form.
            ReturnList(i) = i
        Next

        Return ReturnList
    End Function

    Private Sub nia_ReceivedSample(ByVal Sample As Long, ByVal SequenceNum As Integer) Handles nia.ReceivedSample

        LastSeq = SequenceNum
        LastSample = Sample

        If SampleRateAvg > 0 Then
            ' Exponential average with weight 1/128. For example, an average of 390 and a new rate
            ' of 394 give (390*127+394)/128 = 390.03125. The first sample seeds the average,
            ' because it starts at 0.
            SampleRateAvg = (SampleRateAvg * 127 + nia.SampleRate) / 128
        Else
            SampleRateAvg = nia.SampleRate
        End If

        ' Shifts the signed sample up and drops 8 bits. Sample 0 gives 32767.5, which rounds to
        ' even as 32768. A sample of -8388480 gives 0 and a sample of 8388480 gives 65535.
        Dim RawVal As Integer = ((Sample + 8388480) / 256)

        prgRaw.Value = RawVal

        ' High byte: RawVal 32768 gives (32768 And 65280)/256 = 128, and the next line gives a low
        ' byte of 0.
        If chkRawEnabled.Checked And DMX.IsOpen AndAlso cboDMXChRawMSB.SelectedIndex > 0 Then DMXValues(cboDMXChRawMSB.SelectedIndex) = ((RawVal And 65280) / 256)
        If chkRawEnabled.Checked And DMX.IsOpen AndAlso cboDMXChRawLSB.SelectedIndex > 0 Then DMXValues(cboDMXChRawLSB.SelectedIndex) = (RawVal And 255)

        If chkEnableGraph.Checked Then UpdateGraph(Sample)

        Samples.Enqueue(Sample)
        ' The count reaches 512 only straight after an enqueue, so one dequeue trims the window
        ' back to 511. From then on, every incoming sample runs one analysis pass over the newest
        ' 511 samples.
        If Samples.Count >= 512 Then
            Samples.Dequeue()

            ProcessSamples()
        End If



    End Sub

    Private Sub ProcessSamples()

        ' ToArray gives a separate array, so the in-place windowing below leaves the queued raw
        ' samples unchanged.
        Dim SampleArray() As Long = Samples.ToArray

        Hamming(SampleArray)

        Dim ResultRaw As Long = PowerFromWave(SampleArray, 0, 62)

        ' The Goertzel magnitude is scaled by 65536/8388480 and the band multiplier, then averaged
        ' with the old value weighted by the smoothing setting. For example, with smoothing 3, an
        ' old value of 1000 and a new value of 2000 give (2000+3*1000)/4 = 1250. With smoothing 0
        ' the new value is used as is.
        Alpha1Val = ((PowerFromWave(SampleArray, nudFreqAlpha1.Value, SampleRateAvg) / 8388480 * 65536 * nudMultAlpha1.Value) + (Alpha1Val * nudSmoothing.Value)) / (nudSmoothing.Value + 1)
        Alpha2Val = ((PowerFromWave(SampleArray, nudFreqAlpha2.Value, SampleRateAvg) / 8388480 * 65536 * nudMultAlpha2.Value) + (Alpha2Val * nudSmoothing.Value)) / (nudSmoothing.Value + 1)
        Alpha3Val = ((PowerFromWave(SampleArray, nudFreqAlpha3.Value, SampleRateAvg) / 8388480 * 65536 * nudMultAlpha3.Value) + (Alpha3Val * nudSmoothing.Value)) / (nudSmoothing.Value + 1)
        Beta1Val = ((PowerFromWave(SampleArray, nudFreqBeta1.Value, SampleRateAvg) / 8388480 * 65536 * nudMultBeta1.Value) + (Beta1Val * nudSmoothing.Value)) / (nudSmoothing.Value + 1)
        Beta2Val = ((PowerFromWave(SampleArray, nudFreqBeta2.Value, SampleRateAvg) / 8388480 * 65536 * nudMultBeta2.Value) + (Beta2Val * nudSmoothing.Value)) / (nudSmoothing.Value + 1)
        Beta3Val = ((PowerFromWave(SampleArray, nudFreqBeta3.Value, SampleRateAvg) / 8388480 * 65536 * nudMultBeta3.Value) + (Beta3Val * nudSmoothing.Value)) / (nudSmoothing.Value + 1)

        ' Only the upper bound is clamped, so each value fits in two DMX bytes.
        If Alpha1Val > 65535 Then Alpha1Val = 65535
        If Alpha2Val > 65535 Then Alpha2Val = 65535
        If Alpha3Val > 65535 Then Alpha3Val = 65535
        If Beta1Val > 65535 Then Beta1Val = 65535
        If Beta2Val > 65535 Then Beta2Val = 65535
        If Beta3Val > 65535 Then Beta3Val = 65535

        prgAlpha1.Value = Alpha1Val
        prgAlpha2.Value = Alpha2Val
        prgAlpha3.Value = Alpha3Val
        prgBeta1.Value = Beta1Val
        prgBeta2.Value = Beta2Val
        prgBeta3.Value = Beta3Val

        ' A band whose checkbox is off keeps the last bytes it wrote in DMXValues, and timDMXOut
        ' keeps sending them.
        If DMX.IsOpen() Then
            If chkAlpha1Enabled.Checked Then
                If cboDMXChAlpha1MSB.SelectedIndex > 0 Then DMXValues(cboDMXChAlpha1MSB.SelectedIndex) = ((Alpha1Val And 65280) / 256)
                If cboDMXChAlpha1LSB.SelectedIndex > 0 Then DMXValues(cboDMXChAlpha1LSB.SelectedIndex) = (Alpha1Val And 255)
            End If

            If chkAlpha2Enabled.Checked Then
                If cboDMXChAlpha2MSB.SelectedIndex > 0 Then DMXValues(cboDMXChAlpha2MSB.SelectedIndex) = ((Alpha2Val And 65280) / 256)
                If cboDMXChAlpha2LSB.SelectedIndex > 0 Then DMXValues(cboDMXChAlpha2LSB.SelectedIndex) = (Alpha2Val And 255)
            End If

            If chkAlpha3Enabled.Checked Then
                If cboDMXChAlpha3MSB.SelectedIndex > 0 Then DMXValues(cboDMXChAlpha3MSB.SelectedIndex) = ((Alpha3Val And 65280) / 256)
                If cboDMXChAlpha3LSB.SelectedIndex > 0 Then DMXValues(cboDMXChAlpha3LSB.SelectedIndex) = (Alpha3Val And 255)
            End If

            If chkBeta1Enabled.Checked Then
                If cboDMXChBeta1MSB.SelectedIndex > 0 Then DMXValues(cboDMXChBeta1MSB.SelectedIndex) = ((Beta1Val And 65280) / 256)
                If cboDMXChBeta1LSB.SelectedIndex > 0 Then DMXValues(cboDMXChBeta1LSB.SelectedIndex) = (Beta1Val And 255)
            End If

            If chkBeta2Enabled.Checked Then
                If cboDMXChBeta2MSB.SelectedIndex > 0 Then DMXValues(cboDMXChBeta2MSB.SelectedIndex) = ((Beta2Val And 65280) / 256)
                If cboDMXChBeta2LSB.SelectedIndex > 0 Then DMXValues(cboDMXChBeta2LSB.SelectedIndex) = (Beta2Val And 255)
            End If

            If chkBeta3Enabled.Checked Then
                If cboDMXChBeta3MSB.SelectedIndex > 0 Then DMXValues(cboDMXChBeta3MSB.SelectedIndex) = ((Beta3Val And 65280) / 256)
                If cboDMXChBeta3LSB.SelectedIndex > 0 Then DMXValues(cboDMXChBeta3LSB.SelectedIndex) = (Beta3Val And 255)
            End If

        End If

        ' Runs after the outputs are written, so a changed multiplier first takes effect on the
        ' next window.
        If chkAutoMultiplier.Checked Then AdjustMultipliers()

    End Sub

    ''' <summary>
    ''' Nudges each band multiplier by 1 per analysis pass to keep the level between about 10% and
    ''' 90% of 65535: 6553.5 rounds to 6554 and 58981.5 rounds to 58982. It lowers the multiplier
    ''' when a level is too high and raises it when a level is too low, and only while the control
    ''' is away from its limit in that direction.
    ''' </summary>
    Private Sub AdjustMultipliers()

        Dim AutoHigh As Integer = 58982
        Dim AutoLow As Integer = 6554
        Dim AutoRate As Integer = 1

        If Alpha1Val > AutoHigh And nudMultAlpha1.Value > nudMultAlpha1.Minimum Then nudMultAlpha1.Value -= AutoRate
        If Alpha1Val < AutoLow And nudMultAlpha1.Value < nudMultAlpha1.Maximum Then nudMultAlpha1.Value += AutoRate

        If Alpha2Val > AutoHigh And nudMultAlpha2.Value > nudMultAlpha2.Minimum Then nudMultAlpha2.Value -= AutoRate
        If Alpha2Val < AutoLow And nudMultAlpha2.Value < nudMultAlpha2.Maximum Then nudMultAlpha2.Value += AutoRate

        If Alpha3Val > AutoHigh And nudMultAlpha3.Value > nudMultAlpha3.Minimum Then nudMultAlpha3.Value -= AutoRate
        If Alpha3Val < AutoLow And nudMultAlpha3.Value < nudMultAlpha3.Maximum Then nudMultAlpha3.Value += AutoRate

        If Beta1Val > AutoHigh And nudMultBeta1.Value > nudMultBeta1.Minimum Then nudMultBeta1.Value -= AutoRate
        If Beta1Val < AutoLow And nudMultBeta1.Value < nudMultBeta1.Maximum Then nudMultBeta1.Value += AutoRate

        If Beta2Val > AutoHigh And nudMultBeta2.Value > nudMultBeta2.Minimum Then nudMultBeta2.Value -= AutoRate
        If Beta2Val < AutoLow And nudMultBeta2.Value < nudMultBeta2.Maximum Then nudMultBeta2.Value += AutoRate

        If Beta3Val > AutoHigh And nudMultBeta3.Value > nudMultBeta3.Minimum Then nudMultBeta3.Value -= AutoRate
        If Beta3Val < AutoLow And nudMultBeta3.Value < nudMultBeta3.Maximum Then nudMultBeta3.Value += AutoRate

    End Sub

    Private Sub timStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timStatus.Tick
        lblNIADisconnected.Visible = Not (nia.Active)
        ' Resolution is the average rate divided by the current window length. For example,
        ' 390.625 Hz over 511 samples gives about 0.8 Hz per bin.
        lblNIASampleRate.Text = "Sample Rate: " & FormatNumber(SampleRateAvg, 1) & "Hz   Freq. Resolution: " & FormatNumber(SampleRateAvg / Samples.Count, 1) & "Hz"
    End Sub

    ''' <summary>
    ''' Applies the weight 0.54 - 0.46*cos(2*pi*i/(N-1)) in place. With 511 samples the ends are
    ''' scaled by 0.08 and index 255 by 1.0. Each product is rounded back into a Long.
    ''' </summary>
    Private Sub Hamming(ByRef WaveSamples() As Long)
        For i As Integer = 0 To WaveSamples.GetUpperBound(0)
            WaveSamples(i) *= (0.54 - (0.46 * Math.Cos((2 * Math.PI * i) / (WaveSamples.GetUpperBound(0)))))
        Next
    End Sub

    ''' <summary>
    ''' Goertzel algorithm for a single DFT bin: a second-order recurrence over all samples, then
    ''' one magnitude computed from the last two states.
    ''' </summary>
    Private Function PowerFromWave(ByRef WaveSamples() As Long, ByVal Freq As Double, ByVal SampleRate As Double) As Long

        ' Bin k is k * SampleRate / N Hz. Worked example: Freq 10, SampleRate 390.625 and 511
        ' samples give 10 * 511 / 390.625 = 13.08. Integer conversion rounds that to bin 13.
        Dim TargetBin As Integer = Freq * WaveSamples.Length / SampleRate

        Dim s, prevs, prev2s As Double
        ' Frequency 0 gives bin 0, so Omega is 0, sinV is 0 and cosV is 2.
        Dim Omega As Double = (2 * Math.PI * TargetBin) / WaveSamples.Length
        Dim sinV As Double = Math.Sin(Omega)
        ' Holds twice the cosine because the recurrence needs 2cos(Omega). The final step halves
        ' it again to get the real part.
        Dim cosV As Double = 2 * Math.Cos(Omega)

        For i As Integer = 0 To WaveSamples.GetUpperBound(0)
            ' s[n] = x[n] + 2cos(w)*s[n-1] - s[n-2]. The state starts at zero because the Double
            ' locals begin as 0.
            s = WaveSamples(i) + cosV * prevs - prev2s
            prev2s = prevs
            prevs = s
        Next i

        ' The real part is cos(w)*s[N-1] - s[N-2] and the imaginary part is sin(w)*s[N-1]. Their
        ' magnitude is divided by N-1 and rounded into the Long result.
        Return Math.Sqrt(((0.5 * cosV * prevs - prev2s) ^ 2) + ((sinV * prevs) ^ 2)) / WaveSamples.GetUpperBound(0)

    End Function

    ''' <summary>
    ''' Each call advances the trace by one pixel column and uses graphY to join the new point to
    ''' the previous one.
    ''' </summary>
    Private Sub UpdateGraph(ByVal value As Long)

        Try

            Using BlankPen As New Pen(picRaw.BackColor)
                ' Draws the current column in the background colour, clearing it before the new
                ' segment goes on.
                g.DrawLine(BlankPen, graphX, 0, graphX, picRaw.Height)
            End Using
            ' Maps the sample linearly to a y position: 0 lands mid-height, 8388480 at the top and
            ' -8388480 at the bottom.
            g.DrawLine(Pens.Gainsboro, graphX, graphY, graphX + 1, CSng((-value * (picRaw.Height / 2 / 8388480)) + picRaw.Height / 2))

            graphX += 1
            graphY = ((-value * (picRaw.Height / 2 / 8388480)) + picRaw.Height / 2)

            ' Resets to -1 so the increment on the next call starts drawing again at column 0.
            If graphX > picRaw.Width Then graphX = -1

            ' The centre line is redrawn on every call because the column clearing above cuts
            ' through it.
            g.DrawLine(Pens.Blue, 0, CSng(picRaw.Height / 2), picRaw.Width, CSng(picRaw.Height / 2))
        Catch Exp As Exception
            ' Any drawing error appears as a message box on each sample where it occurs.
            MsgBox(Exp.Message)
        End Try

    End Sub

    Private Sub mnuFile_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_Exit.Click
        End
    End Sub

    Private Sub mnuHelp_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp_About.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub mnuFile_SaveConfiguration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_SaveConfiguration.Click
        ' Writes to a fixed file name, so the file lands in the process's current directory.
        SaveConfig("testconfig.xml")
    End Sub

    Private Sub SaveConfig(ByVal sFile As String)
        ' A Nothing encoding lets the writer use its default UTF-8 output.
        Dim XMLConfig As New XmlTextWriter(sFile, Nothing)

        XMLConfig.WriteStartElement("MindMasterMIDIConfig")
        ' The version attributes are written, but OpenConfig does not read them.
        XMLConfig.WriteAttributeString("VersionMajor", My.Application.Info.Version.Major)
        XMLConfig.WriteAttributeString("VersionMinor", My.Application.Info.Version.Minor)
        XMLConfig.WriteAttributeString("VersionRevision", My.Application.Info.Version.Revision)

        ' Each band stores frequency, multiplier, both channel indices and its enabled flag.
        ' OpenConfig looks these up by the same element names, so a change here needs a matching
        ' change there. Smoothing, the raw channels and auto-multiplier are not saved.
        XMLConfig.WriteElementString("Alpha1Freq", nudFreqAlpha1.Value)
        XMLConfig.WriteElementString("Alpha1Mult", nudMultAlpha1.Value)
        XMLConfig.WriteElementString("Alpha1MSB", cboDMXChAlpha1MSB.SelectedIndex)
        XMLConfig.WriteElementString("Alpha1LSB", cboDMXChAlpha1LSB.SelectedIndex)
        XMLConfig.WriteElementString("Alpha1Enabled", chkAlpha1Enabled.Checked)

        XMLConfig.WriteElementString("Alpha2Freq", nudFreqAlpha2.Value)
        XMLConfig.WriteElementString("Alpha2Mult", nudMultAlpha2.Value)
        XMLConfig.WriteElementString("Alpha2MSB", cboDMXChAlpha2MSB.SelectedIndex)
        XMLConfig.WriteElementString("Alpha2LSB", cboDMXChAlpha2LSB.SelectedIndex)
        XMLConfig.WriteElementString("Alpha2Enabled", chkAlpha2Enabled.Checked)

        XMLConfig.WriteElementString("Alpha3Freq", nudFreqAlpha3.Value)
        XMLConfig.WriteElementString("Alpha3Mult", nudMultAlpha3.Value)
        XMLConfig.WriteElementString("Alpha3MSB", cboDMXChAlpha3MSB.SelectedIndex)
        XMLConfig.WriteElementString("Alpha3LSB", cboDMXChAlpha3LSB.SelectedIndex)
        XMLConfig.WriteElementString("Alpha3Enabled", chkAlpha3Enabled.Checked)

        XMLConfig.WriteElementString("Beta1Freq", nudFreqBeta1.Value)
        XMLConfig.WriteElementString("Beta1Mult", nudMultBeta1.Value)
        XMLConfig.WriteElementString("Beta1MSB", cboDMXChBeta1MSB.SelectedIndex)
        XMLConfig.WriteElementString("Beta1LSB", cboDMXChBeta1LSB.SelectedIndex)
        XMLConfig.WriteElementString("Beta1Enabled", chkBeta1Enabled.Checked)

        XMLConfig.WriteElementString("Beta2Freq", nudFreqBeta2.Value)
        XMLConfig.WriteElementString("Beta2Mult", nudMultBeta2.Value)
        XMLConfig.WriteElementString("Beta2MSB", cboDMXChBeta2MSB.SelectedIndex)
        XMLConfig.WriteElementString("Beta2LSB", cboDMXChBeta2LSB.SelectedIndex)
        XMLConfig.WriteElementString("Beta2Enabled", chkBeta2Enabled.Checked)

        XMLConfig.WriteElementString("Beta3Freq", nudFreqBeta3.Value)
        XMLConfig.WriteElementString("Beta3Mult", nudMultBeta3.Value)
        XMLConfig.WriteElementString("Beta3MSB", cboDMXChBeta3MSB.SelectedIndex)
        XMLConfig.WriteElementString("Beta3LSB", cboDMXChBeta3LSB.SelectedIndex)
        XMLConfig.WriteElementString("Beta3Enabled", chkBeta3Enabled.Checked)

        XMLConfig.WriteEndElement()
        XMLConfig.Close()

    End Sub

    ''' <summary>
    ''' Each setting is found as a direct child of the root by element name. A missing element gives
    ''' Nothing, so reading its InnerText throws.
    ''' </summary>
    Private Sub OpenConfig(ByVal sFile As String)
        Dim XMLConfig As New XmlDocument
        XMLConfig.Load(sFile)
        Dim Root As XmlElement = XMLConfig.DocumentElement

        ' The text is converted implicitly: to Decimal for the numeric controls, to Integer for
        ' combo indices, and from "True" or "False" for the checkboxes.
        nudFreqAlpha1.Value = Root("Alpha1Freq").InnerText
        nudMultAlpha1.Value = Root("Alpha1Mult").InnerText
        cboDMXChAlpha1MSB.SelectedIndex = Root("Alpha1MSB").InnerText
        cboDMXChAlpha1LSB.SelectedIndex = Root("Alpha1LSB").InnerText
        chkAlpha1Enabled.Checked = Root("Alpha1Enabled").InnerText

        nudFreqAlpha2.Value = Root("Alpha2Freq").InnerText
        nudMultAlpha2.Value = Root("Alpha2Mult").InnerText
        cboDMXChAlpha2MSB.SelectedIndex = Root("Alpha2MSB").InnerText
        cboDMXChAlpha2LSB.SelectedIndex = Root("Alpha2LSB").InnerText
        chkAlpha2Enabled.Checked = Root("Alpha2Enabled").InnerText

        nudFreqAlpha3.Value = Root("Alpha3Freq").InnerText
        nudMultAlpha3.Value = Root("Alpha3Mult").InnerText
        cboDMXChAlpha3MSB.SelectedIndex = Root("Alpha3MSB").InnerText
        cboDMXChAlpha3LSB.SelectedIndex = Root("Alpha3LSB").InnerText
        chkAlpha3Enabled.Checked = Root("Alpha3Enabled").InnerText

        nudFreqBeta1.Value = Root("Beta1Freq").InnerText
        nudMultBeta1.Value = Root("Beta1Mult").InnerText
        cboDMXChBeta1MSB.SelectedIndex = Root("Beta1MSB").InnerText
        cboDMXChBeta1LSB.SelectedIndex = Root("Beta1LSB").InnerText
        chkBeta1Enabled.Checked = Root("Beta1Enabled").InnerText

        nudFreqBeta2.Value = Root("Beta2Freq").InnerText
        nudMultBeta2.Value = Root("Beta2Mult").InnerText
        cboDMXChBeta2MSB.SelectedIndex = Root("Beta2MSB").InnerText
        cboDMXChBeta2LSB.SelectedIndex = Root("Beta2LSB").InnerText
        chkBeta2Enabled.Checked = Root("Beta2Enabled").InnerText

        nudFreqBeta3.Value = Root("Beta3Freq").InnerText
        nudMultBeta3.Value = Root("Beta3Mult").InnerText
        cboDMXChBeta3MSB.SelectedIndex = Root("Beta3MSB").InnerText
        cboDMXChBeta3LSB.SelectedIndex = Root("Beta3LSB").InnerText
        chkBeta3Enabled.Checked = Root("Beta3Enabled").InnerText

    End Sub

    Private Sub mnuFile_SaveConfigurationAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_SaveConfigurationAs.Click
        If dlgSaveConfig.ShowDialog() = DialogResult.OK Then
            SaveConfig(dlgSaveConfig.FileName)
        End If
    End Sub

    Private Sub mnuFile_OpenConfiguration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile_OpenConfiguration.Click
        ' Clearing the file name stops the dialog from reopening with the last path.
        dlgOpenConfig.FileName = ""
        If dlgOpenConfig.ShowDialog() = DialogResult.OK Then
            OpenConfig(dlgOpenConfig.FileName)
        End If
    End Sub

    Private Sub cboDMXPort_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDMXPort.SelectionChangeCommitted
        ' Any committed item is passed to the DMX object as it stands and then opened, including
        ' the "(None)" entry.
        DMX.COMPortName = cboDMXPort.SelectedItem
        DMX.Open()
    End Sub

    Private Sub timDMXOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timDMXOut.Tick
        ' Sends the whole buffer, including channels no mapping has touched, each time the timer
        ' ticks while the port is open.
        If (DMX.IsOpen()) Then DMX.SendDMX(DMXValues)
    End Sub
End Class
