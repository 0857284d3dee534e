''' <summary>
''' Checks the frequency counter tab against the board model's counter input: the prescaler and gate
''' time that reach the report, the digits and unit of the reading, and that Hold_F freezes it.
''' </summary>
Public Class CounterTests
    Inherits MainFixture

    Private Sub Reads(ByVal start As String, ByVal units As String)
        Eventually(Sub()
                       Assert.Equal(units, Form.Units_F.Text)
                       Assert.StartsWith(start, Form.Fd.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CounterSetsPrescalerAndGateTimeAndHolds()
        HidDll.FinHz = 1000000
        Form.SSTab.SelectedIndex = 1
        Assert.Equal("1", Form.Fpresc.Text)
        Reads("1.000 00", "MHz")

        ' Band 2 with gate index 0 sends prescaler 50 and a gate of one tenth of a second, so the
        ' model counts 1,000,000 × 1 / 10 / 50 = 2000, which must still show as 1 MHz but with one
        ' digit fewer.
        Form.Band.SelectedIndex = 2
        Form.Tm.SelectedIndex = 0
        Assert.Equal("50", Form.Fpresc.Text)
        Assert.Equal(50, HidDll.LastReport(4))
        Assert.Equal(1, HidDll.LastReport(3))
        Assert.Equal(12, HidDll.LastReport(5))
        Pump(600)
        Reads("1.000 0", "MHz")

        Form.Hold_F.Checked = True
        HidDll.FinHz = 500
        Pump(600)
        Reads("1.000 0", "MHz")
    End Sub

    <Fact>
    Public Sub FrequencyIsShownInHertzKilohertzMegahertzAndGigahertz()
        Form.SSTab.SelectedIndex = 1
        HidDll.FinHz = 500
        Reads("500.0", "Hz")
        HidDll.FinHz = 50000
        Reads("50.000", "kHz")
        HidDll.FinHz = 150000000
        Reads("150.000 0", "MHz")
        Form.Band.SelectedIndex = 4
        HidDll.FinHz = 2400000000.0
        Reads("2.400 0", "GHz")
    End Sub

End Class
