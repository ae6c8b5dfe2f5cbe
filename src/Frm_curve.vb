''' <summary>
''' Curve dialog of the sensor pages. Before ShowDialog they set Curve_Caption, Curve_Type
''' (Define.CurveType: 0 temperature, 1 pressure, 2 level, 5 water pressure) and Curve_CommBox,
''' their curve-type combo. It draws the 8 points (X, Y) the sensor block holds for that sensor
''' and stores edited points only for a user-defined curve type and OK.
''' </summary>
Public Class Frm_curve

    ''' <summary>
    ''' The N of Config_Sensor.传感器N第k个点X电阻 / Y值.
    ''' </summary>
    Private Sensor As Integer

    Private Function PointIndex(ByVal k As Integer, ByVal XY As String) As Integer
        Return [Enum].Parse(GetType(Config_Sensor), "传感器" & Sensor & "第" & k & "个点" & XY)
    End Function

    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common.InitControlsName(Me.Name, Me)
        Me.Text = Curve_Caption & " - " & Curve_CommBox.Text
        ' The pages are sensors 1 (temperature), 2 (pressure), 3 (level) and 10 (water pressure);
        ' the APC615 pressure page (FPC615_Frm_Sensor_Press) is sensor 3.
        Select Case Curve_Type
            Case CurveType.温度曲线
                Sensor = 1
            Case CurveType.油压曲线
                Sensor = IIf(ContrConfig.Name = "APC615", 3, 2)
            Case CurveType.液位曲线
                Sensor = 3
            Case Else
                Sensor = 10
        End Select
        ReDim DisCurve.Points(7)
        With ContrConfig.RWConfigList(BigConfig.传感器设置)
            For k As Integer = 1 To 8
                ' Y is signed (temperatures below zero), as the pages read it with Cint16.
                DisCurve.Points(k - 1) = New Point(.ConfigList(PointIndex(k, "X电阻")).IndataValue, Cint16(.ConfigList(PointIndex(k, "Y值")).IndataValue))
                DataGridView1.Rows.Add(DisCurve.Points(k - 1).X, DisCurve.Points(k - 1).Y)
                DataGridView1.Rows(k - 1).HeaderCell.Value = CStr(k)
            Next
        End With
        ' Items 1 to 3 of the curve-type lists are the user-defined types (resistance, 4-20 mA,
        ' 0-5 V); the other items are curves built into the controller.
        DataGridView1.ReadOnly = Not (Curve_CommBox.SelectedIndex >= 1 And Curve_CommBox.SelectedIndex <= 3)
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If e.RowIndex < 0 Or DisCurve.Points Is Nothing Then Exit Sub
        With DataGridView1.Rows(e.RowIndex)
            DisCurve.Points(e.RowIndex) = New Point(Math.Max(0, Math.Min(65535, Val("" & .Cells(0).Value))), Math.Max(-32768, Math.Min(32767, Val("" & .Cells(1).Value))))
        End With
        PictureBox1.Invalidate()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        If DisCurve.Points Is Nothing Then Exit Sub
        Dim P() As Point = DisCurve.Points
        Dim X0 As Integer = P.Min(Function(q) q.X), X1 As Integer = P.Max(Function(q) q.X)
        Dim Y0 As Integer = P.Min(Function(q) q.Y), Y1 As Integer = P.Max(Function(q) q.Y)
        If X1 = X0 Then X1 = X0 + 1
        If Y1 = Y0 Then Y1 = Y0 + 1
        ' The plot area leaves room on the left and below for the scale values.
        Dim R As New Rectangle(50, 10, PictureBox1.ClientSize.Width - 60, PictureBox1.ClientSize.Height - 40)
        Dim S(P.Length - 1) As PointF
        For i As Integer = 0 To P.Length - 1
            S(i) = New PointF(R.Left + (P(i).X - X0) * R.Width / (X1 - X0), R.Bottom - (P(i).Y - Y0) * R.Height / (Y1 - Y0))
        Next
        With e.Graphics
            .DrawRectangle(Pens.Gray, R)
            .DrawString(CStr(Y1), Me.Font, Brushes.Black, 2, R.Top)
            .DrawString(CStr(Y0), Me.Font, Brushes.Black, 2, R.Bottom - 12)
            .DrawString(CStr(X0), Me.Font, Brushes.Black, R.Left, R.Bottom + 4)
            .DrawString(CStr(X1), Me.Font, Brushes.Black, R.Right - 40, R.Bottom + 4)
            .DrawLines(Pens.Blue, S)
            For Each q As PointF In S
                .FillEllipse(Brushes.Red, q.X - 3, q.Y - 3, 6, 6)
            Next
        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataGridView1.EndEdit()
        If Not DataGridView1.ReadOnly Then
            With ContrConfig.RWConfigList(BigConfig.传感器设置)
                For k As Integer = 1 To 8
                    .ConfigList(PointIndex(k, "X电阻")).IndataValue = DisCurve.Points(k - 1).X
                    .ConfigList(PointIndex(k, "Y值")).IndataValue = Cuint16(DisCurve.Points(k - 1).Y)
                Next
            End With
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
