' Drives the form's panel navigation and the unit-dependent setpoint labels. FormStartup runs the
' one-time layout: it stacks the content panels in one shared area, disables the settings fields,
' seeds a 32-row table and creates an offscreen bitmap, then opens the main panel. Each navigation
' button routes to a Panel* method. That method first calls Panel_Hide to clear every panel and
' button highlight, then shows one panel, brings it to the front and marks its button LightSalmon,
' so only one panel stays visible. LabelsUpdate rebuilds the range labels and the MaxMin limits
' from the distance boxes, the selected unit and the output function.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub FormStartup()

        P_Main.Location = New Point(0, 0)
        ' Panel_Hide runs before the panels are placed, so every content panel starts hidden and
        ' every navigation button unhighlighted; Panel_Main is shown again near the end of
        ' startup.
        Panel_Hide()


        TestMod = 0


        PB_RENLAVIO.Location = New Point(210, 3)

        L_Distance.Location = New Point(219, 76)
        DistanceMP.Location = New Point(133, 109)

        DistanceMP_LOE.Location = New Point(133, 109)
        TB_App_Used.Location = New Point(131, 256)

        L_DistUnits.Location = New Point(451, 198)
        L_SoftVersionMain.Location = New Point(235, 294)


        ' Most content panels share the origin (125, 6) and overlap exactly, which works only
        ' because each Panel* method hides the others first; Panel_Calc instead sits below them at
        ' y = 322.
        Panel_Main.Location = New Point(125, 6)
        P_Basic_Setup.Location = New Point(130, 6)
        P_App_Setup.Location = New Point(125, 6)
        P_420_Setup.Location = New Point(125, 6)
        Panel_Calibration.Location = New Point(125, 6)
        Panel_Advanced.Location = New Point(125, 6)
        Panel_Utilities.Location = New Point(125, 6)
        Panel_Totalize.Location = New Point(125, 6)
        Panel_Calc.Location = New Point(125, 322)
        DGV_Program.Location = New Point(125, 6)

        DGV_Function.Location = New Point(130, 6)
        PB_Wiring.Location = New Point(135, 6)
        ' The settings fields start disabled here, and the two setpoint range labels are made
        ' visible in the same call.
        DisableAll()

        RTB_Instructions.Location = New Point(135, 6)

        'panel size

        Panel_Main.Size = New Size(550, 365)

        P_Basic_Setup.Size = New Size(550, 365)
        P_App_Setup.Size = New Size(550, 365)
        P_420_Setup.Size = New Size(550, 365)
        Panel_Calibration.Size = New Size(550, 365)
        Panel_Advanced.Size = New Size(550, 365)
        Panel_Utilities.Size = New Size(550, 365)
        Panel_Totalize.Size = New Size(550, 365)
        ' The wiring picture is taller (450) than the 365-high content panels.
        PB_Wiring.Size = New Size(550, 450)
        RTB_Instructions.Size = New Size(550, 365)


        P_FlowShowAll.Visible = False
        CBX_Tooltip.Checked = True

        'Cert Table
        Dim rowIndex As Integer = 0

        ' rowIndex runs 0 through 31 inclusive, adding 32 grid rows and filling 32 LinearTable
        ' rows; column 0 gets rowIndex + 5 (row 0 → 5, row 31 → 36) and columns 1 and 2 are
        ' zeroed. LinearTable needs at least 32 rows and 3 columns, or the assignment throws
        ' IndexOutOfRangeException.
        Do While rowIndex <= 31
            DGV_Strapping.Rows.Add()

            LinearTable(rowIndex, 0) = rowIndex + 5
            LinearTable(rowIndex, 1) = 0.0
            LinearTable(rowIndex, 2) = 0.0
            rowIndex = rowIndex + 1
        Loop

        ' The bitmap takes the form's size at this moment, before the resize to 700x650 below;
        ' Using disposes only the temporary screen Graphics, not the bitmap.
        Using formGraphics As Graphics = Me.CreateGraphics
            mBitmap = New Bitmap(Me.Size.Width, Me.Size.Height, formGraphics)
        End Using


        ' mGraphic draws into mBitmap in memory rather than onto the screen.
        mGraphic = Graphics.FromImage(mBitmap)

        Me.Size = New Size(700, 650)
        ' Index 0 is the feet branch in LabelsUpdate; the combo box must already hold at least one
        ' item or this throws.
        CB_Units.SelectedIndex = 0

        ProgramView()


        ' This repeats what PanelMain does, without the BringToFront call.
        Panel_Main.Visible = True
        B_Main.BackColor = Color.LightSalmon


        ' Both bars use a 0–200 scale; the sent bar starts full and the received bar starts empty.
        SPB_Sent.Maximum = 200
        SPB_Received.Maximum = 200

        SPB_Sent.Value = 200
        SPB_Received.Value = 0
        SPB_Sent.Visible = True

    End Sub

    ''' <summary>
    ''' The raw data panel is placed at the origin over the other controls, and the form grows to
    ''' 1200x800 to show it.
    ''' </summary>
    Private Sub B_RawData_Click(sender As Object, e As EventArgs) Handles B_RawData.Click
        P_Raw_Data.Visible = True
        P_Raw_Data.Location = New Point(0, 0)
        P_Raw_Data.BringToFront()
        Me.Size = New Size(1200, 800)
    End Sub
    ''' <summary>
    ''' Closing hides the panel and sets the form to 700x700.
    ''' </summary>
    Private Sub B_RawDataClose_Click(sender As Object, e As EventArgs) Handles B_RawDataClose.Click
        P_Raw_Data.Visible = False
        Me.Size = New Size(700, 700)
    End Sub

    ''' <summary>
    ''' Only the input fields are disabled; the two setpoint range labels are forced visible so the
    ''' ranges written by LabelsUpdate still show.
    ''' </summary>
    Private Sub DisableAll()
        CB_Units.Enabled = False
        CB_VolumeUnits.Enabled = False
        CB_VolumeUnitsView.Enabled = False
        CB_OutputFunction.Enabled = False
        CB_OutputFunction_View.Enabled = False
        CB_FlowRate.Enabled = False
        CB_ResponseTime.Enabled = False
        TB_MinDistance.Enabled = False
        TB_MaxDistance.Enabled = False
        TB_MinDistance_View.Enabled = False
        TB_MaxDistance_View.Enabled = False
        TB_Parm4.Enabled = False
        TB_Parm5.Enabled = False
        TB_Parm6.Enabled = False
        TB_Parm7.Enabled = False
        TB_Parm8.Enabled = False
        TB_Parm9.Enabled = False
        TB_MinmASetpoint.Enabled = False
        TB_MaxmASetpoint.Enabled = False
        L_MinmASetpointType.Visible = True
        L_MaxmASetpointType.Visible = True
        CB_FailSafe.Enabled = False
        TB_FailSafeDelay.Enabled = False
        TB_MinmAValue.Enabled = False
        TB_MaxmAValue.Enabled = False
        TB_MinmATrim.Enabled = False
        TB_MaxmATrim.Enabled = False
        TB_Multiplier.Enabled = False
        TB_Offset.Enabled = False
        CB_TempComp.Enabled = False
        CB_GainControl.Enabled = False
        TB_Sensitivity.Enabled = False
        TB_Pulses.Enabled = False
        TB_NearBlanking.Enabled = False
        TB_LowDistSim.Enabled = False
        TB_HighDistSim.Enabled = False
        TB_SimCycleTime.Enabled = False
        TB_SoftVersion.Enabled = False
        TB_Totalize.Enabled = False
        TB_Totalize_non.Enabled = False
    End Sub

    ''' <summary>
    ''' All nine navigation buttons go back to PeachPuff and all eight content panels plus
    ''' DGV_Program are hidden. B_ViewAll's caption is also reset, so any navigation returns the
    ''' program view to its default. P_Raw_Data, PB_Wiring, RTB_Instructions and DGV_Function are
    ''' left as they are.
    ''' </summary>
    Private Sub Panel_Hide()

        B_Send.BackColor = Color.PeachPuff
        B_Main.BackColor = Color.PeachPuff
        B_SetupBasic.BackColor = Color.PeachPuff
        B_SetupApp.BackColor = Color.PeachPuff
        B_Setup420.BackColor = Color.PeachPuff
        B_Calibration.BackColor = Color.PeachPuff
        B_Advanced.BackColor = Color.PeachPuff
        B_Utilities.BackColor = Color.PeachPuff
        BT_Totalize.BackColor = Color.PeachPuff

        DGV_Program.Visible = False
        B_ViewAll.Text = "View All"

        Panel_Main.Visible = False
        P_Basic_Setup.Visible = False
        P_App_Setup.Visible = False
        P_420_Setup.Visible = False
        Panel_Calibration.Visible = False
        Panel_Advanced.Visible = False
        Panel_Utilities.Visible = False
        Panel_Totalize.Visible = False

    End Sub
    ''' <summary>
    ''' Each navigation click only forwards to its Panel* method, so the show-one-panel sequence
    ''' stays in one place.
    ''' </summary>
    Private Sub BT_Main_Click(sender As Object, e As EventArgs) Handles B_Main.Click
        PanelMain()
    End Sub
    Private Sub BT_Setup1_Click(sender As Object, e As EventArgs) Handles B_SetupBasic.Click
        PanelSetup1()
    End Sub
    Private Sub BT_Setup2_Click(sender As Object, e As EventArgs) Handles B_SetupApp.Click
        PanelSetup2()
    End Sub
    Private Sub BT_Setup3_Click(sender As Object, e As EventArgs) Handles B_Setup420.Click
        PanelSetup3()
    End Sub
    Private Sub BT_Calibration_Click(sender As Object, e As EventArgs) Handles B_Calibration.Click

        PanelCalibration()
    End Sub
    Private Sub BT_Advanced_Click(sender As Object, e As EventArgs) Handles B_Advanced.Click
        PanelAdvanced()
    End Sub
    Private Sub BT_Utilities_Click(sender As Object, e As EventArgs) Handles B_Utilities.Click
        PanelUtilities()
    End Sub
    Private Sub BT_Totalize_Click(sender As Object, e As EventArgs) Handles BT_Totalize.Click
        PanelTotalize()
    End Sub
    ''' <summary>
    ''' Hides both the grid and its own close button.
    ''' </summary>
    Private Sub BT_DataGridView2Close_Click(sender As Object, e As EventArgs) Handles B_DataGridView2Close.Click
        DataGridView2.Visible = False
        B_DataGridView2Close.Visible = False
    End Sub
    ''' <summary>
    ''' Panel_Hide must run before the Visible change, or the panel just shown would be hidden
    ''' again.
    ''' </summary>
    Private Sub PanelMain()
        Panel_Hide()
        Panel_Main.Visible = True
        Panel_Main.BringToFront()
        B_Main.BackColor = Color.LightSalmon
    End Sub
    Private Sub PanelSetup1()
        Panel_Hide()
        ' unit maps to a zero-based index, so unit 1 selects index 0 (feet in LabelsUpdate); a
        ' result past the item count throws ArgumentOutOfRangeException.
        CB_Units.SelectedIndex = unit - 1

        ' The read-only view combo boxes copy their selection from the editable ones each time
        ' this panel opens.
        CB_OutputFunction_View.SelectedIndex = CB_OutputFunction.SelectedIndex
        CB_VolumeUnitsView.SelectedIndex = CB_VolumeUnits.SelectedIndex
        P_Basic_Setup.Visible = True
        P_Basic_Setup.BringToFront()
        B_SetupBasic.BackColor = Color.LightSalmon
    End Sub
    Private Sub PanelSetup2()
        Panel_Hide()
        P_App_Setup.Visible = True
        P_App_Setup.BringToFront()
        B_SetupApp.BackColor = Color.LightSalmon
    End Sub
    Private Sub PanelSetup3()
        Panel_Hide()
        P_420_Setup.Visible = True
        P_420_Setup.BringToFront()
        B_Setup420.BackColor = Color.LightSalmon
        ' LabelsUpdate runs after the panel is shown, so the 4–20 setpoint labels reflect the
        ' current unit, distances and output function.
        LabelsUpdate()
    End Sub
    Private Sub PanelCalibration()
        Panel_Hide()
        Panel_Calibration.Visible = True
        Panel_Calibration.BringToFront()
        B_Calibration.BackColor = Color.LightSalmon
    End Sub
    Private Sub PanelAdvanced()
        Panel_Hide()
        Panel_Advanced.Visible = True
        Panel_Advanced.BringToFront()
        B_Advanced.BackColor = Color.LightSalmon
    End Sub
    Private Sub PanelUtilities()
        Panel_Hide()
        Panel_Utilities.Visible = True
        Panel_Utilities.BringToFront()
        B_Utilities.BackColor = Color.LightSalmon
        ' CB_Reset goes back to its first entry on every visit; the totalize panel does the same.
        CB_Reset.SelectedIndex = 0
    End Sub
    Private Sub PanelTotalize()
        Panel_Hide()
        Panel_Totalize.Visible = True
        Panel_Totalize.BringToFront()
        BT_Totalize.BackColor = Color.LightSalmon
        CB_Reset.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' MaxMin rows 0 and 1 each receive a lower limit of 0 and an upper limit. The upper limit
    ''' starts from the maximum distance, but the output function can replace it with the minimum
    ''' distance or with a rounded VT.
    ''' </summary>
    Sub LabelsUpdate()
        Dim MinSetpointRange As String

        Dim MaxSetpointRange As String


        MaxMin(0, 0) = 0

        If TB_MaxDistance.Text = "" Then TB_MaxDistance.Text = "0"
        MaxMin(0, 1) = Convert.ToDouble(TB_MaxDistance.Text)
        MaxMin(1, 0) = 0
        MaxMin(1, 1) = Convert.ToDouble(TB_MaxDistance.Text)

        ' Output function 5 uses the minimum distance as the upper limit; for example, a minimum
        ' of 2 gives MaxMin(0, 1) = 2.
        If CB_OutputFunction.SelectedIndex = 5 Then
            MaxMin(0, 1) = Convert.ToDouble(TB_MinDistance.Text)
            MaxMin(1, 1) = Convert.ToDouble(TB_MinDistance.Text)
        End If

        Me.Text = "LPU-2428A"

        MaxSetpointRange = "0"

        MinSetpointRange = "0"

        ' Unit index 0 is feet, 1 inches, 2 meters and 3 millimetres. The feet and inch ranges
        ' start at 0, while the metric ranges start at the minimum distance box.
        If CB_Units.SelectedIndex = 0 Then
            L_DistUnits.Text = "ft"

            MaxSetpointRange = "(0 - " & TB_MaxDistance.Text & " ft)"

            MinSetpointRange = "(0 - " & TB_MaxDistance.Text & " ft)"

            L_LowDistSim.Text = "Low Distance Simulation " & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " ft"
            L_HighDistSim.Text = "High Distance Simulation " & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " ft"
            L_Offset.Text = "Offset (-3ft to +3 ft)"
            L_NearBlanking.Text = "Blanking (1.00 - 25.00 ft)"
            L_Calc_Unit.Text = "(0 - 25 ft)"

        End If
        If CB_Units.SelectedIndex = 1 Then
            L_DistUnits.Text = "in"

            MaxSetpointRange = "(0 - " & TB_MaxDistance.Text & " in)"

            MinSetpointRange = "(0 - " & TB_MaxDistance.Text & " in)"
            ' This direct write is replaced by MinSetpointRange at the end of the method.
            L_MinmASetpointType.Text = "(0 - " & TB_MaxDistance.Text & " in)"
            L_LowDistSim.Text = "Low Distance Simulation " & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " in"
            L_HighDistSim.Text = "High Distance Simulation " & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " in"
            L_Offset.Text = "Offset (-36in to +36 in)"
            L_NearBlanking.Text = "Blanking (12 - 300 in)"
            L_Calc_Unit.Text = "(0 - 300 in)"
        End If
        If CB_Units.SelectedIndex = 2 Then


            ' Meters are spelled out only when output function 0 is selected; otherwise the short
            ' "M" is used.
            If CB_OutputFunction.SelectedIndex = 0 Then
                L_DistUnits.Text = "Meters"
            Else
                L_DistUnits.Text = "M"
            End If

            MaxSetpointRange = "(" & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " Meters)"

            MinSetpointRange = "(" & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " Meters)"
            L_LowDistSim.Text = "Low Distance Simulation " & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " M."
            L_HighDistSim.Text = "High Distance Simulation " & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " M."
            L_Offset.Text = "Offset (-0.914M to +0.914 Meters)"
            L_NearBlanking.Text = "Blanking (0.300 - 7.620 Meters)"
            L_Calc_Unit.Text = "(0 - 7.620 Meters)"
        End If
        If CB_Units.SelectedIndex = 3 Then
            L_DistUnits.Text = "mm"

            MaxSetpointRange = "(" & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " mm)"

            MinSetpointRange = "(" & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " mm)"
            L_LowDistSim.Text = "Low Distance Simulation " & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " mm"
            L_HighDistSim.Text = "High Distance Simulation " & TB_MinDistance.Text & " - " & TB_MaxDistance.Text & " mm"
            L_Offset.Text = "Offset (-914mm to +914 mm)"
            L_NearBlanking.Text = "Blanking (305 - 7620 mm)"
            L_Calc_Unit.Text = "(0 - 7620 mm)"
        End If


        ' With volume unit index 1, VT keeps three decimals (12.3456 → "12.346" → 12.346).
        ' Otherwise "0000" rounds it to a whole number with leading zeros (12.3456 → "0012" → 12),
        ' and "##" gives "12" for the label.
        If CB_OutputFunction.SelectedIndex = 2 Then
            If CB_VolumeUnits.SelectedIndex = 1 Then
                MaxMin(0, 0) = 0
                MaxMin(0, 1) = Convert.ToDouble(Format(VT, "0.000"))
                MaxMin(1, 0) = 0
                MaxMin(1, 1) = Convert.ToDouble(Format(VT, "0.000"))
                MaxSetpointRange = "(0 - " & Format(VT, "0.000") & ") Volume"

                MinSetpointRange = "(0 - " & Format(VT, "0.000") & ") Volume"

            Else
                MaxMin(0, 0) = 0
                MaxMin(0, 1) = Convert.ToDouble(Format(VT, "0000"))
                MaxMin(1, 0) = 0
                MaxMin(1, 1) = Convert.ToDouble(Format(VT, "0000"))
                MaxSetpointRange = "(0 - " & Format(VT, "##") & ") Volume"

                MinSetpointRange = "(0 - " & Format(VT, "##") & ") Volume"

            End If
        End If

        ' Function 3 uses the same whole-number rounding of VT as function 4, but labels the range
        ' as Flow.
        If CB_OutputFunction.SelectedIndex = 3 Then
            MaxMin(0, 0) = 0
            MaxMin(0, 1) = Convert.ToDouble(Format(VT, "0000"))
            MaxMin(1, 0) = 0
            MaxMin(1, 1) = Convert.ToDouble(Format(VT, "0000"))
            MaxSetpointRange = "(0 - " & Format(VT, "##") & ") Flow"


            MinSetpointRange = "(0 - " & Format(VT, "##") & ") Flow"

        End If
        If CB_OutputFunction.SelectedIndex = 4 Then
            MaxMin(0, 0) = 0
            MaxMin(0, 1) = Convert.ToDouble(Format(VT, "0000"))
            MaxMin(1, 0) = 0
            MaxMin(1, 1) = Convert.ToDouble(Format(VT, "0000"))
            MaxSetpointRange = "(0 - " & Format(VT, "##") & ") Volume"

            MinSetpointRange = "(0 - " & Format(VT, "##") & ") Volume"

        End If
        ' This reads L_DistUnits as set by the unit branch above, so that branch must run first;
        ' for example, feet with a minimum of 2 gives "(0 - 2 ft)". MaxMin for function 5 was
        ' already set near the top.
        If CB_OutputFunction.SelectedIndex = 5 Then

            MaxSetpointRange = "(0 - " & TB_MinDistance.Text & " " & L_DistUnits.Text & ")"

            MinSetpointRange = "(0 - " & TB_MinDistance.Text & " " & L_DistUnits.Text & ")"

        End If

        ' MinSetpointRange feeds the minimum label and MaxSetpointRange the maximum label. If no unit is
        ' selected and no function branch matches, both read "0".
        L_MinmASetpointType.Text = MinSetpointRange
        L_MaxmASetpointType.Text = MaxSetpointRange


    End Sub



End Class
