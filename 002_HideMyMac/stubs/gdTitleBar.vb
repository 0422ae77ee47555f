' Stand-in for the title bar control gdtitle.gdTitleBar, which can't be had here: it paints
' CaptionTitleImage and its Text, and its close box raises OnCloseBoxClicked.
Namespace gdtitle
    Public Class gdTitleBar
        Inherits Control

        Public Event OnCloseBoxClicked()

        Private _image As Image

        Public Sub New()
            Dim closeBox As New Button With {.Text = "X", .Dock = DockStyle.Right, .Width = 24, .FlatStyle = FlatStyle.Flat}
            AddHandler closeBox.Click, Sub() RaiseEvent OnCloseBoxClicked()
            Controls.Add(closeBox)
        End Sub

        Public Property CaptionTitleImage As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If _image IsNot Nothing Then e.Graphics.DrawImage(_image, ClientRectangle)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Point(4, 5), ForeColor)
        End Sub
    End Class
End Namespace
