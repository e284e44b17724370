' Runs the main window that builds a list of program steps. Load sizes against a maximized
' FrmCover, resets the date, time and step controls, and, when a command-line argument ends in
' dat, parses that file's comma-separated lines into the shared pstep table and shows them in
' LBxProgramList. The list box selection sets flginsert and cntpos, which BtnProEnd_Click and
' BtnListDel_Click use to insert, append or remove a row; ClearSelected after each insert returns
' both to append mode. Tab changes restore each tab's inputs, a double-click hands a row to
' FrmEdit and waits on flgpos, and WndProc lets the form be dragged by its body.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After the default hit test, a result of HTCLIENT (1) is replaced with HTCAPTION (2), so
    ''' Windows treats a press on the form's body like one on a title bar and drags the window.
    ''' Child controls get their own hit tests, and other results such as borders pass through
    ''' unchanged.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Const WM_NCHITTEST As Integer = &H84
        MyBase.WndProc(m)
        If m.Msg = WM_NCHITTEST And m.Result.ToInt32 = 1 Then
            m.Result = New IntPtr(2)
        End If

    End Sub

    Private Sub FrmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        Me.TopMost = True
        Me.ControlBox = False
        Me.Text = ""


        ' FrmCover is maximized and given time through ModFunc.Wait before Screen.GetBounds reads
        ' the display that holds it.
        FrmCover.WindowState = FormWindowState.Maximized
        Call ModFunc.Wait(5)
        whigh = Screen.GetBounds(FrmCover).Height
        wwidth = Screen.GetBounds(FrmCover).Width

        ' The ratios scale a 1024 by 768 layout to this screen; on a 1920 by 1080 display they
        ' come to 1.875 and 1.40625. The / operator divides as Double, so nothing is truncated
        ' before assignment.
        xratio = wwidth / 1024
        yratio = whigh / 768


        ' Year is set before month, and month before day, because the month's ValueChanged handler
        ' sizes the day maximum from the year already shown; the day is then set within that
        ' range.
        NumUDYear.Value = Microsoft.VisualBasic.Today.Year
        NumUDMonth.Value = Microsoft.VisualBasic.Today.Month
        NumUDDay.Value = Microsoft.VisualBasic.Today.Day
        NumUDHour.Value = Microsoft.VisualBasic.TimeOfDay.Hour
        NumUDMinute.Value = Microsoft.VisualBasic.TimeOfDay.Minute
        NumUDSecond.Value = Microsoft.VisualBasic.TimeOfDay.Second

        LBxProgramList.Items.Clear()

        Dim i, j As Integer
        ' Clears rows 0 to 1000, fields 0 to 6, so rows a loaded file does not reach read as empty
        ' strings.
        For i = 0 To 1000
            For j = 0 To 6
                pstep(i, j) = ""
            Next
        Next
        cntpos = 0
        BtnNewSetting.Enabled = True
        BtnSettingSave.Enabled = False
        BtnSettingRead.Enabled = True
        BtnProgramStart.Enabled = False

        TBxProgramListName.Enabled = False
        GBxZone.Visible = False
        GBxZone.Enabled = False
        RBNone.Checked = True
        RBZone.Checked = False
        TBxApplication.Text = ""
        TBxPosX.Text = ""
        TBxPosY.Text = ""
        TBxCharSet.Text = ""
        TBxProgramListName.Text = ""
        flginsert = False

        ' GetCommandLineArgs puts the program's own path at index 0, so that entry is tested too
        ' and passes only if it ends in dat.
        Dim args As String() = Environment.GetCommandLineArgs()

        Dim loadFileName(50) As String

        Dim datcnt As Integer

        Dim strl, strs As String
        Dim k As Integer
        datcnt = 0
        If args.Length > 0 Then
            For i = 0 To args.Length - 1
                k = 0
                strl = ""
                strs = ""
                ' Walks back from the last character to the last backslash or slash, or to the first
                ' character, prepending each character. For example, "C:\a\list.dat" leaves strs as
                ' "list.dat", and "list.dat" stays whole.
                Do While k < args(i).Length
                    strl = Mid(args(i), args(i).Length - k, 1)
                    If strl = "\" Or strl = "/" Then
                        Exit Do
                    End If
                    strl = strl & strs
                    strs = strl
                    k = k + 1
                Loop

                'フォルダネームの分解
                If Strings.Right(strs, 3) = "dat" Or Strings.Right(strs, 3) = "DAT" Then
                    ' The test reads only the last three characters, in two spellings: list.dat
                    ' and LIST.DAT match, list.Dat does not. Only loadFileName(0), the first
                    ' match, is read below.
                    loadFileName(datcnt) = args(i)
                    datcnt = datcnt + 1
                End If
            Next
            If datcnt = 0 Then
                TBxProgramListName.Text = ""
            Else

                ' Code page 932 is Japanese Shift_JIS, so the file is decoded with it regardless
                ' of the system default.
                Dim enc As System.Text.Encoding = _
    System.Text.Encoding.GetEncoding(932)

                Dim txtlines() As String = System.IO.File.ReadAllLines(loadFileName(0), enc)

                Dim el, buf As String

                For j = 0 To txtlines.Length - 1

                    el = txtlines(j)
                    ' datcnt is reused here as the field index within the current line.
                    datcnt = 0
                    k = 1
                    buf = ""
                    Do
                        System.Windows.Forms.Application.DoEvents()

                        ' Each line is split on commas into pstep(j, 0) to pstep(j, 6): for
                        ' "start,a,b" the two commas store start and a, and when k passes the last
                        ' character the pending b goes into pstep(j, 2). After a seventh comma the
                        ' rest of the line is dropped. CR and LF characters are skipped, and
                        ' DoEvents runs once per character.
                        If Mid(el, k, 1) <> vbLf Then
                            If Mid(el, k, 1) <> vbCr Then

                                If Mid(el, k, 1) <> "," Then
                                    buf = buf & Mid(el, k, 1)
                                ElseIf Mid(el, k, 1) = "," Then
                                    pstep(j, datcnt) = buf
                                    buf = ""
                                    datcnt = datcnt + 1
                                    If datcnt > 6 Then
                                        Exit Do
                                    End If
                                End If
                            End If
                        End If


                        k = k + 1

                        If k = el.Length + 1 Then
                            pstep(j, datcnt) = buf
                        End If
                    Loop While k <= el.Length

                Next

                ' After the For loop j equals txtlines.Length, so cnt is the last row index: five
                ' lines give 4, an empty file gives -1.
                cnt = j - 1

                ' The file counts as a step list only when its first field is start; every row,
                ' that one included, is rejoined with commas into one list entry.
                If pstep(0, 0) = "start" Then
                    LBxProgramList.Items.Clear()

                    For j = 0 To cnt
                        LBxProgramList.Items.Add(pstep(j, 0) & "," & pstep(j, 1) & "," & pstep(j, 2) & "," & pstep(j, 3) & "," & pstep(j, 4) & "," & pstep(j, 5) & "," & pstep(j, 6))
                    Next j
                    ' Same backward walk as for the arguments, keeping only the file name for
                    ' programlistname.
                    k = 0
                    strl = ""
                    strs = ""
                    Do While k < loadFileName(0).Length
                        strl = Mid(loadFileName(0), loadFileName(0).Length - k, 1)
                        If strl = "\" Or strl = "/" Then
                            Exit Do
                        End If
                        strl = strl & strs
                        strs = strl
                        k = k + 1
                    Loop
                    programlistname = strs
                    TBxProgramListName.Text = programlistname
                    BtnProgramStart.Enabled = True
                    BtnSettingSave.Enabled = True
                    TBxProgramListName.Enabled = True
                    ModFunc.flginsert = False
                Else
                    ' The list and buttons stay as reset above, although pstep still holds the
                    ' parsed rows.
                    TBxProgramListName.Text = "データファイルではありません。"
                    MessageBox.Show("データファイルではありません。")
                End If
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Counts ticks; elapsed time is nTimeCnt times the timer's Interval.
        nTimeCnt = nTimeCnt + 1
    End Sub

    Private Sub NumUDMonth_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumUDMonth.ValueChanged
        ' Resetting to 31 first lets the day go higher again after a shorter month, while lowering
        ' Maximum below the current Value pulls the day down with it. February follows the
        ' Gregorian rule: 2024 and 2000 give 29, 1900 and 2023 give 28. A month outside 1 to 12
        ' keeps 31.
        NumUDDay.Maximum = 31
        Select Case Convert.ToInt32(NumUDMonth.Value)
            Case 1, 3, 5, 7, 8, 10, 12
                NumUDDay.Maximum = 31
            Case 2
                If NumUDYear.Value Mod 4 = 0 Then
                    If NumUDYear.Value Mod 100 <> 0 Or NumUDYear.Value Mod 400 = 0 Then
                        NumUDDay.Maximum = 29
                    Else
                        NumUDDay.Maximum = 28
                    End If
                Else
                    NumUDDay.Maximum = 28
                End If
            Case 4, 6, 9, 11
                NumUDDay.Maximum = 30
            Case Else

        End Select
    End Sub

    Private Sub TabCtrlItem_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabCtrlItem.SelectedIndexChanged
        ' SelJob records the open tab index; each case restores defaults for that tab's inputs,
        ' and tab 3 or any other index changes nothing.
        SelJob = TabCtrlItem.SelectedIndex
        Select Case SelJob
            Case 0
                NumUDYear.Value = Microsoft.VisualBasic.Today.Year
                NumUDMonth.Value = Microsoft.VisualBasic.Today.Month
                NumUDDay.Value = Microsoft.VisualBasic.Today.Day
                NumUDHour.Value = Microsoft.VisualBasic.TimeOfDay.Hour
                NumUDMinute.Value = Microsoft.VisualBasic.TimeOfDay.Minute
                NumUDSecond.Value = Microsoft.VisualBasic.TimeOfDay.Second
                GBxZone.Visible = False
                GBxZone.Enabled = False
                RBNone.Checked = True
                RBZone.Checked = False


            Case 1
                RBApplicationStart.Checked = True
                RBApplicationEnd.Checked = False
                TBxApplication.Focus()
                LblCaution.Visible = False
                LblCaution2.Visible = False
                ' These match the state RBApplicationEnd_CheckedChanged leaves when 終了 is
                ' unchecked.
                BtnURL.Enabled = False
                BtnURL.Visible = False
                RBApplicationStart.Checked = True
            Case 2
                RBLeftUp.Checked = True
                RBLeftDown.Checked = False
                RBMidUp.Checked = False
                RBMidDown.Checked = False
                RBRightUp.Checked = False
                RBRightDown.Checked = False
            Case 4
                TBxCharSet.Focus()
        End Select


    End Sub

    Private Sub RBZone_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBZone.CheckedChanged
        ' The weekdays and times of the zone are set only while 許可ゾーン設定 is checked.
        GBxZone.Visible = RBZone.Checked
        GBxZone.Enabled = RBZone.Checked
    End Sub

    Private Sub RBApplicationEnd_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBApplicationEnd.CheckedChanged
        ' A URL is ended with its own button, offered only while 終了 is checked.
        LblCaution.Visible = RBApplicationEnd.Checked
        LblCaution2.Visible = RBApplicationEnd.Checked
        BtnURL.Enabled = RBApplicationEnd.Checked
        BtnURL.Visible = RBApplicationEnd.Checked
    End Sub

    Private Sub BtnEnd_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnd.Click
        ' The control box is removed in Load, so this is the way out; closing the main form ends
        ' the program.
        Me.Close()
    End Sub

    Private Sub LBxProgramList_DoubleClick(sender As Object, e As System.EventArgs) Handles LBxProgramList.DoubleClick
        ' The window minimizes and this handler blocks, pumping messages so FrmEdit stays usable,
        ' until flgpos turns True; only then does it return.
        Me.WindowState = FormWindowState.Minimized
        flgpos = False
        ' The list box still holds the mouse from this double-click; under Mono, moving it to
        ' FrmEdit would then drag the selection to another row before 修正完了 reads it.
        LBxProgramList.Capture = False
        FrmEdit.Show()

        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until flgpos

    End Sub

    Private Sub LBxProgramList_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LBxProgramList.SelectedIndexChanged
        ' A selection makes the next step go in at this index instead of being appended. With no
        ' row selected (ClearSelected after each step), the next step goes after the last row.
        flginsert = LBxProgramList.SelectedIndex >= 0
        cntpos = If(flginsert, LBxProgramList.SelectedIndex, LBxProgramList.Items.Count)
    End Sub

    Private Sub BtnListDel_Click(sender As System.Object, e As System.EventArgs) Handles BtnListDel.Click
        ' Removes only the selected list row; pstep keeps its data. With no row selected (flginsert
        ' False) nothing is removed.
        If flginsert Then LBxProgramList.Items.RemoveAt(cntpos)
    End Sub

    ''' <summary>
    ''' Adds a stop step whose six other fields are empty, shown as "stop,,,,,,". In insert mode
    ''' cntpos equals the selected index, so the row goes in at the selection and pushes it down;
    ''' otherwise it is appended.
    ''' </summary>
    Private Sub BtnProEnd_Click(sender As System.Object, e As System.EventArgs) Handles BtnProEnd.Click
        Dim i As Integer
        pstep(cntpos, 0) = "stop"
        For i = 1 To 6
            pstep(cntpos, i) = ""
        Next i
        If flginsert = True Then
            LBxProgramList.Items.Insert(LBxProgramList.SelectedIndex, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        Else
            LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        End If

        ' ClearSelected raises SelectedIndexChanged only when a row was selected, which sets
        ' flginsert False and cntpos to the row count; in append mode no event fires and this
        ' increment alone moves cntpos past the new row.
        cntpos = cntpos + 1
        BtnProgramStart.Enabled = True
        BtnSettingSave.Enabled = True
        TBxProgramListName.Enabled = True
        LBxProgramList.ClearSelected()

    End Sub
End Class
