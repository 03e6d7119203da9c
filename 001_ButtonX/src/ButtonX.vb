Public Class ButtonX
    Inherits Button

    Sub New()
        Me.Size = New Size(200, 50)
        Me.FlatStyle = Windows.Forms.FlatStyle.Flat
        Me.BackgroundImage = My.Resources.button_over
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackColor = Color.White
        Me.Font = New Font("Tahoma", 9.01, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = Color.White
        Me.FlatAppearance.BorderColor = Color.Gray
        Me.FlatAppearance.MouseDownBackColor = Color.Transparent
        ' Transparent hover and press colours leave the swapped images, not a fixed colour, to
        ' show the button state.
        Me.FlatAppearance.MouseOverBackColor = Color.Transparent
        Me.FlatAppearance.BorderSize = 0

    End Sub

    ''' <summary>
    ''' button_over, set in the constructor and on MouseLeave, is the resting image; MouseEnter swaps
    ''' to button_in until the mouse leaves.
    ''' </summary>
    Private Sub ButtonX_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        Me.BackgroundImage = My.Resources.button_in
    End Sub

    Private Sub ButtonX_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        Me.BackgroundImage = My.Resources.button_over
    End Sub
End Class
