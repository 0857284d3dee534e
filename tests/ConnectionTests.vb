Imports SmartLab

''' <summary>
''' The fixture's window is closed and byte 0 of the last report is set to 255, so the check below
''' passes only if the new window sends a report while it starts.
''' </summary>
Public Class ConnectionTests
    Inherits MainFixture

    <Fact>
    Public Sub StartOpensTheTabsConnectsAndSendsTheFirstPacket()
        Form.Close()
        HidDll.LastReport(0) = 255
        Dim window As Main = Open()
        Assert.Equal(0, HidDll.LastReport(0))
        Eventually(Sub() Assert.Equal(Color.LightGreen, window.USBConnection.BackColor))

        Assert.Equal("SmartLab", window.Text)
        Assert.Equal({"L/C meter", "Frequency counter", "DDS generator", "Pulse generator"},
                     window.SSTab.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
        Assert.Equal({"Measure", "Edit", "Tools", "Help"},
                     window.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(m) m.Text))
        window.Close()
    End Sub

    <Fact>
    Public Sub UnpluggingTurnsTheLightRedAndPluggingResumesPolling()
        ' Unplugging also clears the board model's read notification, so the reading at the end
        ' comes back only if the form switches notification on again after the plug.
        HidDll.Unplug()
        Eventually(Sub() Assert.Equal(Color.OrangeRed, Form.USBConnection.BackColor))
        HidDll.CxPF = 220
        Pump(600)
        Assert.Equal("0.00", Form.LC.Text)

        HidDll.Plug()
        Eventually(Sub() Assert.Equal(Color.LightGreen, Form.USBConnection.BackColor))
        Eventually(Sub() Assert.InRange(CDbl(Form.LC.Text), 219.5, 220.5))
    End Sub

    <Fact>
    Public Sub TemperatureIsFilteredWithATenthPerReading()
        Assert.All({Form.Temp_2, Form.Temp_3, Form.Temp_4}, Sub(t) Assert.Equal("25.0 °C", t.Text))
        HidDll.TempC = 35
        Eventually(Sub() Assert.NotEqual("25.0 °C", Form.Temp_1.Text))
        ' One reading moves the shown temperature a tenth of the way from 25.0 toward 35, which
        ' gives 26.0, and Temp_4 shows the same value as Temp_1.
        Assert.Equal("26.0 °C", Form.Temp_1.Text)
        Assert.Equal("26.0 °C", Form.Temp_4.Text)
    End Sub

End Class
