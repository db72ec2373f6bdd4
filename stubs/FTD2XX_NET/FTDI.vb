' Stand-in for the FTDI wrapper and driver: the attached devices are FTDI_DEVICES's "Description=Serial" pairs, split by ";".
Public Class FTDI
    Public Enum FT_STATUS
        FT_OK
        FT_DEVICE_NOT_FOUND
    End Enum

    Public Class FT_DEVICE_INFO_NODE
        Public Description As String
        Public SerialNumber As String
    End Class

    Public ReadOnly Property IsOpen As Boolean

    Private Shared Function Attached() As FT_DEVICE_INFO_NODE()
        Return (If(Environment.GetEnvironmentVariable("FTDI_DEVICES"), "")).Split({";"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(pair) New FT_DEVICE_INFO_NODE With {.Description = pair.Split("="c)(0), .SerialNumber = pair.Split("="c)(1)}).ToArray()
    End Function

    Public Function GetNumberOfDevices(ByRef devcount As UInteger) As FT_STATUS
        devcount = CUInt(Attached().Length)
        Return FT_STATUS.FT_OK
    End Function

    Public Function GetDeviceList(ByVal devicelist As FT_DEVICE_INFO_NODE()) As FT_STATUS
        Attached().CopyTo(devicelist, 0)
        Return FT_STATUS.FT_OK
    End Function

    Public Function OpenBySerialNumber(ByVal serialnumber As String) As FT_STATUS
        ' Unlike the real driver, this only checks the serial against the environment list; no
        ' hardware is opened.
        If Not Attached().Any(Function(device) device.SerialNumber = serialnumber) Then Return FT_STATUS.FT_DEVICE_NOT_FOUND
        _IsOpen = True
        Return FT_STATUS.FT_OK
    End Function
End Class
