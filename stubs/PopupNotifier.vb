' Stand-in for the third-party popup notifier component that MainForm's designer places, which no
' package registry here serves. It has only the members that MainForm and its designer use: Popup
' shows a small window at the bottom right of the screen with the title and content, closes it after
' a few seconds, and raises Click when the window is clicked.
Namespace SU
Public Class PopupNotifier
    Inherits System.ComponentModel.Component

    Public Event Click As EventHandler

    Public Property ContentFont As Font = SystemFonts.DefaultFont
    Public Property ContentText As String
    Public Property HeaderColor As Color = SystemColors.ActiveCaption
    Public Property Image As Image
    Public Property ImagePosition As Point
    Public Property ImageSize As Size
    Public Property OptionsMenu As ContextMenuStrip
    Public Property Size As Size = New Size(400, 100)
    Public Property TextPadding As Padding
    Public Property TitleFont As Font = SystemFonts.CaptionFont
    Public Property TitleText As String

    'How long the window stays open, in milliseconds.
    Private Const ShowTime As Integer = 5000

    Public Sub Popup()
        Dim window As New Form
        window.FormBorderStyle = FormBorderStyle.None
        window.ShowInTaskbar = False
        window.TopMost = True
        window.StartPosition = FormStartPosition.Manual
        window.Size = Size
        window.Text = TitleText
        window.BackColor = Color.White
        window.ContextMenuStrip = OptionsMenu
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        window.Location = New Point(area.Right - Size.Width, area.Bottom - Size.Height)
        AddHandler window.Paint, AddressOf PaintWindow
        AddHandler window.Click, Sub(sender As Object, e As EventArgs) RaiseEvent Click(Me, EventArgs.Empty)
        Dim closer As New Timer
        closer.Interval = ShowTime
        AddHandler closer.Tick, Sub(sender As Object, e As EventArgs)
                                    closer.Dispose()
                                    window.Close()
                                End Sub
        window.Show()
        closer.Start()
    End Sub

    Private Sub PaintWindow(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim window As Form = CType(sender, Form)
        Using header As New SolidBrush(HeaderColor)
            e.Graphics.FillRectangle(header, 0, 0, window.Width, 9)
        End Using
        Dim left As Integer = 10 + TextPadding.Left
        If Image IsNot Nothing Then
            e.Graphics.DrawImage(Image, New Rectangle(ImagePosition, ImageSize))
            left += ImagePosition.X + ImageSize.Width
        End If
        Dim top As Integer = 12 + TextPadding.Top
        TextRenderer.DrawText(e.Graphics, TitleText, TitleFont, New Point(left, top), Color.Black)
        Dim text As New Rectangle(left, top + TitleFont.Height + 4, window.Width - left - 10 - TextPadding.Right, window.Height - top - TitleFont.Height - 8)
        TextRenderer.DrawText(e.Graphics, ContentText, ContentFont, text, Color.DimGray, TextFormatFlags.WordBreak)
        ControlPaint.DrawBorder(e.Graphics, window.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid)
    End Sub
End Class
End Namespace
