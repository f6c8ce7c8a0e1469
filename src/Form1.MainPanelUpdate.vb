' Rebuilds the main setup panel from the current selections in the output-function, units,
' tank-type, flow-type, flume, weir and equation combo boxes. It first hides or disables most
' optional controls and resets the form-level arrays parmdata (label text and type tags),
' typeDataParm (per-parameter flags) and MaxMin (per-parameter limits). It then writes
' unit-dependent range text and limits, and walks nested branches: output function, then tank or
' flow family, then the specific variant. Each branch turns back on only the controls it needs and
' fills its parameter rows. The units block must run before the branches, because they copy
' MaxMin(0,2), MaxMin(1,2) and the suffixes parmdata(0..3). The final lines re-apply enable rules
' from CB_OutputFunction_View and copy the chosen picture to PB_Setup1.
Imports System.Convert
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works as reset-then-show, so a second call after a selection changes clears most controls
    ''' that the previous choice had turned on. The order of blocks matters: later blocks overwrite
    ''' text, images and enable states set by earlier ones.
    ''' </summary>
    Private Sub MainPanelUpdate()

        ' i is first a loop counter. In the flow branch it saves a combo's SelectedIndex while
        ' that combo's item list is rebuilt.
        Dim i As Integer
        ' j indexes parameter rows 1..10 in the reset loop and table rows in the flume list
        ' rebuilds.
        Dim j As Integer

        ' Runs before any array below is reset, so it sees parmdata, typeDataParm and MaxMin as
        ' the previous call left them.
        LabelsUpdate() 'update labels
        ' Volume and flow unit controls start disabled. Only the volume and flow branches, and the
        ' view-based checks at the end, enable them again.
        L_FlowRate.Enabled = False
        L_VolumeUnits.Enabled = False
        CB_VolumeUnits.Enabled = False
        CB_VolumeUnitsView.Enabled = False
        CB_FlowRate.Enabled = False
        ' The setup button is re-enabled on every pass, whatever the selection.
        B_SetupApp.Enabled = True

        'reset screen to original location
        L_VolumeTankType.Visible = False
        ' Selector rows for tank, flow, equation, flume and weir types are hidden here and shown
        ' again only inside their own branches.
        CB_VolumeTankType.Visible = False
        L_FlowType.Visible = False
        CB_FlowType.Visible = False
        L_Equation.Visible = False
        CB_Equation.Visible = False
        L_FlumeType.Visible = False
        CB_FlumeType.Visible = False
        L_WeirType.Visible = False
        CB_WeirType.Visible = False
        CB_Parshall.Visible = False
        CB_CutThroat.Visible = False
        CB_VNotch.Visible = False
        TB_Equation.Visible = False
        LB_SelectYourFlow.Visible = False
        TB_FlowSelect.Visible = False
        BT_Populate.Visible = False
        ' The minimum-distance row is visible by default; only the plain distance function (index
        ' 0) hides it again.
        L_MinDistance.Visible = True
        TB_MinDistance_View.Visible = True
        TB_VolumeInfo.Visible = False
        BT_Totalize.Visible = False
        BT_Total_Reset_Go.Enabled = False
        B_Reset.Enabled = False
        L_FlowRateView.Visible = False
        L_FlowUnitView.Visible = False
        L_UnitView.Visible = False
        B_Calculations.Visible = False
        ' Parameter labels 4 to 10 get "NA" so text from an earlier selection cannot remain.
        ' Branches overwrite only the rows they use.
        L_Parm4.Text = "NA"
        L_Parm5.Text = "NA"
        L_Parm6.Text = "NA"
        L_Parm7.Text = "NA"
        L_Parm8.Text = "NA"
        L_Parm9.Text = "NA"
        L_Parm10.Text = "NA"

        ' The strapping grid and its buttons belong to the linearization-table function (index 4)
        ' and are hidden for every other choice.
        DGV_Strapping.Visible = False
        BT_DataGridZero.Visible = False
        BT_DataGridDefault.Visible = False
        L_DataGridSetup.Visible = False
        L_LinearTable.Visible = False
        BT_DataGridZero.Visible = False
        L_Parm4.Visible = False
        L_Parm5.Visible = False
        L_Parm6.Visible = False
        L_Parm7.Visible = False
        L_Parm8.Visible = False
        L_Parm9.Visible = False
        L_Parm10.Visible = False

        ' The unit labels beside the parameter boxes stay hidden unless a flow branch shows them.
        ' Those branches show rows 4, 6 and 7 and leave row 5 hidden.
        L_Parm4_ft3.Visible = False
        L_Parm5_ft3.Visible = False
        L_Parm6_ft3.Visible = False
        L_Parm7_ft3.Visible = False
        L_Parm8_ft3.Visible = False
        L_Parm9_ft3.Visible = False
        L_Parm10_ft3.Visible = False

        ' The text boxes for parameters 4 to 10 are hidden. Each branch shows as many as it uses,
        ' starting at 4.
        TB_Parm4.Visible = False
        TB_Parm5.Visible = False
        TB_Parm6.Visible = False
        TB_Parm7.Visible = False
        TB_Parm8.Visible = False
        TB_Parm9.Visible = False
        TB_Parm10.Visible = False

        ' The volume total box is visible by default and hidden only by the distance function.
        TB_VolumeTotal.Visible = True
        ' This panel is shown only in the volume branch.
        P_UnitsNotChange.Visible = False

        ' Any function other than distance gets the left-shifted layout and the bar graph.
        ' Distance (index 0) later moves the same controls right, for example PB_RENLAVIO from
        ' x=96 to x=210. With no selection (-1), neither block runs and the controls keep their
        ' current positions.
        If CB_OutputFunction.SelectedIndex > 0 Then
            PB_RENLAVIO.Location = New Point(96, 3)
            L_Distance.Location = New Point(104, 76)
            DistanceMP.Location = New Point(20, 109)
            DistanceMP_LOE.Location = New Point(20, 109)
            TB_App_Used.Location = New Point(22, 256)
            L_DistUnits.Location = New Point(323, 198)
            L_SoftVersionMain.Location = New Point(110, 294)
            P_Bar_Back.Visible = True
            P_Bar_Front.Visible = True
            LB_VolumeBar.Visible = True
            L_SPB_Full.Visible = True
            L_SPB_Zero.Visible = True
        End If
        ' Setting SelectedIndex raises SelectedIndexChanged when the value actually changes, so
        ' handlers on these boxes can run during this method. Each box needs at least one item, or
        ' the assignment throws.
        B_FileGo.Enabled = False
        CB_FileSelect.SelectedIndex = 0
        CB_Total_Reset.SelectedIndex = 0
        CB_Reset.SelectedIndex = 0

        'initialize arrays
        For i = 1 To 20
            ' Marks parmdata(1..20) as "NA". The next loop then blanks 1..10, so after both loops
            ' entries 1-10 are "" and 11-20 are "NA". Entry 0 is left for the units block.
            parmdata(i) = "NA"
        Next
        For j = 1 To 10
            ' Parameter flags 1-10 start at 0. Branches set a flag to 1 for parameters that are
            ' lengths (marked "dist meas" in the tank branches).
            typeDataParm(j) = 0
            MaxMin(j, 0) = 0.0
            MaxMin(j, 1) = Convert.ToDouble(TB_MaxDistance.Text)
            ' 100 is a fallback for the maximum setup distance. It is overwritten by the units
            ' blocks below. If CB_Units has no selection, it stays 100, MaxMin(1,2) keeps its old
            ' value and parmdata(1..3) stay blank.
            MaxMin(0, 2) = 100.0
            parmdata(j) = ""
        Next

        'set Units throughout program
        If CB_Units.SelectedIndex = 0 Then    'feet
            'update all maxmin
            parmdata(0) = " (0-25.00 ft)"
            ' parmdata(0) and (1) are range suffixes for setup distances (full range, and range
            ' with a nonzero minimum); parmdata(2) and (3) are the same for full distances.
            ' MaxMin(0,2) and MaxMin(1,2) hold the matching maxima. ParmUnits(1) is the length
            ' unit shown beside length parameters.
            parmdata(1) = " (1.00-25.00 ft)"
            parmdata(2) = " (0-100.00 ft)"
            parmdata(3) = " (1.00-100.00 ft)"
            ParmUnits(1) = "ft"
            MaxMin(0, 2) = 25.0 'max setup distance
            MaxMin(1, 2) = 100.0
        End If

        ' Same ranges in inches: 25 ft x 12 = 300 in, 100 ft x 12 = 1200 in, and the 1 ft lower
        ' bound becomes 12 in.
        If CB_Units.SelectedIndex = 1 Then  'inches
            parmdata(0) = " (0-300 in)"
            parmdata(1) = " (12-300 in)"
            parmdata(2) = " (0-1200 in)"
            parmdata(3) = " (12-1200 in)"
            ParmUnits(1) = "in"
            MaxMin(0, 2) = 300.0 'max setup distance
            MaxMin(1, 2) = 1200.0
        End If

        ' Same ranges in meters: 25 ft x 0.3048 = 7.62 M, 100 ft = 30.48 M, 1 ft = 0.305 M.
        If CB_Units.SelectedIndex = 2 Then  'meters
            parmdata(0) = " (0-7.620 M)"
            parmdata(1) = " (0.305-7.620 M)"
            parmdata(2) = " (0-30.480 M)"
            parmdata(3) = "(0.305-30.480 M)"
            ParmUnits(1) = "M"
            MaxMin(0, 2) = 7.62 'max setup distance
            MaxMin(1, 2) = 30.48
        End If

        ' Same ranges in millimeters, 1000 times the meter values: 7620, 30480 and 305 mm.
        If CB_Units.SelectedIndex = 3 Then  'millimeters
            parmdata(0) = " (0-7620 mm)"
            parmdata(1) = " (305-7620 mm)"
            parmdata(2) = " (0-30480 mm)"
            parmdata(3) = "(305-30480 mm)"
            ParmUnits(1) = "mm"
            MaxMin(0, 2) = 7620.0 'max setup distance
            MaxMin(1, 2) = 30480.0
        End If

        'choose default screen
        DGV_Function.Visible = False
        ' The function grid is hidden and the View All button text is reset, so a previous
        ' view-all state does not carry over.
        B_ViewAll.Text = "View All"
        'now choose the setup that goes with it
        If (CB_OutputFunction.SelectedIndex = 0) Then         'measure distance
            ' Distance mode needs only the maximum. The minimum row gets "NA" text and is then
            ' hidden.
            TB_App_Used.Text = "Application: Distance to target."
            L_Distance.Text = "DISTANCE"
            L_MaxDistance.Text = "Max Distance" & parmdata(1)
            L_MinDistance.Text = "NA" & parmdata(0)
            L_MinDistance.Visible = False
            TB_MinDistance_View.Visible = False

            ' Hides the volume and bar-graph displays, then moves the main readout controls right.
            ' This mirrors the left-shifted positions that the block at the top applies to the
            ' other functions.
            PB_Setup2.Image = PB_Distance.Image
            L_SPB_Full.Visible = False
            L_SPB_Zero.Visible = False
            TB_VolumeInfo.Visible = False
            TB_VolumeTotal.Visible = False
            P_Bar_Back.Visible = False
            P_Bar_Front.Visible = False
            LB_VolumeBar.Visible = False
            PB_RENLAVIO.Location = New Point(210, 3)
            L_Distance.Location = New Point(219, 76)
            DistanceMP.Location = New Point(133, 109)
            DistanceMP_LOE.Location = New Point(133, 109)
            TB_App_Used.Location = New Point(131, 256)
            L_DistUnits.Location = New Point(451, 198)
            L_SoftVersionMain.Location = New Point(227, 294)

        End If

        ' Level from empty: the full distance uses the setup range and the empty distance uses the
        ' nonzero-minimum setup range. In feet these read "Full Distance (0-25.00 ft)" and "Empty
        ' Distance (1.00-25.00 ft)".
        If (CB_OutputFunction.SelectedIndex = 1) Then         'measure level from empty
            TB_App_Used.Text = "Application: Level from Empty."
            L_Distance.Text = "  LEVEL "

            PB_Setup2.Image = PB_Level.Image
            LB_VolumeBar.Visible = True
            CB_FlowRate.Enabled = False
            L_MinDistance.Text = "Full Distance" & parmdata(0)
            L_MaxDistance.Text = "Empty Distance" & parmdata(1)
        End If

        ' Volume mode. The rectangle picture is set first as a default and is replaced by the
        ' tank-type branch. If no tank type is selected, the rectangle stays.
        If (CB_OutputFunction.SelectedIndex = 2) Then         'measure level from 4ma or 0va for Volume
            L_Calc_Value.Text = "Volume "
            B_Calculations.Visible = True
            L_Distance.Text = "  LEVEL "
            L_VolumeUnits.Text = "Volume Units"
            L_MinDistance.Text = "Full Distance" & parmdata(0)
            L_MaxDistance.Text = "Empty Distance" & parmdata(1)

            P_UnitsNotChange.Visible = True
            PB_Setup2.Image = PB_Rectangle.Image
            L_VolumeUnits.Enabled = True
            CB_VolumeUnits.Enabled = True
            CB_VolumeUnitsView.Enabled = True
            L_VolumeTankType.Visible = True
            CB_VolumeTankType.Visible = True

            ' Hemispherical bottom. parmdata(16) receives a short tag for the tank shape. The
            ' diameter is limited to the full range, MaxMin(1,2), and the radius to the setup
            ' range, MaxMin(0,2). In feet that is 100 and 25, matching the label suffixes
            ' parmdata(2) and parmdata(0).
            If CB_VolumeTankType.SelectedIndex = 0 Then
                TB_App_Used.Text = "Application: Volume in a Standing Cylindrical Tank with Hemispherical Bottom"
                TB_VolumeInfo.Visible = True
                TB_VolumeInfo.Text = "Standing Cylindrical Tank with Hemispherical Bottom"
                PB_Setup2.Image = PB_SphereTank.Image
                PB_Setup1.Image = PB_SphereTank.Image
                L_Parm4.Visible = True
                L_Parm5.Visible = True
                TB_Parm4.Visible = True
                TB_Parm5.Visible = True
                TB_VolumeInfo.Visible = True

                ' Flags 4-6 are set to 1, although only rows 4 and 5 are shown for this shape.
                parmdata(16) = "SCTWHB"
                typeDataParm(4) = 1      'dist meas
                typeDataParm(5) = 1      'dist meas
                typeDataParm(6) = 1      'dist meas
                parmdata(4) = "Tank Diameter"
                parmdata(5) = "Radius of Hemi."
                MaxMin(4, 1) = MaxMin(1, 2)  'max distance
                MaxMin(5, 1) = MaxMin(0, 2)  'max setup distance

                L_Parm4.Text = parmdata(4) & parmdata(2)
                L_Parm5.Text = parmdata(5) & parmdata(0)
            End If
            ' Conical bottom. Both diameters may use the full distance range, but the cone height
            ' is limited to the setup range. The label suffixes follow the same split: parmdata(2)
            ' for the diameters, parmdata(0) for the height.
            If CB_VolumeTankType.SelectedIndex = 1 Then
                TB_VolumeInfo.Visible = True
                TB_VolumeInfo.Text = "Standing Cylindrical Tank with Conical Bottom"
                TB_App_Used.Text = "Application: Volume in a Standing Cylindrical Tank with Conical Bottom Tank"
                PB_Setup2.Image = PB_ConeBottom.Image
                L_Parm4.Visible = True
                L_Parm5.Visible = True
                L_Parm6.Visible = True
                TB_Parm4.Visible = True
                TB_Parm5.Visible = True
                TB_Parm6.Visible = True

                parmdata(16) = "SCTWCB"
                typeDataParm(4) = 1
                typeDataParm(5) = 1
                typeDataParm(6) = 1
                typeDataParm(7) = 1
                parmdata(4) = "Tank Diameter"
                parmdata(5) = "Cone Diameter"
                parmdata(6) = "Cone Height"
                MaxMin(4, 1) = MaxMin(1, 2)  'max distance
                MaxMin(5, 1) = MaxMin(1, 2)  'max distance
                MaxMin(6, 1) = MaxMin(0, 2)  'max setup distance

                L_Parm4.Text = parmdata(4) & parmdata(2)
                L_Parm5.Text = parmdata(5) & parmdata(2)
                L_Parm6.Text = parmdata(6) & parmdata(0)

            End If

            ' Rectangular tank with optional chute: five parameters. The two tank dimensions use
            ' the full range and the three chute dimensions use the setup range, as seen in both
            ' the limits and the label suffixes.
            If CB_VolumeTankType.SelectedIndex = 2 Then
                TB_VolumeInfo.Visible = True
                TB_VolumeInfo.Text = "Standing Rectangular Tank with or Without Chute"
                TB_App_Used.Text = "Application: Volume in a Standing Rectangular Tank with or Without Chute"
                PB_Setup2.Image = PB_Rectangle.Image
                L_Parm4.Visible = True
                L_Parm5.Visible = True
                L_Parm6.Visible = True
                L_Parm7.Visible = True
                L_Parm8.Visible = True
                TB_Parm4.Visible = True
                TB_Parm5.Visible = True
                TB_Parm6.Visible = True
                TB_Parm7.Visible = True
                TB_Parm8.Visible = True

                typeDataParm(4) = 1
                typeDataParm(5) = 1
                typeDataParm(6) = 1
                typeDataParm(7) = 1
                typeDataParm(8) = 1
                parmdata(16) = "SRT"
                parmdata(4) = "Tank Length"
                parmdata(5) = "Tank Width"
                parmdata(6) = "Chute Length"
                parmdata(7) = "Chute Width"
                parmdata(8) = "Chute Height"
                L_Parm4.Text = parmdata(4) & parmdata(2)
                L_Parm5.Text = parmdata(5) & parmdata(2)
                L_Parm6.Text = parmdata(6) & parmdata(0)
                L_Parm7.Text = parmdata(7) & parmdata(0)
                L_Parm8.Text = parmdata(8) & parmdata(0)
                MaxMin(4, 1) = MaxMin(1, 2)  'max distance
                MaxMin(5, 1) = MaxMin(1, 2)  'max distance
                MaxMin(6, 1) = MaxMin(0, 2)  'max setup distance
                MaxMin(7, 1) = MaxMin(0, 2)  'max setup distance
                MaxMin(8, 1) = MaxMin(0, 2)  'max setup distance
            End If

            ' Horizontal cylinder. Length and diameter use the full range and the end radius uses
            ' the setup range, with the same parameter row layout as the other tank shapes.
            If CB_VolumeTankType.SelectedIndex = 3 Then
                TB_VolumeInfo.Visible = True
                TB_VolumeInfo.Text = "Horizontal Cylindrical Tank"
                TB_App_Used.Text = "Application: Volume in a Horizontal Cylindrical Tank"
                PB_Setup2.Image = PB_SphereEnds.Image
                L_Parm4.Visible = True
                L_Parm5.Visible = True
                L_Parm6.Visible = True
                TB_Parm4.Visible = True
                TB_Parm5.Visible = True
                TB_Parm6.Visible = True

                typeDataParm(4) = 1
                typeDataParm(5) = 1
                typeDataParm(6) = 1
                parmdata(16) = "LCT"
                parmdata(4) = "Tank Length"
                parmdata(5) = "Tank Diameter"
                parmdata(6) = "Radius of Hemi."
                L_Parm4.Text = parmdata(4) & parmdata(2)
                L_Parm5.Text = parmdata(5) & parmdata(2)
                L_Parm6.Text = parmdata(6) & parmdata(0)
                MaxMin(4, 1) = MaxMin(1, 2)  'max distance
                MaxMin(5, 1) = MaxMin(1, 2)  'max distance
                MaxMin(6, 1) = MaxMin(0, 2)  'max setup distance

            End If


            ' Spherical tank needs only the diameter, limited to the full distance range. Rows
            ' 5-10 stay hidden and their flags stay 0.
            If CB_VolumeTankType.SelectedIndex = 4 Then
                TB_VolumeInfo.Visible = True
                TB_VolumeInfo.Text = "Spherical Tank"
                TB_App_Used.Text = "Application: Volume in a Spherical Tank"
                'spherical tank
                PB_Setup2.Image = PB_Circle.Image
                L_Parm4.Visible = True
                TB_Parm4.Visible = True
                typeDataParm(4) = 1
                parmdata(4) = "Tank Diameter"
                MaxMin(4, 1) = MaxMin(1, 2)  'max distance
                parmdata(16) = "ST"
                L_Parm4.Text = parmdata(4) & parmdata(2)

            End If
        End If            'measure level from 4ma for Volume


        'setup screen for measure level from 4ma for flow
        If (CB_OutputFunction.SelectedIndex = 3) Then         'measure level from 4ma or 0va for Flow
            ' Flow mode. The view combo replaces the volume-units combo on screen, and the shared
            ' label is renamed to Flow Units.
            L_Calc_Value.Text = "Flow "
            B_Calculations.Visible = True
            L_Distance.Text = "  LEVEL "
            CB_VolumeUnitsView.Visible = True
            CB_VolumeUnits.Visible = False

            L_VolumeUnits.Text = "Flow Units"
            Call FlowUnitsCB()
            ' Rebuilds the Parshall list in the current units while keeping the user's choice. The
            ' index is saved, the 21 rows are re-added with the same count, and the index is
            ' restored. Unit indexes 0-1 (ft, in) read column 0 with " ft"; 2-3 (M, mm) read
            ' column 4 with " M". A saved -1 clears the selection.
            i = CB_Parshall.SelectedIndex
            CB_Parshall.Items.Clear()
            j = 0
            Do While j <= 20
                ' With no unit selected (-1) the first test is true, so the list falls back to
                ' feet.
                If CB_Units.SelectedIndex < 2 Then
                    CB_Parshall.Items.Add(Parshall(j, 0) & " ft")
                End If
                If CB_Units.SelectedIndex > 1 Then
                    CB_Parshall.Items.Add(Parshall(j, 4) & " M")
                End If
                j = j + 1
            Loop
            CB_Parshall.SelectedIndex = i

            ' Same save, rebuild and restore for the 16 cut-throat rows. Feet labels use columns 0
            ' and 1 (length, width); metric labels use columns 6 and 7.
            i = CB_CutThroat.SelectedIndex
            CB_CutThroat.Items.Clear()
            j = 0
            Do While j <= 15
                If CB_Units.SelectedIndex < 2 Then
                    CB_CutThroat.Items.Add(CutThroat(j, 0) & " ft (L)  " & CutThroat(j, 1) & " ft (W)")
                End If
                If CB_Units.SelectedIndex > 1 Then
                    CB_CutThroat.Items.Add(CutThroat(j, 6) & " M (L)  " & CutThroat(j, 7) & " M (W)")
                End If
                j = j + 1
            Loop
            CB_CutThroat.SelectedIndex = i

            ' The summary labels appear only when volume units, flow rate and units all have a
            ' selection. This guard keeps Items.Item from being called with -1.
            If CB_VolumeUnits.SelectedIndex > -1 And
                CB_FlowRate.SelectedIndex > -1 And
                CB_Units.SelectedIndex > -1 Then             'set flow units if all selected
                ' The flow-units text comes from CB_VolumeUnits, which stays selectable in code
                ' even though it was hidden above.
                L_FlowUnitView.Text = "Flow Units= " & Convert.ToString(CB_VolumeUnits.Items.Item(CB_VolumeUnits.SelectedIndex))
                L_FlowRateView.Text = "Flow Rate = " & Convert.ToString(CB_FlowRate.Items.Item(CB_FlowRate.SelectedIndex))
                L_UnitView.Text = "Units = " & Convert.ToString(CB_Units.Items.Item(CB_Units.SelectedIndex))


                L_FlowRateView.Visible = True
                L_FlowUnitView.Visible = True
                L_UnitView.Visible = True
            End If
            ' For flow, the full-level reading is labelled Max Flow (setup range) and the empty
            ' reading Zero Flow (nonzero-minimum setup range).
            L_MinDistance.Text = "Max Flow" & parmdata(0)
            L_MaxDistance.Text = "Zero Flow" & parmdata(1)

            ' Default flow picture. The flume, weir or equation branch below replaces it.
            PB_Setup2.Image = PB_CutThroat_Flume.Image
            BT_Totalize.Visible = True
            L_VolumeUnits.Enabled = True
            L_FlowRate.Enabled = True
            CB_VolumeUnits.Enabled = True  'enable Volume selection
            CB_VolumeUnitsView.Enabled = True
            CB_FlowRate.Enabled = True     'enable FlowRate Selection
            L_FlowType.Visible = True
            CB_FlowType.Visible = True
            TB_Equation.Visible = True
            LB_SelectYourFlow.Visible = True
            BT_Populate.Visible = True
            ' Flume family. parmdata(15) records the flow family tag ("Flume", "Weir" or
            ' "Equation") for the current setup.
            If CB_FlowType.SelectedIndex = 0 Then 'setup screen for Flume

                L_FlumeType.Visible = True
                CB_FlumeType.Visible = True
                parmdata(15) = "Flume"

                ' Parshall flume. KC is computed from a unit-dependent argument, formatted by
                ' KC_Display and parsed back to Double. This way the limit in MaxMin(4,1) and the
                ' "(0-KC)" text in parmdata(4) carry the same rounded value. The exponent limit of
                ' 2 matches its "(0-2)" label.
                If CB_FlumeType.SelectedIndex = 0 Then   'setup screen for Parshal Flume
                    TB_App_Used.Text = "Application: Flow in a Parshall Flume."
                    PB_Setup2.Image = PB_Parshall_Flume.Image
                    L_Parm4.Visible = True
                    L_Parm5.Visible = True
                    TB_Parm4.Visible = True
                    TB_Parm5.Visible = True

                    typeDataParm(4) = 1       'Constant K Distance measurement
                    typeDataParm(5) = 0
                    If CB_Units.SelectedIndex < 2 Then
                        KC = FlowTypeTime(200)
                    Else
                        KC = FlowTypeTime(40000)
                    End If
                    KC = Convert.ToDouble(KC_Display(KC))
                    MaxMin(4, 1) = KC                    'max Height --- Distance-1
                    MaxMin(5, 1) = 2                      'max exponent setup distance

                    parmdata(4) = "Constant K (0-" & KC & ")"
                    parmdata(5) = "Exponent n (0-2)"
                    L_Parm4.Text = parmdata(4)
                    ' ParmUnits(0) is not assigned in this method, so these unit labels show
                    ' whatever value it already holds.
                    L_Parm4_ft3.Text = ParmUnits(0)
                    L_Parm5.Text = parmdata(5)
                    L_Parm5_ft3.Text = ParmUnits(0)
                    ' parmdata(18) records which flume is configured, in parallel with
                    ' parmdata(17) for weirs and parmdata(19) for equations.
                    parmdata(18) = "Parshall"
                    L_Parm4_ft3.Visible = True
                    L_Parm4_ft3.Text = ParmUnits(0)
                    CB_Parshall.Visible = True
                    TB_Equation.Text = "Q=KHⁿ"
                    LB_SelectYourFlow.Text = "Select Width"

                End If

                ' Cut-throat flume: four parameters. The throat-width limit is 9 when units are
                ' feet or inches and 3 when they are meters or millimeters. The K limit comes from
                ' FlowTypeTime through KC_Display, as for the Parshall flume.
                If CB_FlumeType.SelectedIndex = 1 Then
                    TB_App_Used.Text = "Application: Flow in a Cut Throat Flume."
                    PB_Setup2.Image = PB_CutThroat_Flume.Image
                    L_Parm4.Visible = True
                    L_Parm5.Visible = True
                    L_Parm6.Visible = True
                    L_Parm7.Visible = True
                    TB_Parm4.Visible = True
                    TB_Parm5.Visible = True
                    TB_Parm6.Visible = True
                    TB_Parm7.Visible = True

                    If CB_Units.SelectedIndex < 2 Then
                        KC = FlowTypeTime(8)
                        MaxMin(6, 1) = 9                  'max Distance
                        parmdata(6) = "Throat Width "
                    Else
                        KC = FlowTypeTime(7000)
                        MaxMin(6, 1) = 3                  'max Distance
                        parmdata(6) = "Throat Width "
                    End If
                    KC = Convert.ToDouble(KC_Display(KC))
                    MaxMin(4, 1) = KC                         'max Height --- Distance-1
                    MaxMin(5, 1) = 2                      'max exponent setup distance
                    ' Exponent n2 has its own limit of 2, matching the "(0-2)" text written into
                    ' parmdata(7).
                    MaxMin(7, 1) = 2                      'max exponent distance


                    parmdata(4) = "Constant K (0-" & KC & ")"
                    parmdata(5) = "Exponent n1 (0-2)"
                    parmdata(7) = "Exponent n2 (0-2)"

                    parmdata(18) = "CutThroat"
                    L_Parm4.Text = parmdata(4)
                    L_Parm4_ft3.Text = ParmUnits(0)
                    L_Parm5.Text = parmdata(5)
                    L_Parm5_ft3.Text = ParmUnits(1)
                    L_Parm6.Text = parmdata(6) & parmdata(0)
                    L_Parm6_ft3.Text = ParmUnits(1)
                    L_Parm7.Text = parmdata(7)
                    L_Parm7_ft3.Text = ParmUnits(0)
                    ' Flags K and throat width as 1. Rows 5 and 7 (the exponents) keep the 0 from
                    ' the reset loop.
                    typeDataParm(4) = 1       'Constant K Distance
                    typeDataParm(6) = 1       'throat witdh distance
                    L_Parm4_ft3.Visible = True
                    L_Parm6_ft3.Visible = True
                    CB_CutThroat.Visible = True
                    TB_Equation.Text = "Q=KWⁿ¹Hⁿ²"
                    LB_SelectYourFlow.Text = "Select Length & Width"
                End If


            End If


            ' Weir family. TB_FlowSelect is shown to display the default K and exponents for the
            ' chosen weir. V-notch hides it again.
            If CB_FlowType.SelectedIndex = 1 Then       'Measure Weir or pipe flow
                LB_SelectYourFlow.Text = "Default Parameters"
                L_WeirType.Visible = True
                CB_WeirType.Visible = True
                TB_FlowSelect.Visible = True
                parmdata(15) = "Weir"

                ' California pipe weir. The pipe diameter is limited to the setup range, the first
                ' exponent to 2 and the second to 3. K is not flagged as a distance.
                If CB_WeirType.SelectedIndex = 0 Then    'setup screen for Calif. Pipe Weir
                    TB_App_Used.Text = "Application: Flow in a California Pipe Weir."
                    PB_Setup2.Image = PB_Pipe_Weir.Image
                    L_Parm4.Visible = True
                    L_Parm5.Visible = True
                    L_Parm6.Visible = True
                    L_Parm7.Visible = True
                    TB_Parm4.Visible = True
                    TB_Parm5.Visible = True
                    TB_Parm6.Visible = True
                    TB_Parm7.Visible = True
                    If CB_Units.SelectedIndex < 2 Then
                        KC = FlowTypeTime(20)
                        MaxMin(6, 1) = MaxMin(0, 2)                  'max Height --- Distance-1
                        parmdata(6) = "Diameter of Pipe "
                    Else
                        KC = FlowTypeTime(10000)
                        MaxMin(6, 1) = MaxMin(0, 2)                  'max Height --- Distance-1
                        parmdata(6) = "Diameter of Pipe "
                    End If
                    KC = Convert.ToDouble(KC_Display(KC))
                    MaxMin(4, 1) = KC                         'max Height --- Distance-1
                    MaxMin(5, 1) = 2                      'max exponent setup distance
                    MaxMin(7, 1) = 3

                    parmdata(4) = "Constant K (0-" & KC & ")"
                    parmdata(5) = "Exponent n1 (0-2)"
                    parmdata(7) = "Exponent n2 (0-3)"

                    parmdata(17) = "Pipe"
                    L_Parm4.Text = parmdata(4)
                    L_Parm4_ft3.Text = ParmUnits(0)
                    L_Parm5.Text = parmdata(5)
                    L_Parm5_ft3.Text = ParmUnits(0)
                    L_Parm6.Text = parmdata(6) & parmdata(0)
                    L_Parm6_ft3.Text = ParmUnits(1)
                    L_Parm7.Text = parmdata(7)
                    L_Parm7_ft3.Text = ParmUnits(0)

                    typeDataParm(4) = 0           'constant K No
                    typeDataParm(6) = 1           'pipe diameter distance

                    L_Parm4_ft3.Visible = True
                    L_Parm6_ft3.Visible = True

                    ' The feet or metric default is chosen by units index: above 1 is metric,
                    ' otherwise feet, including an unselected -1. TB_FlowSelect then shows KC as
                    ' it stands after that call.
                    TB_Equation.Text = "Q=K(H/D)ⁿ¹Dⁿ²"
                    If CB_Units.SelectedIndex > 1 Then
                        MeterToK(4680)
                    Else
                        FeetToK(8.69)
                    End If
                    TB_FlowSelect.Text = "K=" & KC & " ⁿ¹=1.88 ⁿ²=2.48"
                End If

                ' Rectangular weir with contractions. The crest length is limited to the setup
                ' range and both K and the crest length are flagged 1.
                If CB_WeirType.SelectedIndex = 1 Then    'setup screen for Rectangle W/Contr. wier
                    TB_App_Used.Text = "Application: Flow in a Rectangle W/Contr. wier"
                    PB_Setup2.Image = PB_RectC_Weir.Image
                    L_Parm4.Visible = True
                    L_Parm5.Visible = True
                    L_Parm6.Visible = True
                    TB_Parm4.Visible = True
                    TB_Parm5.Visible = True
                    TB_Parm6.Visible = True

                    If CB_Units.SelectedIndex < 2 Then
                        KC = FlowTypeTime(7)
                        MaxMin(6, 1) = MaxMin(0, 2)                  'max Height --- Distance-1
                        parmdata(6) = "Crest Length "
                    Else
                        KC = FlowTypeTime(4000)
                        MaxMin(6, 1) = MaxMin(0, 2)                  'max Height --- Distance-1
                        parmdata(6) = "Crest Length "
                    End If
                    KC = Convert.ToDouble(KC_Display(KC))
                    MaxMin(4, 1) = KC                         'max Height --- Distance-1
                    MaxMin(5, 1) = 2                      'max exponent setup distance

                    parmdata(4) = "Constant K (0-" & KC & ")"
                    parmdata(5) = "Exponent n (0-2)"
                    typeDataParm(4) = 1     'constant K yes
                    typeDataParm(6) = 1     'Crest Lengh yes
                    parmdata(17) = "Rect.w/C"
                    L_Parm4.Text = parmdata(4)
                    L_Parm4_ft3.Text = ParmUnits(0)
                    L_Parm5.Text = parmdata(5)
                    L_Parm5_ft3.Text = ParmUnits(0)
                    L_Parm6.Text = parmdata(6) & parmdata(0)
                    L_Parm6_ft3.Text = ParmUnits(1)
                    L_Parm4_ft3.Visible = True
                    L_Parm6_ft3.Visible = True

                    TB_Equation.Text = "Q=K(L-0.2H)Hⁿ"
                    If CB_Units.SelectedIndex > 1 Then
                        MeterToK(1838)
                    Else
                        FeetToK(3.33)
                    End If
                    TB_FlowSelect.Text = "K=" & KC & " ⁿ=1.500"

                End If

                ' Shared setup for weir indexes 2 and above. Generic labels are shown first and
                ' then overwritten by the index 2-4 sub-branches. An index above 4 would get only
                ' this generic part.
                If CB_WeirType.SelectedIndex > 1 Then      'default set up for 3-5 weir types
                    L_Parm4.Visible = True
                    L_Parm5.Visible = True
                    TB_Parm4.Visible = True
                    TB_Parm5.Visible = True
                    parmdata(4) = "Constant K"
                    parmdata(5) = "Exponent n"
                    L_Parm4.Text = parmdata(4)
                    L_Parm5.Text = parmdata(5)
                    typeDataParm(4) = 0           'constant K No
                    L_Parm4_ft3.Visible = True
                    ' Rectangular weir without contractions. It matches the contracted weir except
                    ' that K is flagged 0 and the equation has no end-contraction term.
                    If CB_WeirType.SelectedIndex = 2 Then       'setup screen for Rectangle W/O Contr. wier
                        TB_App_Used.Text = "Application: Flow in a Rectangle W/O Contr. wier"
                        PB_Setup2.Image = PB_Rect_Weir.Image
                        If CB_Units.SelectedIndex < 2 Then
                            KC = FlowTypeTime(7)
                            MaxMin(6, 1) = MaxMin(0, 2)                  'max Height --- Distance-1
                            parmdata(6) = "Crest Length "

                        Else
                            KC = FlowTypeTime(4000)
                            MaxMin(6, 1) = MaxMin(0, 2)                  'max Height --- Distance-1
                            parmdata(6) = "Crest Length "
                        End If
                        KC = Convert.ToDouble(KC_Display(KC))
                        MaxMin(4, 1) = KC                         'max Height --- Distance-1
                        MaxMin(5, 1) = 2                      'max exponent setup distance

                        parmdata(4) = "Constant K (0-" & KC & ")"
                        parmdata(5) = "Exponent n (0-2)"
                        typeDataParm(4) = 0           'constant K No
                        typeDataParm(6) = 1           'Crest Lengh yes
                        L_Parm4.Text = parmdata(4)
                        L_Parm4_ft3.Text = ParmUnits(0)
                        L_Parm5.Text = parmdata(5)
                        L_Parm5_ft3.Text = ParmUnits(0)
                        L_Parm6.Text = parmdata(6) & parmdata(0)
                        L_Parm6_ft3.Text = ParmUnits(1)
                        parmdata(17) = "Rect."

                        L_Parm6_ft3.Visible = True
                        TB_Equation.Text = "Q=KLHⁿ"
                        If CB_Units.SelectedIndex > 1 Then
                            MeterToK(1838)
                        Else
                            FeetToK(3.33)
                        End If
                        TB_FlowSelect.Text = "K=" & KC & " ⁿ=1.500"
                        L_Parm6.Visible = True
                        TB_Parm6.Visible = True
                    End If

                    ' Trapezoidal weir. It uses the same crest-length limits and units as the
                    ' rectangular weir, with a different default K passed to FeetToK or MeterToK.
                    If CB_WeirType.SelectedIndex = 3 Then       'setup screen for Trapezoidal
                        PB_Setup2.Image = PB_Trap_Weir.Image
                        TB_App_Used.Text = "Application: Flow in a Trapezoidal Wier."
                        If CB_Units.SelectedIndex < 2 Then
                            KC = FlowTypeTime(7)
                            MaxMin(6, 1) = MaxMin(0, 2)                  'max Height --- Distance-1
                            parmdata(6) = "Crest Length "

                        Else
                            KC = FlowTypeTime(4000)
                            MaxMin(6, 1) = MaxMin(0, 2)                  'max Height --- Distance-1
                            parmdata(6) = "Crest Length "
                        End If
                        KC = Convert.ToDouble(KC_Display(KC))
                        MaxMin(4, 1) = KC                         'max Height --- Distance-1
                        MaxMin(5, 1) = 2                      'max exponent setup distance

                        parmdata(4) = "Constant K (0-" & KC & ")"
                        parmdata(5) = "Exponent n (0-2)"
                        L_Parm4.Text = parmdata(4)
                        L_Parm4_ft3.Text = ParmUnits(0)
                        L_Parm5.Text = parmdata(5)
                        L_Parm5_ft3.Text = ParmUnits(0)
                        L_Parm6.Text = parmdata(6) & parmdata(0)
                        L_Parm6_ft3.Text = ParmUnits(1)
                        typeDataParm(4) = 0           'constant K No
                        typeDataParm(6) = 1           'Crest Lengh yes
                        parmdata(17) = "Trap."

                        L_Parm6_ft3.Visible = True
                        TB_Equation.Text = "Q=KLHⁿ"
                        L_Parm6.Visible = True
                        TB_Parm6.Visible = True
                        L_Parm6_ft3.Text = ParmUnits(1)

                        'Q=KLH^1.5
                        'K=3.367   n2=1.5 
                        If CB_Units.SelectedIndex > 1 Then
                            MeterToK(1859)
                        Else
                            FeetToK(3.367)
                        End If
                        TB_FlowSelect.Text = "K=" & KC & " ⁿ=1.500"

                    End If

                    If CB_WeirType.SelectedIndex = 4 Then       'setup screen for  V Notch
                        TB_App_Used.Text = "Application: Flow in a V-Notch wier."
                        PB_Setup2.Image = PB_Triangle_weir.Image
                        CB_VNotch.Visible = True
                        TB_Equation.Text = "Q=KHⁿ"

                        If CB_Units.SelectedIndex < 2 Then
                            KC = FlowTypeTime(4.5)
                        Else
                            KC = FlowTypeTime(2500)
                        End If
                        KC = Convert.ToDouble(KC_Display(KC))
                        MaxMin(4, 1) = KC                         'max Height --- Distance-1
                        MaxMin(5, 1) = 3                      'max exponent setup distance
                        parmdata(4) = "Constant K (0-" & KC & ")"
                        parmdata(5) = "Exponent n (0-3)"
                        parmdata(17) = "V Notch"

                        L_Parm4.Text = parmdata(4)
                        L_Parm4_ft3.Text = ParmUnits(0)
                        L_Parm5.Text = parmdata(5)
                        L_Parm5_ft3.Text = ParmUnits(0)


                        TB_FlowSelect.Visible = False
                        LB_SelectYourFlow.Text = "Select Degree of Weir"
                        ' The default K comes from the VNotch table row for the selected angle:
                        ' column 3 for metric units, column 1 for feet. With no angle selected,
                        ' the call is skipped and KC keeps the value passed through KC_Display
                        ' above.
                        If CB_VNotch.SelectedIndex >= 0 Then
                            If CB_Units.SelectedIndex > 1 Then
                                MeterToK(VNotch(CB_VNotch.SelectedIndex, 3))
                            Else
                                FeetToK(VNotch(CB_VNotch.SelectedIndex, 1))
                            End If
                        End If
                    End If

                End If
            End If

            ' Equation family. The list button and caption shown for flumes and weirs are hidden
            ' again, because the user enters every coefficient directly.
            If CB_FlowType.SelectedIndex = 2 Then       'Measure Equation flow
                PB_Setup2.Image = PB_Equation.Image
                L_Equation.Visible = True
                CB_Equation.Visible = True
                BT_Populate.Visible = False
                LB_SelectYourFlow.Visible = False
                parmdata(15) = "Equation"
                'Measure Equation screen
                If CB_Equation.SelectedIndex = 0 Then         'Measure level from 4ma or 0va for flow using Q=KH^n
                    TB_App_Used.Text = "Application: Flow using Equation Q=KHⁿ."
                    L_Parm4.Visible = True
                    L_Parm5.Visible = True
                    TB_Parm4.Visible = True
                    TB_Parm5.Visible = True
                    typeDataParm(4) = 0
                    ' 10.0 ^ 308.0 is 1e308, close to the largest finite Double, so these upper
                    ' limits are effectively open.
                    MaxMin(4, 1) = 10.0 ^ 308.0  'Constant K min
                    MaxMin(5, 1) = 10.0 ^ 308.0  'Exponent n
                    parmdata(4) = "Constant K (0-10e308)"
                    parmdata(5) = "Exponent n (0-10e308)"
                    parmdata(19) = "Q=KHⁿ"
                    L_Parm4.Text = parmdata(4)
                    L_Parm4_ft3.Text = ParmUnits(0)
                    L_Parm5.Text = parmdata(5)
                    L_Parm5_ft3.Text = ParmUnits(0)
                    L_Parm4_ft3.Visible = True
                    TB_Equation.Text = "Q=KHⁿ"

                End If
                ' Q=KLHⁿ adds a length parameter in row 6, flagged as a distance (1) and labelled
                ' with the length unit ParmUnits(1).
                If CB_Equation.SelectedIndex = 1 Then         'Measure level from 4ma for flow using Q=KLH^n
                    TB_App_Used.Text = "Application: Flow using Equation Q=KLHⁿ."
                    L_Parm4.Visible = True
                    L_Parm5.Visible = True
                    L_Parm6.Visible = True
                    TB_Parm4.Visible = True
                    TB_Parm5.Visible = True
                    TB_Parm6.Visible = True

                    MaxMin(4, 1) = 10.0 ^ 308.0  'Constant K min
                    MaxMin(5, 1) = 10.0 ^ 308.0  'Exponent n
                    MaxMin(6, 1) = 10.0 ^ 308.0  'Length
                    parmdata(4) = "Constant K (0-10e308)"
                    parmdata(5) = "Exponent n (0-10e308)"
                    parmdata(6) = "Length (0-10e308)"
                    parmdata(19) = "Q=KLHⁿ"
                    typeDataParm(4) = 0             'Constant K No
                    typeDataParm(6) = 1             'lengh yes
                    L_Parm4.Text = parmdata(4)
                    L_Parm4_ft3.Text = ParmUnits(0)
                    L_Parm5.Text = parmdata(5)
                    L_Parm5_ft3.Text = ParmUnits(0)
                    L_Parm6.Text = parmdata(6)
                    L_Parm6_ft3.Text = ParmUnits(1)

                    L_Parm4_ft3.Visible = True
                    L_Parm6_ft3.Visible = True
                    TB_Equation.Text = "Q=KLHⁿ"


                End If
                ' Q=K(L-XH)Hⁿ adds the constant X in row 7. Both flags 4 and 6 are 0 here, so none
                ' of its parameters is marked as a distance.
                If CB_Equation.SelectedIndex = 2 Then         'Measure level from 4ma for flow using Q=K(L-XH)H^n
                    TB_App_Used.Text = "Application: Flow using Equation Q=K[L-XH]Hⁿ."
                    L_Parm4.Visible = True
                    L_Parm5.Visible = True
                    L_Parm6.Visible = True
                    L_Parm7.Visible = True
                    TB_Parm4.Visible = True
                    TB_Parm5.Visible = True
                    TB_Parm6.Visible = True
                    TB_Parm7.Visible = True

                    MaxMin(4, 1) = 10.0 ^ 308.0  'Constant K min
                    MaxMin(5, 1) = 10.0 ^ 308.0  'Exponent n

                    MaxMin(6, 1) = 10.0 ^ 308.0  'Length
                    MaxMin(7, 1) = 10.0 ^ 308.0  'Constant X
                    parmdata(4) = "Constant K (0-10e308)"
                    parmdata(5) = "Exponent n (0-10e308)"
                    parmdata(6) = "Length (0-10e308)"
                    parmdata(7) = "Constant X (0-10e308)"
                    parmdata(19) = "Q=K(L-XH)Hⁿ"
                    typeDataParm(4) = 0               'Constant K No
                    typeDataParm(6) = 0               'length no
                    L_Parm4.Text = parmdata(4)
                    L_Parm4_ft3.Text = ParmUnits(0)
                    L_Parm5.Text = parmdata(5)
                    L_Parm5_ft3.Text = ParmUnits(0)
                    L_Parm6.Text = parmdata(6)
                    L_Parm6_ft3.Text = ParmUnits(1)
                    L_Parm7.Text = parmdata(7)
                    L_Parm7_ft3.Text = ParmUnits(0)

                    L_Parm4_ft3.Visible = True
                    L_Parm6_ft3.Visible = True
                    L_Parm7_ft3.Visible = True
                    TB_Equation.Text = "Q=K(L-XH)Hⁿ"
                End If
                ' Q=K(H/D)ⁿ¹Dⁿ² uses four rows: K, n1, D and n2. D is labelled with the length
                ' unit but flagged 0.
                If CB_Equation.SelectedIndex = 3 Then         'Measure level from 4ma for flow using Q=K*(H/D)^n1*D^n2
                    TB_App_Used.Text = "Application: Flow using Equation Q=K(H/D)ⁿ¹Dⁿ²."
                    L_Parm4.Visible = True
                    L_Parm5.Visible = True
                    L_Parm6.Visible = True
                    L_Parm7.Visible = True
                    TB_Parm4.Visible = True
                    TB_Parm5.Visible = True
                    TB_Parm6.Visible = True
                    TB_Parm7.Visible = True

                    MaxMin(4, 1) = 10.0 ^ 308.0  'Constant K min
                    MaxMin(5, 1) = 10.0 ^ 308.0  'Exponent n1

                    MaxMin(6, 1) = 10.0 ^ 308.0  'Constant D
                    MaxMin(7, 1) = 10.0 ^ 308.0  'Exponent n2
                    parmdata(4) = "Constant K (0-10e308)"
                    parmdata(5) = "Exponent n1 (0-10e308)"
                    parmdata(6) = "Constant D (0-10e308)"
                    parmdata(7) = "Exponent n2 (0-10e308)"
                    parmdata(19) = "Q=K(H/D)ⁿ¹Dⁿ²"
                    typeDataParm(4) = 0                  'constant K no dist
                    typeDataParm(6) = 0                  'Diameter
                    L_Parm4.Text = parmdata(4)
                    L_Parm4_ft3.Text = ParmUnits(0)
                    L_Parm5.Text = parmdata(5)
                    L_Parm5_ft3.Text = ParmUnits(0)
                    L_Parm6.Text = parmdata(6)
                    L_Parm6_ft3.Text = ParmUnits(1)
                    L_Parm7.Text = parmdata(7)
                    L_Parm7_ft3.Text = ParmUnits(0)

                    L_Parm4_ft3.Visible = True
                    L_Parm6_ft3.Visible = True

                    TB_Equation.Text = "Q=K(H/D)ⁿ¹Dⁿ²"
                End If

            End If                      'end of cb_Flow=0

        End If                          'end of Meas_Level_Flow



        'Setup Linearization Table screen
        If (CB_OutputFunction.SelectedIndex = 4) Then         'measure Linearization Table
            ' Linearization table. The distance column header follows the units selection; with no
            ' units selected, the header stays unchanged.
            TB_App_Used.Text = "Application: Linearization Table"
            BT_Totalize.Visible = True
            L_Distance.Text = "  LEVEL "
            PB_Setup2.Image = PB_LinearTable.Image

            L_MinDistance.Text = "Max Distance" & parmdata(0)
            L_MaxDistance.Text = "Zero Distance" & parmdata(1)
            L_LinearTable.Visible = True
            If CB_Units.SelectedIndex = 0 Then                  'feet
                ' Columns(1) is the second grid column, so the strapping grid needs at least two
                ' columns here.
                DGV_Strapping.Columns(1).HeaderText = "Distance (ft)"
            End If
            If CB_Units.SelectedIndex = 1 Then                  'inches
                DGV_Strapping.Columns(1).HeaderText = "Distance (in)"
            End If
            If CB_Units.SelectedIndex = 2 Then                  'meters
                DGV_Strapping.Columns(1).HeaderText = "Distance (M)"
            End If
            If CB_Units.SelectedIndex = 3 Then                 'millimeters
                DGV_Strapping.Columns(1).HeaderText = "Distance (mm)"
            End If
            ' Shows the grid and its zero and default buttons. The grid ends up enabled, because
            ' the second assignment below comes last.
            L_DataGridSetup.Visible = True
            DGV_Strapping.Visible = True
            BT_DataGridZero.Visible = True
            BT_DataGridDefault.Visible = True
            DGV_Strapping.Enabled = False
            BT_DataGridZero.Visible = True
            BT_Populate.Visible = False
            DGV_Strapping.Enabled = True
        End If

        ' These checks read CB_OutputFunction_View, not CB_OutputFunction, and override the enable
        ' states set by the branches. For example, a view index of 0, 1 or -1 disables the volume
        ' and flow controls even in flow mode.
        If (CB_OutputFunction_View.SelectedIndex < 2) Then
            L_VolumeUnits.Enabled = False
            L_FlowRate.Enabled = False
            CB_VolumeUnits.Enabled = False
            CB_FlowRate.Enabled = False
        End If

        ' View index 2 enables only the volume units. The flow-rate controls keep the state left
        ' by earlier steps.
        If (CB_OutputFunction_View.SelectedIndex = 2) Then
            L_VolumeUnits.Enabled = True
            CB_VolumeUnits.Enabled = True

        End If

        ' Indexes 3 and above enable every volume and flow control. Index 5 passes this test too
        ' and is then disabled again by the next block.
        If (CB_OutputFunction_View.SelectedIndex >= 3) Then
            L_VolumeUnits.Enabled = True
            L_FlowRate.Enabled = True
            CB_VolumeUnits.Enabled = True
            CB_VolumeUnitsView.Enabled = True
            CB_FlowRate.Enabled = True
        End If

        ' Submersible replacement overrides the labels, readout title, enable states and picture
        ' set by the branches above, because it runs after them.
        If (CB_OutputFunction_View.SelectedIndex = 5) Then    'submersible replacement set graph to max 100% fro 4-20ma call it Meas_Submersible
            TB_App_Used.Text = "Application: Submersible Replacement"
            L_MinDistance.Text = "Submersible Range" & parmdata(0)
            L_MaxDistance.Text = "Depth Distance" & parmdata(1)
            L_Distance.Text = "  LEVEL "
            L_FlowRate.Enabled = False
            L_VolumeUnits.Enabled = False
            CB_VolumeUnits.Enabled = False
            CB_VolumeUnitsView.Enabled = False
            CB_FlowRate.Enabled = False
            PB_Setup2.Image = PB_Submersible.Image
        End If

        ' PB_Setup1 mirrors the final PB_Setup2 image. Whichever step set it last wins, including
        ' the submersible override.
        PB_Setup1.Image = PB_Setup2.Image

    End Sub

End Class
