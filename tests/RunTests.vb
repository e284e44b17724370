''' <summary>
''' 実行 (BtnProgramStart) on lists built with the program's own controls.
''' </summary>
Public Class RunTests

    <Fact>
    Public Sub RunHoldsForTimeAndWaitRowsPutsTheCursorAndEndsAtStop()
        Ui.Run(Sub(f)
                   Dim screen = Windows.Forms.Screen.PrimaryScreen.Bounds
                   Dim due = DateTime.Now.AddSeconds(3)
                   ' Milliseconds are cut away because the spinners hold whole seconds, so due is
                   ' exactly the moment the time row names.
                   due = due.AddMilliseconds(-due.Millisecond)
                   f.BtnNewSetting.PerformClick()
                   f.NumUDYear.Value = due.Year
                   f.NumUDMonth.Value = due.Month
                   f.NumUDDay.Value = due.Day
                   f.NumUDHour.Value = due.Hour
                   f.NumUDMinute.Value = due.Minute
                   f.NumUDSecond.Value = due.Second
                   f.BtnTimeSet.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 3
                   f.NumUDWaitTime.Value = 10
                   f.BtnDelaySet.PerformClick()
                   AddMouse(f, f.RBLeftUp, 200, 150)
                   f.TabCtrlItem.SelectedIndex = 5
                   f.BtnProEnd.PerformClick()
                   ' This mouse row comes after stop, so it never runs and the cursor stays where
                   ' the first mouse row put it.
                   AddMouse(f, f.RBLeftUp, 100, 100)
                   f.BtnProgramStart.PerformClick()
                   ' The window from due+1 s to due+4 s covers the time row's hold plus the wait
                   ' row that follows it.
                   Assert.InRange(DateTime.Now, due.AddSeconds(1), due.AddSeconds(4))
                   ' Mouse rows are given in 1024 by 768 terms, so on a W by H screen 200,150
                   ' lands at 200*W\1024 and 150*H\768, with integer division.
                   Assert.Equal(New Point(200 * screen.Width \ 1024, 150 * screen.Height \ 768), Cursor.Position)
                   ' Five 100 ms ticks of Timer1 let the window settle before its state is read.
                   Wait(5)
                   Assert.Equal(FormWindowState.Normal, f.WindowState)
               End Sub)
    End Sub

    <Fact>
    Public Sub RunHoldsATimeRowUntilItsZoneAllows()
        Ui.Run(Sub(f)
                   Dim from = DateTime.Now.AddSeconds(3)
                   from = from.AddMilliseconds(-from.Millisecond)
                   f.BtnNewSetting.PerformClick()
                   f.RBZone.Checked = True
                   Dim days = {f.CBMon, f.CBTue, f.CBWed, f.CBThu, f.CBFri, f.CBSat, f.CBSun}
                   ' DayOfWeek counts Sunday as 0 while the check boxes start at Monday. Sunday
                   ' gives (0+6) Mod 7 = 6 for CBSun, and Monday (1) gives 0 for CBMon.
                   days((from.DayOfWeek + 6) Mod 7).Checked = True
                   f.NumUDTHour.Value = from.Hour
                   f.NumUDTMinute.Value = from.Minute
                   ' The zone opens at from and runs to 23:59:59, while the time row keeps the
                   ' spinners' current time, so only the zone holds the run back.
                   f.NumUDTSecond.Value = from.Second
                   f.NumUDEHour.Value = 23
                   f.NumUDEMinute.Value = 59
                   f.NumUDESecond.Value = 59
                   f.BtnTimeSet.PerformClick()
                   f.BtnProgramStart.PerformClick()
                   ' Up to three seconds past from allows for the run's own checks after the zone
                   ' opens.
                   Assert.InRange(DateTime.Now, from, from.AddSeconds(3))
               End Sub)
    End Sub

    <Fact>
    Public Sub RunEndsWhatItsProgRowsStartedByUrlOrByName()
        Dim byUrl = Waiter("autoevents-byurl")
        Dim byName = Waiter("autoevents-byname")
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 3
                   f.BtnDelaySet.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 1
                   f.RBApplicationEnd.Checked = True
                   f.TBxApplication.Text = byUrl
                   f.BtnURL.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 3
                   f.BtnDelaySet.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 1
                   f.RBApplicationEnd.Checked = True
                   f.TBxApplication.Text = byName
                   f.BtnApplicationSet.PerformClick()
                   ' The rows are then start, wait, urle, wait, proge. Both wait rows become prog
                   ' rows, so each program is started before the row that ends it.
                   DoubleClickRow(f, 1, Sub(edit)
                                            edit.TBxEdit.Text = "prog," & byUrl
                                            Click(edit.BtnEdit)
                                        End Sub)
                   DoubleClickRow(f, 3, Sub(edit)
                                            edit.TBxEdit.Text = "prog," & byName
                                            Click(edit.BtnEdit)
                                        End Sub)
                   f.BtnProgramStart.PerformClick()
               End Sub)
        ' Half a second lets the ended programs go before the process table is read.
        Thread.Sleep(500)
        For Each program In {byUrl, byName}
            Assert.True(File.Exists(program & ".started"))
            ' The process name is the file name Waiter compiled to, which has no extension.
            Assert.Empty(Process.GetProcessesByName(Path.GetFileName(program)))
        Next
    End Sub

    <Fact>
    Public Sub RunClicksAndTypesIntoTheWindowUnderItsMouseRows()
        Ui.Run(Sub(f)
                   ' The target form is centred, so the screen middle, 512,384 in mouse-row terms,
                   ' falls inside the box that fills it.
                   Dim box As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True}
                   Using target As New Form With {.StartPosition = FormStartPosition.CenterScreen}
                       target.Controls.Add(box)
                       target.Show()
                       f.BtnNewSetting.PerformClick()
                       f.TabCtrlItem.SelectedIndex = 3
                       f.NumUDWaitTime.Value = 5
                       f.BtnDelaySet.PerformClick()
                       AddMouse(f, f.RBLeftDown, 512, 384)
                       ' Down, then up at the same point, clicks the box and gives it the keyboard
                       ' before the charset row types.
                       AddMouse(f, f.RBLeftUp, 512, 384)
                       f.TabCtrlItem.SelectedIndex = 3
                       ' A second wait comes between the click and the typing.
                       f.BtnDelaySet.PerformClick()
                       f.TabCtrlItem.SelectedIndex = 4
                       f.TBxCharSet.Text = "abc"
                       f.BtnCharSet.PerformClick()
                       f.BtnProgramStart.PerformClick()
                       Assert.Equal("abc", box.Text)
                   End Using
               End Sub)
    End Sub

    Private Sub AddMouse(f As FrmMain, action As RadioButton, x As Integer, y As Integer)
        f.TabCtrlItem.SelectedIndex = 2
        action.Checked = True
        ' The integer x and y go into the text boxes through VB's implicit conversion to String.
        f.TBxPosX.Text = x
        f.TBxPosY.Text = y
        f.BtnMouseDataSet.PerformClick()
    End Sub

    ''' <summary>
    ''' A program by that name in the temporary folder, which marks its start in a file beside it
    ''' and waits to be ended.
    ''' </summary>
    Private Function Waiter(name As String) As String
        Dim program = Path.Combine(Path.GetTempPath(), name)
        ' Removed first so that a marker found later belongs to this run.
        File.Delete(program & ".started")
        ' The C program creates an empty file named after its own invoked path plus .started, then
        ' pauses forever, so only an outside end stops it.
        File.WriteAllText(program & ".c", "#include <stdio.h>" & vbLf & "#include <unistd.h>" & vbLf &
            "int main(int argc, char **argv) { char started[4096]; snprintf(started, sizeof started, ""%s.started"", argv[0]); fclose(fopen(started, ""w"")); for (;;) pause(); }" & vbLf)
        Process.Start("gcc", "-o " & program & " " & program & ".c").WaitForExit()
        ' The path is returned without extension: it is the runnable file, and its file name is
        ' what GetProcessesByName looks for.
        Return program
    End Function
End Class
