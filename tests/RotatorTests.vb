''' <summary>
''' UI tests that drive the default Form1 and Form4 instances against stub devices listed in an
''' environment variable. They simulate clicks and mouse events by calling the protected On* methods
''' through reflection, and Dispose closes both forms after each test.
''' </summary>
Public Class RotatorTests
    Implements IDisposable

    Private Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        ' Looks up a non-public instance method of Control by name and calls it on the target,
        ' which raises the matching event and runs its handlers.
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Private ReadOnly Main As Form1 = FalconRotator.My.Forms.Form1

    Private Function Start() As Form4
        ' This must be set before Main.Show, because Form1's Load handler reads the device list.
        Environment.SetEnvironmentVariable("FTDI_DEVICES", "Rotator=A1;Rotator=B2;Rotator=C3")
        Main.Show()
        Return FalconRotator.My.Forms.Form4
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        FalconRotator.My.Forms.Form4.Close()
        Main.Close()
    End Sub

    <Fact>
    Public Sub StartListsAttachedDevices()
        ' Entries keep the order of the environment list.
        Assert.Equal({"Rotator (A1)", "Rotator (B2)", "Rotator (C3)"}, Start().ListBoxDev.items)
    End Sub

    <Fact>
    Public Sub ConnectOpensChosenDevice()
        Dim dialog As Form4 = Start()
        ' Index 2 selects the third device, serial C3.
        dialog.ListBoxDev.SelectedIndex = 2
        Raise(dialog.FlatButton1, "OnClick", EventArgs.Empty)
        Assert.Equal("C3", Main.serialnum)
        Assert.Equal(46002, Main.udp_port)
        Assert.EndsWith("->C3 - ID:3", Main.FormSkin1.Text)
        Assert.True(Main.device.IsOpen)
        Assert.True(dialog.IsDisposed)
    End Sub

    <Fact>
    Public Sub ConnectRefusedKeepsDialogOpen()
        Dim dialog As Form4 = Start()
        Dim header As String = Main.FormSkin1.Text
        Dim timer As New Timer With {.Enabled = True}
        ' Each tick closes the third open form, so any extra form opened by the clicks below is
        ' dismissed.
        AddHandler timer.Tick, Sub() Application.OpenForms(2).Close()
        ' This first click comes before any item is selected.
        Raise(dialog.FlatButton1, "OnClick", EventArgs.Empty)
        ' Z9 is not among the attached serials, so the stub reports it as not found.
        dialog.ListBoxDev.items = {"Rotator (Z9)"}
        dialog.ListBoxDev.SelectedIndex = 0
        Raise(dialog.FlatButton1, "OnClick", EventArgs.Empty)
        Assert.True(dialog.Visible)
        Assert.Equal(header, Main.FormSkin1.Text)
    End Sub

    <Fact>
    Public Sub DraggingHeaderMovesForm()
        Dim dialog As Form4 = Start()
        Dim before As Point = dialog.Location
        ' Y = 20 lies inside the 50-pixel header, so the move that follows drags the form.
        Raise(dialog.FormSkin1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 20, 0))
        Raise(dialog.FormSkin1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 60, 0))
        ' The move from (100,20) to (130,60) is a shift of (30,40).
        Assert.Equal(before + New Size(30, 40), dialog.Location)
    End Sub
End Class
