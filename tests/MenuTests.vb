Imports SmartLab

Public Class MenuTests
    Inherits MainFixture

    <Fact>
    Public Sub MeasureAndToolsMenusSwitchTabsAndSetTheirDefaults()
        ' Each of these menu items selects its tab and restores that tab's defaults: the tab
        ' number goes to byte 1, the first band sends prescaler 1 in byte 4, and the pulse
        ' generator shows 30.000 again.
        Form.InductanceMenuItem.PerformClick()
        Assert.Equal(0, Form.SSTab.SelectedIndex)
        Assert.True(Form.Measure_L.Checked)
        Form.CapacitanceMenuItem.PerformClick()
        Assert.True(Form.Measure_C.Checked)

        Form.FrequencyMenuItem.PerformClick()
        Assert.Equal(1, HidDll.LastReport(1))
        Assert.Equal(0, Form.Band.SelectedIndex)
        Assert.Equal(1, HidDll.LastReport(4))

        Form.DDSMenuItem.PerformClick()
        Assert.Equal(2, HidDll.LastReport(1))
        Assert.Equal(0, Form.Function_DDS.SelectedIndex)

        Form.PulseGeneratorMenuItem.PerformClick()
        Assert.Equal(3, HidDll.LastReport(1))
        Assert.Equal("30.000", Form.Fpwm.Text)
    End Sub

    <Fact>
    Public Sub CopyPutsTheReadingWithItsUnitOnTheClipboard()
        HidDll.CxPF = 100
        HidDll.FinHz = 50000
        Eventually(Sub() Assert.StartsWith("100.0", Form.LC.Text))
        ' Hold keeps the reading still between copying and comparing; the unit follows the number
        ' with no space between them.
        Form.Hold_LC.Checked = True
        Form.CopyMenuItem.PerformClick()
        Assert.Equal(Form.LC.Text & "pF", Clipboard.GetText())

        Form.SSTab.SelectedIndex = 1
        Eventually(Sub() Assert.Equal("kHz", Form.Units_F.Text))
        Form.Hold_F.Checked = True
        Form.CopyMenuItem.PerformClick()
        Assert.Equal(Form.Fd.Text & "kHz", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub HelpHandsEachManualToTheDesktopsOpener()
        ' On Mono, opening a document fails and Process.Start hands it to xdg-open, so a script of
        ' that name put first on PATH records each file as the working directory joined with its
        ' argument.
        Dim bin As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(bin)
        Dim opened As String = IO.Path.Combine(bin, "opened")
        Dim opener As String = IO.Path.Combine(bin, "xdg-open")
        IO.File.WriteAllText(opener, "#!/bin/sh" & vbLf & "echo ""$PWD/$1"" >> " & opened & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & opener).WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path)
        Dim files As String()
        Try
            Form.EnManualMenuItem.PerformClick()
            Eventually(Sub() Assert.Single(IO.File.ReadAllLines(opened)))
            Form.EtManualMenuItem.PerformClick()
            Eventually(Sub() Assert.Equal(2, IO.File.ReadAllLines(opened).Length))
            files = IO.File.ReadAllLines(opened)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
            IO.Directory.Delete(bin, True)
        End Try
        Assert.Equal({"Users_Manual_EN.pdf", "Users_Manual_ET.pdf"}, files.Select(Function(f) IO.Path.GetFileName(f)))
        ' Each recorded path must name an existing PDF, checked by its first five bytes.
        Assert.All(files, Sub(f) Assert.Equal("%PDF-", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(f), 0, 5)))
        Assert.False(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductsNameAndVersion()
        Using box As New About
            box.Show(Form)
            Assert.Equal("SmartLab", box.LabelProductName.Text)
            Assert.Equal("Version " & GetType(Main).Assembly.GetName().Version.ToString, box.LabelVersion.Text)
            Assert.Equal(DialogResult.OK, box.OKButton.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowAndDisconnects()
        ' Exit must dispose the window; the plug events that follow pass without error only if no
        ' handler is left to post to the disposed form, since Raise calls any handler still set.
        Form.ExitMenuItem.PerformClick()
        Assert.True(Form.IsDisposed)
        HidDll.Unplug()
        HidDll.Plug()
        Pump(100)
    End Sub

End Class
