Public Class Logo_Frm

    ' -----------------------
    ' LOGO_FORM
    ' -----------------------

    ' As very made form transparent control is impossible with actual system API
    '    the code when the user drag the form is inspired from this work :
    'http://www.vbforums.com/showthread.php?184743-How-can-I-move-form-without-title-bar

    Private mouseOffset As Point

    ' LOADING ------------------
    Private Sub Logo_Frm_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load
        ' Top most
        Me.TopMost = True

        ' Set pic location
        picLogo.ImageLocation = Application.StartupPath & "\logo.png"
    End Sub
    ' DRAGGING -------------------------
    Private Sub picLogo_DoubleClick(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles picLogo.DoubleClick
        Me.Close()
    End Sub

    Private Sub picLogo_MouseDown(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.MouseEventArgs) _
                                Handles picLogo.MouseDown
        ' Stores the press point relative to the form (picLogo's place in it added), negated, so
        ' adding it to the screen cursor position keeps the grab point under the cursor.
        mouseOffset = New Point(-e.X - picLogo.Left, -e.Y - picLogo.Top)
    End Sub
    Private Sub picLogo_MouseMove(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.MouseEventArgs) _
                                Handles picLogo.MouseMove
        Dim mousePos As Point
        ' MouseMove also fires with no button held, so only a left-button drag moves the form.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mousePos = Control.MousePosition
            ' With the cursor at screen (500,300) and the press at (30,40) in the form, Location
            ' becomes (470,260).
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub

End Class
