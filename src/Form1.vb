''' <summary>
''' On load, asks the FTDI driver for the attached devices, fills Form4's list with "Description
''' (Serial)" entries and shows Form4; connect_to_device later opens the device whose serial is held
''' in serialnum.
''' </summary>
Public Class Form1
    Public serialnum As String
    Public udp_port As Integer
    Friend device As New FTDI()

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim count As UInteger
        device.GetNumberOfDevices(count)
        ' UInteger minus Integer widens to Long, so three devices give bound 2 (three slots), and
        ' none gives bound -1, an empty array.
        Dim list(count - 1) As FTDI.FT_DEVICE_INFO_NODE
        device.GetDeviceList(list)
        Form4.ListBoxDev.items = list.Select(Function(node) node.Description & " (" & node.SerialNumber & ")").ToArray()
        Form4.Show()
    End Sub

    Public Sub connect_to_device()
        ' Any status but FT_OK throws, with the serial as the message.
        If device.OpenBySerialNumber(serialnum) <> FTDI.FT_STATUS.FT_OK Then Throw New InvalidOperationException(serialnum)
    End Sub
End Class
