<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPC615_Frm_Maintenance
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As NorleNix.EditConfig_
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboAction1B As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction1A As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWHT_View1 As System.Windows.Forms.Label
    Friend WithEvents lblWH_View1B As System.Windows.Forms.Label
    Friend WithEvents lblWH_View1A As System.Windows.Forms.Label
    Friend WithEvents lblWH_View1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudTime1B As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime1A As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtBQ1 As System.Windows.Forms.TextBox
    Friend WithEvents chkReset1 As System.Windows.Forms.CheckBox
    Friend WithEvents cboClockType1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_Clock1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time1 As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time1B As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time1A As System.Windows.Forms.Label
    Friend WithEvents chkWH1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lblWH_Time5B As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time5A As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time5 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents cboAction5B As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction5A As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction5 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_View5B As System.Windows.Forms.Label
    Friend WithEvents lblWH_View5A As System.Windows.Forms.Label
    Friend WithEvents lblWHT_View5 As System.Windows.Forms.Label
    Friend WithEvents lblWH_View5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents nudTime5B As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime5A As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtBQ5 As System.Windows.Forms.TextBox
    Friend WithEvents chkReset5 As System.Windows.Forms.CheckBox
    Friend WithEvents cboClockType5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lblWH_Clock5 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents chkWH5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblWH_Time4B As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time4A As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time4 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cboAction4B As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction4A As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_View4B As System.Windows.Forms.Label
    Friend WithEvents lblWH_View4A As System.Windows.Forms.Label
    Friend WithEvents lblWHT_View4 As System.Windows.Forms.Label
    Friend WithEvents lblWH_View4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents nudTime4B As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime4A As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtBQ4 As System.Windows.Forms.TextBox
    Friend WithEvents chkReset4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents cboClockType4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_Clock4 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents chkWH4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblWH_Time3B As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time3A As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time3 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cboAction3B As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction3A As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_View3B As System.Windows.Forms.Label
    Friend WithEvents lblWH_View3A As System.Windows.Forms.Label
    Friend WithEvents lblWHT_View3 As System.Windows.Forms.Label
    Friend WithEvents lblWH_View3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents nudTime3B As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime3A As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtBQ3 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents chkReset3 As System.Windows.Forms.CheckBox
    Friend WithEvents cboClockType3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_Clock3 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents chkWH3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboAction2B As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction2A As System.Windows.Forms.ComboBox
    Friend WithEvents cboAction2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_View2B As System.Windows.Forms.Label
    Friend WithEvents lblWH_View2A As System.Windows.Forms.Label
    Friend WithEvents lblWHT_View2 As System.Windows.Forms.Label
    Friend WithEvents lblWH_View2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents nudTime2B As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime2A As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTime2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtBQ2 As System.Windows.Forms.TextBox
    Friend WithEvents chkReset2 As System.Windows.Forms.CheckBox
    Friend WithEvents cboClockType2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWH_Clock2 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time2B As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time2A As System.Windows.Forms.Label
    Friend WithEvents lblWH_Time2 As System.Windows.Forms.Label
    Friend WithEvents chkWH2 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    Private controllerClock As Date
    Private frmLoad As Boolean = False

End Class
