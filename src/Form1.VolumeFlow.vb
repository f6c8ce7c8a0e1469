' Turns the readings held in DataGridView2 into the distance, volume or flow text, the
' temperature, the fail-safe markers and the bar graph on the form. The CB_OutputFunction
' selection decides which of these are shown. ShowVolume is the entry point: it reads the grid and
' calls LevelVolFlow to put a level through a tank shape or flow equation. It then calls
' VolumeCalc to reach the chosen volume unit and to set the shared ParmUnits(3) and flowString
' labels, and ShowFlow to fill the rate table. The shared values VolFlow, VolFlowTotal, VT and
' DistM carry results between these steps, so VolFlow must be set before ShowFlow runs.
Imports System.Math
Imports System.Convert


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refreshes the main screen from the latest grid values. The output-function index picks the
    ''' branch: 0 shows distance, 1 shows level against the max-minus-min span, 2 shows tank volume,
    ''' 3 shows flow, 4 shows volume flow against the LinearTable maximum, and 5 shows level against
    ''' the max distance.
    ''' </summary>
    Sub ShowVolume()
        Dim DistD, DistVolumeT As String
        Dim d0, d1 As Double
        Dim DistVText As String = "0"


        ' DistRaw keeps the raw count for the fail-safe tests below; DistM and DistD hold the same
        ' reading in client units, as a number and as text.
        DistRaw = (DataGridView2.Rows(2).Cells(3).Value)
        DistM = CountToUnit(unit, DataGridView2.Rows(2).Cells(3).Value)          'get level in meters from count
        DistD = (DecimalPlace(unit, DistM))                                      'format level in client units

        Dim DistVolumeD As Double
        Dim DistVolume As Double = (Convert.ToDouble(TB_MaxDistance_View.Text) - Convert.ToDouble(TB_MinDistance_View.Text))
        TempV = DataGridView2.Rows(0).Cells(3).Value
        TB_420.Text = "4-20 mA= " & DataGridView2.Rows(6).Cells(3).Value       'show current for "mA mode"
        DistV = DataGridView2.Rows(4).Cells(3).Value

        ' Cleared on every pass, so the LOE markers only show while the current reading is in
        ' fail-safe.
        FailSafeHold = 0
        ' Mode 0 shows the distance and flags fail-safe when the raw count reaches the limit in
        ' DataGridView1 row 20. Other modes flag it on a raw count of exactly 1 and show the limit
        ' minus the reading instead, e.g. a 5000-count limit and a 1200-count reading give the
        ' units for 3800 counts.
        If CB_OutputFunction.SelectedIndex = 0 Then
            DistVolumeT = DistD
            If (DistRaw >= DataGridView1.Rows(20).Cells(3).Value) Then FailSafeHold = 1    'set flag failsafe condition
        Else
            If DistRaw = 1 Then FailSafeHold = 1
            DistVolumeT = (DecimalPlace(unit, (CountToUnit(unit, DataGridView1.Rows(20).Cells(3).Value - (DataGridView2.Rows(2).Cells(3).Value)))))

        End If
        ' Readings below 1 show "0", because the "####" pattern prints no digits for zero.
        If (DistV < 1.0) Then
            DistVText = "0"
        Else

            DistVText = Format(DistV, "####")                                  'rounds and converts to a string
        End If

        ' Only modes 2 to 4 have this text: modes 2 and 4 label it as volume, and mode 3 labels it
        ' as flow with whatever rate suffix VolumeCalc last put in flowString. Other modes show
        ' NA.
        If CB_OutputFunction.SelectedIndex > 1 AndAlso CB_OutputFunction.SelectedIndex < 5 Then
            If CB_OutputFunction.SelectedIndex = 2 Or CB_OutputFunction.SelectedIndex = 4 Then
                If (CB_VolumeUnits.SelectedIndex = 0) Then TB_DistanceV.Text = "Volume = " + DistVText + " ft³ "
                If (CB_VolumeUnits.SelectedIndex = 1) Then
                    ' DistV is only shown to three decimals here; the value itself is not scaled.
                    DistVText = Format(DistV, "###0.000") 'convert from ft³ to MILL ft³
                    TB_DistanceV.Text = "Volume = " + DistVText + " M.ft³ "
                End If
                If (CB_VolumeUnits.SelectedIndex = 2) Then TB_DistanceV.Text = "Volume = " + DistVText + " Gallons "
                If (CB_VolumeUnits.SelectedIndex = 3) Then TB_DistanceV.Text = "Volume = " + DistVText + " M³ "
                If (CB_VolumeUnits.SelectedIndex = 4) Then TB_DistanceV.Text = "Volume = " + DistVText + " L "
            Else
                If (CB_VolumeUnits.SelectedIndex = 0) Then TB_DistanceV.Text = "Flow = " + DistVText + " ft³ " + flowString
                If (CB_VolumeUnits.SelectedIndex = 1) Then TB_DistanceV.Text = "Flow = " + DistVText + " M.Gallons " + flowString
                If (CB_VolumeUnits.SelectedIndex = 2) Then TB_DistanceV.Text = "Flow = " + DistVText + " Gallons " + flowString
                If (CB_VolumeUnits.SelectedIndex = 3) Then TB_DistanceV.Text = "Flow = " + DistVText + " M³ " + flowString
                If (CB_VolumeUnits.SelectedIndex = 4) Then TB_DistanceV.Text = "Flow = " + DistVText + " L " + flowString
            End If
        Else
            TB_DistanceV.Text = "Volume = NA"
        End If

        ' TempCF = 1 switches to Fahrenheit, e.g. 25 C gives 1.8*25+32 = 77 F.
        If TempCF = 1 Then
            TB_Temperature.Text = "Temperature = " + Format((1.8 * TempV + 32), "0") + " F"
        Else
            TB_Temperature.Text = "Temperature = " + Format(TempV, "0") + " C"
        End If

        DistanceMP.Text = DistD
        If FailSafeHold = 1 Then
            TB_DistanceT_LOE.Visible = True
            DistanceMP_LOE.Visible = True
        Else
            TB_DistanceT_LOE.Visible = False
            DistanceMP_LOE.Visible = False
        End If
        ' Each unit index has its own suffix; an index outside 0 to 3 leaves TB_DistanceT
        ' unchanged.
        If (CB_Units.SelectedIndex = 0) Then TB_DistanceT.Text = "Distance = " + DistVolumeT + " ft"
        If (CB_Units.SelectedIndex = 1) Then TB_DistanceT.Text = "Distance = " + DistVolumeT + " in"
        If (CB_Units.SelectedIndex = 2) Then TB_DistanceT.Text = "Distance = " + DistVolumeT + " Meters"
        If (CB_Units.SelectedIndex = 3) Then TB_DistanceT.Text = "Distance = " + DistVolumeT + " mm"
        ' Mode 1: full scale is max minus min in distance units, with decimals chosen per unit,
        ' and the bar tracks DistM against it.
        If CB_OutputFunction.SelectedIndex = 1 Then
            If (CB_Units.SelectedIndex = 0) Then TB_VolumeTotal.Text = "Full Level = " + Format(Convert.ToDouble(TB_MaxDistance.Text) - Convert.ToDouble(TB_MinDistance.Text), "##.00") + " " + L_DistUnits.Text
            If (CB_Units.SelectedIndex = 1) Then TB_VolumeTotal.Text = "Full Level = " + Format(Convert.ToDouble(TB_MaxDistance.Text) - Convert.ToDouble(TB_MinDistance.Text), "#.0") + " " + L_DistUnits.Text
            If (CB_Units.SelectedIndex = 2) Then TB_VolumeTotal.Text = "Full Level = " + Format(Convert.ToDouble(TB_MaxDistance.Text) - Convert.ToDouble(TB_MinDistance.Text), "##.000") + " Meters"
            If (CB_Units.SelectedIndex = 3) Then TB_VolumeTotal.Text = "Full Level = " + Format(Convert.ToDouble(TB_MaxDistance.Text) - Convert.ToDouble(TB_MinDistance.Text), "##") + " " + L_DistUnits.Text
            LB_VolumeBar.Text = DecimalPlace(unit, DistM)
            VT = Convert.ToDouble(TB_MaxDistance.Text) - Convert.ToDouble(TB_MinDistance.Text)
            DistVolumeD = DistM
        End If
        If CB_OutputFunction.SelectedIndex = 2 Or CB_OutputFunction.SelectedIndex = 3 Then
            VolFlow = LevelVolFlow(DistM)
            ' The same shape or equation evaluated at the full span gives the full-scale value
            ' that the bar graph uses as 100%.
            VolFlowTotal = LevelVolFlow(DistVolume)
        End If
        ' Mode 4: VolumeCalc leaves the span unscaled here but sets ParmUnits(3) and flowString.
        ' VT is the largest column-2 value among the 32 LinearTable rows, raised to span + 1 when
        ' the span is bigger. The bar value is the volume in grid row 4.
        If CB_OutputFunction.SelectedIndex = 4 Then ' Volume flow
            DistVolume = VolumeCalc(DistVolume, CB_VolumeUnits.SelectedIndex)
            DistVolumeD = DistVolume
            VT = 0
            For CT As Integer = 0 To 31
                If LinearTable(CT, 2) > VT Then
                    VT = LinearTable(CT, 2)
                End If
            Next
            If DistVolumeD > VT Then VT = DistVolumeD + 1
            VolFlow = Convert.ToDouble(DataGridView2.Rows(4).Cells(3).Value)
            DistVolumeD = VolFlow
            VolFlowTotal = VT
            ' ShowFlow reads the shared VolFlow, so this call has to stay after VolFlow is set
            ' above.
            If P_FlowShowAll.Visible = True Then ShowFlow()
            LB_VolumeBar.Text = Format(VolFlow, "0000")
            TB_VolumeTotal.Text = "Table Full Volume = " + Format(VT, "0000") + ParmUnits(3)

        End If
        ' Mode 5: full scale is the max distance alone, not the span; the four unit branches build
        ' the same text.
        If CB_OutputFunction.SelectedIndex = 5 Then ' level
            If CB_Units.SelectedIndex = 0 Then TB_VolumeTotal.Text = "Full Level = " + TB_MaxDistance.Text + " " + L_DistUnits.Text
            If CB_Units.SelectedIndex = 1 Then TB_VolumeTotal.Text = "Full Level = " + TB_MaxDistance.Text + " " + L_DistUnits.Text
            If CB_Units.SelectedIndex = 2 Then TB_VolumeTotal.Text = "Full Level = " + TB_MaxDistance.Text + " " + L_DistUnits.Text
            If CB_Units.SelectedIndex = 3 Then TB_VolumeTotal.Text = "Full Level = " + TB_MaxDistance.Text + " " + L_DistUnits.Text
            LB_VolumeBar.Text = DecimalPlace(unit, DistM)
            VT = (Convert.ToDouble(TB_MaxDistance.Text))
            DistVolumeD = DistM
        End If

        ' Mode 2: LevelVolFlow returned ft³, so both the reading and the full scale go through
        ' VolumeCalc. M.ft³ (index 1) shows three decimals, and other units show whole numbers.
        If CB_OutputFunction.SelectedIndex = 2 Then 'Volume
            DistVolumeD = VolumeCalc(VolFlow, CB_VolumeUnits.SelectedIndex)
            If CB_VolumeUnits.SelectedIndex = 1 Then
                LB_VolumeBar.Text = Format(DistVolumeD, "0.000")
                VT = VolumeCalc(VolFlowTotal, CB_VolumeUnits.SelectedIndex)
                TB_VolumeTotal.Text = "Full Volume = " + Format(VT, "0.000") + ParmUnits(3)
            Else

                LB_VolumeBar.Text = Format(DistVolumeD, "0000")
                VT = VolumeCalc(VolFlowTotal, CB_VolumeUnits.SelectedIndex)
                TB_VolumeTotal.Text = "Full Volume = " + Format(VT, "0000") + ParmUnits(3)
            End If
        End If

        ' Mode 3: VolumeCalc scales nothing in this mode, but it sets ParmUnits(3) and flowString
        ' before the total text uses them.
        If CB_OutputFunction.SelectedIndex = 3 Then '  flow rate
            DistVolume = VolumeCalc(DistVolume, CB_VolumeUnits.SelectedIndex)
            LB_VolumeBar.Text = Format(VolFlow, "0000")
            TB_VolumeTotal.Text = "Full Flow = " + Format(VolFlowTotal, "0000") + ParmUnits(3) + flowString
            DistVolumeD = VolFlow
            VT = VolFlowTotal
        End If
        ' The bar is 257 px tall, and P_Bar_Back covers its empty part, so the panel shrinks as
        ' the value rises. LB_VolumeBar follows the top of the fill. Mode 0 leaves the bar as it
        ' was.
        If CB_OutputFunction.SelectedIndex > 0 Then  'modify display of bargraph on mimic screen
            If (DistVolumeD > 0) Then
                LabelsUpdate()
                ' Passing both DistVolumeD > 0 and DistVolumeD < VT means VT is positive before
                ' the divisions below.
                If DistVolumeD < VT Then
                    If P_FlowShowAll.Visible = True Then ShowFlow()
                    ' For example, 50 against a VT of 100 gives d0 = Int(128.5) = 128, so the back
                    ' panel is 129 high, and d1 = Int(126.5) + 31 = 157 for the label.
                    d0 = Int(DistVolumeD / VT * 257) 'calculate size of bar graph panel
                    If DistVolumeD > 0 Then
                        d1 = Int(255 - (DistVolumeD / VT * 257)) + 31 'calculate location of bar graph number box
                    Else
                        d1 = 259
                    End If
                    ' The clamps keep the label between y 40 and 257 and the panel height between
                    ' 0 and 257.
                    If d1 < 40 Then d1 = 40
                    If d1 > 257 Then d1 = 257
                    If d0 < 0 Then d0 = 0
                    If d0 > 257 Then d0 = 257
                    P_Bar_Back.Size = New System.Drawing.Size(100, 257 - d0) 'set location and size of bar graph panel
                    LB_VolumeBar.Location = New System.Drawing.Point(390, d1)

                Else
                    If P_FlowShowAll.Visible = True Then ShowFlow()
                    ' At or above full scale the bar shows as full, with a 2 px back panel and the
                    ' label at the top.
                    LB_VolumeBar.Location = New System.Drawing.Point(390, 35)
                    P_Bar_Back.Size = New System.Drawing.Size(100, 2) 'set location and size of bar graph panel

                End If

            Else
                ' Zero or negative values show an empty bar, with the label at the bottom.
                LB_VolumeBar.Location = New System.Drawing.Point(390, 259)
                P_Bar_Back.Size = New System.Drawing.Size(100, 258) 'set location and size of bar graph panel

            End If

        End If
        ' Empty level text becomes "0" before it goes to mACal with the row 4 grid value.
        If DistD = "" Then DistD = "0"
        If DistVolumeT = "" Then DistVolumeT = "0"
        mACal(DistD, DistV)
    End Sub

    ''' <summary>
    ''' Puts a level in the chosen units through the tank shape (Volume, giving ft³) or the flume,
    ''' weir or equation (Flow) set on App.Setup. ShowVolume uses it for the reading and the span,
    ''' and To on the Calculations panel for the level typed in. DistM and VolFlow here are the
    ''' function's own, not Module3's.
    ''' </summary>
    Function LevelVolFlow(ByVal DistM As Double) As Double
        Dim d0, d1, d2, d3, d4, d6 As Double
        Dim VolFlow As Double
        ' Level and tank dimensions are put into feet before the tank-shape functions; ShowVolume
        ' takes the result to the chosen volume unit.
        If CB_OutputFunction.SelectedIndex = 2 Then ' Volume
            ' Level and dimension boxes go through unittofeet with the current unit code; the
            ' boxes are passed as text.
            DistM = unittofeet(unit, DistM)

            d0 = unittofeet(unit, TB_Parm4.Text) 'parameter "a" or "bottom dia" in feet
            d1 = unittofeet(unit, TB_Parm5.Text) 'parameter "H1" or "cone height" in feet
            d2 = unittofeet(unit, TB_Parm6.Text) 'parameter "D1" or "top dia" in feet
            d3 = unittofeet(unit, TB_Parm7.Text) 'parameter "H2" in feet
            d4 = unittofeet(unit, TB_Parm8.Text) 'parameter "D2" in feet

            ' These are separate If tests, so a tank index outside 0 to 4 leaves VolFlow at 0.
            If CB_VolumeTankType.SelectedIndex = 0 Then                           'pyramidal hopper bottom tank
                VolFlow = SCTWHB(DistM, d0, d1)
            End If
            If CB_VolumeTankType.SelectedIndex = 1 Then                           'conical hopper bottom tank
                VolFlow = SCTWCB(DistM, d0, d1, d2)
            End If
            If CB_VolumeTankType.SelectedIndex = 2 Then                           'rectangular transition tank
                VolFlow = SRT(DistM, d0, d1, d2, d3, d4)
            End If
            If CB_VolumeTankType.SelectedIndex = 3 Then                           'horizontal cylindrical tank
                ' HCT takes d1 before d0, unlike the other shapes.
                VolFlow = HCT(DistM, d1, d0, d2)
            End If
            If CB_VolumeTankType.SelectedIndex = 4 Then                           'spherical
                VolFlow = ST(DistM, d0)
            End If

        End If
        ' The flow equations get the level and TB_Parm6 in feet or meters: inches are divided by
        ' 12 (18 in gives 1.5 ft) and mm by 1000, while feet and meters pass through. TB_Parm4, 5
        ' and 7 go in as typed.
        If CB_OutputFunction.SelectedIndex = 3 Then 'flow
            d6 = Convert.ToDouble(TB_Parm6.Text)
            If CB_Units.SelectedIndex = 1 Then
                DistM = DistM / 12 'convert from inches to feet
                d6 = Convert.ToDouble(TB_Parm6.Text) / 12 'convert from inches to feet
            End If
            If CB_Units.SelectedIndex = 3 Then
                DistM = DistM / 1000 'convert from mm to meters
                d6 = Convert.ToDouble(TB_Parm6.Text) / 1000 'convert from mm to meters
            End If
            If (CB_FlowType.SelectedIndex = 0) Then 'flume
                If (CB_FlumeType.SelectedIndex = 0) Then
                    VolFlow = Equation1(DistM, TB_Parm4.Text, TB_Parm5.Text)
                End If
                If (CB_FlumeType.SelectedIndex = 1) Then
                    VolFlow = Equation5(DistM, TB_Parm4.Text, TB_Parm5.Text, d6, TB_Parm7.Text)
                End If
            End If
            ' Weir indices 2 and 3 both use Equation2, and index 4 uses Equation1, so they differ
            ' only in the parameters entered.
            If (CB_FlowType.SelectedIndex = 1) Then  'weir
                If (CB_WeirType.SelectedIndex = 0) Then
                    VolFlow = Equation4(DistM, TB_Parm4.Text, TB_Parm5.Text, d6, TB_Parm7.Text)
                End If
                If (CB_WeirType.SelectedIndex = 1) Then
                    VolFlow = Equation6(DistM, TB_Parm4.Text, TB_Parm5.Text, d6)
                End If
                If (CB_WeirType.SelectedIndex = 2) Then
                    VolFlow = Equation2(DistM, TB_Parm4.Text, TB_Parm5.Text, d6)
                End If
                If (CB_WeirType.SelectedIndex = 3) Then
                    VolFlow = Equation2(DistM, TB_Parm4.Text, TB_Parm5.Text, d6)
                End If
                If (CB_WeirType.SelectedIndex = 4) Then
                    VolFlow = Equation1(DistM, TB_Parm4.Text, TB_Parm5.Text)
                End If
            End If
            If (CB_FlowType.SelectedIndex = 2) Then   'open channel
                If (CB_Equation.SelectedIndex = 0) Then
                    VolFlow = Equation1(DistM, TB_Parm4.Text, TB_Parm5.Text)
                End If
                If (CB_Equation.SelectedIndex = 1) Then
                    VolFlow = Equation2(DistM, TB_Parm4.Text, TB_Parm5.Text, d6)
                End If
                If (CB_Equation.SelectedIndex = 2) Then
                    VolFlow = Equation3(DistM, TB_Parm4.Text, TB_Parm5.Text, d6, TB_Parm7.Text)
                End If
                If (CB_Equation.SelectedIndex = 3) Then
                    VolFlow = Equation4(DistM, TB_Parm4.Text, TB_Parm5.Text, d6, TB_Parm7.Text)
                End If
            End If

        End If
        ' VolFlow stays 0 when the mode is neither 2 nor 3, or when no shape or equation index
        ' matches.
        Return VolFlow
    End Function

    ''' <summary>
    ''' Fills 20 boxes: rows for ft³, million gallons, gallons, m³ and litres, and columns for per
    ''' second, minute, hour and day. All are scaled from one per-second ft³ figure.
    ''' </summary>
    Sub ShowFlow()
        Dim VolumeT As Double
        Dim FlowD As Double = 0
        Dim locTime As Double
        VolumeT = locTime = 0

        ' VolFlow is first brought to a per-second rate by dividing by the seconds in the chosen
        ' period, then to ft³ by dividing by the unit factor. For example, 600 gallons per minute
        ' gives FlowD 10 and VolumeT 10 / 7.48052 ≈ 1.337 ft³/s.
        If CB_FlowRate.SelectedIndex = 0 Then
            FlowD = VolFlow
        End If
        If CB_FlowRate.SelectedIndex = 1 Then
            FlowD = VolFlow / 60
        End If
        If CB_FlowRate.SelectedIndex = 2 Then
            FlowD = VolFlow / 3600
        End If
        If CB_FlowRate.SelectedIndex = 3 Then
            FlowD = VolFlow / 86400
        End If
        If CB_VolumeUnits.SelectedIndex = 0 Then 'ft3
            VolumeT = FlowD 'in Seconds
        End If
        If CB_VolumeUnits.SelectedIndex = 1 Then 'mft3
            VolumeT = FlowD / 0.00000748052
        End If
        If CB_VolumeUnits.SelectedIndex = 2 Then  'gallons
            VolumeT = FlowD / 7.48052
        End If
        If CB_VolumeUnits.SelectedIndex = 3 Then 'm3
            VolumeT = FlowD / 0.02832
        End If
        If CB_VolumeUnits.SelectedIndex = 4 Then 'L
            VolumeT = FlowD / 28.316
        End If

        ' Each group multiplies VolumeT by 1, 60, 3600 and 86400 for second, minute, hour and day,
        ' and each figure goes through KC_Display.
        locTime = VolumeT
        TextBox17.Text = KC_Display(locTime)

        locTime = VolumeT * 60
        TextBox22.Text = KC_Display(locTime)
        locTime = VolumeT * 3600
        TextBox27.Text = KC_Display(locTime)
        locTime = VolumeT * 86400
        TextBox32.Text = KC_Display(locTime)
        ' 7.48052 gallons per ft³, divided by 1000000, gives million gallons.
        locTime = (VolumeT * 7.48052) / 1000000
        TextBox16.Text = KC_Display(locTime)
        locTime = (VolumeT * 7.48052 * 60 / 1000000)
        TextBox21.Text = KC_Display(locTime)
        locTime = (VolumeT * 7.48052 * 3600 / 1000000)
        TextBox26.Text = KC_Display(locTime)
        locTime = (VolumeT * 7.48052 * 86400 / 1000000)
        TextBox31.Text = KC_Display(locTime)

        locTime = (VolumeT * 7.48052)
        TextBox15.Text = KC_Display(locTime)
        locTime = (VolumeT * 60 * 7.48052)
        TextBox20.Text = KC_Display(locTime)
        locTime = (VolumeT * 3600 * 7.48052)
        TextBox25.Text = KC_Display(locTime)
        locTime = (VolumeT * 86400 * 7.48052)
        TextBox30.Text = KC_Display(locTime)

        ' 0.02832 m³ and 28.316 L per ft³ give the last two rows.
        locTime = (VolumeT * 0.02832)
        TextBox14.Text = KC_Display(locTime)
        locTime = (VolumeT * 60 * 0.02832)
        TextBox19.Text = KC_Display(locTime)
        locTime = (VolumeT * 3600 * 0.02832)
        TextBox24.Text = KC_Display(locTime)
        locTime = (VolumeT * 86400 * 0.02832)
        TextBox29.Text = KC_Display(locTime)

        locTime = (VolumeT * 28.316)
        TextBox13.Text = KC_Display(locTime)
        locTime = (VolumeT * 60 * 28.316)
        TextBox18.Text = KC_Display(locTime)
        locTime = (VolumeT * 3600 * 28.316)
        TextBox23.Text = KC_Display(locTime)
        locTime = (VolumeT * 86400 * 28.316)
        TextBox28.Text = KC_Display(locTime)

    End Sub

    ''' <summary>
    ''' Scales a ft³ figure to the chosen volume unit only in mode 2; in every other mode the value
    ''' comes back unchanged. In every mode it also sets the unit suffix ParmUnits(3) and the rate
    ''' suffix flowString that ShowVolume puts in its text.
    ''' </summary>
    Function VolumeCalc(ByVal fd As Double, ByVal VC As Integer) As Double
        Dim Tempfd As Double
        ' convert from ft3 to selected Volume units
        '0 is ft
        '1 is mft
        '2 is gallons
        '3 is m3
        '4 is L
        Tempfd = fd
        If CB_OutputFunction.SelectedIndex = 2 Then
            If CB_VolumeUnits.SelectedIndex = 0 Then Tempfd = fd                           ' convert from ft3 to ft3
            If CB_VolumeUnits.SelectedIndex = 1 Then Tempfd = fd / 1000000.0                 ' convert from ft3 to mft3
            ' For example, 100 ft³ becomes 748.05 gallons, 2.832 M³ or 2831.7 L.
            If CB_VolumeUnits.SelectedIndex = 2 Then Tempfd = (fd * 7.480519)    ' convert from ft3 to gallons
            If CB_VolumeUnits.SelectedIndex = 3 Then Tempfd = (fd / 35.314666721489)        ' convert from ft3 to M3
            If CB_VolumeUnits.SelectedIndex = 4 Then Tempfd = fd * 28.316846712             ' convert from ft3 to L
        End If
        ' Suffixes follow the current selections in every mode; an index with no match keeps the
        ' previous text.
        If CB_VolumeUnits.SelectedIndex = 0 Then ParmUnits(3) = " ft³"
        If CB_VolumeUnits.SelectedIndex = 1 Then ParmUnits(3) = " M.ft³"
        If CB_VolumeUnits.SelectedIndex = 2 Then ParmUnits(3) = " Gallons"
        If CB_VolumeUnits.SelectedIndex = 3 Then ParmUnits(3) = " M³"
        If CB_VolumeUnits.SelectedIndex = 4 Then ParmUnits(3) = " L"

        If CB_FlowRate.SelectedIndex = 0 Then flowString = " Per Sec"
        If CB_FlowRate.SelectedIndex = 1 Then flowString = " Per Min"
        If CB_FlowRate.SelectedIndex = 2 Then flowString = " Per Hr"
        If CB_FlowRate.SelectedIndex = 3 Then flowString = " Per Day"
        Return Tempfd
    End Function

    ''' <summary>
    ''' Scales a ft³ figure by the chosen volume factor, then by 60, 3600 or 86400 for the chosen
    ''' period. For example, 2 with gallons and per minute gives 2 * 7.480519 * 60 ≈ 897.66. If no
    ''' rate index from 0 to 3 matches, the input is returned unchanged.
    ''' </summary>
    Function FlowTypeTime(ByVal FTT As Double) As Double
        Dim Tempfd As Double
        Tempfd = 0
        If CB_VolumeUnits.SelectedIndex = 0 Then Tempfd = FTT                          ' convert from ft3 to ft3
        If CB_VolumeUnits.SelectedIndex = 1 Then Tempfd = FTT * 0.000007480519
        If CB_VolumeUnits.SelectedIndex = 2 Then Tempfd = FTT * 7.480519          ' convert from ft3 to gallons
        If CB_VolumeUnits.SelectedIndex = 3 Then Tempfd = FTT * 0.00100003
        If CB_VolumeUnits.SelectedIndex = 4 Then Tempfd = FTT
        If CB_FlowRate.SelectedIndex = 0 Then FTT = Tempfd
        If CB_FlowRate.SelectedIndex = 1 Then FTT = Tempfd * 60
        If CB_FlowRate.SelectedIndex = 2 Then FTT = Tempfd * 3600
        If CB_FlowRate.SelectedIndex = 3 Then FTT = Tempfd * 86400
        Return FTT
    End Function
    ''' <summary>
    ''' Application.Exit closes all open forms and ends the application.
    ''' </summary>
    Private Sub Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_Exit.Click
        System.Windows.Forms.Application.Exit()
    End Sub

    ''' <summary>
    ''' Toggles the Calculations panel: each opening moves it to a fixed spot in front of other
    ''' controls, and the button text names what the next click does.
    ''' </summary>
    Private Sub BT_Calculations_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_Calculations.Click
        If Panel_Calc.Visible = False Then

            Panel_Calc.Visible = True
            Panel_Calc.Location = New System.Drawing.Point(125, 322)
            Panel_Calc.BringToFront()
            B_Calculations.Text = "Close"
        Else
            Panel_Calc.Visible = False
            B_Calculations.Text = "Calculations"

        End If

    End Sub

    ''' <summary>
    ''' To: puts the level typed in TB_Calc_Enter, in the chosen units, through the same tank shape
    ''' or flow equation as the reading and shows the figure as the bar graph shows it.
    ''' </summary>
    Private Sub BT_Calc_Convert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_Calc_Convert.Click
        ' Val reads the leading number of the text and gives 0 when there is none; VolumeCalc then
        ' scales the result only in mode 2.
        Dim Figure As Double = VolumeCalc(LevelVolFlow(Val(TB_Calc_Enter.Text)), CB_VolumeUnits.SelectedIndex)
        ' Uses the same formats as the bar label: three decimals for M.ft³ volume, whole numbers
        ' otherwise.
        If CB_OutputFunction.SelectedIndex = 2 And CB_VolumeUnits.SelectedIndex = 1 Then
            TB_CALC_VALUE.Text = Format(Figure, "0.000")
        Else
            TB_CALC_VALUE.Text = Format(Figure, "0000")
        End If
    End Sub


End Class
