''' <summary>
''' The program's link to the USB HID library. The library reports plugged (1), unplugged (2),
''' changed (3) and read (4) with a device handle; each is posted to the main form's thread, as the
''' DLL's window messages are, and handed to the form there. The hid* calls pass on to the library.
''' </summary>
Module HIDDLLInterface

    Private HostForm As Main

    Public Function ConnectToHID(ByVal pHostForm As Main) As Boolean
        HostForm = pHostForm
        Return HidDll.hidConnect(AddressOf OnHidEvent)
    End Function

    Public Function DisconnectFromHID() As Boolean
        Return HidDll.hidDisconnect()
    End Function

    Private Sub OnHidEvent(ByVal message As Integer, ByVal pHandle As Integer)
        Dim form As Main = HostForm
        form.BeginInvoke(New MethodInvoker(
            Sub()
                Select Case message
                    Case HidDll.NotifyPlugged : form.OnPlugged(pHandle)
                    Case HidDll.NotifyUnplugged : form.OnUnplugged(pHandle)
                    Case HidDll.NotifyChanged : form.OnChanged()
                    Case HidDll.NotifyRead : form.OnRead(pHandle)
                End Select
            End Sub))
    End Sub

    Public Function hidGetHandle(ByVal pVendorID As Integer, ByVal pProductID As Integer) As Integer
        Return HidDll.hidGetHandle(pVendorID, pProductID)
    End Function

    Public Function hidGetVendorID(ByVal pHandle As Integer) As Integer
        Return HidDll.hidGetVendorID(pHandle)
    End Function

    Public Function hidGetProductID(ByVal pHandle As Integer) As Integer
        Return HidDll.hidGetProductID(pHandle)
    End Function

    Public Sub hidSetReadNotify(ByVal pHandle As Integer, ByVal pValue As Boolean)
        HidDll.hidSetReadNotify(pHandle, pValue)
    End Sub

    Public Function hidWriteEx(ByVal pVendorID As Integer, ByVal pProductID As Integer, ByRef pData As Byte) As Boolean
        Return HidDll.hidWriteEx(pVendorID, pProductID, pData)
    End Function

    Public Function hidRead(ByVal pHandle As Integer, ByRef pData As Byte) As Boolean
        Return HidDll.hidRead(pHandle, pData)
    End Function

End Module
