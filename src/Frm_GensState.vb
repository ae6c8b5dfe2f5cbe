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

    ''' <summary>
    ''' The captions are taken after the page has its language (InitControlsName runs before
    ''' Show); each tick and InitView rebuild texts from them. Timer1's first tick comes after
    ''' Load returns.
    ''' </summary>
    Private Sub Frm_GensState_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        ConfigSensorStr(0) = LblC_24.Text
        Dim i As Integer
        For i = 0 To 9
            InputStr(i) = GroupBox4.Controls("LblC_4" & (i + 1)).Text
            OutputStr(i) = GroupBox8.Controls("LblC_8" & (i + 1)).Text
        Next
        For i = 0 To 4
            WHStr(i) = GroupBox12.Controls("LblC_120" & (i + 1)).Text
            AlarmLbl(i) = GroupBox15.Controls("Lbl_Alarm" & (i + 1)).Text
        Next
    End Sub

    ''' <summary>
    ''' Shows the page as it is with no link: values "- - -", lamps off, the captions kept at Load
    ''' and no alarms.
    ''' </summary>
    Private Sub InitView()
        Dim i As Integer
        For Each gb As Control In New Control() {GroupBox1, GroupBox2, GroupBox3, GroupBox5, GroupBox7, GroupBox11, GroupBox12}
            For Each lb As Control In gb.Controls
                If lb.Name.StartsWith("LblV") Then lb.Text = "- - -"
            Next
        Next
        LblV_101.Text = "XX-XX-XX"
        LblV_102.Text = "XX:XX:XX"
        For Each pic As PictureBox In Panel_Input.Controls
            pic.Image = My.Resources.开关_断
        Next
        For Each pic As PictureBox In Panel_Output.Controls
            pic.Image = My.Resources.Green_Ulight
        Next
        For Each pic As PictureBox In Panel_State.Controls
            pic.Image = My.Resources.Green_Ulight
        Next
        Pic_Oil.Image = My.Resources.Green_Ulight
        Pic_Start.Image = My.Resources.Green_Ulight
        Pic_Stop.Image = My.Resources.急停_断

        LblC_24.Text = ConfigSensorStr(0)
        For i = 0 To 9
            GroupBox4.Controls("LblC_4" & (i + 1)).Text = InputStr(i)
            GroupBox8.Controls("LblC_8" & (i + 1)).Text = OutputStr(i)
        Next
        For i = 0 To 4
            GroupBox12.Controls("LblC_120" & (i + 1)).Text = WHStr(i)
            GroupBox15.Controls("Lbl_Alarm" & (i + 1)).Visible = False
            GroupBox15.Controls("ListBox" & (i + 1)).Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Btn_n1 switches remote output n on and Btn_n2 off (n is 1 to 10). Remote output n is coil
    ''' Fun05.遥控输出口n输出 (19 + n). MainWork step 4 sends the coil RemoteControl - 1, with 0
    ''' instead of &amp;HFF00 when RemoteControlFlag is 0.
    ''' </summary>
    Private Sub Btn_Remote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_11.Click, Btn_12.Click, Btn_21.Click, Btn_22.Click, Btn_31.Click, Btn_32.Click, Btn_41.Click, Btn_42.Click, Btn_51.Click, Btn_52.Click, Btn_61.Click, Btn_62.Click, Btn_71.Click, Btn_72.Click, Btn_81.Click, Btn_82.Click, Btn_91.Click, Btn_92.Click, Btn_101.Click, Btn_102.Click
        Dim BtnName As String = CType(sender, Button).Name
        Dim n As Integer = Val(Mid(BtnName, 5, Len(BtnName) - 5))
        RemoteControlFlag = IIf(BtnName.EndsWith("2"), 0, 1)
        ComCmd.RemoteControl = (Fun05.遥控输出口1输出 + n - 1) + 1
    End Sub

End Class
