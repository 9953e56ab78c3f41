Imports System.Xml

Public Class ConfigTests

    ''' <summary>
    ''' Element-name suffixes for one band, in SetBand's order, so joining the InnerText of
    ''' Alpha2Freq, Alpha2Mult and so on rebuilds a SetBand string.
    ''' </summary>
    Private Shared ReadOnly Settings As String() = {"Freq", "Mult", "MSB", "LSB", "Enabled"}

    Private Shared Function Find(ByVal f As frmMain, ByVal Name As String) As Object
        ' Searches nested controls too and takes the first match, so an unknown name leaves an
        ' empty array and throws; the members used on the Object result are bound late.
        Return f.Controls.Find(Name, True)(0)
    End Function

    ''' <summary>
    ''' Sets a band's Freq, Mult, MSB, LSB and Enabled from Values, in that order and apart by spaces.
    ''' </summary>
    Private Shared Sub SetBand(ByVal f As frmMain, ByVal Band As String, ByVal Values As String)
        ' Fields are split on single spaces, so a double space yields an empty field that CDec
        ' rejects.
        Dim v As String() = Values.Split(" "c)
        Find(f, "nudFreq" & Band).Value = CDec(v(0))
        Find(f, "nudMult" & Band).Value = CDec(v(1))
        ' The channel boxes hold (None) at index 0 and channel n at index n, so one number serves
        ' as both index and channel.
        Find(f, "cboDMXCh" & Band & "MSB").SelectedIndex = CInt(v(2))
        Find(f, "cboDMXCh" & Band & "LSB").SelectedIndex = CInt(v(3))
        Find(f, "chk" & Band & "Enabled").Checked = CBool(v(4))
    End Sub

    Private Shared Function BandOf(ByVal f As frmMain, ByVal Band As String) As String
        ' Builds the same space-separated form that SetBand takes, so a band's state can be
        ' compared as one string.
        Return String.Join(" ", Find(f, "nudFreq" & Band).Value, Find(f, "nudMult" & Band).Value,
                           Find(f, "cboDMXCh" & Band & "MSB").SelectedIndex, Find(f, "cboDMXCh" & Band & "LSB").SelectedIndex,
                           Find(f, "chk" & Band & "Enabled").Checked)
    End Function

    ''' <summary>
    ''' Picks File > Open Configuration... and, in the dialog, opens FileName, or cancels where it is
    ''' Nothing.
    ''' </summary>
    Private Shared Sub OpenThrough(ByVal f As frmMain, ByVal FileName As String)
        InDialog(f, f.mnuFile_OpenConfiguration, Sub(dialog)
                                                     ' The focused combo box is taken to be the dialog's
                                                     ' file-name field.
                                                     If FileName IsNot Nothing Then dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.Focused).Text = FileName
                                                     ' The button is found by its caption, Cancel or
                                                     ' Open.
                                                     dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = If(FileName Is Nothing, "Cancel", "Open")).PerformClick()
                                                 End Sub)
    End Sub

    <Fact>
    Public Sub SavedConfigurationOpensAgain()
        Unplug()
        Dim Before As String = Environment.CurrentDirectory
        ' A fresh random directory becomes current because the save is expected to write
        ' testconfig.xml there without a dialog, and Load reads it back by that relative name.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Try
            Using f As New frmMain
                f.Show()
                SetBand(f, "Alpha2", "12 250 3 4 True")
                SetBand(f, "Beta3", "30 1 511 512 True")
                f.mnuFile_SaveConfiguration.PerformClick()

                Dim Saved As New XmlDocument
                Saved.Load("testconfig.xml")
                Dim Root As XmlElement = Saved.DocumentElement
                ' Only Major, Minor and Revision are compared; Build is not checked.
                Dim Version As Version = GetType(frmMain).Assembly.GetName().Version
                Assert.Equal("MindMasterMIDIConfig", Root.Name)
                Assert.Equal(Version.Major.ToString(), Root.GetAttribute("VersionMajor"))
                Assert.Equal(Version.Minor.ToString(), Root.GetAttribute("VersionMinor"))
                Assert.Equal(Version.Revision.ToString(), Root.GetAttribute("VersionRevision"))
                ' Root(name) returns the first child element with that name, such as Alpha2Freq.
                Assert.Equal("12 250 3 4 True", String.Join(" ", Settings.Select(Function(s) Root("Alpha2" & s).InnerText)))
                Assert.Equal("30 1 511 512 True", String.Join(" ", Settings.Select(Function(s) Root("Beta3" & s).InnerText)))

                SetBand(f, "Alpha2", "8 100 0 0 False")
                SetBand(f, "Beta3", "18 100 0 0 False")
                ' Cancelling the open must leave the changed values in place.
                OpenThrough(f, Nothing)
                Assert.Equal("8 100 0 0 False", BandOf(f, "Alpha2"))

                OpenThrough(f, Path.GetFullPath("testconfig.xml"))
                Assert.Equal("12 250 3 4 True", BandOf(f, "Alpha2"))
                Assert.Equal("30 1 511 512 True", BandOf(f, "Beta3"))
            End Using
        Finally
            ' Restored in Finally so that a failed assertion does not leave later tests in the
            ' temporary directory.
            Environment.CurrentDirectory = Before
        End Try
    End Sub
End Class
