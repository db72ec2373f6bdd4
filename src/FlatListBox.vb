''' <summary>
''' Wraps a borderless, owner-drawn ListBox that fills the control, and passes its items, selection
''' and index straight through. Back colour and font changes on the wrapper are copied to the inner
''' list, and List_DrawItem paints each row with the wrapper's colours.
''' </summary>
Public Class FlatListBox
    Inherits Control

    Private WithEvents List As New ListBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.None, .DrawMode = DrawMode.OwnerDrawFixed}

    Public Property SelectedColor As Color

    Public Sub New()
        Controls.Add(List)
    End Sub

    Public Property items As String()
        Get
            ' Returns a new array, so changing its elements does not change the list.
            Return List.Items.Cast(Of String)().ToArray()
        End Get
        Set(ByVal value As String())
            ' Clearing first makes the setter replace the contents rather than append to them.
            List.Items.Clear()
            List.Items.AddRange(value)
        End Set
    End Property

    Public ReadOnly Property SelectedItem As Object
        Get
            Return List.SelectedItem
        End Get
    End Property

    Public Property SelectedIndex As Integer
        Get
            Return List.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            List.SelectedIndex = value
        End Set
    End Property

    Private Sub FlatListBox_StyleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.BackColorChanged, Me.FontChanged
        List.BackColor = BackColor
        ' With fixed owner-drawn rows, row height must follow the font or the text gets clipped or
        ' widely spaced.
        List.ItemHeight = Font.Height
    End Sub

    Private Sub List_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles List.DrawItem
        ' An owner-drawn ListBox can ask to draw index -1, for example when it is empty, and
        ' indexing Items with it would fail.
        If e.Index < 0 Then Return
        Using brush As New SolidBrush(If(e.State.HasFlag(DrawItemState.Selected), SelectedColor, BackColor))
            e.Graphics.FillRectangle(brush, e.Bounds)
        End Using
        ' Row text is always white, whatever ForeColor is set.
        TextRenderer.DrawText(e.Graphics, List.Items(e.Index), Font, e.Bounds, Color.White, TextFormatFlags.VerticalCenter)
    End Sub
End Class
