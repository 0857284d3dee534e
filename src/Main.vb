''' <summary>
''' Drives a USB HID instrument from a tabbed form: an LC meter on tab 0, a frequency counter on tab
''' 1, a DDS generator on tab 2 and a two-channel PWM generator on tab 3. Every control change
''' rewrites the shared BufferOut report and sends it through WriteToUSB, so each send carries the
''' current tab, gate, band, DDS word and PWM bytes together. Readings arrive in OnRead, which turns
''' the counter bytes into a temperature-corrected frequency and shows it as L, C or frequency
''' depending on the tab. Polling is a one-shot loop: Timer1_Tick sends a report, and OnRead re-arms
''' Timer1 on tabs 0 and 1, so each reading leads to the next request. Calibration starts in
''' calib_Click, which stores fz and sets request byte 2, and finishes in OnRead when the device
''' reports byte 3 as 22.
''' </summary>
Public Class Main

    ''' <summary>
    ''' This pair identifies the device; the plug and unplug handlers ignore any handle that doesn't
    ''' match both values, and every handle lookup uses them.
    ''' </summary>
    Private Const VendorID As Integer = &H4D8           'Device 1 VendorID
    Private Const ProductID As Integer = &HFA82          'Device 1 ProductID
    Private Const BufferInSize As Short = 24
    Private Const BufferOutSize As Short = 32
    ''' <summary>
    ''' VB array bounds are upper indices, so BufferIn holds 25 bytes (0 to 24) and BufferOut holds
    ''' 33 (0 to 32); OnRead reads byte 24 of BufferIn.
    ''' </summary>
    Dim BufferIn(BufferInSize) As Byte
    Dim BufferOut(BufferOutSize) As Byte

    ''' <summary>
    ''' Six PWM bytes sent as BufferOut 17 to 22: gen(0) is 4 plus the prescaler index, gen(1) is
    ''' 255 minus the frequency slider, and each duty count d is split into d \ 4 (gen 3 and 5) and
    ''' 16 * (d Mod 4) + 12 (gen 2 and 4).
    ''' </summary>
    Dim gen(5) As Byte
    ''' <summary>
    ''' One 24-bit DDS word split low, middle and high, sent as BufferOut 13, 14 and 15.
    ''' </summary>
    Dim rr2, rr1, rr3 As Byte               'Variables for DDS
    Dim f As Double                         'Frequency Measurements
    ''' <summary>
    ''' Band index to divisor: entries 0 to 4 are filled in Main_Load, and Fpresc shows the selected
    ''' one.
    ''' </summary>
    Dim presk(5) As Byte  			          'Presk
    Dim Ck As Double                        'Frequency Measurements
    Dim fz, fk, Ce, Cx, Lk, Lx As Double	  'Calibration Coefficients
    Dim s As String
    Dim x As Single, Ack As Single          'DDS variables
    ''' <summary>
    ''' Tk is the smoothed temperature; the value 0 means no reading has been taken yet.
    ''' </summary>
    Dim Tx, Tk As Double                    'Varoables for temperature
    Dim Fosc As Double				              'Variable for correction of clock frequency base on temperature
    ''' <summary>
    ''' Clock period in microseconds, so a duty count times the prescaler times Tosc gives the pulse
    ''' time in µs.
    ''' </summary>
    Const Tosc As Double = 0.020833333	  '48 MHz
    Dim fpw As Double                       'Variable for PWM frequency
    Dim fHold As Boolean = False            'Display Hold

    ''' <summary>
    ''' Builds the whole report from the controls and shared fields on every call. Bytes 2 and 16
    ''' are not set here; they keep whatever calib_Click, OnRead or Func_SelectedIndexChanged last
    ''' stored.
    ''' </summary>
    Public Sub WriteToUSB()
        BufferOut(0) = 0                    'Packet identificator

        BufferOut(1) = SSTab.SelectedIndex
        ' Gate time is scaled by 10, so 0.1 is sent as 1 and 1 as 10; the result must fit in a
        ' byte.
        BufferOut(3) = Val(Tm.Text) * 10
        BufferOut(4) = Val(Fpresc.Text)
        BufferOut(5) = Band.SelectedIndex + 10

        BufferOut(13) = rr1
        BufferOut(14) = rr2
        BufferOut(15) = rr3

        Dim k As Byte
        For k = 0 To 5
            BufferOut(17 + k) = gen(k)
        Next k

        HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
        ' The last byte is zeroed after each send, so a value placed there lasts for a single
        ' report.
        BufferOut(BufferOutSize) = 0
    End Sub

    ''' <summary>
    ''' Fires once per enable: it turns itself off before sending, and OnRead turns it back on after
    ''' a reading on tabs 0 and 1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        WriteToUSB()                                                  'Send Data
    End Sub

    Public Sub OnPlugged(ByVal pHandle As Integer)
        If HIDDLLInterface.hidGetVendorID(pHandle) = VendorID And _
                         HIDDLLInterface.hidGetProductID(pHandle) = ProductID Then

            USBConnection.BackColor = System.Drawing.Color.LightGreen 'Connected!

            ' Polling starts only on the measuring tabs (0 and 1); the generator tabs send only
            ' when a control changes.
            If SSTab.SelectedIndex < 2 Then Timer1.Enabled = True 'Start timer
        End If
    End Sub

    Public Sub OnUnplugged(ByVal pHandle As Integer)
        If HIDDLLInterface.hidGetVendorID(pHandle) = VendorID And _
                         HIDDLLInterface.hidGetProductID(pHandle) = ProductID Then

            ' Read notification is switched off for the device; OnChanged switches it back on.
            HIDDLLInterface.hidSetReadNotify(HIDDLLInterface.hidGetHandle(VendorID, ProductID), False)
            USBConnection.BackColor = System.Drawing.Color.OrangeRed 'Disconnected
        End If
    End Sub

    Public Sub OnChanged()
        Dim pHandle As Integer = HIDDLLInterface.hidGetHandle(VendorID, ProductID)
        HIDDLLInterface.hidSetReadNotify(pHandle, True)
    End Sub

    Public Sub OnRead(ByVal pHandle As Integer)

        If HIDDLLInterface.hidRead(pHandle, BufferIn(0)) Then


            ' Big-endian 16-bit count, scaled and offset: bytes 1 and 0 give 256 * 0.29296875 - 50
            ' = 25.0 °C.
            Tx = (256 * BufferIn(1) + BufferIn(2)) * 0.29296875 - 50  'Temperature
            ' The first reading seeds the average, so it doesn't climb up from zero.
            If Tk = 0 Then Tk = Tx
            ' Exponential smoothing with weight 0.9 on the old value: Tk 25 and Tx 26 give 25.1.
            Tk = (9 * Tk + Tx) / 10
            Temp_1.Text = Format(Tk, "#0.0") + " °C"
            Temp_2.Text = Temp_1.Text
            Temp_3.Text = Temp_1.Text
            Temp_4.Text = Temp_1.Text
            ' Bytes 8 to 11 form a little-endian 32-bit count divided by 1000, giving kHz: bytes
            ' 40, 42, 0F, 00 (hex) are 1,000,000 and give f = 1000.000.
            f = 16777.216 * BufferIn(11) + 65.536 * BufferIn(10) + 0.256 * BufferIn(9) + 0.001 * BufferIn(8)

            ' The correction is 0.25 ppm per degree away from 27 °C: none at 27, +2.5 ppm at 17.
            ' Fosc gets the same correction and feeds the PWM frequency.
            f = f + f * (0.00000025 * (27 - Tk))				'Correction of clock frequency base on temperature
            Fosc = 48000 + 48000 * (0.00000025 * (27 - Tk))

            ' Coefficients are taken once per session: Ack is cleared only in Main_Load, and byte
            ' 24 must carry 163. Each is a 24-bit value, most significant byte first, divided by
            ' 1000.
            If Ack = 0 AndAlso BufferIn(24) = 163 Then  			'Calibration coefficients
                fz = 65.536 * BufferIn(15) + 0.256 * BufferIn(16) + 0.001 * BufferIn(17)
                fk = 65.536 * BufferIn(18) + 0.256 * BufferIn(19) + 0.001 * BufferIn(20)
                Ce = 65.536 * BufferIn(21) + 0.256 * BufferIn(22) + 0.001 * BufferIn(23)
                ' With the Main_Load defaults (fz 26651, fk 1550, Ce 1000), the ratio squared
                ' minus 1 is about 294.6, so Ck ≈ 3.39 and Lk ≈ 10.5.
                Ck = Ce / ((fz / fk) ^ 2 - 1)
                Lk = 25330.3 / ((fz / 1000) ^ 2 * Ck)

                ' Any nonzero value would stop the coefficients being read again, since the test
                ' is Ack = 0.
                Ack = 777
                BufferIn(24) = 0
                Cal_Fz.Text = fz 'Diagnostic
                Cal_Fk.Text = fk	'Diagnostic
                Cal_Ce.Text = Ce	'Diagnostic
                Cal_Ck.Text = Format(Ck, "0.00")
                Cal_Lk.Text = Format(Lk, " 0.0000")
            End If

            If SSTab.SelectedIndex = 0 Then				'Frequency for LC measurements
                If Not Hold_LC.Checked Then     'Display hold
                    LC_Frequency.Text = Format(f, "#,##0.000") & " kHz"

                    ' The device reports that calibration is done. The current frequency becomes
                    ' fk and Ck and Lk are recomputed from it. Request byte 2, which calib_Click
                    ' set to 11, is cleared, and the timer that calib_Click stopped is restarted.
                    If BufferIn(3) = 22 Then    'Calibration indicator
                        fk = f
                        Ck = Ce / ((fz / fk) ^ 2 - 1)
                        Lk = 25330.3 / ((fz / 1000) ^ 2 * Ck)
                        Cal_Fz.Text = fz 'Diagnostic
                        Cal_Fk.Text = fk	'Diagnostic
                        Cal_Ck.Text = Format(Ck, "0.00")
                        Cal_Lk.Text = Format(Lk, "0.0000")
                        BufferOut(2) = 0
                        Cal_Indicator.BackColor = Color.AliceBlue
                        BufferIn(3) = 0
                        Timer1.Enabled = True
                    End If

                    ' At or below 0.1 kHz no result is computed and OVR is shown.
                    If f > 0.1 Then
                        If Measure_C.Checked Then
                            ' The unknown capacitor lowers the frequency from fz: f = fz / 2 gives
                            ' Ck * 3, about 10.18 pF with the defaults.
                            Cx = Ck * ((fz / f) ^ 2 - 1)
                            If Cx >= 10000 Then
                                Cx = Cx / 1000
                                s = Format(Cx, "0.00")
                                LC.Text = s
                                Units_LC.Text = "nF"
                            Else
                                s = Format(Cx, "0.00")
                                LC.Text = s
                                Units_LC.Text = "pF"
                            End If
                        Else
                            ' Lx comes out in µH. From 10000 up it is shown in mH with one
                            ' decimal, from 1000 in mH with three, from 1 in µH, and below 1 in
                            ' nH.
                            Lx = Lk * ((fz / f) ^ 2 - 1)
                            If Lx >= 1000 Then
                                If Lx >= 10000 Then
                                    s = Format(Lx / 1000, "0.0")
                                    LC.Text = s
                                    Units_LC.Text = "mH"
                                Else
                                    s = Format(Lx / 1000, "0.000")
                                    LC.Text = s
                                    Units_LC.Text = "mH"
                                End If
                            End If
                            If Lx < 1000 Then
                                If Lx >= 1 Then
                                    s = Format(Lx, "0.000")
                                    LC.Text = s
                                    Units_LC.Text = "µH"
                                Else
                                    s = Format(Lx * 1000, "0.0")
                                    LC.Text = s
                                    Units_LC.Text = "nH"
                                End If
                            End If
                        End If
                    Else
                        LC.Text = "OVR"
                        Units_LC.Text = ""
                        LC_Frequency.Text = Format(0, "#,##0.000") & " kHz"
                    End If
                End If
                ' The timer is re-armed even while the display is held, so readings keep arriving
                ' and Tk stays current.
                Timer1.Enabled = True
            End If

            If SSTab.SelectedIndex = 1 Then 		'Frequency measurements
                If Not Hold_F.Checked Then      'Display hold

                    ' Scales the raw kHz count by prescaler over gate time: a prescaler of 10 with
                    ' a gate of 0.1 multiplies it by 100.
                    f = f * (Val(Fpresc.Text)) / Val(Tm.Text)

                    If f < 1 Then
                        Fd.Text = Format(f * 1000, "0.0")
                        Units_F.Text = "Hz"
                    End If
                    If f >= 1 AndAlso f < 1000 Then
                        Fd.Text = Format(f, "0.000 0")
                        Units_F.Text = "kHz"
                    End If
                    If f >= 1000 AndAlso f < 10000 Then
                        Fd.Text = Format((f / 1000), "0.000 000")
                        Units_F.Text = "MHz"
                    End If
                    If f >= 10000 AndAlso f < 1000000 Then
                        Fd.Text = Format((f / 1000), "0.000 000")
                        Units_F.Text = "MHz"
                    End If
                    ' This block runs after the one above and overrides it from just under 100 MHz
                    ' up, so the order of these tests matters.
                    If f >= 99999.996 AndAlso f < 1000000 Then
                        Fd.Text = Format((f / 1000), "0.000 00")
                        Units_F.Text = "MHz"
                    End If
                    If f >= 1000000 Then
                        Fd.Text = Format((f / 1000000), "0.000 000 0")
                        Units_F.Text = "GHz"
                    End If
                End If
                Timer1.Enabled = True
            End If

            ' The waveform byte is cleared after each reading, so a value set by
            ' Func_SelectedIndexChanged goes out in at most the sends before the next reading.
            BufferOut(16) = 0
        End If
    End Sub

    Private Sub Main_FormClosed(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) _
    Handles Me.FormClosed
        HIDDLLInterface.DisconnectFromHID()
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load
        HIDDLLInterface.ConnectToHID(Me)
        ' Nominal clock in kHz; it is used until the first reading applies the temperature
        ' correction.
        Fosc = 48000 'Nominal clock frequency

        ' These defaults match a PWM_Duty_1 count of 201 (201 \ 4 = 50, 16 * 1 + 12 = 28) and a
        ' PWM_Duty_2 count of 268 (67, 12).
        gen(0) = 5
        gen(1) = 99
        gen(2) = 28
        gen(3) = 50
        gen(4) = 12
        gen(5) = 67

        presk(0) = 1
        presk(1) = 10
        presk(2) = 50
        presk(3) = 100
        presk(4) = 238

        BufferOut(1) = SSTab.SelectedIndex


        If SSTab.SelectedIndex = 1 Then
            Band.SelectedIndex = 0
            Fpresc.Text = presk(Band.SelectedIndex)
            BufferOut(5) = Band.SelectedIndex + 10
            WriteToUSB()
        End If

        If SSTab.SelectedIndex = 2 Then
            x = Deltafii.Value
            ' Slider position maps to frequency logarithmically: 0 gives 0 Hz, 6970 gives 90 Hz
            ' and 13940 gives 990 Hz. Fdds_TextChanged uses the inverse.
            Fdds.Text = Format(10 ^ ((x + 6970) / 6970) - 10, "#,##0.0")
            Units_DDS.Text = "Hz"
            ' Splits x into three bytes: 100000 gives rr3 = 1, rr2 = 134 and rr1 = 160, since
            ' 65536 + 134 * 256 + 160 = 100000.
            rr3 = x \ 65536
            rr2 = (x - rr3 * 65536) \ 256
            rr1 = x - rr3 * 65536 - rr2 * 256
            WriteToUSB()

            Function_DDS.SelectedIndex = 0
            Waveform.Image = My.Resources.sine
            BufferOut(16) = 0
        End If

        ' Clears any calibration request and acknowledgement left over, so OnRead doesn't act on
        ' an old one.
        BufferOut(2) = 0
        Cal_Indicator.BackColor = Color.AliceBlue
        BufferIn(3) = 0
        Measure_C.Checked = True

        ' Built-in coefficients, used until a reading with byte 24 equal to 163 replaces them.
        Ce = 1000
        fz = 26651
        fk = 1550
        Ck = Ce / ((fz / fk) ^ 2 - 1)				'Calibration coefficients
        Lk = 25330.3 / ((fz / 1000) ^ 2 * Ck)

        Tk = 0
        ' Clearing Ack lets OnRead take the device's coefficients once in this session.
        Ack = 0

        BufferOut(BufferOutSize) = 0
        WriteToUSB() 'Send Data

    End Sub

    Private Sub SSTab_SelectedIndexChanged(ByVal eventSender As System.Object, _
    ByVal eventArgs As System.EventArgs) Handles SSTab.SelectedIndexChanged
        BufferOut(1) = SSTab.SelectedIndex
        If SSTab.SelectedIndex = 1 Then
            Band.SelectedIndex = 0
            Fpresc.Text = presk(Band.SelectedIndex)
            BufferOut(5) = Band.SelectedIndex + 10
            WriteToUSB()
        End If

        If SSTab.SelectedIndex = 2 Then
            x = Deltafii.Value
            Fdds.Text = Format(10 ^ ((x + 6970) / 6970) - 10, "#,##0.0")
            ' Here the shown frequency is converted to the DDS word by the factor that
            ' Deltafii_Scroll and Fdds_TextChanged also use.
            x = CDbl(Fdds.Text) * 15.37911466
            Units_DDS.Text = "Hz"
            rr3 = x \ 65536
            rr2 = (x - rr3 * 65536) \ 256
            rr1 = x - rr3 * 65536 - rr2 * 256

            WriteToUSB()

            Function_DDS.SelectedIndex = 0
            Waveform.Image = My.Resources.sine
            BufferOut(16) = 0
        End If

        If SSTab.SelectedIndex = 3 Then
            gen(1) = 255 - PWM_Frequency.Value
            Presc.Text = Val(Presc.Text)
            ' PWM frequency in kHz: with Fosc 48000 and a prescaler of 1, gen(1) = 0 gives 12000
            ' and gen(1) = 255 gives 46.875.
            fpw = Fosc / (4 * Presc.Text * (gen(1) + 1))
            Fpwm.Text = Format(fpw, "0.000")
            ' The duty count ranges from 0 to 4 * (gen(1) + 1) - 1; D is that count as a
            ' percentage, so gen(1) = 99 with a count of 200 gives 50.00.
            PWM_Duty_1.Maximum = gen(1) * 4 + 3
            PWM_Duty_2.Maximum = gen(1) * 4 + 3
            ti.Text = Format(PWM_Duty_1.Value * Presc.Text * Tosc, "0.000")
            D.Text = Format((PWM_Duty_1.Value * 25) / (gen(1) + 1), "0.00")
            ti2.Text = Format(PWM_Duty_2.Value * Presc.Text * Tosc, "0.000")
            D2.Text = Format((PWM_Duty_2.Value * 25) / (gen(1) + 1), "0.00")

            WriteToUSB()
        End If
        ' This send runs on every tab change, so tabs 1, 2 and 3 send twice.
        WriteToUSB()

    End Sub

    Private Sub calib_Click(ByVal eventSender As System.Object, _
    ByVal eventArgs As System.EventArgs) Handles Cal.Click
        ' Acts only while connected, which is shown by the green connection indicator.
        If USBConnection.BackColor = Color.LightGreen Then
            If f > 0.1 Then
                ' The current oscillator frequency becomes the reference fz. Polling stops and
                ' request 11 is sent; OnRead finishes the job when byte 3 reads 22.
                fz = f
                Timer1.Enabled = False
                BufferOut(2) = 11
                Cal_Indicator.BackColor = Color.OrangeRed
                WriteToUSB()
            Else
                Timer1.Enabled = True
                MsgBox("Put SHORT to L", , "Message")
            End If
        End If

    End Sub
    Private Sub Band_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Band.SelectedIndexChanged
        ' The band code is the index plus 10, and the matching divisor is sent as byte 4 with it.
        BufferOut(5) = Band.SelectedIndex + 10
        Fpresc.Text = presk(Band.SelectedIndex)
        BufferOut(4) = Val(Fpresc.Text)
        WriteToUSB()
    End Sub
    Private Sub Tm_SelectedIndexChanged(ByVal eventSender As System.Object, _
    ByVal eventArgs As System.EventArgs) Handles Tm.SelectedIndexChanged

        BufferOut(3) = Val(Tm.Text) * 10
        WriteToUSB()

    End Sub
    Private Sub Deltafii_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Deltafii.Scroll
        Dim x As Integer
        x = Deltafii.Value
        ' Same mapping as Main_Load. The local Integer x hides the Single field, and CDbl reads
        ' the text back with its thousands separators.
        Fdds.Text = Format(10 ^ (x / 6970 + 1) - 10, "#,##0.0")
        x = CDbl(Fdds.Text) * 15.37911466
        Units_DDS.Text = "Hz"
        rr3 = x \ 65536
        rr2 = (x - rr3 * 65536) \ 256
        rr1 = x - rr3 * 65536 - rr2 * 256

        WriteToUSB()

    End Sub
    Private Sub Fdds_TextChanged(ByVal eventSender As System.Object, _
    ByVal eventArgs As System.EventArgs) Handles Fdds.TextChanged

        ' Runs on any text change, including ones made by code, and ignores text that isn't a
        ' number.
        If Not IsNumeric(Fdds.Text) Then Exit Sub

        x = CDbl(Fdds.Text) * 15.37911466

        ' Above 500000 Hz the text is reset to the limit and x to its fixed word. Setting the text
        ' runs this handler again with an in-range value.
        If CDbl(Fdds.Text) > 500000 Then
            Fdds.Text = Format(500000, "#,##0.0")
            Units_DDS.Text = "Hz"
            x = 7689557.5
        End If
        If x < 0 Then
            x = 0
            Fdds.Text = 0#
        End If

        ' Moves the slider to match the text, using the inverse of the slider mapping: 90 Hz gives
        ' 6970.
        Deltafii.Value = 6970 * (Math.Log10(CDbl(Fdds.Text) + 10) - 1)

        rr3 = x \ 65536
        rr2 = (x - rr3 * 65536) \ 256
        rr1 = x - rr3 * 65536 - rr2 * 256
        WriteToUSB()

    End Sub

    Private Sub up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles up.Click

        ' Changing the text runs Fdds_TextChanged, which clamps the value and sends the new word.
        Fdds.Text = Format(CDbl(Fdds.Text) + Val(Step_DDS.Text), "#,##0.0")
        Units_DDS.Text = "Hz"
        Deltafii.Value = 6970 * (Math.Log10(CDbl(Fdds.Text) + 10) - 1)

    End Sub

    Private Sub down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles down.Click

        Fdds.Text = Format(CDbl(Fdds.Text) - Val(Step_DDS.Text), "#,##0.0")
        Units_DDS.Text = "Hz"
        Deltafii.Value = 6970 * (Math.Log10(CDbl(Fdds.Text) + 10) - 1)

    End Sub

    Private Sub Func_SelectedIndexChanged(ByVal eventSender As System.Object, _
    ByVal eventArgs As System.EventArgs) Handles Function_DDS.SelectedIndexChanged

        If Function_DDS.SelectedIndex = 0 Then Waveform.Image = My.Resources.sine
        If Function_DDS.SelectedIndex = 1 Then Waveform.Image = My.Resources.triangle
        If Function_DDS.SelectedIndex = 2 Then Waveform.Image = My.Resources.sawtooth
        If Function_DDS.SelectedIndex = 3 Then Waveform.Image = My.Resources.meander

        ' Waveform index 0 to 3 is sent as 30 to 33, and OnRead clears it again.
        BufferOut(16) = Function_DDS.SelectedIndex + 30
        Deltafii.Value = 6970 * (Math.Log10(CDbl(Fdds.Text) + 10) - 1)
        WriteToUSB()

    End Sub

    Private Sub PR2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles PWM_Frequency.Scroll

        gen(1) = 255 - PWM_Frequency.Value
        Presc.Text = Val(Presc.Text)
        ' Moving the slider right lowers gen(1) and so raises the frequency.
        fpw = Fosc / (4 * CDbl(Presc.Text) * (gen(1) + 1))
        Fpwm.Text = Format(fpw, "0.000")
        PWM_Duty_1.Maximum = gen(1) * 4 + 3
        PWM_Duty_2.Maximum = gen(1) * 4 + 3
        ' A lower Maximum pulls a larger duty count down to it, so the duty bytes follow.
        gen(3) = PWM_Duty_1.Value \ 4
        gen(2) = 16 * (PWM_Duty_1.Value Mod 4) + 12
        gen(5) = PWM_Duty_2.Value \ 4
        gen(4) = 16 * (PWM_Duty_2.Value Mod 4) + 12

        'D
        ti.Text = Format(PWM_Duty_1.Value * CDbl(Presc.Text) * Tosc, "0.000")
        D.Text = Format((PWM_Duty_1.Value * 25) / (gen(1) + 1), "0.00")
        'D2
        ti2.Text = Format(PWM_Duty_2.Value * CDbl(Presc.Text) * Tosc, "0.000")
        D2.Text = Format((PWM_Duty_2.Value * 25) / (gen(1) + 1), "0.00")

        WriteToUSB()

    End Sub
    Private Sub Duty_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles PWM_Duty_1.Scroll

        gen(3) = PWM_Duty_1.Value \ 4
        gen(2) = 16 * (PWM_Duty_1.Value Mod 4) + 12
        Presc.Text = Val(Presc.Text)
        ti.Text = Format(PWM_Duty_1.Value * CDbl(Presc.Text) * Tosc, "0.000")
        D.Text = Format((PWM_Duty_1.Value * 25) / (gen(1) + 1), "0.00")

        WriteToUSB()

    End Sub
    Private Sub Duty2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles PWM_Duty_2.Scroll

        gen(5) = PWM_Duty_2.Value \ 4
        gen(4) = 16 * (PWM_Duty_2.Value Mod 4) + 12
        Presc.Text = Val(Presc.Text)
        ti2.Text = Format(PWM_Duty_2.Value * CDbl(Presc.Text) * Tosc, "0.000")
        D2.Text = Format((PWM_Duty_2.Value * 25) / (gen(1) + 1), "0.00")

        WriteToUSB()

    End Sub
    Private Sub Presc_SelectedIndexChanged(ByVal eventSender As System.Object, _
    ByVal eventArgs As System.EventArgs) Handles Presc.SelectedIndexChanged

        gen(1) = 255 - PWM_Frequency.Value
        Presc.Text = Val(Presc.Text)
        PWMPresc.Text = Presc.Text
        fpw = Fosc / (4 * CDbl(Presc.Text) * (gen(1) + 1))
        Fpwm.Text = Format(fpw, "0.000")
        PWM_Duty_1.Maximum = gen(1) * 4 + 3
        PWM_Duty_2.Maximum = gen(1) * 4 + 3

        'D
        ti.Text = Format(PWM_Duty_1.Value * CDbl(Presc.Text) * Tosc, "0.000")
        D.Text = Format((PWM_Duty_1.Value * 25) / (gen(1) + 1), "0.00")
        'D2
        ti2.Text = Format(PWM_Duty_2.Value * CDbl(Presc.Text) * Tosc, "0.000")
        D2.Text = Format((PWM_Duty_2.Value * 25) / (gen(1) + 1), "0.00")
        ' The prescaler index is sent as 4 plus the index; the default gen(0) of 5 matches index
        ' 1.
        gen(0) = 4 + Presc.SelectedIndex

        WriteToUSB()

    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click

        ShowMyDialogBox()

    End Sub
    ''' <summary>
    ''' Shows the About form modally and disposes it after it closes, whatever the result.
    ''' </summary>
    Sub ShowMyDialogBox()

        ' Create a new instance of the form to be displayed.

        Dim newAboutBox As New About

        ' Display the form as a modal dialog box.

        If newAboutBox.ShowDialog(Me) = DialogResult.OK Then
        End If

        ' Dispose the dialog box object.
        newAboutBox.Dispose()

    End Sub

    Private Sub InductanceMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InductanceMenuItem.Click
        ' Setting the tab runs SSTab_SelectedIndexChanged, which sends the new tab.
        SSTab.SelectedIndex = 0
        Measure_L.Checked = True
    End Sub

    Private Sub CapacitanceMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CapacitanceMenuItem.Click
        SSTab.SelectedIndex = 0
        Measure_C.Checked = True
    End Sub

    Private Sub FrequencyMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrequencyMenuItem.Click
        SSTab.SelectedIndex = 1
    End Sub

    Private Sub DDSMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DDSMenuItem.Click
        SSTab.SelectedIndex = 2
    End Sub

    Private Sub PulseGeneratorMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulseGeneratorMenuItem.Click
        SSTab.SelectedIndex = 3
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        Me.Close()
    End Sub

    Private Sub EnManualItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnManualMenuItem.Click
        ' The file name is relative, so it is looked up in the current directory and opened by its
        ' associated program.
        Process.Start("Users_Manual_EN.pdf")
    End Sub

    Private Sub EtManualItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtManualMenuItem.Click
        Process.Start("Users_Manual_ET.pdf")
    End Sub

    Private Sub CopyMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyMenuItem.Click

        ' The clipboard is cleared first, so on tabs 2 and 3, which copy nothing, it ends up
        ' empty.
        Clipboard.Clear()

        If SSTab.SelectedIndex = 0 Then Clipboard.SetText(LC.Text + Units_LC.Text)
        If SSTab.SelectedIndex = 1 Then Clipboard.SetText(Fd.Text + Units_F.Text)

    End Sub

End Class
