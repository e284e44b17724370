''' <summary>
''' Building a list with the step buttons, and editing it, through the main window's own controls.
''' </summary>
Public Class ListTests

    <Fact>
    Public Sub StartShowsNowInTheTimeTabWithRunAndSaveDisabled()
        Ui.Run(Sub(f)
                   Dim shown As New DateTime(f.NumUDYear.Value, f.NumUDMonth.Value, f.NumUDDay.Value, f.NumUDHour.Value, f.NumUDMinute.Value, f.NumUDSecond.Value)
                   ' Up to ten seconds allows for the window's start between Load filling the
                   ' spinners and this check.
                   Assert.InRange((DateTime.Now - shown).TotalSeconds, 0, 10)
                   Assert.Equal(0, f.TabCtrlItem.SelectedIndex)
                   ' Run and Save stay disabled until a list exists.
                   Assert.False(f.BtnProgramStart.Enabled)
                   Assert.False(f.BtnSettingSave.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewListHoldsItsStartRowEvenAfterARowWasClicked()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   ' A clicked row would make the next step go in above it; the new list must
                   ' still hold only its start row.
                   f.LBxProgramList.SelectedIndex = 0
                   f.BtnNewSetting.PerformClick()
                   Assert.Equal({"start,,,,,,"}, Rows(f))
                   Assert.True(f.BtnSettingSave.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeSetWithAllAllowedGivesZoneAndTimeRows()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.NumUDYear.Value = 2027
                   f.NumUDMonth.Value = 3
                   f.NumUDDay.Value = 4
                   f.NumUDHour.Value = 5
                   f.NumUDMinute.Value = 6
                   f.NumUDSecond.Value = 7
                   f.BtnTimeSet.PerformClick()
                   ' With all times allowed, the zone row is zone,0 with its other fields empty.
                   ' The time row carries the six spinners unpadded, as in 2027,3,4.
                   Assert.Equal({"start,,,,,,", "zone,0,,,,,", "time,2027,3,4,5,6,7"}, Rows(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeSetWithAZoneGivesItsWeekdaysAndTimes()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   ' The zone box stays hidden until Zone is checked.
                   Assert.False(f.GBxZone.Visible)
                   f.RBZone.Checked = True
                   Assert.True(f.GBxZone.Visible And f.GBxZone.Enabled)
                   f.CBMon.Checked = True
                   f.CBWed.Checked = True
                   f.CBFri.Checked = True
                   f.NumUDTHour.Value = 9
                   f.NumUDEHour.Value = 17
                   f.NumUDEMinute.Value = 30
                   f.BtnTimeSet.PerformClick()
                   ' Weekdays run Monday to Sunday as seven flags, so Mon, Wed and Fri give
                   ' 1010100. Start 9:00:00 and end 17:30:00 become zero-padded hhmmss, 090000 and
                   ' 173000.
                   Assert.Equal("zone,1,1010100,090000,173000,,", Rows(f)(1))
                   ' The time row still follows, with whatever date the spinners show.
                   Assert.StartsWith("time,", Rows(f)(2))
                   f.RBNone.Checked = True
                   Assert.False(f.GBxZone.Visible Or f.GBxZone.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub MonthLimitsTheDayByTheLeapRule()
        Ui.Run(Sub(f)
                   For Each leap In {New With {.Year = 2024, .Days = 29}, New With {.Year = 2023, .Days = 28},
                                     New With {.Year = 2100, .Days = 28}, New With {.Year = 2000, .Days = 29}}
                       f.NumUDYear.Value = leap.Year
                       f.NumUDMonth.Value = 1
                       ' Day 31 is set in January first, so changing the month must both lower the
                       ' maximum and pull the value down to it.
                       f.NumUDDay.Value = 31
                       f.NumUDMonth.Value = 2
                       ' Leap rule: 2024 is divisible by 4 (29 days) and 2023 is not (28). 2100 is
                       ' divisible by 100 but not 400 (28), and 2000 is divisible by 400 (29).
                       Assert.Equal(leap.Days, f.NumUDDay.Maximum)
                       Assert.Equal(leap.Days, f.NumUDDay.Value)
                   Next
                   f.NumUDMonth.Value = 4
                   ' The day left at 29 by the last year fits April, so only the maximum moves, to
                   ' 30.
                   Assert.Equal(30, f.NumUDDay.Maximum)
               End Sub)
    End Sub

    <Fact>
    Public Sub ApplicationSetGivesItsRowAndStartsTheProgramNow()
        Dim started = Path.Combine(Path.GetTempPath(), "autoevents-started")
        Dim script = started & ".sh"
        ' Removed first so its existence can only come from this run; the script creates it when
        ' executed, and chmod makes the script runnable.
        File.Delete(started)
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch " & started & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 1
                   f.TBxApplication.Text = script
                   f.BtnApplicationSet.PerformClick()
                   ' With Start checked, the click both adds the prog row and launches the
                   ' program, and the marker is expected already before the next line.
                   Assert.True(File.Exists(started))
                   f.RBApplicationEnd.Checked = True
                   f.BtnApplicationSet.PerformClick()
                   ' With End checked, the same button gives a proge row and the list gains no
                   ' second launch.
                   Assert.Equal({"start,,,,,,", "prog," & script & ",,,,,", "proge," & script & ",,,,,"}, Rows(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub UrlEndGivesItsRowAndIsOfferedOnlyWithEndChecked()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 1
                   ' Start is checked on a new list, so the URL button and both cautions begin
                   ' hidden.
                   Assert.False(f.BtnURL.Visible Or f.LblCaution.Visible)
                   f.RBApplicationEnd.Checked = True
                   Assert.True(f.BtnURL.Visible And f.BtnURL.Enabled And f.LblCaution.Visible And f.LblCaution2.Visible)
                   f.TBxApplication.Text = "https://example.com/"
                   f.BtnURL.PerformClick()
                   Assert.Equal({"start,,,,,,", "urle,https://example.com/,,,,,"}, Rows(f))
                   f.RBApplicationStart.Checked = True
                   Assert.False(f.BtnURL.Visible Or f.LblCaution2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub EndClosesTheMainWindow()
        Ui.Run(Sub(f)
                   f.BtnEnd.PerformClick()
                   ' BtnEnd disposes the main window; Ui.Run's Finally still clears the default
                   ' form afterwards.
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub PositionGetScalesTheClickTo1024By768AndMouseSetGivesItsRow()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 2
                   Dim screen = Windows.Forms.Screen.PrimaryScreen.Bounds
                   ' xdotool clicks the screen middle one second later, while BtnPosGet is waiting
                   ' for a click inside its own loop.
                   Dim clickMiddle As Action = Sub() Process.Start("xdotool", "mousemove " & screen.Width \ 2 & " " & screen.Height \ 2 & " click 1")
                   Later(1000, clickMiddle)
                   f.BtnPosGet.PerformClick()
                   ' The capture is given in 1024 by 768 terms, so the middle reads 512,384
                   ' whatever the screen's size.
                   Assert.Equal("512", f.TBxPosX.Text)
                   Assert.Equal("384", f.TBxPosY.Text)
                   f.RBRightDown.Checked = True
                   f.BtnMouseDataSet.PerformClick()
                   ' Mouse rows hold the action word, then x and y.
                   Assert.Equal({"start,,,,,,", "mouse,rightdown,512,384,,,"}, Rows(f))
                   ' The ratios as Load sets them on an 800x600 screen: the next capture is scaled once.
                   xratio = 800 / 1024
                   ' 800/1024 and 600/768 both equal 0.78125. Overwriting these module fields
                   ' changes the scale the next capture uses, so the same middle click no longer
                   ' reads 512,384.
                   yratio = 600 / 768
                   Later(1000, clickMiddle)
                   f.BtnPosGet.PerformClick()
                   Assert.Equal("819", f.TBxPosX.Text)
                   Assert.Equal("655", f.TBxPosY.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DelaySetGivesItsRow()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 3
                   f.NumUDWaitTime.Value = 25
                   f.BtnDelaySet.PerformClick()
                   ' The wait row holds the spinner's value as set, here 25.
                   Assert.Equal({"start,,,,,,", "wait,25,,,,,"}, Rows(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub CharSetGivesItsRow()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 4
                   f.TBxCharSet.Text = "こんにちは"
                   f.BtnCharSet.PerformClick()
                   Assert.Equal({"start,,,,,,", "charset,こんにちは,,,,,"}, Rows(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub ProgramEndGivesTheStopRow()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 5
                   f.BtnProEnd.PerformClick()
                   Assert.Equal({"start,,,,,,", "stop,,,,,,"}, Rows(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub StepsGoInAboveAClickedRowThenAfterTheLast()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 5
                   f.BtnProEnd.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 0
                   f.LBxProgramList.SelectedIndex = 1
                   f.NumUDYear.Value = 2027
                   ' With row 1 (stop) selected, Time Set puts zone and time at rows 1 and 2, and
                   ' stop moves down to row 3.
                   f.BtnTimeSet.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 3
                   ' The delay row goes after the last row, so the insertion point lasts for one
                   ' step only. Its value is the spinner's untouched value, 1.
                   f.BtnDelaySet.PerformClick()
                   Assert.Equal({"start,,,,,,", "zone,0,,,,,", "time,2027," & f.NumUDMonth.Value & "," & f.NumUDDay.Value & "," & f.NumUDHour.Value & "," & f.NumUDMinute.Value & "," & f.NumUDSecond.Value,
                                 "stop,,,,,,", "wait,1,,,,,"}, Rows(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickedRowIsEditedOrRemoved()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 5
                   f.BtnProEnd.PerformClick()
                   f.BtnProEnd.PerformClick()
                   ' Row 1 is the first of the two stop rows; its whole text, fields and all, is
                   ' replaced by what is typed.
                   DoubleClickRow(f, 1, Sub(edit)
                                            edit.TBxEdit.Text = "wait,7,,,,,"
                                            Click(edit.BtnEdit)
                                        End Sub)
                   Assert.Equal({"start,,,,,,", "wait,7,,,,,", "stop,,,,,,"}, Rows(f))
                   ' Row 2 is now the remaining stop row, and Del removes it.
                   DoubleClickRow(f, 2, Sub(edit) Click(edit.BtnDel))
                   Assert.Equal({"start,,,,,,", "wait,7,,,,,"}, Rows(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub ListDelRemovesTheSelectedRow()
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 5
                   f.BtnProEnd.PerformClick()
                   ' Even the start row can be removed.
                   f.LBxProgramList.SelectedIndex = 0
                   f.BtnListDel.PerformClick()
                   Assert.Equal({"stop,,,,,,"}, Rows(f))
                   ' A second click removes nothing, since the test expects no row to stay
                   ' selected once one is gone.
                   f.BtnListDel.PerformClick()
                   Assert.Equal({"stop,,,,,,"}, Rows(f))
               End Sub)
    End Sub
End Class
