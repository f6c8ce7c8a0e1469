' FormUpdate loads device parameters from column 3 of DataGridView1 into the editing controls and
' enables them. It also copies each displayed value into column 1 of DGV_Function, the summary
' grid. Many stored values are 1-based option numbers shifted down to combo indices, and distance
' counts pass through counttounit and DecimalPlace using the unit read first, so the unit block
' has to run before any distance block. Source and summary rows stop lining up after row 14, and
' the method ends by rebuilding the 32-point strapping table. Send_Click calls Sendall only when a
' flag cell in DataGridView2 holds "True".
Option Explicit On

Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '******************************************************************************
    'Setup Form
    '******************************************************************************
    Public Sub FormUpdate()

        ' The stored value is a 1-based option number, so stored 2 selects combo item 1; a value
        ' past the list length makes the ComboBox throw.
        CB_Units.SelectedIndex = DataGridView1.Rows(0).Cells(3).Value - 1
        ' The unit is cached here because every later counttounit and DecimalPlace call depends on
        ' it.
        unit = CInt(DataGridView1.Rows(0).Cells(3).Value)
        DGV_Function.Rows(0).Cells(1).Value = CB_Units.Text
        CB_Units.Enabled = True

        ' Volume units go to summary row 2 and the output function to row 1, so summary order
        ' differs from source order here.
        CB_VolumeUnits.SelectedIndex = DataGridView1.Rows(1).Cells(3).Value - 1
        DGV_Function.Rows(2).Cells(1).Value = CB_VolumeUnits.Text
        ' The volume controls are only ever switched on here, never off, so they keep whatever
        ' state they had when the label is disabled or the stored value is 0.
        If L_VolumeUnits.Enabled = True AndAlso DataGridView1.Rows(1).Cells(3).Value > 0 Then
            CB_VolumeUnits.Enabled = True
            CB_VolumeUnitsView.Enabled = True
        End If

        CB_OutputFunction.SelectedIndex = DataGridView1.Rows(2).Cells(3).Value - 1
        CB_OutputFunction_View.SelectedIndex = DataGridView1.Rows(2).Cells(3).Value - 1
        DGV_Function.Rows(1).Cells(1).Value = CB_OutputFunction.Text
        CB_OutputFunction.Enabled = True
        CB_OutputFunction_View.Enabled = True

        CB_VolumeTankType.SelectedIndex = DataGridView1.Rows(3).Cells(3).Value - 1
        DGV_Function.Rows(3).Cells(1).Value = CB_VolumeTankType.Text
        CB_VolumeTankType.Enabled = True

        CB_FlowType.SelectedIndex = DataGridView1.Rows(4).Cells(3).Value - 1
        DGV_Function.Rows(4).Cells(1).Value = CB_FlowType.Text
        CB_FlowType.Enabled = True

        CB_FlumeType.SelectedIndex = DataGridView1.Rows(5).Cells(3).Value - 1
        DGV_Function.Rows(5).Cells(1).Value = CB_FlumeType.Text
        CB_FlumeType.Enabled = True

        CB_WeirType.SelectedIndex = DataGridView1.Rows(6).Cells(3).Value - 1
        DGV_Function.Rows(6).Cells(1).Value = CB_WeirType.Text
        CB_WeirType.Enabled = True

        CB_Equation.SelectedIndex = DataGridView1.Rows(7).Cells(3).Value - 1
        DGV_Function.Rows(7).Cells(1).Value = CB_Equation.Text
        CB_Equation.Enabled = True

        CB_FlowRate.SelectedIndex = DataGridView1.Rows(8).Cells(3).Value - 1
        DGV_Function.Rows(8).Cells(1).Value = CB_FlowRate.Text
        ' The flow-rate combo, like the volume controls, is only enabled when its label already is
        ' and is otherwise left as it was.
        If L_FlowRate.Enabled = True Then CB_FlowRate.Enabled = True

        TB_Pulses.Text = DataGridView1.Rows(9).Cells(3).Value
        DGV_Function.Rows(9).Cells(1).Value = TB_Pulses.Text
        TB_Pulses.Enabled = True

        TB_Sensitivity.Text = DataGridView1.Rows(10).Cells(3).Value
        DGV_Function.Rows(10).Cells(1).Value = TB_Sensitivity.Text
        TB_Sensitivity.Enabled = True

        ' Gain control is stored zero-based, unlike the combos above. Stored 5 selects item 0 and
        ' writes "Error: Gain Control Value =5" to TB_Errors.
        If DataGridView1.Rows(11).Cells(3).Value < 4 Then
            CB_GainControl.SelectedIndex = Convert.ToInt16(DataGridView1.Rows(11).Cells(3).Value)
        Else
            CB_GainControl.SelectedIndex = 0
            TB_Errors.Text = "Error: Gain Control Value =" & CStr(Convert.ToInt16(DataGridView1.Rows(11).Cells(3).Value))
        End If
        DGV_Function.Rows(11).Cells(1).Value = CB_GainControl.Text
        CB_GainControl.Enabled = True

        ' Gain control and temperature compensation each have a combo and a text-box form; this
        ' path always shows the combo form.
        CB_GainControl.Visible = True
        TB_GainControl.Visible = False
        L_GainControl.Text = "Gain Control"

        CB_TempComp.Enabled = True
        TempComp = Convert.ToInt16(DataGridView1.Rows(12).Cells(3).Value)
        ' Any stored value above 1 is clamped to 1, so the combo only ever gets index 0 or 1 from
        ' a non-negative value.
        If TempComp > 1 Then TempComp = 1
        CB_TempComp.SelectedIndex = TempComp
        DGV_Function.Rows(12).Cells(1).Value = CB_TempComp.Text
        L_TempComp.Text = "Temperature Compensation"
        CB_TempComp.Visible = True
        TB_TempComp.Visible = False

        ' Response time is 1-based again, while fail safe below is used zero-based.
        CB_ResponseTime.SelectedIndex = Convert.ToInt16(DataGridView1.Rows(13).Cells(3).Value - 1)
        DGV_Function.Rows(13).Cells(1).Value = CB_ResponseTime.Text
        CB_ResponseTime.Enabled = True

        CB_FailSafe.SelectedIndex = Convert.ToInt16(DataGridView1.Rows(14).Cells(3).Value)
        DGV_Function.Rows(14).Cells(1).Value = CB_FailSafe.Text
        CB_FailSafe.Enabled = True

        ' The multiplier is stored in thousandths, so 1250 shows as "1.250". From here on the
        ' summary row is one less than the source row.
        TB_Multiplier.Text = Format((DataGridView1.Rows(17).Cells(3).Value / 1000), "0.000")
        DGV_Function.Rows(16).Cells(1).Value = TB_Multiplier.Text
        TB_Multiplier.Enabled = True

        Dim count As Integer

        ' The offset is stored with a bias of 2700, so stored 2650 gives -50 counts before unit
        ' conversion.
        count = DataGridView1.Rows(18).Cells(3).Value - 2700
        TB_Offset.Text = DecimalPlace(unit, counttounit(unit, count))
        DGV_Function.Rows(17).Cells(1).Value = TB_Offset.Text
        TB_Offset.Enabled = True

        TB_NearBlanking.Text = DecimalPlace(unit, counttounit(unit, DataGridView1.Rows(19).Cells(3).Value))
        ' Distance values in the summary get the unit name appended, while the text boxes hold
        ' only the number.
        DGV_Function.Rows(18).Cells(1).Value = TB_NearBlanking.Text & " " & CB_Units.Text
        TB_NearBlanking.Enabled = True

        TB_MaxDistance.Text = DecimalPlace(unit, counttounit(unit, DataGridView1.Rows(20).Cells(3).Value))
        TB_MaxDistance_View.Text = DecimalPlace(unit, counttounit(unit, DataGridView1.Rows(20).Cells(3).Value))
        DGV_Function.Rows(19).Cells(1).Value = TB_MaxDistance.Text & " " & CB_Units.Text
        TB_MaxDistance_View.Enabled = True

        TB_LowDistSim.Text = DecimalPlace(unit, counttounit(unit, DataGridView1.Rows(21).Cells(3).Value))
        DGV_Function.Rows(20).Cells(1).Value = TB_LowDistSim.Text & " " & CB_Units.Text
        TB_LowDistSim.Enabled = True

        TB_HighDistSim.Text = DecimalPlace(unit, counttounit(unit, DataGridView1.Rows(22).Cells(3).Value))
        DGV_Function.Rows(21).Cells(1).Value = TB_HighDistSim.Text & " " & CB_Units.Text
        TB_HighDistSim.Enabled = True

        ' mA values are stored in hundredths, so 400 shows as "4.00".
        TB_MinmAValue.Text = Format((DataGridView1.Rows(23).Cells(3).Value / 100), "0.00")
        DGV_Function.Rows(22).Cells(1).Value = TB_MinmAValue.Text
        TB_MinmAValue.Enabled = True

        TB_MaxmAValue.Text = Format((DataGridView1.Rows(24).Cells(3).Value / 100), "0.00")
        DGV_Function.Rows(23).Cells(1).Value = TB_MaxmAValue.Text
        TB_MaxmAValue.Enabled = True

        TB_MinmATrim.Text = DataGridView1.Rows(25).Cells(3).Value
        DGV_Function.Rows(24).Cells(1).Value = TB_MinmATrim.Text
        TB_MinmATrim.Enabled = True

        TB_MaxmATrim.Text = DataGridView1.Rows(26).Cells(3).Value
        DGV_Function.Rows(25).Cells(1).Value = TB_MaxmATrim.Text
        TB_MaxmATrim.Enabled = True

        TB_FailSafeDelay.Text = DataGridView1.Rows(27).Cells(3).Value
        DGV_Function.Rows(26).Cells(1).Value = TB_FailSafeDelay.Text
        TB_FailSafeDelay.Enabled = True

        TB_SimCycleTime.Text = DataGridView1.Rows(28).Cells(3).Value
        DGV_Function.Rows(27).Cells(1).Value = TB_SimCycleTime.Text
        CBox_SimCycleTime.Enabled = True

        ' A cycle time below 10 is treated as switched off: the checkbox is cleared and the box
        ' disabled, but the stored value is still displayed.
        If DataGridView1.Rows(28).Cells(3).Value < 10 Then
            CBox_SimCycleTime.Checked = False
            TB_SimCycleTime.Enabled = False
        Else
            CBox_SimCycleTime.Checked = True
            TB_SimCycleTime.Enabled = True
        End If

        TB_SoftVersion.Text = DataGridView1.Rows(29).Cells(3).Value
        DGV_Function.Rows(28).Cells(1).Value = TB_SoftVersion.Text
        TB_SoftVersion.Enabled = True

        TB_MinDistance.Text = DecimalPlace(unit, counttounit(unit, DataGridView1.Rows(30).Cells(3).Value))
        TB_MinDistance_View.Text = DecimalPlace(unit, counttounit(unit, DataGridView1.Rows(30).Cells(3).Value))
        DGV_Function.Rows(29).Cells(1).Value = TB_MinDistance.Text & " " & CB_Units.Text
        TB_MinDistance_View.Enabled = True

        ' For output-function indices 2 to 4 the setpoint is shown raw. Otherwise it goes through
        ' DecimalPlace without counttounit. Source row 31 is skipped, so the summary row is now
        ' two less than the source row.
        If CB_OutputFunction.SelectedIndex > 1 And CB_OutputFunction.SelectedIndex < 5 Then
            TB_MinmASetpoint.Text = DataGridView1.Rows(32).Cells(3).Value
        Else
            TB_MinmASetpoint.Text = DecimalPlace(unit, DataGridView1.Rows(32).Cells(3).Value)
        End If
        DGV_Function.Rows(30).Cells(1).Value = TB_MinmASetpoint.Text
        TB_MinmASetpoint.Enabled = True

        If CB_OutputFunction.SelectedIndex > 1 And CB_OutputFunction.SelectedIndex < 5 Then
            TB_MaxmASetpoint.Text = DataGridView1.Rows(33).Cells(3).Value
        Else
            TB_MaxmASetpoint.Text = DecimalPlace(unit, DataGridView1.Rows(33).Cells(3).Value)
        End If
        DGV_Function.Rows(31).Cells(1).Value = TB_MaxmASetpoint.Text
        TB_MaxmASetpoint.Enabled = True

        TB_Totalize.Text = DataGridView1.Rows(34).Cells(3).Value
        DGV_Function.Rows(32).Cells(1).Value = TB_Totalize.Text
        TB_Totalize.Enabled = True

        TB_Totalize_non.Text = DataGridView1.Rows(35).Cells(3).Value
        DGV_Function.Rows(33).Cells(1).Value = TB_Totalize_non.Text
        TB_Totalize_non.Enabled = True

        ' A typeDataParm entry of 1 marks a distance-type parameter, shown through DecimalPlace
        ' with the unit suffix. Otherwise Parm4 goes through DecimalPoint and Parm5 to Parm8 use
        ' fixed three decimals.
        If typeDataParm(4) = 1 Then
            TB_Parm4.Text = DecimalPlace(unit, DataGridView1.Rows(36).Cells(3).Value)
            DGV_Function.Rows(34).Cells(1).Value = TB_Parm4.Text & " " & CB_Units.Text
        Else
            TB_Parm4.Text = DecimalPoint(DataGridView1.Rows(36).Cells(3).Value)
            DGV_Function.Rows(34).Cells(1).Value = TB_Parm4.Text
        End If
        ' The row label is copied from L_Parm4 because the summary's name column takes the label's
        ' current text.
        DGV_Function.Rows(34).Cells(0).Value = L_Parm4.Text
        TB_Parm4.Enabled = True

        If typeDataParm(5) = 1 Then
            TB_Parm5.Text = DecimalPlace(unit, DataGridView1.Rows(37).Cells(3).Value)
            DGV_Function.Rows(35).Cells(1).Value = TB_Parm5.Text & " " & CB_Units.Text
        Else
            TB_Parm5.Text = Format(Convert.ToDouble(DataGridView1.Rows(37).Cells(3).Value), "0.000")
            DGV_Function.Rows(35).Cells(1).Value = TB_Parm5.Text
        End If
        DGV_Function.Rows(35).Cells(0).Value = L_Parm5.Text
        TB_Parm5.Enabled = True

        If typeDataParm(6) = 1 Then
            TB_Parm6.Text = DecimalPlace(unit, DataGridView1.Rows(38).Cells(3).Value)
            DGV_Function.Rows(36).Cells(1).Value = TB_Parm6.Text & " " & CB_Units.Text
        Else
            TB_Parm6.Text = Format(Convert.ToDouble(DataGridView1.Rows(38).Cells(3).Value), "0.000")
            DGV_Function.Rows(36).Cells(1).Value = TB_Parm6.Text
        End If
        DGV_Function.Rows(36).Cells(0).Value = L_Parm6.Text
        TB_Parm6.Enabled = True

        If typeDataParm(7) = 1 Then
            TB_Parm7.Text = DecimalPlace(unit, DataGridView1.Rows(39).Cells(3).Value)
            DGV_Function.Rows(37).Cells(1).Value = TB_Parm7.Text & " " & CB_Units.Text
        Else
            TB_Parm7.Text = Format(Convert.ToDouble(DataGridView1.Rows(39).Cells(3).Value), "0.000")
            DGV_Function.Rows(37).Cells(1).Value = TB_Parm7.Text
        End If
        DGV_Function.Rows(37).Cells(0).Value = L_Parm7.Text
        TB_Parm7.Enabled = True

        If typeDataParm(8) = 1 Then
            TB_Parm8.Text = DecimalPlace(unit, DataGridView1.Rows(40).Cells(3).Value)
            DGV_Function.Rows(38).Cells(1).Value = TB_Parm8.Text & " " & CB_Units.Text
        Else
            TB_Parm8.Text = Format(Convert.ToDouble(DataGridView1.Rows(40).Cells(3).Value), "0.000")
            DGV_Function.Rows(38).Cells(1).Value = TB_Parm8.Text
        End If
        DGV_Function.Rows(38).Cells(0).Value = L_Parm8.Text
        TB_Parm8.Enabled = True

        ' Clearing first keeps repeated FormUpdate calls from appending duplicate strapping rows.
        DGV_Strapping.Rows.Clear()

        Dim i As Integer = 0
        ' The loop runs for i = 0 to 31, giving 32 points. Point i takes its converted level from
        ' source row 45+i and its raw paired value from row 78+i; for example i = 31 reads rows 76
        ' and 109.
        Do
            DGV_Strapping.Rows.Add()
            ' Point numbers shown in the grid are 1-based.
            DGV_Strapping.Rows(i).Cells(0).Value = i + 1
            DGV_Strapping.Rows(i).Cells(1).Value = DecimalPlace(unit, counttounit(unit, DataGridView1.Rows(45 + i).Cells(3).Value))
            DGV_Strapping.Rows(i).Cells(2).Value = DataGridView1.Rows(78 + i).Cells(3).Value
            ' The paired value is also kept in column 2 of LinearTable so it is available outside
            ' the grid.
            LinearTable(i, 2) = DataGridView1.Rows(78 + i).Cells(3).Value
            i = i + 1
        Loop Until i > 31

    End Sub

    Private Sub Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Send.Click
        ' The comparison is against the string "True", so any other cell content, including an
        ' empty cell, sends nothing.
        If DataGridView2.Rows(10).Cells(3).Value = "True" Then
            Sendall()
        End If
    End Sub

End Class
