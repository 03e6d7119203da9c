''' <summary>
''' Checks that a ButtonX swaps its background image on hover, taking pixel (1,1) of the background
''' bitmap as its shade. It expects the darker colour once the form is shown, the lighter one after
''' the real mouse moves inside the button, and the darker one again after the mouse moves to the
''' screen corner.
''' </summary>
Public Class ButtonXTests

    Private Shared Function Shade(button As ButtonX.ButtonX) As Color
        Return CType(button.BackgroundImage, Bitmap).GetPixel(1, 1)
    End Function

    <Fact>
    Sub MouseEnterAndLeaveSwapTheImages()
        Dim over As Color = Color.FromArgb(&H30, &H50, &H6F)
        Dim hover As Color = Color.FromArgb(&H50, &H80, &HB0)
        Using form As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Point(100, 100)}
            Dim button As New ButtonX.ButtonX()
            form.Controls.Add(button)
            form.Show()
            Application.DoEvents()
            Assert.Equal(over, Shade(button))
            MoveMouse(button.PointToScreen(New Point(100, 25)))
            Assert.True(WaitFor(Function() Shade(button) = hover))
            MoveMouse(New Point(0, 0))
            Assert.True(WaitFor(Function() Shade(button) = over))
        End Using
    End Sub
End Class
