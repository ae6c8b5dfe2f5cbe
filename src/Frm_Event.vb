''' <summary>
''' Event log page. Button1 asks MainWork step 8 to read the log and Button2 step 9 to clear it;
''' the list follows ContrMonitor's ReadOverEvent and Clear_Event.
''' </summary>
Public Class Frm_Event

    ''' <summary>
    ''' The monitor controller the last request went to; Nothing once the page is closed.
    ''' </summary>
    Private WithEvents Monitor As Controller

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tree creates pages with New, while MainWork step 8 re-enables Button1 through the
        ' default instance Frm_Event, so this page becomes the default instance.
        My.Forms.m_Frm_Event = Me
        If SysSetting.Language = 0 Then
            ColumnHeader1.Text = "类型" : ColumnHeader2.Text = "事件" : ColumnHeader3.Text = "日期" : ColumnHeader4.Text = "时间"
        ElseIf SysSetting.Language = 2 Then
            ColumnHeader1.Text = "類型" : ColumnHeader2.Text = "事件" : ColumnHeader3.Text = "日期" : ColumnHeader4.Text = "時間"
        Else
            ColumnHeader1.Text = "Type" : ColumnHeader2.Text = "Event" : ColumnHeader3.Text = "Date" : ColumnHeader4.Text = "Time"
        End If
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Monitor = Nothing
    End Sub

    ''' <summary>
    ''' Stays disabled until step 8 has read the log, whether the read worked or not.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Button1.Enabled = False
        Monitor = ContrMonitor
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox(Common.Info(ParaSet.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Common.Info(ParaSet.info_Text.提示)) = MsgBoxResult.Ok Then
            Monitor = ContrMonitor
            ComCmd.ClrEventLog = True
        End If
    End Sub

    ''' <summary>
    ''' Records without an item (a read that stopped early, or an empty log) are left out.
    ''' </summary>
    Private Sub Monitor_ReadOverEvent() Handles Monitor.ReadOverEvent
        ListView1.Items.Clear()
        For Each r As _EventRecord In EventRecord
            If r.EventItem <> "" Then
                ListView1.Items.Add(New ListViewItem(New String() {r.EventType, r.EventItem, r.EventDate, r.EventTime}))
            End If
        Next
    End Sub

    Private Sub Monitor_Clear_Event() Handles Monitor.Clear_Event
        ListView1.Items.Clear()
    End Sub

End Class
