' Copies the setup values shown on the form into column 3 of DataGridView1, one row per sensor
' parameter, and then starts a send. Combo-box choices become numeric codes. Typed numbers are
' clamped to fixed ranges or to limits from other text boxes and MaxMin. Distances are converted
' to feet and multiplied by CPF. Which rows are refreshed depends on whether P_Basic_Setup is
' visible. Afterwards it sets CompleteSentFlag and ComandFlag, clears CommFlag, restarts Timer1
' and zeroes SPB_Sent.
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '==============================================================================
    Private Sub Sendall()
        Dim count, cnt As Integer

        Dim temp As Double
        L_SavetoSensor.Visible = False
        ' With the basic panel shown, only rows 0, 1, 2, 8 and 13 are rewritten and every other
        ' row keeps its previous value. Adding 1 to SelectedIndex gives 1-based codes, so a combo
        ' with no selection (-1) writes 0.
        If P_Basic_Setup.Visible = True Then

            ' Level units code
            DataGridView1.Rows(0).Cells(3).Value = Convert.ToString(CB_Units.SelectedIndex + 1)
            ' Volume units code
            DataGridView1.Rows(1).Cells(3).Value = Convert.ToString(CB_VolumeUnitsView.SelectedIndex + 1)
            ' Output function code
            DataGridView1.Rows(2).Cells(3).Value = Convert.ToString(CB_OutputFunction_View.SelectedIndex + 1)
            ' Flow rate units code
            DataGridView1.Rows(8).Cells(3).Value = Convert.ToString(CB_FlowRate.SelectedIndex + 1)
            ' Response time
            DataGridView1.Rows(13).Cells(3).Value = Convert.ToString(CB_ResponseTime.SelectedIndex + 1)

        Else
            ' Vessel shape code
            DataGridView1.Rows(3).Cells(3).Value = Convert.ToString(CB_VolumeTankType.SelectedIndex + 1)
            ' Flow code
            DataGridView1.Rows(4).Cells(3).Value = Convert.ToString(CB_FlowType.SelectedIndex + 1)
            ' Flume type
            DataGridView1.Rows(5).Cells(3).Value = Convert.ToString(CB_FlumeType.SelectedIndex + 1)
            ' Weir type
            DataGridView1.Rows(6).Cells(3).Value = Convert.ToString(CB_WeirType.SelectedIndex + 1)
            ' Equation code
            DataGridView1.Rows(7).Cells(3).Value = Convert.ToString(CB_Equation.SelectedIndex + 1)

            ' Pulses 0-16
            count = Val(TB_Pulses.Text)
            ' Val reads only the leading numeric part and gives 0 for text that does not start
            ' with a number; for example "20" becomes 16 after the upper clamp.
            If count < 0 Then count = 0
            If count > 16 Then count = 16
            DataGridView1.Rows(9).Cells(3).Value = Convert.ToString(count)

            ' Sensitivity 0-100
            count = Val(TB_Sensitivity.Text)
            If count < 0 Then count = 0
            If count > 100 Then count = 100
            DataGridView1.Rows(10).Cells(3).Value = Convert.ToString(count) '1%

            ' Gain control
            DataGridView1.Rows(11).Cells(3).Value = Convert.ToString(CB_GainControl.SelectedIndex)
            ' Temperature compensation
            DataGridView1.Rows(12).Cells(3).Value = Convert.ToString(CB_TempComp.SelectedIndex)
            ' Fail safe disable or enable
            DataGridView1.Rows(14).Cells(3).Value = Convert.ToString(CB_FailSafe.SelectedIndex)
            ' Reset first data holdoff
            DataGridView1.Rows(15).Cells(3).Value = Convert.ToString(CB_Reset.SelectedIndex)

            ' Analog multiplier 0-1.999
            temp = Convert.ToDouble(TB_Multiplier.Text)
            If temp < 0.001 Then temp = 0
            If temp > 1.999 Then temp = 1.999
            count = Val(temp * 1000) '0.001
            DataGridView1.Rows(17).Cells(3).Value = Convert.ToString(count)

            ' Level offset +/-3 feet in increments
            temp = unittofeet(unit, Convert.ToDouble(TB_Offset.Text))
            If temp < -3 Then temp = -3
            If temp > 3 Then temp = 3
            ' The 2700 bias keeps the signed offset non-negative; an offset of 0 ft is sent as
            ' 2700, and -3 ft as 2700 - 3×CPF.
            count = Val(temp * CPF) + 2700
            DataGridView1.Rows(18).Cells(3).Value = Convert.ToString(count)

            ' Near blanking 0.8-25 feet in increments
            temp = unittofeet(unit, Convert.ToDouble(TB_NearBlanking.Text))
            If temp < 0.8 Then temp = 0.8
            If temp > 25.0 Then temp = 25.0
            ' For example, 10 ft is sent as 10×CPF counts, rounded to an integer.
            count = Val(temp * CPF)
            DataGridView1.Rows(19).Cells(3).Value = Convert.ToString(count)

            ' Maximum distance 1-25 feet in increments
            temp = unittofeet(unit, Convert.ToDouble(TB_MaxDistance_View.Text))
            If temp < 1 Then temp = 1
            If temp > 25.0 Then temp = 25.0
            count = Val(temp * CPF)
            DataGridView1.Rows(20).Cells(3).Value = Convert.ToString(count)

            ' Low distance simulation, feet in increments
            temp = Convert.ToDouble(TB_LowDistSim.Text)
            If temp < Convert.ToDouble(TB_MinDistance.Text) Then temp = Convert.ToDouble(TB_MinDistance.Text)
            If temp > Convert.ToDouble(TB_MaxDistance.Text) Then temp = Convert.ToDouble(TB_MaxDistance.Text)
            temp = unittofeet(unit, temp)
            count = Val(temp * CPF)
            DataGridView1.Rows(21).Cells(3).Value = Convert.ToString(count)

            ' High distance simulation, feet in increments
            temp = Convert.ToDouble(TB_HighDistSim.Text)
            If temp < Convert.ToDouble(TB_MinDistance.Text) Then temp = Convert.ToDouble(TB_MinDistance.Text)
            If temp > Convert.ToDouble(TB_MaxDistance.Text) Then temp = Convert.ToDouble(TB_MaxDistance.Text)
            temp = unittofeet(unit, temp)
            count = Val(temp * CPF)
            DataGridView1.Rows(22).Cells(3).Value = Convert.ToString(count)

            ' mA minimum allowed, 4-20 mA
            temp = Val(TB_MinmAValue.Text)
            ' The upper bound is the raw text of TB_MaxmAValue, not a clamped value. Scaling by
            ' 100 gives 0.01 mA steps, so 4.5 mA is written as 450. The result is not rounded to
            ' an integer.
            If temp < 4 Then temp = 4
            If temp > Convert.ToDouble(TB_MaxmAValue.Text) Then temp = Convert.ToDouble(TB_MaxmAValue.Text)
            DataGridView1.Rows(23).Cells(3).Value = Convert.ToString(temp * 100) '4mA= 400 20mA=2000 in 0.01 mA steps

            ' mA maximum allowed, 4-20 mA
            temp = Val(TB_MaxmAValue.Text)
            ' This checks against the unclamped TB_MinmAValue text, so a minimum typed below 4 can
            ' pull the maximum below 4 too.
            If temp > 20 Then temp = 20
            If temp < Convert.ToDouble(TB_MinmAValue.Text) Then temp = Convert.ToDouble(TB_MinmAValue.Text)
            DataGridView1.Rows(24).Cells(3).Value = Convert.ToString(temp * 100) '4mA= 400 20mA=2000 in 0.01 mA steps

            ' 4 mA trim 0-1000
            count = Convert.ToDouble(TB_MinmATrim.Text)
            ' The rounding happens before the clamp, so 1000.6 rounds to 1001 and is then limited
            ' to 1000.
            If count < 0 Then count = 0
            If count > 1000 Then count = 1000
            DataGridView1.Rows(25).Cells(3).Value = Convert.ToString(count)

            ' 20 mA trim 0-1000
            count = Convert.ToDouble(TB_MaxmATrim.Text)
            If count < 0 Then count = 0
            If count > 1000 Then count = 1000
            DataGridView1.Rows(26).Cells(3).Value = Convert.ToString(count)

            ' Fail safe delay
            If Convert.ToDouble(TB_FailSafeDelay.Text) < 15 Then TB_FailSafeDelay.Text = "15"
            ' A delay below 15 is also written back into TB_FailSafeDelay, so the form shows the
            ' value that was sent.
            DataGridView1.Rows(27).Cells(3).Value = TB_FailSafeDelay.Text

            ' Simulation cycle time
            DataGridView1.Rows(28).Cells(3).Value = TB_SimCycleTime.Text

            ' Software version
            DataGridView1.Rows(29).Cells(3).Value = TB_SoftVersion.Text
            ' Minimum distance 0-25 feet
            temp = unittofeet(unit, Convert.ToDouble(TB_MinDistance_View.Text))
            If temp < 0 Then temp = 0
            If temp > 25 Then temp = 25
            count = Val(temp * CPF)
            DataGridView1.Rows(30).Cells(3).Value = Convert.ToString(count)

            ' mA low setpoint
            temp = Convert.ToDouble(TB_MinmASetpoint.Text)
            ' Values under 0.0001 become 0 and are then raised to the lower limit MaxMin(0, 0).
            ' The value is stored unscaled, so fractions reach the grid as typed.
            If temp < 0.0001 Then temp = 0
            If temp < MaxMin(0, 0) Then temp = MaxMin(0, 0)
            If temp > MaxMin(0, 1) Then temp = MaxMin(0, 1)
            DataGridView1.Rows(32).Cells(3).Value = Convert.ToString(temp)

            ' mA high setpoint
            temp = Convert.ToDouble(TB_MaxmASetpoint.Text)
            If temp < 0.0001 Then temp = 0
            If temp < MaxMin(1, 0) Then temp = MaxMin(1, 0)
            If temp > MaxMin(1, 1) Then temp = MaxMin(1, 1)
            DataGridView1.Rows(33).Cells(3).Value = Convert.ToString(temp)

            ' Parm4: weir height or flume width
            temp = Convert.ToDouble(TB_Parm4.Text)
            ' Parm4 to Parm8 have only an upper limit from column 1 of MaxMin. Anything under
            ' 0.001, including negatives, is sent as 0.
            If temp < 0.001 Then temp = 0
            If temp > MaxMin(4, 1) Then temp = MaxMin(4, 1)
            DataGridView1.Rows(36).Cells(3).Value = Convert.ToString(temp)

            ' Parm5: weir width or flume height
            temp = Convert.ToDouble(TB_Parm5.Text)
            If temp < 0.001 Then temp = 0
            If temp > MaxMin(5, 1) Then temp = MaxMin(5, 1)
            DataGridView1.Rows(37).Cells(3).Value = Convert.ToString(temp)

            ' Parm6: H1 distance for flow calculation
            temp = Convert.ToDouble(TB_Parm6.Text)
            If temp < 0.001 Then temp = 0
            If temp > MaxMin(6, 1) Then temp = MaxMin(6, 1)
            DataGridView1.Rows(38).Cells(3).Value = Convert.ToString(temp)

            ' Parm7: H2 distance for flow calculation
            temp = Convert.ToDouble(TB_Parm7.Text)
            If temp < 0.001 Then temp = 0
            If temp > MaxMin(7, 1) Then temp = MaxMin(7, 1)
            DataGridView1.Rows(39).Cells(3).Value = Convert.ToString(temp)

            ' Parm8: distance used for flow calculation
            temp = Convert.ToDouble(TB_Parm8.Text)
            If temp < 0.001 Then temp = 0
            If temp > MaxMin(8, 1) Then temp = MaxMin(8, 1)
            DataGridView1.Rows(40).Cells(3).Value = Convert.ToString(temp)

            ' Output function code 5 adds 32 strapping points. Levels go to rows 45–76 and values
            ' to rows 78–109, and row 77 is not touched.
            If (CB_OutputFunction_View.SelectedIndex + 1) = 5 Then  'if custom characterization enabled
                For cnt = 0 To 31
                    ' Strapping point level, feet in increments
                    temp = unittofeet(unit, Convert.ToDouble(DGV_Strapping.Item(1, cnt).Value))
                    count = Val(temp * CPF)
                    ' Unlike the other rows, this stores an Integer rather than a string.
                    DataGridView1.Rows(45 + cnt).Cells(3).Value = count
                    ' Strapping point value
                    DataGridView1.Rows(78 + cnt).Cells(3).Value = DGV_Strapping.Item(2, cnt).Value
                Next
            End If
        End If

        ' The flags are changed between disabling and re-enabling Timer1, so no tick runs in the
        ' middle of the update. Re-enabling also restarts the timer's interval.
        CompleteSentFlag = 1
        Timer1.Enabled = False
        ComandFlag = 1
        CommFlag = 0
        Timer1.Enabled = True
        ' Zeroing SPB_Sent clears the progress shown from any earlier send.
        SPB_Sent.Value = 0
    End Sub


End Class
