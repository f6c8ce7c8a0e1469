''' <summary>
''' One test for each job of the program, through its own form, timer sequence and the sensor
''' stand-in.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Start()
        If Global.ZenreNex.My.MyProject.Forms.Form1.Visible Then Global.ZenreNex.My.MyProject.Forms.Form1.Close()
        ' Closing a visible default instance first makes Form1 return a fresh form, so Show runs
        ' the whole start-up again: device search, then the first read of the sensor's parameters.
        Dim f As Form1 = Global.ZenreNex.My.MyProject.Forms.Form1
        CompleteFlag = 0
        f.Show()
        Assert.Equal("USB - RST Found", f.TB_MessUSB.Text)
        Assert.True(Logged("Device detected:"))
        ' TB_Pulses is enabled only once the start-up read has filled the form, so the checks
        ' below see the sensor's factory values rather than blanks.
        Assert.True(TickUntil(Function() f.TB_Pulses.Enabled))
        Assert.Equal("4500", f.DataGridView2.Rows(2).Cells(3).Value)
        Assert.Equal("Feet", f.CB_Units.Text)
        Assert.Equal("4", f.TB_Pulses.Text)
        Assert.Equal("10.00", f.TB_MaxDistance.Text)

        OpenRawReadings()
        txtProductID = "5501"
        Try
            f.cmdFindDevice.PerformClick()
            Assert.Equal("USB - RST NOT Found", f.TB_MessUSB.Text)
            Assert.True(Logged("Device not found."))
        Finally
            txtProductID = "5500"
            f.cmdFindDevice.PerformClick()
            f.B_RawDataClose.PerformClick()
        End Try
        Assert.Equal("USB - RST Found", f.TB_MessUSB.Text)
    End Sub

    <Fact>
    Public Sub LiveReading()
        Dim f As Form1 = MainForm()
        Environment.SetEnvironmentVariable("LPU_DISTANCE", "7.5")
        Environment.SetEnvironmentVariable("LPU_TEMPERATURE", "31")
        Try
            Poll()
            ' 7.5 ft is sent as 6750 counts and shown as 7.50.
            Assert.Equal("7.50", f.DistanceMP.Text)
            Assert.Equal("Distance = 7.50 ft", f.TB_DistanceT.Text)
            Assert.Equal("Temperature = 31 C", f.TB_Temperature.Text)
            ' 15.56 matches 4 + 16 × (7.5 − 1) / (10 − 1), with the current span running from 1 ft
            ' to 10 ft.
            Assert.Equal("15.56", f.DataGridView2.Rows(6).Cells(3).Value)
            Assert.Equal("4-20mA = 15.56 ", f.TB_420.Text)
            Assert.Equal("RST - Sensor Communicating", f.TB_MessageB.Text)
            Raise(f.TB_Temperature, "OnDoubleClick")
            Poll()
            ' 31 °C is 87.8 °F, shown rounded to 88.
            Assert.Equal("Temperature = 88 F", f.TB_Temperature.Text)

            ' Level: Max Distance 10 ft less 7.5 ft to the target.
            f.B_SetupBasic.PerformClick()
            f.CB_OutputFunction_View.SelectedIndex = 1
            f.B_Send.PerformClick()
            Settle()
            Poll()
            ' DistanceMP follows the level reading, while TB_DistanceT still shows the distance to
            ' the target.
            Assert.Equal({"2.50", "Distance = 7.50 ft"}, {f.DistanceMP.Text, f.TB_DistanceT.Text})
        Finally
            ' The first double-click switched the temperature to °F; clicking again when TempCF is
            ' 1 switches it back, so later tests read it in °C.
            If TempCF = 1 Then Raise(f.TB_Temperature, "OnDoubleClick")
            Environment.SetEnvironmentVariable("LPU_DISTANCE", Nothing)
            Environment.SetEnvironmentVariable("LPU_TEMPERATURE", Nothing)
            FactoryReset()
        End Try
    End Sub

    <Fact>
    Public Sub Receive()
        Dim f As Form1 = MainForm()
        ' Both edits are only on screen. Receiving must overwrite them with the sensor's pulse
        ' count, which is 4 from the factory bytes.
        f.DataGridView1.Rows(9).Cells(3).Value = "7"
        f.TB_Pulses.Text = "7"
        f.B_Receive.PerformClick()
        ' After a single timer tick the receive is still in progress, so this catches the
        ' intermediate status text before Settle lets it finish.
        Tick(1)
        Assert.Equal("Receiving Data", f.TB_SPB_Received.Text)
        Settle()
        Assert.Equal("Received", f.TB_SPB_Received.Text)
        Assert.Equal("4", f.DataGridView1.Rows(9).Cells(3).Value)
        Assert.Equal("4", f.TB_Pulses.Text)
    End Sub

    <Fact>
    Public Sub Send()
        Dim f As Form1 = MainForm()
        Try
            f.B_Advanced.PerformClick()
            f.TB_Sensitivity.Text = "150"
            f.TB_Pulses.Text = "8"
            ' Two separate sends are needed because the settings sit on different pages.
            f.B_Send.PerformClick()
            Settle()
            f.B_SetupBasic.PerformClick()
            f.CB_Units.SelectedIndex = 1
            f.B_Send.PerformClick()
            Settle()
            ' 150 was typed, but the sensor holds 100, so the send keeps the sensitivity within
            ' 100. Inches, at index 1, travels as byte value 2.
            Assert.Equal({"100", "8", "2"}, ReadBack(10, 9, 0))
            Assert.Equal("100", f.TB_Sensitivity.Text)
            Assert.Equal("Inches", f.CB_Units.Text)

            f.DataGridView2.Rows(10).Cells(3).Value = "False"
            f.B_Advanced.PerformClick()
            f.TB_Sensitivity.Text = "60"
            f.B_Send.PerformClick()
            ' With row 10 of DataGridView2 set to "False" and no Settle, row 10 of DataGridView1
            ' still holds 100 right after the click.
            Assert.Equal("100", f.DataGridView1.Rows(10).Cells(3).Value)
        Finally
            FactoryReset()
        End Try
    End Sub

    <Fact>
    Public Sub Panels()
        Dim f As Form1 = MainForm()
        ' Output function 3 is set before the loop because the Totalize page is part of the walk
        ' below.
        f.CB_OutputFunction.SelectedIndex = 3
        Try
            For Each page In {(f.B_Main, f.Panel_Main), (f.B_SetupBasic, f.P_Basic_Setup), (f.B_SetupApp, f.P_App_Setup),
                              (f.B_Setup420, f.P_420_Setup), (f.B_Calibration, f.Panel_Calibration), (f.B_Advanced, f.Panel_Advanced),
                              (f.B_Utilities, f.Panel_Utilities), (f.BT_Totalize, f.Panel_Totalize)}
                page.Item1.PerformClick()
                Assert.True(page.Item2.Visible, page.Item1.Text)
                ' The button of the page being shown turns LightSalmon.
                Assert.Equal(Color.LightSalmon, page.Item1.BackColor)
            Next
            f.B_SetupBasic.PerformClick()
            ' B_Send stays PeachPuff while nothing on the page has changed. Changing a value on
            ' the page turns it LightSalmon.
            Assert.Equal(Color.PeachPuff, f.B_Send.BackColor)
            f.CB_Units.SelectedIndex = 2
            Assert.Equal(Color.LightSalmon, f.B_Send.BackColor)
        Finally
            f.CB_Units.SelectedIndex = 0
            f.CB_OutputFunction.SelectedIndex = 0
            f.B_Main.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub ApplicationSetup()
        Dim f As Form1 = MainForm()
        Try
            f.B_SetupApp.PerformClick()
            f.CB_OutputFunction.SelectedIndex = 2
            f.CB_VolumeTankType.SelectedIndex = 4
            Assert.Equal("Application: Volume in a Spherical Tank", f.TB_App_Used.Text)
            Assert.Equal("Tank Diameter (0-100.00 ft)", f.L_Parm4.Text)
            Assert.True(f.TB_Parm4.Visible)
            Assert.False(f.TB_Parm5.Visible)

            f.CB_OutputFunction.SelectedIndex = 3
            f.CB_FlowType.SelectedIndex = 0
            f.CB_FlumeType.SelectedIndex = 0
            Assert.Equal("Constant K (0-200)", f.L_Parm4.Text)
            Assert.Equal("Exponent n (0-2)", f.L_Parm5.Text)
            f.CB_Parshall.SelectedIndex = 5
            f.BT_Populate.PerformClick()
            ' Parshall width index 5 fills the form with K = 4 and n = 1.522.
            Assert.Equal({"4", "1.522"}, {f.TB_Parm4.Text, f.TB_Parm5.Text})

            f.CB_FlumeType.SelectedIndex = 1
            f.CB_CutThroat.SelectedIndex = 0
            f.BT_Populate.PerformClick()
            Assert.Equal({"3.5", "1.025", "1", "1.56"}, {f.TB_Parm4.Text, f.TB_Parm5.Text, f.TB_Parm6.Text, f.TB_Parm7.Text})

            f.CB_FlowType.SelectedIndex = 1
            f.CB_WeirType.SelectedIndex = 4
            f.CB_VNotch.SelectedIndex = 4
            f.BT_Populate.PerformClick()
            Assert.Equal({"2.5", "2.5"}, {f.TB_Parm4.Text, f.TB_Parm5.Text})

            ' In metres, with the Parshall width and cut-throat size chosen before the screen was
            ' rebuilt.
            f.CB_Units.SelectedIndex = 2
            f.CB_VolumeUnits.SelectedIndex = 3
            f.CB_FlowType.SelectedIndex = 0
            f.CB_FlumeType.SelectedIndex = 0
            ' The Parshall and cut-throat lists keep the chosen positions after the units change,
            ' and now show them in metres.
            Assert.Equal({"0.305 M", "2.74 M (L)  0.305 M (W)"}, {f.CB_Parshall.Text, f.CB_CutThroat.Text})
            f.BT_Populate.PerformClick()
            Assert.Equal({"0.691", "1.522"}, {f.TB_Parm4.Text, f.TB_Parm5.Text})

            ' A weir's K follows a flow rate chosen after its screen was set up: 1.838 M³/s.
            f.CB_FlowType.SelectedIndex = 1
            f.CB_WeirType.SelectedIndex = 1
            f.CB_FlowRate.SelectedIndex = 1
            f.BT_Populate.PerformClick()
            ' 110.28 is 1.838 × 60.
            Assert.Equal("110.28", f.TB_Parm4.Text)
        Finally
            ' This calls the test's own Receive, which reloads the sensor's values. That discards
            ' every edit made above that was never sent.
            Receive()
            f.B_Main.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub LinearizationTable()
        Dim f As Form1 = MainForm()
        Try
            f.B_SetupBasic.PerformClick()
            f.CB_OutputFunction_View.SelectedIndex = 4
            f.B_Send.PerformClick()
            Settle()
            f.B_SetupApp.PerformClick()
            f.BT_DataGridZero.PerformClick()
            ' BT_DataGridZero clears every point. Row 31 is the table's last point, the 32nd.
            Assert.Equal({0, 0}, {f.DGV_Strapping.Rows(31).Cells(1).Value, f.DGV_Strapping.Rows(31).Cells(2).Value})
            f.BT_DataGridDefault.PerformClick()
            Assert.Equal({16.5, 16500.0}, {f.DGV_Strapping.Rows(31).Cells(1).Value, f.DGV_Strapping.Rows(31).Cells(2).Value})
            f.B_Send.PerformClick()
            Settle()
            ' Rows 45 and 76 hold the first and last distances in counts, and rows 78 and 109 hold
            ' the matching values. The last point gives 16.5 ft × 900 = 14850 counts, and 16500
            ' for its value.
            Assert.Equal({"900", "14850", "1000", "16500"}, ReadBack(45, 76, 78, 109))
            ' After the read-back, the cell holds the formatted text "16.50" rather than the
            ' number 16.5 it held before the send.
            Assert.Equal("16.50", f.DGV_Strapping.Rows(31).Cells(1).Value)
        Finally
            FactoryReset()
        End Try
    End Sub

    <Fact>
    Public Sub FourToTwentyMilliampSetup()
        Dim f As Form1 = MainForm()
        Try
            f.CB_Units.SelectedIndex = 1
            f.B_Setup420.PerformClick()
            ' Switching to inches turns the 1–25 ft blanking range into 12–300 in.
            Assert.Equal({"in", "Blanking (12 - 300 in)"}, {f.L_DistUnits.Text, f.L_NearBlanking.Text})
            f.CB_Units.SelectedIndex = 2
            f.B_Setup420.PerformClick()
            Assert.Equal({"Meters", "(1.00 - 10.00 Meters)"}, {f.L_DistUnits.Text, f.L_MaxmASetpointType.Text})
            f.CB_Units.SelectedIndex = 0
            f.B_Setup420.PerformClick()
            Assert.Equal({"ft", "(0 - 10.00 ft)"}, {f.L_DistUnits.Text, f.L_MaxmASetpointType.Text})

            Environment.SetEnvironmentVariable("LPU_DISTANCE", "7.5")
            f.TB_MinmASetpoint.Text = "10"
            f.TB_MaxmASetpoint.Text = "1"
            Poll()
            ' With an inverted span (minimum setpoint 10, maximum 1), the current is 4 + 16 × (7.5
            ' − 10) / (1 − 10) = 8.44.
            Assert.Equal("4-20mA = 8.44 ", f.TB_420.Text)

            ' 12 ft lies beyond the 10 ft maximum, so each Fail Safe choice sets what the 4–20 mA
            ' line reports.
            Environment.SetEnvironmentVariable("LPU_DISTANCE", "12")
            For Each failSafe In {(2, "4-20mA = 22.00 (Fail Safe)"), (1, "4-20mA = 3.8 (Fail Safe)"), (0, "4-20mA = HOLD (Fail Safe)")}
                f.CB_FailSafe.SelectedIndex = failSafe.Item1
                Poll()
                Assert.Equal(failSafe.Item2, f.TB_420.Text)
            Next
        Finally
            Environment.SetEnvironmentVariable("LPU_DISTANCE", Nothing)
            Receive()
            f.B_Main.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub VolumeAndFlowDisplay()
        Dim f As Form1 = MainForm()
        Try
            f.CB_OutputFunction.SelectedIndex = 2
            f.CB_VolumeTankType.SelectedIndex = 4
            f.TB_Parm4.Text = "10"
            Poll()
            ' The level is 10 − 5 = 5 ft, half of a 10 ft sphere: π × 5² × (15 − 5) / 3 ≈ 262. The
            ' full volume is taken at a 9 ft level: π × 9² × (15 − 9) / 3 ≈ 509.
            Assert.Equal({"0262", "Full Volume = 0509 ft³"}, {f.LB_VolumeBar.Text, f.TB_VolumeTotal.Text})
            ' The bar's background is what is left of 257 pixels after the filled part, 257 × 262
            ' / 509 ≈ 132.
            Assert.Equal(257 - 132, f.P_Bar_Back.Height)

            Environment.SetEnvironmentVariable("LPU_VOLUME", "12.3")
            f.CB_OutputFunction.SelectedIndex = 3
            f.CB_FlowType.SelectedIndex = 2
            f.CB_Equation.SelectedIndex = 0
            f.TB_Parm4.Text = "2"
            f.TB_Parm5.Text = "1.5"
            Poll()
            ' The bar and the full flow are computed from the level, as 2 × 5^1.5 ≈ 22 and 2 ×
            ' 9^1.5 = 54. The flow line instead shows LPU_VOLUME as the sensor reports it, 12.3
            ' rounded to 12.
            Assert.Equal({"0022", "Full Flow = 0054 ft³ Per Sec", "Flow = 12 ft³  Per Sec"}, {f.LB_VolumeBar.Text, f.TB_VolumeTotal.Text, f.TB_DistanceV.Text})

            Raise(f.TB_DistanceV, "OnDoubleClick")
            Poll()
            Assert.True(f.P_FlowShowAll.Visible)
            ' The same flow of 22.361 per second is shown as 1342 per minute (× 60), 167.270
            ' gallons per second (× 7.4805) and 0.633 m³ per second (× 0.0283168).
            Assert.Equal({"22.361", "1342", "167.270", "0.633"}, {f.TextBox17.Text, f.TextBox22.Text, f.TextBox15.Text, f.TextBox14.Text})
        Finally
            If f.P_FlowShowAll.Visible Then Raise(f.TB_DistanceV, "OnDoubleClick")
            Environment.SetEnvironmentVariable("LPU_VOLUME", Nothing)
            Receive()
        End Try
    End Sub

    <Fact>
    Public Sub Calculations()
        Dim f As Form1 = MainForm()
        Environment.SetEnvironmentVariable("LPU_DISTANCE", "7.5")
        Try
            f.B_SetupApp.PerformClick()
            f.CB_OutputFunction.SelectedIndex = 3
            f.CB_VolumeUnits.SelectedIndex = 2
            f.CB_FlowRate.SelectedIndex = 1
            f.CB_FlowType.SelectedIndex = 0
            f.CB_FlumeType.SelectedIndex = 0
            ' Parshall index 3 is the 0.5 ft flume that the calculation below uses.
            f.CB_Parshall.SelectedIndex = 3
            f.BT_Populate.PerformClick()
            Poll()
            f.B_Main.PerformClick()
            f.B_Calculations.PerformClick()
            Assert.True(f.Panel_Calc.Visible)
            ' 924.592 × 5^1.58 for the 0.5 ft Parshall flume; an empty entry is a level of 0.
            For Each entry In {(f.DistanceMP.Text, f.LB_VolumeBar.Text), ("5", "11758"), ("", "0000")}
                f.TB_Calc_Enter.Text = entry.Item1
                f.BT_Calc_Convert.PerformClick()
                Assert.Equal(entry.Item2, f.TB_CALC_VALUE.Text)
            Next

            f.CB_OutputFunction.SelectedIndex = 2
            f.CB_VolumeTankType.SelectedIndex = 0
            f.TB_Parm4.Text = "4"
            f.TB_Parm5.Text = "2"
            Poll()
            f.TB_Calc_Enter.Text = f.DistanceMP.Text
            f.BT_Calc_Convert.PerformClick()
            ' For a tank as well, converting the displayed level must reproduce the value shown on
            ' the bar.
            Assert.Equal(f.LB_VolumeBar.Text, f.TB_CALC_VALUE.Text)
        Finally
            If f.Panel_Calc.Visible Then f.B_Calculations.PerformClick()
            Environment.SetEnvironmentVariable("LPU_DISTANCE", Nothing)
            Receive()
            f.B_Main.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub Utilities()
        Dim f As Form1 = MainForm()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Try
            f.B_Advanced.PerformClick()
            f.TB_Pulses.Text = "9"
            f.B_Send.PerformClick()
            Settle()
            f.B_Utilities.PerformClick()
            f.CB_Reset.SelectedIndex = 1
            f.B_Reset.PerformClick()
            Settle()
            Assert.Equal({"4", "4"}, {f.TB_Pulses.Text, f.DataGridView1.Rows(9).Cells(3).Value})

            AnswerFileDialog(file)
            f.CB_FileSelect.SelectedIndex = 1
            f.B_FileGo.PerformClick()
            Dim lines As String() = IO.File.ReadAllLines(file)
            Assert.Equal(112, lines.Length)
            Assert.Equal({"4", "9000"}, {lines(9), lines(20)})

            lines(9) = "6"
            IO.File.WriteAllLines(file, lines)
            AnswerFileDialog(file)
            f.CB_FileSelect.SelectedIndex = 2
            f.B_FileGo.PerformClick()
            Assert.Equal("6", f.TB_Pulses.Text)
            ' Loading a file changes only the form. L_SavetoSensor stays visible until the values
            ' are sent.
            Assert.True(f.L_SavetoSensor.Visible)
        Finally
            IO.File.Delete(file)
            Receive()
            f.B_Main.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub Totalization()
        Dim f As Form1 = MainForm()
        Try
            OpenRawReadings()
            ' Rows 34 and 35 are the two totals, floats 3 and 4 of bank 3, which a parameter reset
            ' leaves in place.
            f.DataGridView1.Rows(34).Cells(3).Value = "123.5"
            f.DataGridView1.Rows(35).Cells(3).Value = "456"
            f.SendData.PerformClick()
            Settle()
            f.B_RawDataClose.PerformClick()
            Receive()
            f.CB_OutputFunction.SelectedIndex = 3
            f.BT_Totalize.PerformClick()
            Assert.Equal({"123.5", "456"}, {f.TB_Totalize.Text, f.TB_Totalize_non.Text})

            f.CB_Total_Reset.SelectedIndex = 1
            ' Reset choice 1 clears only the resettable total.
            f.BT_Total_Reset_Go.PerformClick()
            Settle()
            Assert.Equal({"0", "456"}, {f.TB_Totalize.Text, f.TB_Totalize_non.Text})

            ' Five clicks on the label add the third reset choice, which clears the non-resettable
            ' total.
            For i As Integer = 1 To 5
                Raise(f.L_Totalize_Non, "OnClick")
            Next
            Assert.Equal("Totalization No Reset", f.CB_Total_Reset.Items(2))
            f.CB_Total_Reset.SelectedIndex = 2
            f.BT_Total_Reset_Go.PerformClick()
            Settle()
            Assert.Equal("0", f.TB_Totalize_non.Text)
        Finally
            f.B_Main.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub RawReadings()
        Dim f As Form1 = MainForm()
        OpenRawReadings()
        Assert.True(f.P_Raw_Data.Visible)
        f.GetData.PerformClick()
        Assert.True(TickUntil(Function() Logged("Get 8 bit values")))
        Settle()
        f.DataGridView1.Rows(9).Cells(3).Value = "9"
        f.SendData.PerformClick()
        Assert.True(TickUntil(Function() Logged("Send 8 bit parameters")))
        Settle()
        ' Send Selected Data is hidden; its click runs the same send.
        Raise(f.SendDataOne, "OnClick")
        Assert.True(TickUntil(Function() Logged("Send 8 bit parameters")))
        Settle()
        For Each pair In {(f.ResetParameters, "Reset Parameters in sensor"), (f.ResetTotalFlow, "Reset Total Flow"),
                           (f.ResetNonResetableFlow, "Reset NonResetable Flow"), (f.ResetEverything, "Reset Everything"),
                           (f.ClearFENRONOR, "Clear FENRONOR")}
            pair.Item1.PerformClick()
            Assert.True(TickUntil(Function() Logged(pair.Item2)), pair.Item2)
            Settle()
        Next
        ' One of the looped commands restores the factory parameters, and none of the later ones
        ' changes the pulses. Row 9 therefore ends at 4, not the 9 sent above.
        Assert.Equal("4", f.DataGridView1.Rows(9).Cells(3).Value)
        f.B_RawDataClose.PerformClick()
        Assert.False(f.P_Raw_Data.Visible)
    End Sub

    <Fact>
    Public Sub HiddenTestButtons()
        Dim f As Form1 = MainForm()
        Try
            Assert.False(f.B_LowTest.Visible)
            ' Six clicks on the logo reveal the low and high test buttons.
            For i As Integer = 1 To 6
                Raise(f.PB_RENLAVIO, "OnClick")
            Next
            Assert.True(f.B_LowTest.Visible And f.B_HighTest.Visible)
            f.B_LowTest.PerformClick()
            Settle()
            ' The low test writes sensitivity 25, pulses 4 and an 8 ft distance word (8 × 900 =
            ' 7200 counts). The high test below writes 100, 16 and 18 ft (16200 counts).
            Assert.Equal({"25", "4", "7200", "2"}, ReadBack(10, 9, 19, 14))
            f.B_HighTest.PerformClick()
            Settle()
            Assert.Equal({"100", "16", "16200", "2"}, ReadBack(10, 9, 19, 14))
        Finally
            FactoryReset()
        End Try
    End Sub

    <Fact>
    Public Sub ViewAllWiringInstructionsAndToolTips()
        Dim f As Form1 = MainForm()
        f.B_ViewAll.PerformClick()
        Assert.True(f.DGV_Function.Visible)
        Assert.Equal({"Units", "Feet"}, {f.DGV_Function.Rows(0).Cells(0).Value, f.DGV_Function.Rows(0).Cells(1).Value})
        Assert.Equal({"Pulses", "4"}, {f.DGV_Function.Rows(9).Cells(0).Value, f.DGV_Function.Rows(9).Cells(1).Value})
        f.B_ViewAll.PerformClick()
        Assert.Equal("View All", f.B_ViewAll.Text)
        Assert.False(f.DGV_Function.Visible)

        f.B_Wiring.PerformClick()
        Assert.True(f.PB_Wiring.Visible And f.PB_Wiring.Image IsNot Nothing)
        f.B_Wiring.PerformClick()
        Assert.False(f.PB_Wiring.Visible)

        f.B_Instructions.PerformClick()
        Assert.True(f.RTB_Instructions.Visible)
        Assert.StartsWith("LPU-2428A", f.RTB_Instructions.Text)
        f.B_Instructions.PerformClick()
        Assert.False(f.RTB_Instructions.Visible)

        f.CBX_Tooltip.Checked = False
        Assert.False(f.ToolTip1.Active)
        f.CBX_Tooltip.Checked = True
        Assert.True(f.ToolTip1.Active)
    End Sub

    <Fact>
    Public Sub DeviceArrivalAndRemoval()
        Dim f As Form1 = MainForm()
        ' &H8000 is the Windows device-arrival event and &H8004 is removal-complete. Each carries
        ' the sensor's path, so the form treats them as its own device.
        DeviceChange(&H8000, LpuSensor.DevicePath)
        Assert.True(Logged("My device attached."))
        DeviceChange(&H8004, LpuSensor.DevicePath)
        Assert.True(Logged("My device removed."))
        Assert.True(TickUntil(Function() Logged("Hid Device Not Found (Get data)")))
        Assert.True(Logged("Device detected:"))
        Settle()
    End Sub

    <Fact>
    Public Sub BankSelect()
        Dim f As Form1 = MainForm()
        OpenRawReadings()
        Try
            f.BankSelect.PerformClick()
            ' Each click toggles the bank selection. The button text follows the selection the
            ' sensor reports back in byte 62 of its status.
            Assert.True(TickUntil(Function() Logged("Bank Select 0,1,2,4,5")))
            Assert.True(TickUntil(Function() f.BankSelect.Text = "Bank Select 0,1,2,4,5"))
            f.BankSelect.PerformClick()
            Assert.True(TickUntil(Function() Logged("Bank Select 0,1,2")))
            Assert.True(TickUntil(Function() f.BankSelect.Text = "Bank Select 0,1,2"))
        Finally
            Settle()
            f.B_RawDataClose.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub Shutdown()
        Dim f As Form1 = MainForm()
        ' readHandle is private, so reflection is the only way to check that closing the form
        ' closes the handle.
        Dim handle = GetType(Form1).GetField("readHandle", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim readHandle = CType(handle.GetValue(f), Microsoft.Win32.SafeHandles.SafeFileHandle)
        f.Close()
        Assert.True(readHandle.IsClosed)
    End Sub

End Class
