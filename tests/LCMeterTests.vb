''' <summary>
''' Checks the L/C meter tab against the board model's LC oscillator: ranges and units, OVR when
''' nothing oscillates, Hold_LC, the coefficients taken from the board's reply and the calibration
''' handshake in byte 2.
''' </summary>
Public Class LCMeterTests
    Inherits MainFixture

    Private Sub Reads(ByVal value As Double, ByVal units As String, ByVal tolerance As Double)
        Eventually(Sub()
                       Assert.Equal(units, Form.Units_LC.Text)
                       Assert.InRange(CDbl(Form.LC.Text), value - tolerance, value + tolerance)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CapacitanceShowsPicofaradsNanofaradsOverflowAndHolds()
        HidDll.CxPF = 100
        Reads(100, "pF", 0.5)
        Assert.EndsWith(" kHz", Form.LC_Frequency.Text)

        Form.Hold_LC.Checked = True
        HidDll.CxPF = 22000
        Pump(600)
        Reads(100, "pF", 0.5)

        Form.Hold_LC.Checked = False
        Reads(22, "nF", 0.1)

        ' An open Lx gives the model an infinite inductance, so its oscillator frequency and count
        ' are 0.
        HidDll.LxUH = Double.PositiveInfinity
        Eventually(Sub() Assert.Equal("OVR", Form.LC.Text))
        Assert.Equal("", Form.Units_LC.Text)
        Assert.Equal(Format(0, "#,##0.000") & " kHz", Form.LC_Frequency.Text)
    End Sub

    <Fact>
    Public Sub InductanceShowsNanoMicroAndMillihenries()
        Form.Measure_L.Checked = True
        HidDll.LxUH = 4.7
        Reads(4.7, "µH", 0.01)
        HidDll.LxUH = 0.25
        Reads(250, "nH", 1)
        HidDll.LxUH = 2200
        Reads(2.2, "mH", 0.01)
        HidDll.LxUH = 22000
        Reads(22, "mH", 0.1)
    End Sub

    <Fact>
    Public Sub TheBoardsStoredCoefficientsReplaceTheDefaults()
        Assert.InRange(CDbl(Shown("Cal_Ck")), 99.9, 100.1)
        Assert.InRange(CDbl(Form.Cal_Lk.Text), 9.99, 10.01)
        Assert.True(CDbl(Shown("Cal_Fz")) > CDbl(Shown("Cal_Fk")))
    End Sub

    <Fact>
    Public Sub CalibrateTakesTheReadingAsZeroAndTheBoardsReplyForCk()
        HidDll.CxPF = 47
        Reads(47, "pF", 0.5)
        ' Calibration sets byte 2 to 11 and keeps the indicator lit until the reply, which the
        ' model marks with 22 in byte 3 while adding Ce to the measured capacitance.
        Form.Cal.PerformClick()
        Assert.Equal(11, HidDll.LastReport(2))
        Assert.Equal(Color.OrangeRed, Form.Cal_Indicator.BackColor)

        Eventually(Sub() Assert.Equal(Color.AliceBlue, Form.Cal_Indicator.BackColor))
        Reads(0, "pF", 0.5)
        Assert.Equal(0, HidDll.LastReport(2))
        Pump(600)
        ' The 47 pF now count as part of Ck: with 147 pF, (fz / fk)² = 1147 / 147, and Ce divided
        ' by that minus one is 147 pF, while Lk stays 10 µH.
        Assert.InRange(CDbl(Shown("Cal_Ck")), 146.5, 147.5)
        Assert.InRange(CDbl(Form.Cal_Lk.Text), 9.99, 10.01)
    End Sub

    <Fact>
    Public Sub CalibrateWithoutAnOscillationAsksForAShortAndSendsNothing()
        HidDll.LxUH = Double.PositiveInfinity
        Eventually(Sub() Assert.Equal("OVR", Form.LC.Text))
        Dim told As String = Nothing
        ' Cal opens a modal message box and PerformClick returns only after it closes, so this
        ' timer, whose ticks still run in the box's loop, reads the text and closes it.
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler closer.Tick, Sub()
                                    Dim box As Form = Application.OpenForms.Cast(Of Form).First(Function(f) f.Text = "Message")
                                    ' Mono's message box paints its text, so it is read from the box's fields.
                                    Dim fields = box.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                    told = String.Join("|", fields.Select(Function(field) field.GetValue(box)).OfType(Of String))
                                    closer.Stop()
                                    box.Close()
                                End Sub
        Form.Cal.PerformClick()
        closer.Dispose()
        Assert.Contains("Put SHORT to L", told)
        Assert.Equal(Color.AliceBlue, Form.Cal_Indicator.BackColor)
        Assert.Equal(0, HidDll.LastReport(2))
    End Sub

    <Fact>
    Public Sub CalibrateDoesNothingWhileUnplugged()
        HidDll.Unplug()
        Eventually(Sub() Assert.Equal(Color.OrangeRed, Form.USBConnection.BackColor))
        Form.Cal.PerformClick()
        Assert.Equal(Color.AliceBlue, Form.Cal_Indicator.BackColor)
        Assert.Equal(0, HidDll.LastReport(2))
    End Sub

End Class
