''' <summary>
''' Lists in .dat files: saved, read back, and given to the program as an argument.
''' </summary>
Public Class FileTests
    ''' <summary>
    ''' Code page 932 is Shift-JIS, and every .dat file here is written and read through it so the
    ''' Japanese text compares exactly with what the program saves.
    ''' </summary>
    Private ReadOnly shiftJis As Text.Encoding = Text.Encoding.GetEncoding(932)

    <Fact>
    Public Sub SavedListIsShiftJisAndReadsBack()
        Dim saved = Path.Combine(Path.GetTempPath(), "autoevents-saved.dat")
        ' Removed first so the read below can only find what this save wrote.
        File.Delete(saved)
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   f.TabCtrlItem.SelectedIndex = 4
                   f.TBxCharSet.Text = "こんにちは"
                   f.BtnCharSet.PerformClick()
                   ' Queued before the click because the save dialog runs its own message loop;
                   ' the timer fires inside that loop to type the path and press Enter.
                   Answer(saved)
                   f.BtnSettingSave.PerformClick()
                   ' The name box gets only the file name, without its folder.
                   Assert.Equal("autoevents-saved.dat", f.TBxProgramListName.Text)
                   ' Every row carries seven comma-separated fields, so even the bare start row
                   ' has six commas.
                   Assert.Equal({"start,,,,,,", "charset,こんにちは,,,,,"}, File.ReadAllLines(saved, shiftJis))

                   ' A new list drops the charset row, so the read below must bring it back from
                   ' the file.
                   f.BtnNewSetting.PerformClick()
                   Answer(saved)
                   f.BtnSettingRead.PerformClick()
                   Assert.Equal({"start,,,,,,", "charset,こんにちは,,,,,"}, Rows(f))
                   Assert.Equal("autoevents-saved.dat", f.TBxProgramListName.Text)

                   ' Started where the program's folder may not be made, as / for a user.
                   File.Delete(saved)
                   Dim here = Environment.CurrentDirectory
                   Environment.CurrentDirectory = "/sys"
                   Answer(saved)
                   f.BtnSettingSave.PerformClick()
                   ' Restored straight after the save so the assertion and everything after it run
                   ' from the usual folder.
                   Environment.CurrentDirectory = here
                   Assert.Equal({"start,,,,,,", "charset,こんにちは,,,,,"}, File.ReadAllLines(saved, shiftJis))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadRefusesAFileWithoutStartFirst()
        Dim other = Path.Combine(Path.GetTempPath(), "autoevents-other.dat")
        File.WriteAllLines(other, {"wait,1,,,,,"}, shiftJis)
        Ui.Run(Sub(f)
                   f.BtnNewSetting.PerformClick()
                   ' Two answers are queued: the path typed into the open dialog at 500 ms, then a
                   ' bare Enter at 3000 ms for whatever window has the keyboard after the refusal.
                   Answer(other)
                   Answer("", 3000)
                   f.BtnSettingRead.PerformClick()
                   Assert.Equal("データファイルではありません。", f.TBxProgramListName.Text)
                   ' The refused read leaves the list as the new list made it.
                   Assert.Equal({"start,,,,,,"}, Rows(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub ListGivenAsArgumentIsShownAndOtherArgumentsPassedOver()
        Dim list = Path.Combine(Path.GetTempPath(), "autoevents-argument.dat")
        Dim other = Path.Combine(Path.GetTempPath(), "autoevents-other.dat")
        File.WriteAllLines(list, {"start,,,,,,", "charset,こんにちは,,,,,"}, shiftJis)
        File.WriteAllLines(other, {"wait,1,,,,,"}, shiftJis)
        Assert.Equal({"autoevents-argument.dat", "start,,,,,,|charset,こんにちは,,,,,"}, StartWith("/tmp/notes.txt", list))
        ' The second printed line is empty because the list has no rows at all, not even start.
        ' TrimEnd in StartWith strips both trailing line feeds, so only the message remains.
        Assert.Equal({"データファイルではありません。"}, StartWith(other))
        ' A bare name resolves against the temporary folder, the working directory StartWith sets.
        Assert.Equal({"autoevents-argument.dat", "start,,,,,,|charset,こんにちは,,,,,"}, StartWith("autoevents-argument.dat"))
    End Sub

    ''' <summary>Starts the program in a process of its own with args, in the temporary folder; what ArgumentStart prints.</summary>
    Private Function StartWith(ParamArray args As String()) As String()
        ' The test assembly itself runs under mono, so its entry is ArgumentStart.Main, which
        ' starts the program with these arguments joined by single spaces.
        Dim info As New ProcessStartInfo("mono", """" & GetType(Ui).Assembly.Location & """ " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8,
            .WorkingDirectory = Path.GetTempPath()}
        Using p = Process.Start(info)
            ' The trailing line feeds are trimmed first so that a last empty line adds no element
            ' to the result.
            Return p.StandardOutput.ReadToEnd().TrimEnd(vbLf).Split(vbLf)
        End Using
    End Function
End Class
