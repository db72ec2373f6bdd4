''' <summary>
''' A flat button that paints itself, shading its fill by mouse state: lighter on hover, darker
''' while pressed, plain otherwise. Each mouse handler calls SetState, and the repaint that SetState
''' requests makes Paint pick the shade from State.
''' </summary>
Public Class FlatButton
    Inherits Control

    Private State As MouseState

    Public Property BaseColor As Color
    Public Property TextColor As Color
    Public Property Rounded As Boolean

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Private Sub SetState(ByVal value As MouseState)
        State = value
        ' Without this repaint request, the new shade would not appear until something else
        ' redraws the control.
        Invalidate()
    End Sub

    ''' <summary>
    ''' MouseUp is handled here as well, so after a click the button goes back to the hover shade
    ''' rather than the plain one, since the pointer is still over it.
    ''' </summary>
    Private Sub FlatButton_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter, Me.MouseUp
        SetState(MouseState.Over)
    End Sub

    Private Sub FlatButton_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseLeave
        SetState(MouseState.None)
    End Sub

    Private Sub FlatButton_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        SetState(MouseState.Down)
    End Sub

    Private Sub FlatButton_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Dim back As Color = BaseColor
        If State = MouseState.Over Then back = ControlPaint.Light(BaseColor)
        If State = MouseState.Down Then back = ControlPaint.Dark(BaseColor)
        Using brush As New SolidBrush(back)
            e.Graphics.FillRectangle(brush, ClientRectangle)
        End Using
        ' The caption is centred both ways within the whole client area.
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, TextColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub
End Class
