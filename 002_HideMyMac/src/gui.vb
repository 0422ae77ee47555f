Public Module gui
    Public Const WM_NCLBUTTONDOWN As Integer = &HA1
    Public Const HTCAPTION As Integer = 2

    ' The factors from design-time pixels (96 DPI) to the display's, set by adjustforDPI.
    Public scaleX As Single = 1
    Public scaleY As Single = 1

    ' Scales a form and its controls to the display's DPI, then widens and heightens it by x and y.
    Public Sub adjustforDPI(ByVal frm As Form, ByVal x As Integer, ByVal y As Integer)
        Using g As Graphics = frm.CreateGraphics()
            scaleX = g.DpiX / 96
            scaleY = g.DpiY / 96
        End Using
        frm.Scale(New SizeF(scaleX, scaleY))
        frm.Size = New Size(frm.Width + x * scaleX, frm.Height + y * scaleY)
    End Sub

    ' The painted background of the forms: a light vertical gradient.
    Public Function frmBackground(ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim b As New Bitmap(Math.Max(width, 1), Math.Max(height, 1))
        Using g As Graphics = Graphics.FromImage(b), brush As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, b.Width, b.Height), Color.White, Color.Gainsboro, 90.0F)
            g.FillRectangle(brush, 0, 0, b.Width, b.Height)
        End Using
        Return b
    End Function

    ' The caption strip of the loader: a dark gradient.
    Public Function frmCaption(ByVal width As Integer) As Bitmap
        Dim b As New Bitmap(Math.Max(width, 1), CInt(24 * scaleY))
        Using g As Graphics = Graphics.FromImage(b), brush As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, b.Width, b.Height), Color.DimGray, Color.Black, 90.0F)
            g.FillRectangle(brush, 0, 0, b.Width, b.Height)
        End Using
        Return b
    End Function

    ' Names the window as Win32's SetWindowText does. A form's Text would also give a form without
    ' control box a title bar, which takes its height from the client area, so the name goes to the
    ' window layer of Mono's Windows Forms.
    Public Sub SetWindowText(ByVal hWnd As IntPtr, ByVal text As String)
        GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("Text", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).Invoke(Nothing, {hWnd, text})
    End Sub
End Module
