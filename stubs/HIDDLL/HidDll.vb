' STAND-IN for the USB HID library (a Windows DLL) and for the measuring board on the USB port.
' Neither can be had here. The library's window messages become calls of the handler handed to
' hidConnect, and the board is a small model that answers each output report with the input report
' laid out in the comments of Main.vb. The board's inputs start from the environment variables
' BOARD_CX_PF, BOARD_LX_UH ("open" for open terminals), BOARD_FIN_HZ and BOARD_TEMP_C.
Imports System.Globalization
Imports System.Runtime.CompilerServices

Public Delegate Sub HidEventHandler(ByVal message As Integer, ByVal pHandle As Integer)

Public Module HidDll

    Public Const NotifyPlugged As Integer = 1
    Public Const NotifyUnplugged As Integer = 2
    Public Const NotifyChanged As Integer = 3
    Public Const NotifyRead As Integer = 4

    Private Const BoardVendorID As Integer = &H4D8
    Private Const BoardProductID As Integer = &HFA82
    Private Const BoardHandle As Integer = 1

    ' The board's own oscillator inductance (µH) and capacitance (pF), and its calibration
    ' capacitor Ce (pF). They put fz near 5033 kHz and fk near 1517 kHz.
    Private Const L0 As Double = 10
    Private Const C0 As Double = 100
    Private Const Ce As Double = 1000

    ' The board's inputs: Cx at the terminals in pF, Lx in series in µH (PositiveInfinity while
    ' open), the counter input in Hz and the temperature in °C.
    Public CxPF As Double = Setting("BOARD_CX_PF", 0)
    Public LxUH As Double = Setting("BOARD_LX_UH", 0)
    Public FinHz As Double = Setting("BOARD_FIN_HZ", 0)
    Public TempC As Double = Setting("BOARD_TEMP_C", 25)

    ' The last 33-byte output report that reached the board.
    Public ReadOnly LastReport(32) As Byte
    Private ReadOnly Reply(24) As Byte
    Private Handler As HidEventHandler
    Private Plugged As Boolean = True
    Private ReadNotify As Boolean

    Private Function Setting(ByVal name As String, ByVal unset As Double) As Double
        Dim value As String = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Return unset
        If value = "open" Then Return Double.PositiveInfinity
        Return Double.Parse(value, CultureInfo.InvariantCulture)
    End Function

    Public Function hidConnect(ByVal pHandler As HidEventHandler) As Boolean
        Handler = pHandler
        If Plugged Then Plug()
        Return True
    End Function

    Public Function hidDisconnect() As Boolean
        Handler = Nothing
        Return True
    End Function

    Public Sub Plug()
        Plugged = True
        Raise(NotifyPlugged)
        Raise(NotifyChanged)
    End Sub

    ' A device that comes back starts with read notification off.
    Public Sub Unplug()
        Plugged = False
        ReadNotify = False
        Raise(NotifyUnplugged)
        Raise(NotifyChanged)
    End Sub

    Private Sub Raise(ByVal message As Integer)
        If Handler IsNot Nothing Then Handler(message, BoardHandle)
    End Sub

    Public Function hidGetHandle(ByVal pVendorID As Integer, ByVal pProductID As Integer) As Integer
        If Plugged AndAlso pVendorID = BoardVendorID AndAlso pProductID = BoardProductID Then Return BoardHandle
        Return 0
    End Function

    Public Function hidGetVendorID(ByVal pHandle As Integer) As Integer
        Return If(pHandle = BoardHandle, BoardVendorID, 0)
    End Function

    Public Function hidGetProductID(ByVal pHandle As Integer) As Integer
        Return If(pHandle = BoardHandle, BoardProductID, 0)
    End Function

    Public Sub hidSetReadNotify(ByVal pHandle As Integer, ByVal pValue As Boolean)
        If Plugged AndAlso pHandle = BoardHandle Then ReadNotify = pValue
    End Sub

    ' The caller passes the first element of its buffer; the report is read through it.
    Public Function hidWriteEx(ByVal pVendorID As Integer, ByVal pProductID As Integer, ByRef pData As Byte) As Boolean
        If hidGetHandle(pVendorID, pProductID) = 0 Then Return False
        For i As Integer = 0 To 32
            LastReport(i) = Unsafe.Add(pData, i)
        Next
        Answer()
        If ReadNotify Then Raise(NotifyRead)
        Return True
    End Function

    Public Function hidRead(ByVal pHandle As Integer, ByRef pData As Byte) As Boolean
        If Not Plugged OrElse pHandle <> BoardHandle Then Return False
        For i As Integer = 0 To 24
            Unsafe.Add(pData, i) = Reply(i)
        Next
        Return True
    End Function

    ' Byte 1 of the report is the tab, 2 the calibration request (11), 3 the gate time in tenths of
    ' a second and 4 the prescaler.
    Private Sub Answer()
        Array.Clear(Reply, 0, Reply.Length)
        Dim raw As Integer = CInt((TempC + 50) * 1024 / 300)
        Reply(1) = CByte(raw \ 256)
        Reply(2) = CByte(raw Mod 256)
        Dim calibrating As Boolean = LastReport(2) = 11
        If calibrating Then Reply(3) = 22

        Dim count As Double = 0
        If LastReport(1) = 0 Then count = Oscillator(L0 + LxUH, C0 + CxPF + If(calibrating, Ce, 0))
        If LastReport(1) = 1 AndAlso LastReport(4) > 0 Then count = FinHz * LastReport(3) / 10 / LastReport(4)
        Dim counter As Long = CLng(Math.Floor(count)) And &HFFFFFFFFL
        For i As Integer = 0 To 3
            Reply(8 + i) = CByte((counter >> (8 * i)) And &HFF)
        Next

        Put24(15, Oscillator(L0, C0) / 1000)
        Put24(18, Oscillator(L0, C0 + Ce) / 1000)
        Put24(21, Ce)
        Reply(24) = 163
    End Sub

    ' Frequency in Hz of the LC oscillator, 0 when the inductance is open.
    Private Function Oscillator(ByVal uH As Double, ByVal pF As Double) As Double
        Return 1 / (2 * Math.PI * Math.Sqrt(uH * 0.000001 * pF * 0.000000000001))
    End Function

    ' value * 1000 as 24 bits, most significant byte first.
    Private Sub Put24(ByVal index As Integer, ByVal value As Double)
        Dim n As Integer = CInt(value * 1000)
        Reply(index) = CByte(n >> 16)
        Reply(index + 1) = CByte((n >> 8) And &HFF)
        Reply(index + 2) = CByte(n And &HFF)
    End Sub

End Module
