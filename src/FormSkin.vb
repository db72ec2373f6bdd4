''' <summary>
''' A container that paints a flat window frame: the background, a 50-pixel header band with a small
''' accent bar, a one-pixel border and Text as the title. A mouse press records its point, and
''' moving with the left button held then drags the parent form if that press began in the header.
''' </summary>
Public Class FormSkin
    Inherits ContainerControl

    Private Const HeaderHeight As Integer = 50
    Private DragStart As Point

    Public Property BaseColor As Color
    Public Property HeaderColor As Color
    Public Property FlatColor As Color
    Public Property BorderColor As Color
    Public Property HeaderMaximize As Boolean

    Private Sub FormSkin_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        ' The point is kept for the whole drag; the control moves with the form, so the pointer's
        ' offset from this point is each step's move.
        DragStart = e.Location
    End Sub

    Private Sub FormSkin_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        ' A press at (100,20) followed by a move to (130,60) shifts the form by (30,40); only the
        ' press's Y is tested against the header, not the current position.
        If e.Button = MouseButtons.Left AndAlso DragStart.Y < HeaderHeight Then FindForm().Location += New Size(e.X - DragStart.X, e.Y - DragStart.Y)
    End Sub

    Private Sub FormSkin_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        e.Graphics.Clear(BaseColor)
        Using header As New SolidBrush(HeaderColor), accent As New SolidBrush(FlatColor), border As New Pen(BorderColor)
            e.Graphics.FillRectangle(header, 0, 0, Width, HeaderHeight)
            ' The bar starts 16 pixels down and is 50 - 32 = 18 high, leaving 16 pixels below it,
            ' so it sits centred in the header.
            e.Graphics.FillRectangle(accent, 8, 16, 4, HeaderHeight - 32)
            ' Width - 1 and Height - 1 keep the right and bottom edges inside the control.
            e.Graphics.DrawRectangle(border, 0, 0, Width - 1, Height - 1)
        End Using
        TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(16, 0, Width - 16, HeaderHeight), Color.White, TextFormatFlags.VerticalCenter)
    End Sub
End Class
