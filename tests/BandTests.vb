Public Class BandTests

    ''' <summary>
    ''' Reads each window's own level: smoothing 0 and no Auto-Adjust Multiplier.
    ''' </summary>
    Private Shared Sub Plain(ByVal f As frmMain)
        f.nudSmoothing.Value = 0
        f.chkAutoMultiplier.Checked = False
    End Sub

    Private Shared Function Levels(ByVal f As frmMain) As Integer()
        Return {f.prgAlpha1.Value, f.prgAlpha2.Value, f.prgAlpha3.Value, f.prgBeta1.Value, f.prgBeta2.Value, f.prgBeta3.Value}
    End Function

    <Fact>
    Public Sub SineLeadsItsBand()
        ' Alpha 2 is set to 10 Hz and Beta 2 to 16 Hz.
        For Each Band As Tuple(Of Double, Integer) In {Tuple.Create(10.0, 1), Tuple.Create(16.0, 4)}
            Using f As frmMain = Played(Sine(1100, Band.Item1, 100000), AddressOf Plain)
                Dim l As Integer() = Levels(f)
                Assert.Equal(Band.Item2, Array.IndexOf(l, l.Max()))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub LevelIsScaledPowerSmoothed()
        ' A sine on bin 13 of the 511-sample window, the bin of Alpha 2's 10 Hz. Over N - 1, its
        ' Hamming-windowed magnitude is A / 2 * (0.54 N - 0.46) / (N - 1). 521 samples make ten windows.
        Dim Samples As Integer() = Sine(521, 13 * 390.625 / 511, 100000)
        Dim Expected As Double = 100000 / 2 * (0.54 * 511 - 0.46) / 510 / 8388480 * 65536 * 100
        Dim Current As Integer
        Using f As frmMain = Played(Samples, Sub(g)
                                                 Plain(g)
                                                 g.nudFreqAlpha1.Value = 10
                                                 g.nudMultAlpha1.Value = 5000
                                             End Sub)
            Current = f.prgAlpha2.Value
            Assert.InRange(Current, Expected * 0.99, Expected * 1.01)
            Assert.Equal(65535, f.prgAlpha1.Value)
        End Using

        ' At the default smoothing of 100, ten windows move the level 1 - (100 / 101) ^ 10 of the way.
        Dim Part As Double = 1 - (100 / 101) ^ 10
        Using f As frmMain = Played(Samples, Sub(g) g.chkAutoMultiplier.Checked = False)
            Assert.InRange(f.prgAlpha2.Value, Current * Part * 0.99, Current * Part * 1.01)
        End Using
    End Sub

    <Fact>
    Public Sub AutoMultiplierStepsWithinItsBox()
        ' A strong 10 Hz sine over ten windows: Alpha 2 and Alpha 3 (set to 10 Hz, its box's Minimum
        ' raised to 95) are over the high mark, Alpha 1 and Beta 3 (at its Maximum) under the low one.
        Using f As frmMain = Played(Sine(521, 10, 1000000), Sub(g)
                                                                g.nudSmoothing.Value = 0
                                                                g.nudFreqAlpha3.Value = 10
                                                                g.nudMultAlpha3.Minimum = 95
                                                                g.nudMultBeta3.Value = 5000
                                                            End Sub)
            Assert.Equal(90D, f.nudMultAlpha2.Value)
            Assert.Equal(95D, f.nudMultAlpha3.Value)
            Assert.Equal(110D, f.nudMultAlpha1.Value)
            Assert.Equal(5000D, f.nudMultBeta3.Value)
        End Using
    End Sub
End Class
