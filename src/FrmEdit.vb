''' <summary>
''' Captionless topmost dialog that edits or removes the item selected in FrmMain.LBxProgramList;
''' both buttons write to the list, clear its selection, set flgpos, restore FrmMain and close, and
''' editing also passes the index to PstepSet.
''' </summary>
Public Class FrmEdit
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'ウィンドウプロシージャをオーバーライド
        MyBase.WndProc(m)

        ' Hit-test message 0x84: a client-area result (1) becomes caption (2), so dragging
        ' anywhere moves this title-less window.
        If m.Msg = &H84 And m.Result.ToInt32 = &H1 Then
            m.Result = New IntPtr(&H2)
        End If
    End Sub

    Private Sub FrmEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Me.ControlBox = False
        Me.Text = ""
        TBxEdit.Text = FrmMain.LBxProgramList.SelectedItem
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        ' Requires a selection; SelectedIndex is -1 otherwise.
        Dim cntpos = FrmMain.LBxProgramList.SelectedIndex

        FrmMain.LBxProgramList.Items(cntpos) = TBxEdit.Text
        PstepSet(FrmMain.LBxProgramList, cntpos)
        FrmMain.LBxProgramList.ClearSelected()
        flgpos = True
        FrmMain.WindowState = FormWindowState.Normal

        Me.Close()

    End Sub


    Private Sub BtnDel_Click(sender As Object, e As EventArgs) Handles BtnDel.Click
        cntpos = FrmMain.LBxProgramList.SelectedIndex

        FrmMain.LBxProgramList.Items.RemoveAt(cntpos)
        FrmMain.LBxProgramList.ClearSelected()
        flgpos = True
        FrmMain.WindowState = FormWindowState.Normal

        Me.Close()

    End Sub
End Class
