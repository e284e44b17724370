Imports System.IO
Imports System.Text

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub BtnTimeSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTimeSet.Click
        Dim cdts As String
        If RBNone.Checked = True Then

            ' Zone flag "0" records no weekday or hour limit. Flag "1" below adds the weekday
            ' flags plus start and end times as hour, minute and second.
            pstep(cntpos, 0) = "zone"
            pstep(cntpos, 1) = "0"
            pstep(cntpos, 2) = ""
            pstep(cntpos, 3) = ""
            pstep(cntpos, 4) = ""
            pstep(cntpos, 5) = ""
            pstep(cntpos, 6) = ""
            If flginsert Then
                ' In insert mode the row goes into the list box above the selection, while pstep
                ' still appends at cntpos. BtnSettingSave writes the list box, so the list box
                ' order is what gets saved.
                LBxProgramList.Items.Insert(LBxProgramList.SelectedIndex, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
            Else
                LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
            End If
        Else


            pstep(cntpos, 0) = "zone"
            pstep(cntpos, 1) = "1"
            cdts = ""
            ' Weekday flags run from Monday to Sunday, one character each, so Monday, Wednesday
            ' and Friday give "1010100".
            If CBMon.Checked = True Then
                cdts = cdts & "1"
            Else
                cdts = cdts & "0"
            End If
            If CBTue.Checked = True Then
                cdts = cdts & "1"
            Else
                cdts = cdts & "0"
            End If
            If CBWed.Checked = True Then
                cdts = cdts & "1"
            Else
                cdts = cdts & "0"
            End If
            If CBThu.Checked = True Then
                cdts = cdts & "1"
            Else
                cdts = cdts & "0"
            End If
            If CBFri.Checked = True Then
                cdts = cdts & "1"
            Else
                cdts = cdts & "0"
            End If
            If CBSat.Checked = True Then
                cdts = cdts & "1"
            Else
                cdts = cdts & "0"
            End If
            If CBSun.Checked = True Then
                cdts = cdts & "1"
            Else
                cdts = cdts & "0"
            End If
            pstep(cntpos, 2) = cdts
            pstep(cntpos, 3) = Strings.Right("0" & NumUDTHour.Value, 2) & Strings.Right("0" & NumUDTMinute.Value, 2) & Strings.Right("0" & NumUDTSecond.Value, 2)
            pstep(cntpos, 4) = Strings.Right("0" & NumUDEHour.Value, 2) & Strings.Right("0" & NumUDEMinute.Value, 2) & Strings.Right("0" & NumUDESecond.Value, 2)
            pstep(cntpos, 5) = ""
            pstep(cntpos, 6) = ""
            If flginsert Then
                LBxProgramList.Items.Insert(LBxProgramList.SelectedIndex, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
            Else
                LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
            End If
        End If
        cntpos = cntpos + 1

        ' Every time setting produces two rows, the zone row followed by this "time" row. These
        ' values are stored unpadded, unlike the times in the zone row.
        pstep(cntpos, 0) = "time"
        pstep(cntpos, 1) = NumUDYear.Value
        pstep(cntpos, 2) = NumUDMonth.Value
        pstep(cntpos, 3) = NumUDDay.Value
        pstep(cntpos, 4) = NumUDHour.Value
        pstep(cntpos, 5) = NumUDMinute.Value
        pstep(cntpos, 6) = NumUDSecond.Value


        ' The time row goes in below the zone row: cntpos has moved past it, while the selected
        ' index stays where it was under Mono.
        If flginsert Then
            LBxProgramList.Items.Insert(cntpos, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        Else
            LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        End If
        cntpos = cntpos + 1
        BtnProgramStart.Enabled = True
        BtnSettingSave.Enabled = True
        TBxProgramListName.Enabled = True


        LBxProgramList.ClearSelected()
    End Sub

    Private Sub BtnApplicationSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApplicationSet.Click
        Dim wapphandle As IntPtr
        Dim cnnxt As Integer
        Dim app As System.Diagnostics.Process

        If RBApplicationStart.Checked = True Then
            pstep(cntpos, 0) = "prog"
        Else
            pstep(cntpos, 0) = "proge"
        End If
        pstep(cntpos, 1) = TBxApplication.Text
        For cnnxt = 2 To 6
            pstep(cntpos, cnnxt) = ""
        Next cnnxt

        If flginsert Then
            LBxProgramList.Items.Insert(LBxProgramList.SelectedIndex, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        Else
            LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        End If
        cntpos = cntpos + 1

        If RBApplicationStart.Checked = True Then

            ' The application is also started now, while an end step is only recorded. The row has
            ' already been added, so it stays in the list if Process.Start throws.
            app = System.Diagnostics.Process.Start(TBxApplication.Text)
            Wait(150)
            ' The started program's main window. Process.Start gives Nothing where the shell hands
            ' the name to a program already running, and a program that has ended has no window.
            If app IsNot Nothing AndAlso Not app.HasExited Then wapphandle = app.MainWindowHandle
            MoveWindow(wapphandle, 0, 0, wwidth, whigh, 1)
        End If


        BtnProgramStart.Enabled = True
        BtnSettingSave.Enabled = True
        TBxProgramListName.Enabled = True


        LBxProgramList.ClearSelected()
    End Sub

    Private Sub BtnURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnURL.Click
        Dim cnnxt As Integer

        ' Records the end of the URL in TBxApplication, as BtnApplicationSet records "proge".
        pstep(cntpos, 0) = "urle"
        pstep(cntpos, 1) = TBxApplication.Text
        For cnnxt = 2 To 6
            pstep(cntpos, cnnxt) = ""
        Next cnnxt

        If flginsert Then
            LBxProgramList.Items.Insert(LBxProgramList.SelectedIndex, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        Else
            LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        End If
        cntpos = cntpos + 1

        BtnProgramStart.Enabled = True
        BtnSettingSave.Enabled = True
        TBxProgramListName.Enabled = True


        LBxProgramList.ClearSelected()
    End Sub

    Private Sub BtnPosGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPosGet.Click
        Me.WindowState = FormWindowState.Minimized

        ' Reset before showing FrmCover so the loop below does not end at once from an earlier
        ' capture. DoEvents keeps messages flowing while it waits.
        flgposget = False

        FrmCover.Show()
        Do
            Application.DoEvents()
        Loop Until flgposget
        ' Scaled once, after the click has set the screen position.
        pos_x = CInt(pos_x / xratio)
        pos_y = CInt(pos_y / yratio)
        TBxPosX.Text = pos_x
        TBxPosY.Text = pos_y

    End Sub

    Private Sub BtnMouseDataSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMouseDataSet.Click
        Dim cnnxt As Integer
        pstep(cntpos, 0) = "mouse"
        If RBLeftUp.Checked = True Then
            pstep(cntpos, 1) = "leftup"
        ElseIf RBLeftDown.Checked = True Then
            pstep(cntpos, 1) = "leftdown"
        ElseIf RBRightUp.Checked = True Then
            pstep(cntpos, 1) = "rightup"
        ElseIf RBRightDown.Checked = True Then
            pstep(cntpos, 1) = "rightdown"
        ElseIf RBMidUp.Checked = True Then
            pstep(cntpos, 1) = "midup"
        ElseIf RBMidDown.Checked = True Then
            pstep(cntpos, 1) = "middown"
        Else
            ' With no button checked, the step defaults to a left button press.
            pstep(cntpos, 1) = "leftdown"
        End If
        pstep(cntpos, 2) = TBxPosX.Text
        pstep(cntpos, 3) = TBxPosY.Text
        For cnnxt = 4 To 6
            pstep(cntpos, cnnxt) = ""
        Next cnnxt

        If flginsert Then
            LBxProgramList.Items.Insert(LBxProgramList.SelectedIndex, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        Else
            LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        End If
        cntpos = cntpos + 1

        BtnProgramStart.Enabled = True
        BtnSettingSave.Enabled = True
        TBxProgramListName.Enabled = True


        LBxProgramList.ClearSelected()
    End Sub

    Private Sub BtnDelaySet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelaySet.Click
        Dim cnnxt As Integer
        pstep(cntpos, 0) = "wait"
        ' Convert.ToInt32 rounds a Decimal to the nearest even number, so 2.5 is stored as 2.
        pstep(cntpos, 1) = Convert.ToInt32(NumUDWaitTime.Value)
        For cnnxt = 2 To 6
            pstep(cntpos, cnnxt) = ""
        Next cnnxt

        If flginsert Then
            LBxProgramList.Items.Insert(LBxProgramList.SelectedIndex, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        Else
            LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        End If
        cntpos = cntpos + 1

        BtnProgramStart.Enabled = True
        BtnSettingSave.Enabled = True
        TBxProgramListName.Enabled = True


        LBxProgramList.ClearSelected()
    End Sub

    Private Sub BtnCharSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCharSet.Click
        Dim cnnxt As Integer
        pstep(cntpos, 0) = "charset"
        pstep(cntpos, 1) = TBxCharSet.Text
        For cnnxt = 2 To 6
            pstep(cntpos, cnnxt) = ""
        Next cnnxt

        If flginsert Then
            LBxProgramList.Items.Insert(LBxProgramList.SelectedIndex, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        Else
            LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        End If
        cntpos = cntpos + 1

        BtnProgramStart.Enabled = True
        BtnSettingSave.Enabled = True
        TBxProgramListName.Enabled = True


        LBxProgramList.ClearSelected()
    End Sub
    Private Sub BtnNewSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewSetting.Click

        Dim cnt2 As Integer
        Dim cnt1 As Integer
        Dim cnnxt As Integer


        ' Ends insert mode first: Items.Clear drops a clicked row without raising
        ' SelectedIndexChanged, and the start row below is added, not inserted.
        LBxProgramList.ClearSelected()
        LBxProgramList.Items.Clear()


        For cnt1 = 0 To 1000
            For cnt2 = 0 To 6
                pstep(cnt1, cnt2) = ""
            Next cnt2
        Next cnt1
        cntpos = 0
        ' The "start" row must be first, because BtnSettingRead rejects a file without it.
        pstep(cntpos, 0) = "start"
        For cnnxt = 1 To 6
            pstep(cntpos, cnnxt) = ""
        Next cnnxt

        If flginsert Then
            LBxProgramList.Items.Insert(LBxProgramList.SelectedIndex, pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        Else
            LBxProgramList.Items.Add(pstep(cntpos, 0) & "," & pstep(cntpos, 1) & "," & pstep(cntpos, 2) & "," & pstep(cntpos, 3) & "," & pstep(cntpos, 4) & "," & pstep(cntpos, 5) & "," & pstep(cntpos, 6))
        End If
        cntpos = cntpos + 1
        BtnProgramStart.Enabled = True
        BtnSettingSave.Enabled = True
        TBxProgramListName.Enabled = True
        TBxProgramListName.Text = ""
        flginsert = False
    End Sub
    Private Sub BtnSettingRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSettingRead.Click


        Dim ansdata As String

        Dim cnt2 As Integer
        Dim tempchar As String
        Dim temp As String
        Dim OpenFileDialog1 As OpenFileDialog

        Dim TextLine As String
        Dim nocnt As Int32
        Dim LinesData As String()
        Dim cnt1 As Integer
        Dim enc As Encoding
        Dim cnth1 As Integer
        ' Rows 0 to 1000 are cleared so that rows past the new file's length hold no steps from
        ' the previous list.
        For cnt1 = 0 To 1000
            For cnt2 = 0 To 6
                pstep(cnt1, cnt2) = ""
            Next cnt2
        Next cnt1

        OpenFileDialog1 = New OpenFileDialog()
        OpenFileDialog1.FileName = "default.dat"
        OpenFileDialog1.InitialDirectory = "C:\Program Files\AutoEvents\"
        OpenFileDialog1.Filter = "datファイル(*.dat)|*.dat|すべてのファイル(*.*)|*.*"
        ' FilterIndex is 1-based, so 2 selects the all-files filter by default.
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.Title = "開くファイルを選択してください"
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Code page 932 is Shift-JIS, the same encoding BtnSettingSave writes with.
            enc = System.Text.Encoding.GetEncoding(932)
            LinesData = System.IO.File.ReadAllLines(OpenFileDialog1.FileName, enc)
            For cnth1 = 0 To LinesData.Length - 1
                TextLine = LinesData(cnth1)
                nocnt = 0
                cnt2 = 1
                ansdata = ""
                ' Splits the line on commas into fields 0 to 6 of row cnth1. A comma inside a
                ' field, such as in typed text or a path, starts the next field, and any text
                ' after the seventh comma is dropped.
                Do
                    Application.DoEvents()
                    If Mid$(TextLine, cnt2, 1) <> vbLf And Mid$(TextLine, cnt2, 1) <> vbCr Then
                        If Mid$(TextLine, cnt2, 1) <> "," Then
                            ansdata = ansdata & Mid$(TextLine, cnt2, 1)
                        Else
                            If Mid$(TextLine, cnt2, 1) = "," Then
                                pstep(cnth1, nocnt) = ansdata

                                ansdata = ""
                                nocnt = nocnt + 1
                                If nocnt > 6 Then Exit Do
                            End If
                        End If
                    End If
                    cnt2 = cnt2 + 1
                    ' The last field has no trailing comma, so it is stored once the index passes
                    ' the end of the line. An empty line stores nothing and its row stays blank.
                    If cnt2 = TextLine.Length + 1 Then
                        pstep(cnth1, nocnt) = ansdata
                    End If
                Loop While cnt2 <= TextLine.Length
            Next cnth1
            ' After the For loop cnth1 equals the line count, so cnt is the last row index: 5
            ' lines give cnt = 4, and an empty file gives -1.
            cnt = cnth1 - 1

            ' Only a file whose first field is "start", as BtnNewSetting writes it, is shown.
            ' pstep has already been cleared and refilled from the file either way.
            If pstep(0, 0) = "start" Then



                programlistname = OpenFileDialog1.FileName

                LBxProgramList.Items.Clear()
                For cnth1 = 0 To cnt
                    LBxProgramList.Items.Add(pstep(cnth1, 0) & "," & pstep(cnth1, 1) & "," & pstep(cnth1, 2) & "," & pstep(cnth1, 3) & "," & pstep(cnth1, 4) & "," & pstep(cnth1, 5) & "," & pstep(cnth1, 6))
                Next cnth1

                cnt2 = 0
                tempchar = ""
                temp = ""
                ' Walks back from the last character to the first backslash or slash, building the
                ' file name, so "C:\data\list.dat" gives "list.dat". This relies on the path containing
                ' one, which the dialog's full path does.
                Do
                    tempchar = Mid(OpenFileDialog1.FileName, OpenFileDialog1.FileName.Length - cnt2, 1)
                    If tempchar = "\" Or tempchar = "/" Then Exit Do
                    tempchar = tempchar + temp
                    temp = tempchar
                    cnt2 = cnt2 + 1
                Loop
                programlistname = temp
                TBxProgramListName.Text = programlistname

                BtnProgramStart.Enabled = True
                BtnSettingSave.Enabled = True
                TBxProgramListName.Enabled = True
                flginsert = False
            Else
                TBxProgramListName.Text = "データファイルではありません。"
                MessageBox.Show("データファイルではありません。")
            End If
        End If
    End Sub
    Private Sub BtnSettingSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSettingSave.Click

        Dim SaveFileDialog1 As New SaveFileDialog()
        Dim sw As StreamWriter
        Dim oint As Integer

        Dim tempchar As String
        Dim temp As String
        Dim cnt2 As Integer

        Dim spath As String
        spath = "C:\Program Files\AutoEvents\"
        If System.IO.Directory.Exists(spath) = False Then
            Try
                System.IO.Directory.CreateDirectory(spath)
            Catch ex As UnauthorizedAccessException
                ' A user without the right to make it there still saves: the dialog then opens in
                ' its own default folder.
            End Try
        End If

        ' ダイアログのデフォルトファイル名を設定する
        SaveFileDialog1.FileName = "新しいプログラムリスト.dat"
        ' デフォルトのディレクトリを設定する
        SaveFileDialog1.InitialDirectory = "C:\Program Files\AutoEvents\"


        SaveFileDialog1.Filter = "datファイル(*.dat)|*.dat|すべてのファイル(*.*)|*.*"
        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.Title = "保存先のファイルを選択してください"

        ' ダイアログボックスを閉じる前に現在のディレクトリを復元する
        SaveFileDialog1.RestoreDirectory = True

        ' デフォルトはTrueなので指定する必要はない
        SaveFileDialog1.OverwritePrompt = True


        SaveFileDialog1.CheckPathExists = True

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            programlistname = SaveFileDialog1.FileName
            ' False overwrites an existing file rather than appending to it.
            sw = New StreamWriter(programlistname, False, System.Text.Encoding.GetEncoding("shift_jis"))
            ' Here cnt is the item count, one more than the value BtnSettingRead leaves in it.
            cnt = LBxProgramList.Items.Count
            For oint = 0 To cnt - 1
                sw.WriteLine(LBxProgramList.Items(oint))
            Next
            sw.Close()
            cnt2 = 0
            tempchar = ""
            temp = ""
            Do
                tempchar = Mid(programlistname, programlistname.Length - cnt2, 1)
                If tempchar = "\" Or tempchar = "/" Then Exit Do
                tempchar = tempchar + temp
                temp = tempchar
                cnt2 = cnt2 + 1
            Loop
            programlistname = temp
            TBxProgramListName.Text = programlistname
        End If

    End Sub

    Private Sub BtnProgramStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProgramStart.Click
        Dim cnt1 As Integer
        Dim zoneon As Boolean = False
        Dim zoneflags As String = ""
        Dim zonefrom As String = ""
        Dim zoneto As String = ""
        Dim starttime, tnow As DateTime
        Dim clock As String
        Dim started As New Dictionary(Of String, System.Diagnostics.Process)
        Dim proc As System.Diagnostics.Process = Nothing

        ' The list box is what is saved, read, edited and inserted into, so pstep is read back from
        ' it first.
        For cnt1 = 0 To LBxProgramList.Items.Count - 1
            PstepSet(LBxProgramList, cnt1)
        Next cnt1

        Me.WindowState = FormWindowState.Minimized
        For cnt1 = 0 To LBxProgramList.Items.Count - 1
            Select Case pstep(cnt1, 0)
                Case "zone"
                    ' With "1", the time row after it also waits for a flagged weekday (Monday
                    ' first) and a time of day from field 3 to field 4, both as HHMMSS.
                    zoneon = (pstep(cnt1, 1) = "1")
                    zoneflags = pstep(cnt1, 2)
                    zonefrom = pstep(cnt1, 3)
                    zoneto = pstep(cnt1, 4)
                Case "time"
                    starttime = New DateTime(pstep(cnt1, 1), pstep(cnt1, 2), pstep(cnt1, 3), pstep(cnt1, 4), pstep(cnt1, 5), pstep(cnt1, 6))
                    Do
                        tnow = DateTime.Now
                        clock = Format(tnow, "HHmmss")
                        If tnow >= starttime And (Not zoneon Or (Mid(zoneflags, Weekday(tnow, FirstDayOfWeek.Monday), 1) = "1" And clock >= zonefrom And clock <= zoneto)) Then Exit Do
                        Wait(1)
                    Loop
                Case "prog"
                    ' Started and placed as BtnApplicationSet does it, and kept by the row's text for urle.
                    started(pstep(cnt1, 1)) = System.Diagnostics.Process.Start(pstep(cnt1, 1))
                    Wait(150)
                    proc = started(pstep(cnt1, 1))
                    If proc IsNot Nothing AndAlso Not proc.HasExited Then MoveWindow(proc.MainWindowHandle, 0, 0, wwidth, whigh, 1)
                Case "proge"
                    For Each proc In System.Diagnostics.Process.GetProcessesByName(Path.GetFileNameWithoutExtension(pstep(cnt1, 1)))
                        proc.Kill()
                    Next
                Case "urle"
                    ' Ends the process that a prog row of this run started for the URL, if one is
                    ' still running.
                    If started.TryGetValue(pstep(cnt1, 1), proc) AndAlso proc IsNot Nothing AndAlso Not proc.HasExited Then proc.Kill()
                Case "mouse"
                    ' The row holds the position scaled to 1024x768, as BtnPosGet shows it.
                    Cursor.Position = New Point(pstep(cnt1, 2) * xratio, pstep(cnt1, 3) * yratio)
                    Select Case pstep(cnt1, 1)
                        Case "leftdown"
                            mouse_event(&H2, 0, 0, 0, IntPtr.Zero)
                        Case "leftup"
                            mouse_event(&H4, 0, 0, 0, IntPtr.Zero)
                        Case "rightdown"
                            mouse_event(&H8, 0, 0, 0, IntPtr.Zero)
                        Case "rightup"
                            mouse_event(&H10, 0, 0, 0, IntPtr.Zero)
                        Case "middown"
                            mouse_event(&H20, 0, 0, 0, IntPtr.Zero)
                        Case "midup"
                            mouse_event(&H40, 0, 0, 0, IntPtr.Zero)
                    End Select
                Case "wait"
                    Wait(pstep(cnt1, 1))
                Case "charset"
                    SendKeys.SendWait(pstep(cnt1, 1))
                Case "stop"
                    Exit For
            End Select
        Next cnt1
        Me.WindowState = FormWindowState.Normal
    End Sub

End Class
