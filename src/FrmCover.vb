''' <summary>
''' Maximized, topmost, 30% opaque overlay; a mouse press stores the cursor's screen position in
''' pos_x and pos_y, sets flgposget, restores FrmMain and closes.
''' </summary>
Public Class FrmCover
    Private Sub FrmCover_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        Me.TopMost = True
        Me.Opacity = 0.3
    End Sub

    Private Sub FrmCover_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        pos_x = Cursor.Position.X
        pos_y = Cursor.Position.Y
        FrmMain.WindowState = FormWindowState.Normal
        flgposget = True
        Me.Close()

    End Sub
End Class
