Module ModFunc

    ' One row per step, fields 0 to 6 as they stand between the commas of a list row.
    Public pstep(1000, 6) As String
    Public cntpos, cnt, nTimeCnt As Integer
    Public flginsert, flgpos, flgposget As Boolean
    Public pos_x, pos_y As Integer
    Public xratio, yratio As Double
    Public whigh, wwidth As Integer
    Public programlistname As String

    ''' <summary>
    ''' Returns after n ticks of FrmMain's Timer1 (100 ms each), keeping messages flowing.
    ''' </summary>
    Public Sub Wait(ByVal n As Integer)
        nTimeCnt = 0
        FrmMain.Timer1.Enabled = True
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until nTimeCnt >= n
        FrmMain.Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Splits the list box row at index on its commas back into pstep(index, 0 to 6); fields past
    ''' the seventh are dropped, as the readers in FrmMain drop them.
    ''' </summary>
    Public Sub PstepSet(ByVal lbx As ListBox, ByVal index As Integer)
        Dim fields() As String = Split(lbx.Items(index), ",")
        Dim i As Integer
        For i = 0 To 6
            If i <= UBound(fields) Then
                pstep(index, i) = fields(i)
            Else
                pstep(index, i) = ""
            End If
        Next i
    End Sub

End Module
