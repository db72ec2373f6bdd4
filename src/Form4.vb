''' <summary>
''' Connects Form1 to the device picked in the list, sets its serial number, UDP port and title,
''' then closes the form; any failure shows a message instead.
''' </summary>
Public Class Form4
    Private Sub FlatButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatButton1.Click
        Try
            Dim str As String = ListBoxDev.SelectedItem
            Dim pos As Integer = str.IndexOf("(")

            ' The serial number is the text between the first "(" and the next ")". For example,
            ' "Falcon (AB12)" gives pos 7 and length 12-7-1=4, so the result is "AB12".
            Form1.serialnum = str.Substring(pos + 1, str.IndexOf(")", pos + 1) - pos - 1)
            Form1.connect_to_device()
            Form1.udp_port = 46000 + ListBoxDev.SelectedIndex
            Form1.FormSkin1.Text = "   Pegasus Astro - Falcon Rotator ->" + Form1.serialnum + " - ID:" & ListBoxDev.SelectedIndex + 1
            Form1.FormSkin1.Invalidate()
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Connect failed")
        End Try
    End Sub
End Class
