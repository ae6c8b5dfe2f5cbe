''' <summary>
''' One labelled numeric setting: caption, number box, unit, track bar, range text and view text.
''' CValue is the stored value; the number box shows CValue / CNTScale (so 16 with scale 10 shows
''' 1.6) and the track bar works in stored units (CTrackMin/CTrackMax are stored values).
''' </summary>
Public Class EditConfig_

    Public Enum CVType
        正常显示
        显示时间
    End Enum

    ''' <summary>Raised when the value changes, by the user or by setting CValue.</summary>
    Public Event CValueChange(ByVal sender As Object, ByVal e As EventArgs)

    Private mValue As Long
    Private mScale As Long = 1
    Private mNumMove As Long
    Private mRangeMove As Long
    Private mViewStyle As CVType = CVType.正常显示
    ' True while this code moves the number box or the track bar, so their ValueChanged is not
    ' taken for the user's.
    Private busy As Boolean

    Public Property CName() As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
        End Set
    End Property

    Public Property CValue() As Long
        Get
            Return mValue
        End Get
        Set(ByVal value As Long)
            SetValue(value, True, True)
        End Set
    End Property

    Public Property CNTScale() As Long
        Get
            Return mScale
        End Get
        Set(ByVal value As Long)
            mScale = value
        End Set
    End Property

    Public Property CNumMin() As Double
        Get
            Return NumericUpDown1.Minimum
        End Get
        Set(ByVal value As Double)
            busy = True
            NumericUpDown1.Minimum = CDec(value)
            busy = False
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return NumericUpDown1.Maximum
        End Get
        Set(ByVal value As Double)
            busy = True
            NumericUpDown1.Maximum = CDec(value)
            busy = False
        End Set
    End Property

    Public Property CNumIncrement() As Double
        Get
            Return NumericUpDown1.Increment
        End Get
        Set(ByVal value As Double)
            NumericUpDown1.Increment = CDec(value)
        End Set
    End Property

    Public Property CNumPoint() As Double
        Get
            Return NumericUpDown1.DecimalPlaces
        End Get
        Set(ByVal value As Double)
            NumericUpDown1.DecimalPlaces = CInt(value)
        End Set
    End Property

    Public Property CTrackMin() As Double
        Get
            Return myTrackBar1.Minimum
        End Get
        Set(ByVal value As Double)
            busy = True
            myTrackBar1.Minimum = CInt(value)
            busy = False
        End Set
    End Property

    Public Property CTrackMax() As Double
        Get
            Return myTrackBar1.Maximum
        End Get
        Set(ByVal value As Double)
            busy = True
            myTrackBar1.Maximum = CInt(value)
            busy = False
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return LblRange.Text
        End Get
        Set(ByVal value As String)
            LblRange.Text = value
            排列()
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return LblUnit.Text
        End Get
        Set(ByVal value As String)
            LblUnit.Text = value
        End Set
    End Property

    Public Property CView() As String
        Get
            Return LblView.Text
        End Get
        Set(ByVal value As String)
            LblView.Text = value
        End Set
    End Property

    ''' <summary>显示时间 shows the value in the view text as a duration, e.g. 3725 as "1h 2min 5s".</summary>
    Public Property CViewStyle() As CVType
        Get
            Return mViewStyle
        End Get
        Set(ByVal value As CVType)
            mViewStyle = value
            ShowValue(False, False)
        End Set
    End Property

    ''' <summary>Moves the number box (and the unit and track bar after it) left or right.</summary>
    Public Property CNumRightMove() As Long
        Get
            Return mNumMove
        End Get
        Set(ByVal value As Long)
            mNumMove = value
            排列()
        End Set
    End Property

    ''' <summary>Moves the range text (and the view text after it) left or right.</summary>
    Public Property CRangeRightMove() As Long
        Get
            Return mRangeMove
        End Get
        Set(ByVal value As Long)
            mRangeMove = value
            排列()
        End Set
    End Property

    Private Sub SetValue(ByVal value As Long, ByVal toNum As Boolean, ByVal toTrack As Boolean)
        mValue = value
        ShowValue(toNum, toTrack)
        RaiseEvent CValueChange(Me, EventArgs.Empty)
    End Sub

    ' A value outside a box's range is shown at the nearest end; CValue keeps the value itself.
    Private Sub ShowValue(ByVal toNum As Boolean, ByVal toTrack As Boolean)
        busy = True
        If toNum Then
            NumericUpDown1.Value = Math.Min(NumericUpDown1.Maximum, Math.Max(NumericUpDown1.Minimum, CDec(mValue) / mScale))
        End If
        If toTrack Then
            myTrackBar1.Value = Math.Min(myTrackBar1.Maximum, Math.Max(myTrackBar1.Minimum, mValue))
        End If
        busy = False
        If mViewStyle = CVType.显示时间 Then
            LblView.Text = Common.DisTime(mValue, 1D / mScale)
        End If
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown1.ValueChanged
        If busy Then Exit Sub
        SetValue(CLng(NumericUpDown1.Value * mScale), False, True)
    End Sub

    Private Sub myTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles myTrackBar1.ValueChanged
        If busy Then Exit Sub
        SetValue(myTrackBar1.Value, True, False)
    End Sub

    ' The track bar fills the room between the unit and the range text.
    Private Sub 排列()
        NumericUpDown1.Left = 100 + mNumMove
        LblName.Width = NumericUpDown1.Left
        LblUnit.Left = NumericUpDown1.Right + 2
        myTrackBar1.Left = NumericUpDown1.Right + 40
        LblRange.Left = 410 + mRangeMove
        myTrackBar1.Width = LblRange.Left - 5 - myTrackBar1.Left
        LblView.Left = LblRange.Right + 5
    End Sub

End Class
