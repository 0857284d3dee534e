''' <summary>
''' Drives the DDS and pulse generator tabs and checks the output report HidDll keeps; DdsValue
''' joins bytes 13 to 15, least significant first, into one number.
''' </summary>
Public Class GeneratorTests
    Inherits MainFixture

    Private Shared Function DdsValue() As Integer
        Return HidDll.LastReport(13) + 256 * HidDll.LastReport(14) + 65536 * HidDll.LastReport(15)
    End Function

    <Fact>
    Public Sub DdsSendsTheFrequencyFromSliderBoxAndStepButtons()
        Form.SSTab.SelectedIndex = 2
        ' The slider is logarithmic: 16000 gives 10^(16000 / 6970 + 1) − 10, about 1,965 Hz, and
        ' typing 100000 sets it back to CInt(6970 × (log10(100010) − 1)) = 27880.
        Scroll(Form.Deltafii, 16000)
        Assert.Equal(Format(10 ^ (16000 / 6970 + 1) - 10, "#,##0.0"), Form.Fdds.Text)

        Form.Fdds.Text = "100000"
        Assert.InRange(DdsValue(), 1537910, 1537912)
        Assert.Equal(CInt(6970 * (Math.Log10(100010) - 1)), Form.Deltafii.Value)

        Form.Step_DDS.Text = "1000"
        Form.up.PerformClick()
        Assert.Equal(Format(101000, "#,##0.0"), Form.Fdds.Text)
        Assert.InRange(DdsValue(), 1553290, 1553300)
        Form.down.PerformClick()
        Form.down.PerformClick()
        Assert.Equal(Format(99000, "#,##0.0"), Form.Fdds.Text)
    End Sub

    <Fact>
    Public Sub DdsClampsTheFrequencyAndIgnoresTextThatIsNoNumber()
        Form.SSTab.SelectedIndex = 2
        Form.Fdds.Text = "600000"
        Assert.Equal(Format(500000, "#,##0.0"), Form.Fdds.Text)
        Assert.InRange(DdsValue(), 7689550, 7689560)

        Form.Fdds.Text = "-5"
        Assert.Equal("0", Form.Fdds.Text)
        Assert.Equal(0, DdsValue())

        ' Byte 13 holds a marker, so its staying 99 shows that text that is no number sends no
        ' report.
        HidDll.LastReport(13) = 99
        Form.Fdds.Text = "12a"
        Assert.Equal(99, HidDll.LastReport(13))
    End Sub

    <Fact>
    Public Sub DdsWaveformShowsItsPictureAndSendsItsCommandOnce()
        Form.SSTab.SelectedIndex = 2
        Assert.Equal("Sine", Form.Function_DDS.Text)
        Dim sine As Image = Form.Waveform.Image
        Form.Function_DDS.SelectedIndex = 2
        Assert.Equal(32, HidDll.LastReport(16))
        Assert.NotSame(sine, Form.Waveform.Image)
        ' After the pause the next report carries 0 in byte 16, so the waveform command goes out
        ' only once.
        Pump(300)
        Form.Fdds.Text = "1000"
        Assert.Equal(0, HidDll.LastReport(16))
    End Sub

    <Fact>
    Public Sub PulseGeneratorShowsAndSendsTheTimerSettings()
        Form.SSTab.SelectedIndex = 3
        Assert.Equal({5, 99, 28, 50, 12, 67}, HidDll.LastReport.Skip(17).Take(6).Select(Function(b) CInt(b)))
        Assert.Equal({"50.25", "67.00"}, {Form.D.Text, Form.D2.Text})
        Assert.Equal("30.000", Form.Fpwm.Text)

        Form.Presc.SelectedIndex = 0
        Assert.Equal(4, HidDll.LastReport(17))
        Assert.Equal("1", Form.PWMPresc.Text)
        Assert.Equal("120.000", Form.Fpwm.Text)

        ' Duties count against four times one more than the period byte: with 99, 202 / 400 =
        ' 50.50 % and 100 / 400 = 25.00 %, and a quarter of the 120 kHz period is 2.083 µs.
        Scroll(Form.PWM_Duty_1, 202)
        Assert.Equal({44, 50}, {HidDll.LastReport(19), HidDll.LastReport(20)})
        Assert.Equal("50.50", Form.D.Text)
        Scroll(Form.PWM_Duty_2, 100)
        Assert.Equal({12, 25}, {HidDll.LastReport(21), HidDll.LastReport(22)})
        Assert.Equal("25.00", Form.D2.Text)
        Assert.Equal("2.083", Form.ti2.Text)

        ' The period byte is 255 minus the slider, 205 giving 50, so Duty_1's maximum becomes 4 ×
        ' 51 − 1 = 203 and D2 becomes 100 / 204 = 49.02 %.
        Scroll(Form.PWM_Frequency, 205)
        Assert.Equal(50, HidDll.LastReport(18))
        Assert.Equal(203, Form.PWM_Duty_1.Maximum)
        Assert.Equal("49.02", Form.D2.Text)
        Scroll(Form.PWM_Frequency, 255)
        Assert.Equal({60, 0, 60, 0}, HidDll.LastReport.Skip(19).Take(4).Select(Function(b) CInt(b)))
    End Sub

End Class
