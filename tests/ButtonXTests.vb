Public Class ButtonXTests

    Private Shared Function Shade(button As ButtonX.ButtonX) As Color
        Return CType(button.BackgroundImage, Bitmap).GetPixel(1, 1)
    End Function

    Private Shared Sub MoveMouse(where As Point, button As ButtonX.ButtonX, expected As Color)
        Process.Start("xdotool", "mousemove " & where.X & " " & where.Y).WaitForExit()
        Dim until As Date = Now.AddSeconds(5)
        Do While Shade(button) <> expected AndAlso Now < until
            Application.DoEvents()
        Loop
    End Sub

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
            MoveMouse(button.PointToScreen(New Point(100, 25)), button, hover)
            Assert.Equal(hover, Shade(button))
            MoveMouse(New Point(0, 0), button, over)
            Assert.Equal(over, Shade(button))
        End Using
    End Sub
End Class
