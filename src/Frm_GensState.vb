<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent returns, so any code added here
    ''' that touches a control must come after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    '窗体重写 dispose 以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component list
        ' throws, so the window handle and child controls are still released.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects must not be touched, so only the base class runs.
            If disposing Then
                ' components stays Nothing when the designer added no component that needs the
                ' container, so this check avoids a null reference.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' The same disposing flag is passed on so the base form follows the same rule about
            ' touching managed objects.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' A VB array bound is the highest index, not the count: ConfigSensorStr(5) holds six strings,
    ''' indices 0 to 5. A class-level Dim makes these fields Private.
    ''' </summary>
    Dim ConfigSensorStr(5) As String
    ''' <summary>
    ''' Ten slots, indices 0 to 9, the same count as Pic_Input1 to Pic_Input10.
    ''' </summary>
    Dim InputStr(9) As String
    ''' <summary>
    ''' Ten slots, indices 0 to 9, the same count as Pic_Output1 to Pic_Output10.
    ''' </summary>
    Dim OutputStr(9) As String
    ''' <summary>
    ''' Six slots, indices 0 to 5.
    ''' </summary>
    Dim WHStr(5) As String
    ''' <summary>
    ''' Five slots, indices 0 to 4, the same count as Lbl_Alarm1 to Lbl_Alarm5.
    ''' </summary>
    Dim AlarmLbl(4) As String


End Class
