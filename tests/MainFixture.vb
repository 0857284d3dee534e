Imports System.Reflection
Imports SmartLab

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens Main as the application framework does, with the board stand-in plugged in and at its
''' defaults, waits for the first reading and closes the window after the test. The message loop
''' is pumped by hand, so the board's replies and Timer1 run as they do in the program.
''' </summary>
Public MustInherit Class MainFixture
    Implements IDisposable

    Protected ReadOnly Form As Main

    Private Class Framework
        Inherits SmartLab.My.MyApplication

        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    Protected Sub New()
        HidDll.CxPF = 0
        HidDll.LxUH = 0
        HidDll.FinHz = 0
        HidDll.TempC = 25
        HidDll.Plug()
        Form = Open()
        Eventually(Sub() Assert.Equal("25.0 °C", Form.Temp_1.Text))
    End Sub

    ''' <summary>Creates the main form through the application framework and shows it.</summary>
    Protected Shared Function Open() As Main
        Dim window As Main = CType(New Framework().CreateMainForm(), Main)
        window.Show()
        Return window
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then Form.Close()
    End Sub

    ''' <summary>Pumps messages until the check passes, for at most five seconds.</summary>
    Protected Shared Sub Eventually(ByVal check As Action)
        Dim until As Date = Date.Now.AddSeconds(5)
        Do
            Application.DoEvents()
            Try
                check()
                Return
            Catch ex As Exception When Date.Now < until
                Threading.Thread.Sleep(10)
            End Try
        Loop
    End Sub

    ''' <summary>Pumps messages for the given time, long enough for a few polls.</summary>
    Protected Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Moves a scroll bar and raises its Scroll event, as a user's drag does.</summary>
    Protected Shared Sub Scroll(ByVal bar As ScrollBar, ByVal value As Integer)
        bar.Value = value
        GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(bar, {New ScrollEventArgs(ScrollEventType.ThumbPosition, value)})
    End Sub

    Protected Function Shown(ByVal name As String) As String
        Return Form.Controls.Find(name, True)(0).Text
    End Function

End Class
