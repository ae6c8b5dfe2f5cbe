''' <summary>
''' Binds a water-pressure sensor settings screen to the shared controller configuration. ReadValue
''' copies the unit entry RWConfigList(14).ConfigList(34) and entries 400–415 and 442–443 of
''' RWConfigList(9) into the controls, plus 474–484 when ContrConfig.Name matches the controller
''' name checked in Load. WriteValue copies them back in the same order. Load builds the unit list
''' and scales the pressure fields for the stored unit, then reads, and only afterwards sets isLoad
''' so the unit-list handler ignores the selection made while loading. Later changes of the form's
''' Enabled state read or write depending on the global ReadWriteFlag, closing always writes, and a
''' failed read blocks writing until a later read succeeds. The CValueChange handlers and the
''' unit-list handler rebuild each pressure field's display text in MPa, kPa or Bar with a Psi
''' figure, scaling percentage fields by EditConfig_11.
''' </summary>
Public Class Frm_Sensor_Water
    ''' <summary>
    ''' Set by ReadValue when any step of a read throws. While it is True, WriteValue returns at
    ''' once, so controls left half-filled by the failed read are never copied back into the
    ''' configuration. Only the next ReadValue clears it.
    ''' </summary>
    Private ReadFailed As Boolean
    ''' <summary>
    ''' Stays False until Load has finished its first ReadValue. ComboBox3_TextChanged returns early
    ''' while it is False, so selecting the stored unit during loading does not rerun the unit
    ''' switch on top of the scaling Load has just applied.
    ''' </summary>
    Dim isLoad As Boolean = False
    ''' <summary>
    ''' Scratch holder used only in ComboBox3_TextChanged. It carries EditConfig_11, 14, 19, 20, 16
    ''' and 17 in turn across their scale change, so after the handler it holds only the last value
    ''' captured.
    ''' </summary>
    Dim ED_Water As Long '额定压力水压
    ''' <summary>
    ''' Same role as ED_Water, but only for EditConfig_12, the one field whose range goes below
    ''' zero.
    ''' </summary>
    Dim JT_Water As Long '静态水压
    ''' <summary>
    ''' The direction of the transfer comes from the global ReadWriteFlag, not from whether the form
    ''' became enabled or disabled. With the flag set, both enabling and disabling reload the
    ''' controls from the configuration; otherwise both push the controls into it.
    ''' </summary>
    Private Sub Frm_Sensor_Water_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    ''' <summary>
    ''' Closing always attempts a write, so edits are kept even without an Enabled change. After a
    ''' failed read this call does nothing.
    ''' </summary>
    Private Sub Frm_Sensor_Water_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Sensor_Water_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Panel6 is shown and the Bar entry considered only for this controller name. Other
        ' controllers keep Panel6 hidden and never get a Bar entry, so a stored unit of 2 cannot
        ' be selected there.
        If ContrConfig.Name = "APC715" Then
            Panel6.Visible = True
            ' The Bar item sits at index 2, matching config value 2. If it is not added and the
            ' stored unit is 2, ReadValue leaves the unit list unselected and reads the rest.
            If APC.Common.ComData_Err Or APC.Common.Com_Err Then
                ComboBox3.Items.Add("Bar")
            Else
                ' The empty Then branch means Bar is left out only when the value lies strictly
                ' between 0 and 39. For example, 10 or 38 leaves it out, while 0, 39 or any
                ' negative value adds it. Both comparisons are always evaluated, since And does
                ' not short-circuit.
                If RealTimeData(170) > 0 And RealTimeData(170) < 39 Then
                Else
                    ComboBox3.Items.Add("Bar")
                End If
            End If
        Else
            Panel6.Visible = False
        End If
        ' The order of items here fixes the numbers stored in entries 400 and 401, since both are
        ' saved as selected indices. ComboBox2 always gets exactly three entries, so a stored 401
        ' value of 3 or more makes the SelectedIndex assignment in ReadValue throw.
        ComboBox1.Items.AddRange(StrList.PressureType)
        ComboBox2.Items.Add(StrList.SensorAction(0))
        ComboBox2.Items.Add(StrList.SensorAction(1))
        ComboBox2.Items.Add(StrList.SensorAction(2))
        ' Stored unit 1 selects MPa, 2 selects Bar, and every other value falls back to kPa.
        ' ComboBox3_TextChanged maps list index 1, 0 and anything else to MPa, kPa and Bar, so
        ' list positions and stored values have to stay aligned.
        If ContrConfig.RWConfigList(14).ConfigList(34).IndataValue = 1 Then
            ' Under MPa the display handlers divide raw values by 10, so a raw 9000 shows as
            ' 900.0, the top of this range. The same five settings are repeated for EditConfig_11,
            ' 12, 14, 19, 20, 16 and 17, and ComboBox3_TextChanged repeats them again, so a change
            ' to one unit's settings has to be made in both places.
            PressureUnit = Pressure_Unit.MPa
            EditConfig_11.CUnit = "MPa"
            EditConfig_11.CRange = "(0-900.0)MPa"
            EditConfig_11.CNTScale = 10
            EditConfig_11.CNumIncrement = 0.1
            EditConfig_11.CNumPoint = 1
            EditConfig_12.CUnit = "MPa"
            ' EditConfig_12 alone gets a signed range, mirrored around zero; every other field
            ' starts at 0.
            EditConfig_12.CRange = "((-900.0)-900.0)MPa"
            EditConfig_12.CNTScale = 10
            EditConfig_12.CNumIncrement = 0.1
            EditConfig_12.CNumPoint = 1
            EditConfig_14.CUnit = "MPa"
            EditConfig_14.CRange = "(0-900.0)MPa"
            EditConfig_14.CNTScale = 10
            EditConfig_14.CNumIncrement = 0.1
            EditConfig_14.CNumPoint = 1
            EditConfig_19.CUnit = "MPa"
            EditConfig_19.CRange = "(0-900.0)MPa"
            EditConfig_19.CNTScale = 10
            EditConfig_19.CNumIncrement = 0.1
            EditConfig_19.CNumPoint = 1
            EditConfig_20.CUnit = "MPa"
            EditConfig_20.CRange = "(0-900.0)MPa"
            EditConfig_20.CNTScale = 10
            EditConfig_20.CNumIncrement = 0.1
            EditConfig_20.CNumPoint = 1
            EditConfig_16.CUnit = "MPa"
            EditConfig_16.CRange = "(0-900.0)MPa"
            EditConfig_16.CNTScale = 10
            EditConfig_16.CNumIncrement = 0.1
            EditConfig_16.CNumPoint = 1
            EditConfig_17.CUnit = "MPa"
            EditConfig_17.CRange = "(0-900.0)MPa"
            EditConfig_17.CNTScale = 10
            EditConfig_17.CNumIncrement = 0.1
            EditConfig_17.CNumPoint = 1
        Else
            If ContrConfig.RWConfigList(14).ConfigList(34).IndataValue = 2 Then
                ' Bar and kPa both use whole units: scale 1, step 1, no decimals, with the same
                ' limits of 0–9000 (±9000 for EditConfig_12). Only the unit text differs.
                PressureUnit = Pressure_Unit.Bar
                EditConfig_11.CUnit = "Bar"
                EditConfig_11.CRange = "(0-9000)Bar"
                EditConfig_11.CNTScale = 1
                EditConfig_11.CNumIncrement = 1
                EditConfig_11.CNumPoint = 0
                EditConfig_12.CUnit = "Bar"
                EditConfig_12.CRange = "((-9000)-9000)Bar"
                EditConfig_12.CNTScale = 1
                EditConfig_12.CNumIncrement = 1
                EditConfig_12.CNumPoint = 0
                EditConfig_14.CUnit = "Bar"
                EditConfig_14.CRange = "(0-9000)Bar"
                EditConfig_14.CNTScale = 1
                EditConfig_14.CNumIncrement = 1
                EditConfig_14.CNumPoint = 0
                EditConfig_19.CUnit = "Bar"
                EditConfig_19.CRange = "(0-9000)Bar"
                EditConfig_19.CNTScale = 1
                EditConfig_19.CNumIncrement = 1
                EditConfig_19.CNumPoint = 0
                EditConfig_20.CUnit = "Bar"
                EditConfig_20.CRange = "(0-9000)Bar"
                EditConfig_20.CNTScale = 1
                EditConfig_20.CNumIncrement = 1
                EditConfig_20.CNumPoint = 0
                EditConfig_16.CUnit = "Bar"
                EditConfig_16.CRange = "(0-9000)Bar"
                EditConfig_16.CNTScale = 1
                EditConfig_16.CNumIncrement = 1
                EditConfig_16.CNumPoint = 0
                EditConfig_17.CUnit = "Bar"
                EditConfig_17.CRange = "(0-9000)Bar"
                EditConfig_17.CNTScale = 1
                EditConfig_17.CNumIncrement = 1
                EditConfig_17.CNumPoint = 0
            Else
                ' Reached for 0 and for any value other than 1 or 2. A stored 7, for example, also
                ' shows kPa here, while ReadValue leaves the unit list unselected because 7
                ' exceeds its item count.
                PressureUnit = Pressure_Unit.kPa
                EditConfig_11.CUnit = "kPa"
                EditConfig_11.CRange = "(0-9000)kPa"
                EditConfig_11.CNTScale = 1
                EditConfig_11.CNumIncrement = 1
                EditConfig_11.CNumPoint = 0
                EditConfig_12.CUnit = "kPa"
                EditConfig_12.CRange = "((-9000)-9000)kPa"
                EditConfig_12.CNTScale = 1
                EditConfig_12.CNumIncrement = 1
                EditConfig_12.CNumPoint = 0
                EditConfig_14.CUnit = "kPa"
                EditConfig_14.CRange = "(0-9000)kPa"
                EditConfig_14.CNTScale = 1
                EditConfig_14.CNumIncrement = 1
                EditConfig_14.CNumPoint = 0
                EditConfig_19.CUnit = "kPa"
                EditConfig_19.CRange = "(0-9000)kPa"
                EditConfig_19.CNTScale = 1
                EditConfig_19.CNumIncrement = 1
                EditConfig_19.CNumPoint = 0
                EditConfig_20.CUnit = "kPa"
                EditConfig_20.CRange = "(0-9000)kPa"
                EditConfig_20.CNTScale = 1
                EditConfig_20.CNumIncrement = 1
                EditConfig_20.CNumPoint = 0
                EditConfig_16.CUnit = "kPa"
                EditConfig_16.CRange = "(0-9000)kPa"
                EditConfig_16.CNTScale = 1
                EditConfig_16.CNumIncrement = 1
                EditConfig_16.CNumPoint = 0
                EditConfig_17.CUnit = "kPa"
                EditConfig_17.CRange = "(0-9000)kPa"
                EditConfig_17.CNTScale = 1
                EditConfig_17.CNumIncrement = 1
                EditConfig_17.CNumPoint = 0
            End If
        End If
        ' Scaling is set before ReadValue so the values it assigns land on controls already
        ' configured for the stored unit. isLoad is raised only after this read.
        ReadValue()
        isLoad = True
    End Sub

    ''' <summary>
    ''' Fills every control from the configuration inside one Try, in a fixed order: unit first,
    ''' then the RWConfigList(9) entries, then the controller-specific ones. Assignments made before
    ''' an exception keep their new values and later controls keep whatever they held, which is why
    ''' a failure sets ReadFailed rather than letting WriteValue store that mix.
    ''' </summary>
    Private Sub ReadValue()
        ReadFailed = False
        Try
            ' The index is applied only when it is below the item count, so a stored 2 with no Bar
            ' entry, or any larger value, leaves the current selection untouched. Values below −1
            ' pass this test and make the assignment throw. After loading, a change of selection
            ' here fires ComboBox3_TextChanged, which re-applies the unit scaling to the pressure
            ' fields.
            If ContrConfig.RWConfigList(14).ConfigList(34).IndataValue < ComboBox3.Items.Count Then
                ComboBox3.SelectedIndex = ContrConfig.RWConfigList(14).ConfigList(34).IndataValue
            End If
            With ContrConfig.RWConfigList(9)
                ' A stored value at or beyond the item count throws here and ends the read with
                ' ReadFailed set, leaving every later field unread.
                ComboBox1.SelectedIndex = .ConfigList(400).IndataValue
                ComboBox2.SelectedIndex = .ConfigList(401).IndataValue
                ' EditConfig_11 is the base that the percentage fields EditConfig_1, 3, 5, 6, 8
                ' and 9 are multiplied by in their display text.
                EditConfig_11.CValue = .ConfigList(442).IndataValue
                ' EditConfig_12 is the signed field. Its stored value passes through Cint16 here
                ' and Cuint16 in WriteValue, so those two conversions must stay a matching pair.
                EditConfig_12.CValue = Cint16(.ConfigList(443).IndataValue)
                ' Check boxes take the numeric entry through VB's Boolean conversion, so any
                ' nonzero value checks the box. WriteValue stores 1 or 0, so a stored 5, for
                ' example, comes back as 1 after the next write. Setting Checked raises the
                ' panel-enabling handlers below only when the state actually changes.
                CheckBox1.Checked = .ConfigList(402).IndataValue
                EditConfig_1.CValue = .ConfigList(403).IndataValue
                EditConfig_2.CValue = .ConfigList(404).IndataValue
                CheckBox2.Checked = .ConfigList(405).IndataValue
                EditConfig_3.CValue = .ConfigList(406).IndataValue
                EditConfig_4.CValue = .ConfigList(407).IndataValue
                CheckBox3.Checked = .ConfigList(408).IndataValue
                EditConfig_5.CValue = .ConfigList(409).IndataValue
                EditConfig_6.CValue = .ConfigList(410).IndataValue
                EditConfig_7.CValue = .ConfigList(411).IndataValue
                CheckBox4.Checked = .ConfigList(412).IndataValue
                EditConfig_8.CValue = .ConfigList(413).IndataValue
                EditConfig_9.CValue = .ConfigList(414).IndataValue
                EditConfig_10.CValue = .ConfigList(415).IndataValue
                ' Entries 474–484 are read only for this controller. On others these controls keep
                ' their previous contents, and WriteValue leaves those entries alone too.
                If ContrConfig.Name = "APC715" Then
                    CheckBox5.Checked = .ConfigList(474).IndataValue
                    EditConfig_14.CValue = .ConfigList(475).IndataValue
                    EditConfig_13.CValue = .ConfigList(476).IndataValue
                    CheckBox7.Checked = .ConfigList(477).IndataValue
                    EditConfig_19.CValue = .ConfigList(478).IndataValue
                    EditConfig_20.CValue = .ConfigList(479).IndataValue
                    EditConfig_18.CValue = .ConfigList(480).IndataValue
                    CheckBox6.Checked = .ConfigList(481).IndataValue
                    EditConfig_16.CValue = .ConfigList(482).IndataValue
                    EditConfig_17.CValue = .ConfigList(483).IndataValue
                    EditConfig_15.CValue = .ConfigList(484).IndataValue
                End If
            End With
        Catch ex As Exception
            ' The failure is reported only through this message box, which names the form and the
            ' method; the form stays open with whatever was loaded before the exception.
            ReadFailed = True
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' This mirrors ReadValue index by index. ComboBox1 or ComboBox2 with nothing selected is
    ''' written as -1. With no unit selected, the stored unit is kept.
    ''' </summary>
    Private Sub WriteValue()
        ' Writing after a failed read would push partly loaded controls into the configuration, so
        ' nothing is written until a later ReadValue succeeds.
        If ReadFailed Then Exit Sub
        If ComboBox3.SelectedIndex >= 0 Then
            ContrConfig.RWConfigList(14).ConfigList(34).IndataValue = ComboBox3.SelectedIndex
        End If
        With ContrConfig.RWConfigList(9)
            .ConfigList(400).IndataValue = ComboBox1.SelectedIndex
            .ConfigList(401).IndataValue = ComboBox2.SelectedIndex
            ' Values go back as the raw numbers the controls hold, without conversion. Switching
            ' units on screen changes how a value is displayed and scaled, not the number written
            ' here.
            .ConfigList(442).IndataValue = EditConfig_11.CValue
            .ConfigList(443).IndataValue = Cuint16(EditConfig_12.CValue)
            ' IIf returns an Object; the entry receives 1 or 0, never the Boolean itself.
            .ConfigList(402).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            .ConfigList(403).IndataValue = EditConfig_1.CValue
            .ConfigList(404).IndataValue = EditConfig_2.CValue
            .ConfigList(405).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            .ConfigList(406).IndataValue = EditConfig_3.CValue
            .ConfigList(407).IndataValue = EditConfig_4.CValue
            .ConfigList(408).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            .ConfigList(409).IndataValue = EditConfig_5.CValue
            .ConfigList(410).IndataValue = EditConfig_6.CValue
            .ConfigList(411).IndataValue = EditConfig_7.CValue
            .ConfigList(412).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            .ConfigList(413).IndataValue = EditConfig_8.CValue
            .ConfigList(414).IndataValue = EditConfig_9.CValue
            .ConfigList(415).IndataValue = EditConfig_10.CValue
            ' The controller-specific entries are written under the same name check that governed
            ' their read, keeping the two methods symmetric.
            If ContrConfig.Name = "APC715" Then
                .ConfigList(474).IndataValue = IIf(CheckBox5.Checked, 1, 0)
                .ConfigList(475).IndataValue = EditConfig_14.CValue
                .ConfigList(476).IndataValue = EditConfig_13.CValue
                .ConfigList(477).IndataValue = IIf(CheckBox7.Checked, 1, 0)
                .ConfigList(478).IndataValue = EditConfig_19.CValue
                .ConfigList(479).IndataValue = EditConfig_20.CValue
                .ConfigList(480).IndataValue = EditConfig_18.CValue
                .ConfigList(481).IndataValue = IIf(CheckBox6.Checked, 1, 0)
                .ConfigList(482).IndataValue = EditConfig_16.CValue
                .ConfigList(483).IndataValue = EditConfig_17.CValue
                .ConfigList(484).IndataValue = EditConfig_15.CValue
            End If
        End With
    End Sub

    ''' <summary>
    ''' Publishes the form caption, curve type 5 and ComboBox1 through shared variables before
    ''' opening Frm_curve modally, then closes it once the dialog returns. The variables stay set
    ''' afterwards.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Curve_Caption = Me.Text
        Curve_Type = 5
        Curve_CommBox = ComboBox1
        Frm_curve.ShowDialog()
        Frm_curve.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel5 follows CheckBox1. Disabling a panel does not affect WriteValue, which reads
        ' every control regardless.
        Panel5.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Same pattern: Panel2 follows CheckBox2.
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Button1 is disabled only for the first pressure type. With no selection (index −1) or
        ' any other type it is enabled.
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by the six percentage fields. The sender's value is taken as a percentage of
    ''' EditConfig_11 and turned into a pressure and a Psi figure. Under kPa, base 800 at 50% gives
    ''' 50%(400kPa,58.00Psi). Under MPa the result is in tenths, so base 160 at 50% gives 80, shown
    ''' as 8.0MPa and 80/10×1000×0.145 = 1160.00Psi. Under Bar, base 10 at 50% shows 5Bar,72.5Psi.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_3.CValueChange, EditConfig_5.CValueChange, EditConfig_6.CValueChange, EditConfig_8.CValueChange, EditConfig_9.CValueChange
        ' CType throws if the sender is not an EditConfig_; only such controls are wired to this
        ' handler.
        Dim eConfig As EditConfig_ = CType(sender, EditConfig_)
        Dim rateValue As Double
        Dim rateStep As Double
        rateStep = EditConfig_11.CValue
        rateValue = (rateStep * eConfig.CValue) / 100
        If PressureUnit = Pressure_Unit.MPa Then
            eConfig.CView = eConfig.CValue & "%(" & Format$(rateValue / 10, "0.0") & "MPa," _
                & Format$(rateValue / 10 * 1000 * 0.145, "0.00") & "Psi)"
        ElseIf PressureUnit = Pressure_Unit.kPa Then
            eConfig.CView = eConfig.CValue & "%(" & Format$(rateValue, "0") & "kPa," _
                & Format$(rateValue * 0.145, "0.00") & "Psi)"
        Else
            eConfig.CView = eConfig.CValue & "%(" & Format$(rateValue, "0") & "Bar," _
                & Format$(rateValue * 14.5, "0.0") & "Psi)"
        End If
    End Sub

    ''' <summary>
    ''' Changing the base alters every percentage view, so this handler recomputes all six with the
    ''' formulas of EditConfig_1_CValueChange. Under Bar, for example, base 20 with EditConfig_1 at
    ''' 25% gives 25%(5Bar,72.50Psi).
    ''' </summary>
    Private Sub EditConfig_11_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_11.CValueChange
        Dim rateStep As Double
        rateStep = EditConfig_11.CValue
        If PressureUnit = Pressure_Unit.MPa Then
            EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format$(EditConfig_1.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format(EditConfig_1.CValue * rateStep / 100 / 10 * 1000 * 0.145, "0.00") & "Psi)"
            EditConfig_3.CView = EditConfig_3.CValue & "%(" & Format$(EditConfig_3.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_3.CValue * rateStep / 100 / 10 * 1000 * 0.145, "0.00") & "Psi)"
            EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format$(EditConfig_5.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_5.CValue * rateStep / 100 / 10 * 1000 * 0.145, "0.00") & "Psi)"
            EditConfig_6.CView = EditConfig_6.CValue & "%(" & Format$(EditConfig_6.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_6.CValue * rateStep / 100 / 10 * 1000 * 0.145, "0.00") & "Psi)"
            EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format$(EditConfig_8.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_8.CValue * rateStep / 100 / 10 * 1000 * 0.145, "0.00") & "Psi)"
            EditConfig_9.CView = EditConfig_9.CValue & "%(" & Format$(EditConfig_9.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_9.CValue * rateStep / 100 / 10 * 1000 * 0.145, "0.00") & "Psi)"
        ElseIf PressureUnit = Pressure_Unit.kPa Then
            EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format$(EditConfig_1.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_1.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_3.CView = EditConfig_3.CValue & "%(" & Format$(EditConfig_3.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_3.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format$(EditConfig_5.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_5.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_6.CView = EditConfig_6.CValue & "%(" & Format$(EditConfig_6.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_6.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format$(EditConfig_8.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_8.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_9.CView = EditConfig_9.CValue & "%(" & Format$(EditConfig_9.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_9.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
        Else
            EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format$(EditConfig_1.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_1.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_3.CView = EditConfig_3.CValue & "%(" & Format$(EditConfig_3.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_3.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format$(EditConfig_5.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_5.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_6.CView = EditConfig_6.CValue & "%(" & Format$(EditConfig_6.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_6.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format$(EditConfig_8.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_8.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_9.CView = EditConfig_9.CValue & "%(" & Format$(EditConfig_9.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_9.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
        End If
    End Sub

    ''' <summary>
    ''' Switches the pressure unit from the unit list once loading is done. Index 1 means MPa, 0
    ''' means kPa, and anything else, including 2 and no selection (−1), means Bar. The
    ''' configuration entry is not touched here; WriteValue takes the unit from the selected index
    ''' later.
    ''' </summary>
    Private Sub ComboBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.TextChanged
        Dim rateStep As Double
        If isLoad = False Then Return
        If ComboBox3.SelectedIndex = 1 Then
            PressureUnit = Pressure_Unit.MPa
            EditConfig_11.CUnit = "MPa"
            EditConfig_11.CRange = "(0-900.0)MPa"
            ' The raw value is captured before the scale, step and decimal settings change, and
            ' assigned back after. The number itself therefore survives the switch unconverted: a
            ' raw 160 that read 160 kPa reads 16.0 MPa afterwards. The same capture-and-restore is
            ' repeated for each field below.
            ED_Water = EditConfig_11.CValue
            EditConfig_11.CNTScale = 10
            EditConfig_11.CNumIncrement = 0.1
            EditConfig_11.CNumPoint = 1
            EditConfig_11.CValue = ED_Water

            EditConfig_12.CUnit = "MPa"
            EditConfig_12.CRange = "((-900.0)-900.0)MPa"
            ' EditConfig_12 goes through JT_Water instead of ED_Water but follows the same steps.
            JT_Water = EditConfig_12.CValue
            EditConfig_12.CNTScale = 10
            EditConfig_12.CNumIncrement = 0.1
            EditConfig_12.CNumPoint = 1
            EditConfig_12.CValue = JT_Water

            EditConfig_14.CUnit = "MPa"
            EditConfig_14.CRange = "(0-900.0)MPa"
            ED_Water = EditConfig_14.CValue
            EditConfig_14.CNTScale = 10
            EditConfig_14.CNumIncrement = 0.1
            EditConfig_14.CNumPoint = 1
            EditConfig_14.CValue = ED_Water

            EditConfig_19.CUnit = "MPa"
            EditConfig_19.CRange = "(0-900.0)MPa"
            ED_Water = EditConfig_19.CValue
            EditConfig_19.CNTScale = 10
            EditConfig_19.CNumIncrement = 0.1
            EditConfig_19.CNumPoint = 1
            EditConfig_19.CValue = ED_Water

            EditConfig_20.CUnit = "MPa"
            EditConfig_20.CRange = "(0-900.0)MPa"
            ED_Water = EditConfig_20.CValue
            EditConfig_20.CNTScale = 10
            EditConfig_20.CNumIncrement = 0.1
            EditConfig_20.CNumPoint = 1
            EditConfig_20.CValue = ED_Water

            EditConfig_16.CUnit = "MPa"
            EditConfig_16.CRange = "(0-900.0)MPa"
            ED_Water = EditConfig_16.CValue
            EditConfig_16.CNTScale = 10
            EditConfig_16.CNumIncrement = 0.1
            EditConfig_16.CNumPoint = 1
            EditConfig_16.CValue = ED_Water

            EditConfig_17.CUnit = "MPa"
            EditConfig_17.CRange = "(0-900.0)MPa"
            ED_Water = EditConfig_17.CValue
            EditConfig_17.CNTScale = 10
            EditConfig_17.CNumIncrement = 0.1
            EditConfig_17.CNumPoint = 1
            EditConfig_17.CValue = ED_Water

            ' With every field rescaled, the views are rebuilt for the new unit. The 145 here
            ' equals the 1000 × 0.145 used in the handlers, so the MPa Psi figures match: base 160
            ' at 50% still gives 8.0MPa and 1160.00Psi.
            rateStep = EditConfig_11.CValue
            EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format$(EditConfig_1.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_1.CValue * rateStep / 100 / 10 * 145, "0.00") & "Psi)"
            EditConfig_3.CView = EditConfig_3.CValue & "%(" & Format$(EditConfig_3.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_3.CValue * rateStep / 100 / 10 * 145, "0.00") & "Psi)"
            EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format$(EditConfig_5.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_5.CValue * rateStep / 100 / 10 * 145, "0.00") & "Psi)"
            EditConfig_6.CView = EditConfig_6.CValue & "%(" & Format$(EditConfig_6.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_6.CValue * rateStep / 100 / 10 * 145, "0.00") & "Psi)"
            EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format$(EditConfig_8.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_8.CValue * rateStep / 100 / 10 * 145, "0.00") & "Psi)"
            EditConfig_9.CView = EditConfig_9.CValue & "%(" & Format$(EditConfig_9.CValue * rateStep / 100 / 10, "0.0") & "MPa," _
                & Format$(EditConfig_9.CValue * rateStep / 100 / 10 * 145, "0.00") & "Psi)"

            ' Absolute fields show the pressure with no percentage; a raw 75 reads
            ' 7.5MPa(1087.50Psi).
            EditConfig_14.CView = Format$((EditConfig_14.CValue) / 10, "0.0") & "MPa(" & Format$(EditConfig_14.CValue / 10 * 145, "0.00") & "Psi)"
            EditConfig_19.CView = Format$((EditConfig_19.CValue) / 10, "0.0") & "MPa(" & Format$(EditConfig_19.CValue / 10 * 145, "0.00") & "Psi)"
            EditConfig_20.CView = Format$((EditConfig_20.CValue) / 10, "0.0") & "MPa(" & Format$(EditConfig_20.CValue / 10 * 145, "0.00") & "Psi)"
            EditConfig_16.CView = Format$((EditConfig_16.CValue) / 10, "0.0") & "MPa(" & Format$(EditConfig_16.CValue / 10 * 145, "0.00") & "Psi)"
            EditConfig_17.CView = Format$((EditConfig_17.CValue) / 10, "0.0") & "MPa(" & Format$(EditConfig_17.CValue / 10 * 145, "0.00") & "Psi)"
        ElseIf ComboBox3.SelectedIndex = 0 Then
            PressureUnit = Pressure_Unit.kPa
            EditConfig_11.CUnit = "kPa"
            EditConfig_11.CRange = "(0-9000)kPa"
            ED_Water = EditConfig_11.CValue
            EditConfig_11.CNTScale = 1
            EditConfig_11.CNumIncrement = 1
            EditConfig_11.CNumPoint = 0
            EditConfig_11.CValue = ED_Water

            EditConfig_12.CUnit = "kPa"
            EditConfig_12.CRange = "((-9000)-9000)kPa"
            JT_Water = EditConfig_12.CValue
            EditConfig_12.CNTScale = 1
            EditConfig_12.CNumIncrement = 1
            EditConfig_12.CNumPoint = 0
            EditConfig_12.CValue = JT_Water

            EditConfig_14.CUnit = "kPa"
            EditConfig_14.CRange = "(0-9000)kPa"
            ED_Water = EditConfig_14.CValue
            EditConfig_14.CNTScale = 1
            EditConfig_14.CNumIncrement = 1
            EditConfig_14.CNumPoint = 0
            EditConfig_14.CValue = ED_Water

            EditConfig_19.CUnit = "kPa"
            EditConfig_19.CRange = "(0-9000)kPa"
            ED_Water = EditConfig_19.CValue
            EditConfig_19.CNTScale = 1
            EditConfig_19.CNumIncrement = 1
            EditConfig_19.CNumPoint = 0
            EditConfig_19.CValue = ED_Water

            EditConfig_20.CUnit = "kPa"
            EditConfig_20.CRange = "(0-9000)kPa"
            ED_Water = EditConfig_20.CValue
            EditConfig_20.CNTScale = 1
            EditConfig_20.CNumIncrement = 1
            EditConfig_20.CNumPoint = 0
            EditConfig_20.CValue = ED_Water

            EditConfig_16.CUnit = "kPa"
            EditConfig_16.CRange = "(0-9000)kPa"
            ED_Water = EditConfig_16.CValue
            EditConfig_16.CNTScale = 1
            EditConfig_16.CNumIncrement = 1
            EditConfig_16.CNumPoint = 0
            EditConfig_16.CValue = ED_Water

            EditConfig_17.CUnit = "kPa"
            EditConfig_17.CRange = "(0-9000)kPa"

            ED_Water = EditConfig_17.CValue
            EditConfig_17.CNTScale = 1
            EditConfig_17.CNumIncrement = 1
            EditConfig_17.CNumPoint = 0
            EditConfig_17.CValue = ED_Water

            ' These rebuilt views mirror the kPa branch of the CValueChange handlers; base 800 at
            ' 25% gives 25%(200kPa,29.00Psi).
            rateStep = EditConfig_11.CValue
            EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format$(EditConfig_1.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_1.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_3.CView = EditConfig_3.CValue & "%(" & Format$(EditConfig_3.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_3.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format$(EditConfig_5.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_5.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_6.CView = EditConfig_6.CValue & "%(" & Format$(EditConfig_6.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_6.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format$(EditConfig_8.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_8.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"
            EditConfig_9.CView = EditConfig_9.CValue & "%(" & Format$(EditConfig_9.CValue * rateStep / 100, "0") & "kPa," _
                & Format$(EditConfig_9.CValue * rateStep / 100 * 0.145, "0.00") & "Psi)"

            EditConfig_14.CView = EditConfig_14.CValue & "kPa(" & Format$(EditConfig_14.CValue * 0.145, "0.00") & "Psi)"
            EditConfig_19.CView = EditConfig_19.CValue & "kPa(" & Format$(EditConfig_19.CValue * 0.145, "0.00") & "Psi)"
            EditConfig_20.CView = EditConfig_20.CValue & "kPa(" & Format$(EditConfig_20.CValue * 0.145, "0.00") & "Psi)"
            EditConfig_16.CView = EditConfig_16.CValue & "kPa(" & Format$(EditConfig_16.CValue * 0.145, "0.00") & "Psi)"
            EditConfig_17.CView = EditConfig_17.CValue & "kPa(" & Format$(EditConfig_17.CValue * 0.145, "0.00") & "Psi)"
        Else
            ' Reached for index 2 and also when nothing is selected, so a cleared list switches
            ' the fields to Bar scaling.
            PressureUnit = Pressure_Unit.Bar
            EditConfig_11.CUnit = "Bar"
            EditConfig_11.CRange = "(0-9000)Bar"
            ED_Water = EditConfig_11.CValue
            EditConfig_11.CNTScale = 1
            EditConfig_11.CNumIncrement = 1
            EditConfig_11.CNumPoint = 0
            EditConfig_11.CValue = ED_Water

            EditConfig_12.CUnit = "Bar"
            EditConfig_12.CRange = "((-9000)-9000)Bar"
            JT_Water = EditConfig_12.CValue
            EditConfig_12.CNTScale = 1
            EditConfig_12.CNumIncrement = 1
            EditConfig_12.CNumPoint = 0
            EditConfig_12.CValue = JT_Water

            EditConfig_14.CUnit = "Bar"
            EditConfig_14.CRange = "(0-9000)Bar"
            ED_Water = EditConfig_14.CValue
            EditConfig_14.CNTScale = 1
            EditConfig_14.CNumIncrement = 1
            EditConfig_14.CNumPoint = 0
            EditConfig_14.CValue = ED_Water

            EditConfig_19.CUnit = "Bar"
            EditConfig_19.CRange = "(0-9000)Bar"
            ED_Water = EditConfig_19.CValue
            EditConfig_19.CNTScale = 1
            EditConfig_19.CNumIncrement = 1
            EditConfig_19.CNumPoint = 0
            EditConfig_19.CValue = ED_Water

            EditConfig_20.CUnit = "Bar"
            EditConfig_20.CRange = "(0-9000)Bar"
            ED_Water = EditConfig_20.CValue
            EditConfig_20.CNTScale = 1
            EditConfig_20.CNumIncrement = 1
            EditConfig_20.CNumPoint = 0
            EditConfig_20.CValue = ED_Water

            EditConfig_16.CUnit = "Bar"
            EditConfig_16.CRange = "(0-9000)Bar"
            ED_Water = EditConfig_16.CValue
            EditConfig_16.CNTScale = 1
            EditConfig_16.CNumIncrement = 1
            EditConfig_16.CNumPoint = 0
            EditConfig_16.CValue = ED_Water

            EditConfig_17.CUnit = "Bar"
            EditConfig_17.CRange = "(0-9000)Bar"
            ED_Water = EditConfig_17.CValue
            EditConfig_17.CNTScale = 1
            EditConfig_17.CNumIncrement = 1
            EditConfig_17.CNumPoint = 0
            EditConfig_17.CValue = ED_Water

            rateStep = EditConfig_11.CValue
            EditConfig_1.CView = EditConfig_1.CValue & "%(" & Format$(EditConfig_1.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_1.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_3.CView = EditConfig_3.CValue & "%(" & Format$(EditConfig_3.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_3.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_5.CView = EditConfig_5.CValue & "%(" & Format$(EditConfig_5.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_5.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_6.CView = EditConfig_6.CValue & "%(" & Format$(EditConfig_6.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_6.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format$(EditConfig_8.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_8.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"
            EditConfig_9.CView = EditConfig_9.CValue & "%(" & Format$(EditConfig_9.CValue * rateStep / 100, "0") & "Bar," _
                & Format$(EditConfig_9.CValue * rateStep / 100 * 14.5, "0.00") & "Psi)"

            ' The Bar views of absolute fields use one decimal for Psi; a raw 12 reads
            ' 12Bar(174.0Psi).
            EditConfig_14.CView = EditConfig_14.CValue & "Bar(" & Format$(EditConfig_14.CValue * 14.5, "0.0") & "Psi)"
            EditConfig_19.CView = EditConfig_19.CValue & "Bar(" & Format$(EditConfig_19.CValue * 14.5, "0.0") & "Psi)"
            EditConfig_20.CView = EditConfig_20.CValue & "Bar(" & Format$(EditConfig_20.CValue * 14.5, "0.0") & "Psi)"
            EditConfig_16.CView = EditConfig_16.CValue & "Bar(" & Format$(EditConfig_16.CValue * 14.5, "0.0") & "Psi)"
            EditConfig_17.CView = EditConfig_17.CValue & "Bar(" & Format$(EditConfig_17.CValue * 14.5, "0.0") & "Psi)"
        End If
    End Sub
    Private Sub Frm_Sensor_Water_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        '为解决鼠标滚轮控件值而设置
        Dim lScrollValue = VerticalScroll.Value
        ' Focus moves to GroupBox7 every time the pointer enters the form itself, so whichever
        ' input control held focus gives it up.
        GroupBox7.Focus()
    End Sub

    ''' <summary>
    ''' Shared by the absolute pressure fields 14, 16, 17, 19 and 20. Each shows its raw value in
    ''' the current unit with a Psi figure. Under MPa a raw 250 reads 25.0MPa(3625.00Psi), under kPa
    ''' 250kPa(36.25Psi), and under Bar 250Bar(3625.0Psi).
    ''' </summary>
    Private Sub EditConfig_14_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_16.CValueChange, EditConfig_17.CValueChange, EditConfig_14.CValueChange, EditConfig_20.CValueChange, EditConfig_19.CValueChange
        Dim eConfig As EditConfig_ = CType(sender, EditConfig_)
        If PressureUnit = Pressure_Unit.MPa Then
            eConfig.CView = Format$(eConfig.CValue / 10, "0.0") & "MPa(" & Format$(eConfig.CValue / 10 * 145, "0.00") & "Psi)"
        ElseIf PressureUnit = Pressure_Unit.kPa Then
            eConfig.CView = eConfig.CValue & "kPa(" & Format$(eConfig.CValue * 0.145, "0.00") & "Psi)"
        Else
            eConfig.CView = eConfig.CValue & "Bar(" & Format$(eConfig.CValue * 14.5, "0.0") & "Psi)"
        End If
    End Sub
    '新加压力减载停机相关
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' CheckBox5, 7 and 6 are loaded and saved only for the controller name checked in
        ' ReadValue and WriteValue. On other controllers their panels simply follow whatever state
        ' the boxes are left in.
        Panel10.Enabled = CheckBox5.Checked
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' Panel8 follows CheckBox7, whose state is stored in entry 477.
        Panel8.Enabled = CheckBox7.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ' Panel7 follows CheckBox6, whose state is stored in entry 481.
        Panel7.Enabled = CheckBox6.Checked
    End Sub
End Class
