Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponentPart4()
        '
        'BT_Total_Reset_Go
        '
        Me.BT_Total_Reset_Go.Location = New System.Drawing.Point(455, 90)
        Me.BT_Total_Reset_Go.Name = "BT_Total_Reset_Go"
        Me.BT_Total_Reset_Go.Size = New System.Drawing.Size(75, 23)
        Me.BT_Total_Reset_Go.TabIndex = 143
        Me.BT_Total_Reset_Go.Text = "GO"
        Me.BT_Total_Reset_Go.UseVisualStyleBackColor = True
        '
        'CB_Total_Reset
        '
        Me.CB_Total_Reset.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Total_Reset.FormattingEnabled = True
        Me.CB_Total_Reset.Items.AddRange(New Object() {"No Reset", "Totalization"})
        Me.CB_Total_Reset.Location = New System.Drawing.Point(251, 87)
        Me.CB_Total_Reset.Name = "CB_Total_Reset"
        Me.CB_Total_Reset.Size = New System.Drawing.Size(166, 27)
        Me.CB_Total_Reset.TabIndex = 141
        '
        'TB_Totalize_non
        '
        Me.TB_Totalize_non.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Totalize_non.Location = New System.Drawing.Point(251, 43)
        Me.TB_Totalize_non.Name = "TB_Totalize_non"
        Me.TB_Totalize_non.Size = New System.Drawing.Size(279, 26)
        Me.TB_Totalize_non.TabIndex = 137
        Me.TB_Totalize_non.Text = "0"
        '
        'TB_Totalize
        '
        Me.TB_Totalize.AccessibleDescription = ""
        Me.TB_Totalize.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Totalize.Location = New System.Drawing.Point(251, 10)
        Me.TB_Totalize.Name = "TB_Totalize"
        Me.TB_Totalize.Size = New System.Drawing.Size(279, 26)
        Me.TB_Totalize.TabIndex = 136
        Me.TB_Totalize.Text = "0"
        '
        'P_Basic_Setup
        '
        Me.P_Basic_Setup.Controls.Add(Me.RTB_Warning)
        Me.P_Basic_Setup.Controls.Add(Me.CB_OutputFunction_View)
        Me.P_Basic_Setup.Controls.Add(Me.CB_VolumeUnitsView)
        Me.P_Basic_Setup.Controls.Add(Me.PB_Setup1)
        Me.P_Basic_Setup.Controls.Add(Me.L_VolumeUnits)
        Me.P_Basic_Setup.Controls.Add(Me.L_FlowRate)
        Me.P_Basic_Setup.Controls.Add(Me.CB_FlowRate)
        Me.P_Basic_Setup.Controls.Add(Me.CB_ResponseTime)
        Me.P_Basic_Setup.Controls.Add(Me.CB_OutputFunction)
        Me.P_Basic_Setup.Controls.Add(Me.CB_Units)
        Me.P_Basic_Setup.Controls.Add(Me.L_OutputFunction)
        Me.P_Basic_Setup.Controls.Add(Me.L_Units)
        Me.P_Basic_Setup.Controls.Add(Me.L_ResponseTime)
        Me.P_Basic_Setup.Controls.Add(Me.CB_VolumeUnits)
        Me.P_Basic_Setup.Location = New System.Drawing.Point(1077, 455)
        Me.P_Basic_Setup.Name = "P_Basic_Setup"
        Me.P_Basic_Setup.Size = New System.Drawing.Size(547, 295)
        Me.P_Basic_Setup.TabIndex = 263
        Me.P_Basic_Setup.Visible = False
        '
        'CB_OutputFunction_View
        '
        Me.CB_OutputFunction_View.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_OutputFunction_View.FormattingEnabled = True
        Me.CB_OutputFunction_View.Items.AddRange(New Object() {"Distance", "Level", "Volume", "Flow", "Linearization Table", "Submersible "})
        Me.CB_OutputFunction_View.Location = New System.Drawing.Point(146, 48)
        Me.CB_OutputFunction_View.Name = "CB_OutputFunction_View"
        Me.CB_OutputFunction_View.Size = New System.Drawing.Size(173, 27)
        Me.CB_OutputFunction_View.TabIndex = 106
        '
        'CB_VolumeUnitsView
        '
        Me.CB_VolumeUnitsView.Enabled = False
        Me.CB_VolumeUnitsView.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_VolumeUnitsView.FormattingEnabled = True
        Me.CB_VolumeUnitsView.Items.AddRange(New Object() {"Cubic Feet", "Million Cubic Feet", "Gallons", "Cubic Meters", "Liters"})
        Me.CB_VolumeUnitsView.Location = New System.Drawing.Point(146, 86)
        Me.CB_VolumeUnitsView.Name = "CB_VolumeUnitsView"
        Me.CB_VolumeUnitsView.Size = New System.Drawing.Size(173, 27)
        Me.CB_VolumeUnitsView.TabIndex = 105
        '
        'CB_FlowRate
        '
        Me.CB_FlowRate.Enabled = False
        Me.CB_FlowRate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_FlowRate.FormattingEnabled = True
        Me.CB_FlowRate.Items.AddRange(New Object() {"Per Second", "Per Minute", "Per Hour", "Per Day"})
        Me.CB_FlowRate.Location = New System.Drawing.Point(146, 126)
        Me.CB_FlowRate.Name = "CB_FlowRate"
        Me.CB_FlowRate.Size = New System.Drawing.Size(173, 27)
        Me.CB_FlowRate.TabIndex = 99
        '
        'CB_ResponseTime
        '
        Me.CB_ResponseTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ResponseTime.FormattingEnabled = True
        Me.CB_ResponseTime.Items.AddRange(New Object() {"Standard", "Fast", "Immediate"})
        Me.CB_ResponseTime.Location = New System.Drawing.Point(146, 167)
        Me.CB_ResponseTime.Name = "CB_ResponseTime"
        Me.CB_ResponseTime.Size = New System.Drawing.Size(173, 27)
        Me.CB_ResponseTime.TabIndex = 95
        '
        'CB_OutputFunction
        '
        Me.CB_OutputFunction.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_OutputFunction.FormattingEnabled = True
        Me.CB_OutputFunction.Items.AddRange(New Object() {"Distance", "Level", "Volume", "Flow", "Linearization Table", "Submersible "})
        Me.CB_OutputFunction.Location = New System.Drawing.Point(336, 225)
        Me.CB_OutputFunction.Name = "CB_OutputFunction"
        Me.CB_OutputFunction.Size = New System.Drawing.Size(173, 27)
        Me.CB_OutputFunction.TabIndex = 94
        Me.CB_OutputFunction.Visible = False
        '
        'CB_Units
        '
        Me.CB_Units.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Units.FormattingEnabled = True
        Me.CB_Units.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB_Units.Items.AddRange(New Object() {"Feet", "Inches", "Meters", "Millimeters"})
        Me.CB_Units.Location = New System.Drawing.Point(146, 10)
        Me.CB_Units.Name = "CB_Units"
        Me.CB_Units.Size = New System.Drawing.Size(173, 27)
        Me.CB_Units.TabIndex = 85
        '
        'CB_VolumeUnits
        '
        Me.CB_VolumeUnits.Enabled = False
        Me.CB_VolumeUnits.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_VolumeUnits.FormattingEnabled = True
        Me.CB_VolumeUnits.Items.AddRange(New Object() {"Cubic feet", "Million Cublic Feet", "Gallons", "Cubic Meters", "Liters"})
        Me.CB_VolumeUnits.Location = New System.Drawing.Point(15, 254)
        Me.CB_VolumeUnits.Name = "CB_VolumeUnits"
        Me.CB_VolumeUnits.Size = New System.Drawing.Size(173, 27)
        Me.CB_VolumeUnits.TabIndex = 98
        Me.CB_VolumeUnits.Visible = False
        '
        'Panel_Utilities
        '
        Me.Panel_Utilities.Controls.Add(Me.L_SavetoSensor)
        Me.Panel_Utilities.Controls.Add(Me.B_FileGo)
        Me.Panel_Utilities.Controls.Add(Me.B_Reset)
        Me.Panel_Utilities.Controls.Add(Me.Label21)
        Me.Panel_Utilities.Controls.Add(Me.CB_FileSelect)
        Me.Panel_Utilities.Controls.Add(Me.CB_Reset)
        Me.Panel_Utilities.Controls.Add(Me.CBox_SimCycleTime)
        Me.Panel_Utilities.Controls.Add(Me.L_Reset)
        Me.Panel_Utilities.Controls.Add(Me.TB_HighDistSim)
        Me.Panel_Utilities.Controls.Add(Me.L_HighDistSim)
        Me.Panel_Utilities.Controls.Add(Me.TB_SimCycleTime)
        Me.Panel_Utilities.Controls.Add(Me.L_SimCycleTime)
        Me.Panel_Utilities.Controls.Add(Me.TB_SoftVersion)
        Me.Panel_Utilities.Controls.Add(Me.L_SoftVersion)
        Me.Panel_Utilities.Controls.Add(Me.Label15)
        Me.Panel_Utilities.Controls.Add(Me.TB_LowDistSim)
        Me.Panel_Utilities.Controls.Add(Me.L_LowDistSim)
        Me.Panel_Utilities.Controls.Add(Me.Label13)
        Me.Panel_Utilities.Controls.Add(Me.B_RawData)
        Me.Panel_Utilities.Location = New System.Drawing.Point(100, 6)
        Me.Panel_Utilities.Name = "Panel_Utilities"
        Me.Panel_Utilities.Size = New System.Drawing.Size(479, 320)
        Me.Panel_Utilities.TabIndex = 264
        Me.Panel_Utilities.Visible = False
        '
        'B_FileGo
        '
        Me.B_FileGo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_FileGo.ForeColor = System.Drawing.Color.Black
        Me.B_FileGo.Location = New System.Drawing.Point(297, 160)
        Me.B_FileGo.Name = "B_FileGo"
        Me.B_FileGo.Size = New System.Drawing.Size(39, 23)
        Me.B_FileGo.TabIndex = 115
        Me.B_FileGo.Text = "GO"
        Me.B_FileGo.UseVisualStyleBackColor = True
        '
        'B_Reset
        '
        Me.B_Reset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Reset.ForeColor = System.Drawing.Color.Black
        Me.B_Reset.Location = New System.Drawing.Point(296, 124)
        Me.B_Reset.Name = "B_Reset"
        Me.B_Reset.Size = New System.Drawing.Size(41, 23)
        Me.B_Reset.TabIndex = 114
        Me.B_Reset.Text = "GO"
        Me.B_Reset.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(410, 93)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 14)
        Me.Label21.TabIndex = 113
        Me.Label21.Text = "15-9999 Sec"
        '
        'CB_FileSelect
        '
        Me.CB_FileSelect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_FileSelect.FormattingEnabled = True
        Me.CB_FileSelect.Items.AddRange(New Object() {"Select", "Program to File", "File to Program"})
        Me.CB_FileSelect.Location = New System.Drawing.Point(125, 160)
        Me.CB_FileSelect.Name = "CB_FileSelect"
        Me.CB_FileSelect.Size = New System.Drawing.Size(166, 24)
        Me.CB_FileSelect.TabIndex = 111
        '
        'CB_Reset
        '
        Me.CB_Reset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Reset.FormattingEnabled = True
        Me.CB_Reset.Items.AddRange(New Object() {"No Reset", "Sensor Reset"})
        Me.CB_Reset.Location = New System.Drawing.Point(171, 122)
        Me.CB_Reset.Name = "CB_Reset"
        Me.CB_Reset.Size = New System.Drawing.Size(119, 24)
        Me.CB_Reset.TabIndex = 104
        '
        'CBox_SimCycleTime
        '
        Me.CBox_SimCycleTime.AutoSize = True
        Me.CBox_SimCycleTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBox_SimCycleTime.ForeColor = System.Drawing.Color.Black
        Me.CBox_SimCycleTime.Location = New System.Drawing.Point(268, 90)
        Me.CBox_SimCycleTime.Name = "CBox_SimCycleTime"
        Me.CBox_SimCycleTime.Size = New System.Drawing.Size(46, 20)
        Me.CBox_SimCycleTime.TabIndex = 109
        Me.CBox_SimCycleTime.Text = "ON"
        Me.CBox_SimCycleTime.UseVisualStyleBackColor = True
        '
        'TB_HighDistSim
        '
        Me.TB_HighDistSim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_HighDistSim.Location = New System.Drawing.Point(340, 49)
        Me.TB_HighDistSim.Name = "TB_HighDistSim"
        Me.TB_HighDistSim.Size = New System.Drawing.Size(64, 26)
        Me.TB_HighDistSim.TabIndex = 106
        Me.TB_HighDistSim.Text = "0"
        '
        'TB_SimCycleTime
        '
        Me.TB_SimCycleTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SimCycleTime.Location = New System.Drawing.Point(340, 86)
        Me.TB_SimCycleTime.Name = "TB_SimCycleTime"
        Me.TB_SimCycleTime.Size = New System.Drawing.Size(64, 26)
        Me.TB_SimCycleTime.TabIndex = 104
        Me.TB_SimCycleTime.Text = "0"
        '
        'TB_SoftVersion
        '
        Me.TB_SoftVersion.Enabled = False
        Me.TB_SoftVersion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SoftVersion.Location = New System.Drawing.Point(177, 235)
        Me.TB_SoftVersion.Name = "TB_SoftVersion"
        Me.TB_SoftVersion.Size = New System.Drawing.Size(111, 26)
        Me.TB_SoftVersion.TabIndex = 102
        Me.TB_SoftVersion.Text = "0"
        '
        'TB_LowDistSim
        '
        Me.TB_LowDistSim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_LowDistSim.Location = New System.Drawing.Point(340, 9)
        Me.TB_LowDistSim.Name = "TB_LowDistSim"
        Me.TB_LowDistSim.Size = New System.Drawing.Size(64, 26)
        Me.TB_LowDistSim.TabIndex = 98
        Me.TB_LowDistSim.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(259, 534)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 90
        Me.Label13.Text = "Utilities"
        '
        'P_Main
        '
        Me.P_Main.Controls.Add(Me.Label1)
        Me.P_Main.Controls.Add(Me.TB_SPB_Received)
        Me.P_Main.Controls.Add(Me.SPB_Received)
        Me.P_Main.Controls.Add(Me.TB_Errors)
        Me.P_Main.Controls.Add(Me.TimeTextBox)
        Me.P_Main.Controls.Add(Me.DateTextBox)
        Me.P_Main.Controls.Add(Me.B_RESET_TEST)
        Me.P_Main.Controls.Add(Me.B_BlankingTest)
        Me.P_Main.Controls.Add(Me.TB_DistanceT_LOE)
        Me.P_Main.Controls.Add(Me.B_HighTest)
        Me.P_Main.Controls.Add(Me.B_LowTest)
        Me.P_Main.Controls.Add(Me.B_Calculations)
        Me.P_Main.Controls.Add(Me.TB_420)
        Me.P_Main.Controls.Add(Me.CBX_Tooltip)
        Me.P_Main.Controls.Add(Me.B_Instructions)
        Me.P_Main.Controls.Add(Me.B_ViewAll)
        Me.P_Main.Controls.Add(Me.B_Wiring)
        Me.P_Main.Controls.Add(Me.TB_SPB_Sent)
        Me.P_Main.Controls.Add(Me.Label14)
        Me.P_Main.Controls.Add(Me.TB_DistanceV)
        Me.P_Main.Controls.Add(Me.TB_DistanceT)
        Me.P_Main.Controls.Add(Me.TB_Temperature)
        Me.P_Main.Controls.Add(Me.B_Exit)
        Me.P_Main.Controls.Add(Me.B_Receive)
        Me.P_Main.Controls.Add(Me.B_Send)
        Me.P_Main.Controls.Add(Me.TB_MessUSB)
        Me.P_Main.Controls.Add(Me.TB_MessageB)
        Me.P_Main.Controls.Add(Me.SPB_Sent)
        Me.P_Main.Controls.Add(Me.B_DataGridView2Close)
        Me.P_Main.Controls.Add(Me.BT_Totalize)
        Me.P_Main.Controls.Add(Me.B_Utilities)
        Me.P_Main.Controls.Add(Me.B_Advanced)
        Me.P_Main.Controls.Add(Me.B_Calibration)
        Me.P_Main.Controls.Add(Me.B_Setup420)
        Me.P_Main.Controls.Add(Me.B_SetupApp)
        Me.P_Main.Controls.Add(Me.B_SetupBasic)
        Me.P_Main.Controls.Add(Me.B_Main)
        Me.P_Main.Controls.Add(Me.Panel_Main)
        Me.P_Main.Location = New System.Drawing.Point(12, 338)
        Me.P_Main.Name = "P_Main"
        Me.P_Main.Size = New System.Drawing.Size(769, 723)
        Me.P_Main.TabIndex = 265
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(601, 588)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 14)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "DN: 9004842"
        '
        'TB_SPB_Received
        '
        Me.TB_SPB_Received.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TB_SPB_Received.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_SPB_Received.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SPB_Received.Location = New System.Drawing.Point(198, 538)
        Me.TB_SPB_Received.Name = "TB_SPB_Received"
        Me.TB_SPB_Received.ReadOnly = True
        Me.TB_SPB_Received.Size = New System.Drawing.Size(119, 15)
        Me.TB_SPB_Received.TabIndex = 255
        Me.TB_SPB_Received.TabStop = False
        Me.TB_SPB_Received.Text = "Receiving Data"
        Me.TB_SPB_Received.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SPB_Received
        '
        Me.SPB_Received.ForeColor = System.Drawing.Color.LimeGreen
        Me.SPB_Received.Location = New System.Drawing.Point(180, 529)
        Me.SPB_Received.Maximum = 0
        Me.SPB_Received.Name = "SPB_Received"
        Me.SPB_Received.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SPB_Received.RightToLeftLayout = True
        Me.SPB_Received.Size = New System.Drawing.Size(159, 33)
        Me.SPB_Received.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.SPB_Received.TabIndex = 256
        '
        'P_App_Setup
        '
        Me.P_App_Setup.Controls.Add(Me.DGV_Strapping)
        Me.P_App_Setup.Controls.Add(Me.TB_MaxDistance_View)
        Me.P_App_Setup.Controls.Add(Me.TB_MinDistance_View)
        Me.P_App_Setup.Controls.Add(Me.L_DataGridSetup)
        Me.P_App_Setup.Controls.Add(Me.L_UnitView)
        Me.P_App_Setup.Controls.Add(Me.L_Parm6_ft3)
        Me.P_App_Setup.Controls.Add(Me.L_Parm5_ft3)
        Me.P_App_Setup.Controls.Add(Me.L_Parm7_ft3)
        Me.P_App_Setup.Controls.Add(Me.L_Parm4_ft3)
        Me.P_App_Setup.Controls.Add(Me.L_Parm9_ft3)
        Me.P_App_Setup.Controls.Add(Me.L_Parm8_ft3)
        Me.P_App_Setup.Controls.Add(Me.L_FlowRateView)
        Me.P_App_Setup.Controls.Add(Me.Label8)
        Me.P_App_Setup.Controls.Add(Me.L_FlowUnitView)
        Me.P_App_Setup.Controls.Add(Me.BT_DataGridDefault)
        Me.P_App_Setup.Controls.Add(Me.L_LinearTable)
        Me.P_App_Setup.Controls.Add(Me.L_Parm10_ft3)
        Me.P_App_Setup.Controls.Add(Me.L_Parm10)
        Me.P_App_Setup.Controls.Add(Me.BT_DataGridZero)
        Me.P_App_Setup.Controls.Add(Me.TB_Parm10)
        Me.P_App_Setup.Controls.Add(Me.TB_FlowSelect)
        Me.P_App_Setup.Controls.Add(Me.BT_Populate)
        Me.P_App_Setup.Controls.Add(Me.TB_Equation)
        Me.P_App_Setup.Controls.Add(Me.LB_SelectYourFlow)
        Me.P_App_Setup.Controls.Add(Me.CB_Parshall)
        Me.P_App_Setup.Controls.Add(Me.CB_VNotch)
        Me.P_App_Setup.Controls.Add(Me.CB_CutThroat)
        Me.P_App_Setup.Controls.Add(Me.PB_Setup2)
        Me.P_App_Setup.Controls.Add(Me.L_Equation)
        Me.P_App_Setup.Controls.Add(Me.L_Parm8)
        Me.P_App_Setup.Controls.Add(Me.L_Parm9)
        Me.P_App_Setup.Controls.Add(Me.TB_Parm9)
        Me.P_App_Setup.Controls.Add(Me.TB_MaxDistance)
        Me.P_App_Setup.Controls.Add(Me.TB_MinDistance)
        Me.P_App_Setup.Controls.Add(Me.TB_Parm8)
        Me.P_App_Setup.Controls.Add(Me.L_Parm4)
        Me.P_App_Setup.Controls.Add(Me.L_Parm5)
        Me.P_App_Setup.Controls.Add(Me.L_Parm6)
        Me.P_App_Setup.Controls.Add(Me.L_Parm7)
        Me.P_App_Setup.Controls.Add(Me.TB_Parm7)
        Me.P_App_Setup.Controls.Add(Me.TB_Parm6)
        Me.P_App_Setup.Controls.Add(Me.TB_Parm5)
        Me.P_App_Setup.Controls.Add(Me.TB_Parm4)
        Me.P_App_Setup.Controls.Add(Me.L_WeirType)
        Me.P_App_Setup.Controls.Add(Me.L_FlumeType)
        Me.P_App_Setup.Controls.Add(Me.L_FlowType)
        Me.P_App_Setup.Controls.Add(Me.L_VolumeTankType)
        Me.P_App_Setup.Controls.Add(Me.CB_VolumeTankType)
        Me.P_App_Setup.Controls.Add(Me.L_MinDistance)
        Me.P_App_Setup.Controls.Add(Me.L_MaxDistance)
        Me.P_App_Setup.Controls.Add(Me.TB_VolumeInfo)
        Me.P_App_Setup.Controls.Add(Me.CB_WeirType)
        Me.P_App_Setup.Controls.Add(Me.CB_Equation)
        Me.P_App_Setup.Controls.Add(Me.CB_FlumeType)
        Me.P_App_Setup.Controls.Add(Me.CB_FlowType)
        Me.P_App_Setup.Controls.Add(Me.P_UnitsNotChange)
        Me.P_App_Setup.ForeColor = System.Drawing.Color.Black
        Me.P_App_Setup.Location = New System.Drawing.Point(1023, 515)
        Me.P_App_Setup.Name = "P_App_Setup"
        Me.P_App_Setup.Size = New System.Drawing.Size(563, 366)
        Me.P_App_Setup.TabIndex = 266
        Me.P_App_Setup.Visible = False
        '
        'TB_MaxDistance_View
        '
        Me.TB_MaxDistance_View.AccessibleDescription = ""
        Me.TB_MaxDistance_View.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MaxDistance_View.Location = New System.Drawing.Point(243, 113)
        Me.TB_MaxDistance_View.Name = "TB_MaxDistance_View"
        Me.TB_MaxDistance_View.Size = New System.Drawing.Size(87, 26)
        Me.TB_MaxDistance_View.TabIndex = 159
        Me.TB_MaxDistance_View.Text = "0"
        '
        'TB_MinDistance_View
        '
        Me.TB_MinDistance_View.AccessibleDescription = ""
        Me.TB_MinDistance_View.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MinDistance_View.Location = New System.Drawing.Point(243, 81)
        Me.TB_MinDistance_View.Name = "TB_MinDistance_View"
        Me.TB_MinDistance_View.Size = New System.Drawing.Size(87, 26)
        Me.TB_MinDistance_View.TabIndex = 158
        Me.TB_MinDistance_View.Text = "0"
        '
        'L_Parm6_ft3
        '
        Me.L_Parm6_ft3.AutoSize = True
        Me.L_Parm6_ft3.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm6_ft3.ForeColor = System.Drawing.Color.Black
        Me.L_Parm6_ft3.Location = New System.Drawing.Point(332, 206)
        Me.L_Parm6_ft3.Name = "L_Parm6_ft3"
        Me.L_Parm6_ft3.Size = New System.Drawing.Size(22, 19)
        Me.L_Parm6_ft3.TabIndex = 4
        Me.L_Parm6_ft3.Text = "ft"
        Me.L_Parm6_ft3.Visible = False
        '
        'L_Parm5_ft3
        '
        Me.L_Parm5_ft3.AutoSize = True
        Me.L_Parm5_ft3.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm5_ft3.ForeColor = System.Drawing.Color.Black
        Me.L_Parm5_ft3.Location = New System.Drawing.Point(331, 174)
        Me.L_Parm5_ft3.Name = "L_Parm5_ft3"
        Me.L_Parm5_ft3.Size = New System.Drawing.Size(28, 19)
        Me.L_Parm5_ft3.TabIndex = 5
        Me.L_Parm5_ft3.Text = "ft³"
        Me.L_Parm5_ft3.Visible = False
        '
        'L_Parm7_ft3
        '
        Me.L_Parm7_ft3.AutoSize = True
        Me.L_Parm7_ft3.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm7_ft3.ForeColor = System.Drawing.Color.Black
        Me.L_Parm7_ft3.Location = New System.Drawing.Point(332, 238)
        Me.L_Parm7_ft3.Name = "L_Parm7_ft3"
        Me.L_Parm7_ft3.Size = New System.Drawing.Size(28, 19)
        Me.L_Parm7_ft3.TabIndex = 3
        Me.L_Parm7_ft3.Text = "ft³"
        Me.L_Parm7_ft3.Visible = False
        '
        'L_Parm4_ft3
        '
        Me.L_Parm4_ft3.AutoSize = True
        Me.L_Parm4_ft3.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm4_ft3.ForeColor = System.Drawing.Color.Black
        Me.L_Parm4_ft3.Location = New System.Drawing.Point(332, 144)
        Me.L_Parm4_ft3.Name = "L_Parm4_ft3"
        Me.L_Parm4_ft3.Size = New System.Drawing.Size(28, 19)
        Me.L_Parm4_ft3.TabIndex = 6
        Me.L_Parm4_ft3.Text = "ft³"
        Me.L_Parm4_ft3.Visible = False
        '
        'L_Parm9_ft3
        '
        Me.L_Parm9_ft3.AutoSize = True
        Me.L_Parm9_ft3.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm9_ft3.ForeColor = System.Drawing.Color.Black
        Me.L_Parm9_ft3.Location = New System.Drawing.Point(332, 300)
        Me.L_Parm9_ft3.Name = "L_Parm9_ft3"
        Me.L_Parm9_ft3.Size = New System.Drawing.Size(28, 19)
        Me.L_Parm9_ft3.TabIndex = 0
        Me.L_Parm9_ft3.Text = "ft³"
        Me.L_Parm9_ft3.Visible = False
        '
        'L_Parm8_ft3
        '
        Me.L_Parm8_ft3.AutoSize = True
        Me.L_Parm8_ft3.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm8_ft3.ForeColor = System.Drawing.Color.Black
        Me.L_Parm8_ft3.Location = New System.Drawing.Point(332, 269)
        Me.L_Parm8_ft3.Name = "L_Parm8_ft3"
        Me.L_Parm8_ft3.Size = New System.Drawing.Size(28, 19)
        Me.L_Parm8_ft3.TabIndex = 2
        Me.L_Parm8_ft3.Text = "ft³"
        Me.L_Parm8_ft3.Visible = False
        '
        'L_Parm10_ft3
        '
        Me.L_Parm10_ft3.AutoSize = True
        Me.L_Parm10_ft3.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm10_ft3.ForeColor = System.Drawing.Color.Black
        Me.L_Parm10_ft3.Location = New System.Drawing.Point(332, 334)
        Me.L_Parm10_ft3.Name = "L_Parm10_ft3"
        Me.L_Parm10_ft3.Size = New System.Drawing.Size(28, 19)
        Me.L_Parm10_ft3.TabIndex = 1
        Me.L_Parm10_ft3.Text = "ft³"
        Me.L_Parm10_ft3.Visible = False
        '
        'L_Parm10
        '
        Me.L_Parm10.AutoSize = True
        Me.L_Parm10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm10.ForeColor = System.Drawing.Color.Black
        Me.L_Parm10.Location = New System.Drawing.Point(4, 328)
        Me.L_Parm10.Name = "L_Parm10"
        Me.L_Parm10.Size = New System.Drawing.Size(67, 19)
        Me.L_Parm10.TabIndex = 26
        Me.L_Parm10.Text = "Parm10"
        Me.L_Parm10.Visible = False
        '
        'TB_Parm10
        '
        Me.TB_Parm10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Parm10.Location = New System.Drawing.Point(242, 334)
        Me.TB_Parm10.Name = "TB_Parm10"
        Me.TB_Parm10.Size = New System.Drawing.Size(87, 26)
        Me.TB_Parm10.TabIndex = 150
        Me.TB_Parm10.Visible = False
        '
        'TB_FlowSelect
        '
        Me.TB_FlowSelect.AcceptsReturn = True
        Me.TB_FlowSelect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_FlowSelect.Location = New System.Drawing.Point(370, 302)
        Me.TB_FlowSelect.Name = "TB_FlowSelect"
        Me.TB_FlowSelect.Size = New System.Drawing.Size(131, 20)
        Me.TB_FlowSelect.TabIndex = 13
        Me.TB_FlowSelect.Visible = False
        '
        'TB_Equation
        '
        Me.TB_Equation.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TB_Equation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Equation.Font = New System.Drawing.Font("Bookman Old Style", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Equation.Location = New System.Drawing.Point(369, 199)
        Me.TB_Equation.Name = "TB_Equation"
        Me.TB_Equation.Size = New System.Drawing.Size(185, 23)
        Me.TB_Equation.TabIndex = 7
        Me.TB_Equation.TabStop = False
        Me.TB_Equation.Text = "Q=KWⁿ¹Hⁿ²"
        Me.TB_Equation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LB_SelectYourFlow
        '
        Me.LB_SelectYourFlow.AutoSize = True
        Me.LB_SelectYourFlow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_SelectYourFlow.ForeColor = System.Drawing.Color.Black
        Me.LB_SelectYourFlow.Location = New System.Drawing.Point(383, 283)
        Me.LB_SelectYourFlow.Name = "LB_SelectYourFlow"
        Me.LB_SelectYourFlow.Size = New System.Drawing.Size(107, 14)
        Me.LB_SelectYourFlow.TabIndex = 12
        Me.LB_SelectYourFlow.Text = "Suggested Values"
        Me.LB_SelectYourFlow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB_SelectYourFlow.Visible = False
        '
        'CB_Parshall
        '
        Me.CB_Parshall.Font = New System.Drawing.Font("Bookman Old Style", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Parshall.FormattingEnabled = True
        Me.CB_Parshall.Items.AddRange(New Object() {"1 In", "2 In", "3 In", "6 In", "9 In", "1 ft", "2 ft", "3 ft", "4 ft", "5 ft", "6 ft", "7 ft", "8 ft", "10 ft", "12 ft", "15 ft", "20 ft", "25 ft", "30 ft", "40 ft", "50 ft"})
        Me.CB_Parshall.Location = New System.Drawing.Point(373, 302)
        Me.CB_Parshall.Name = "CB_Parshall"
        Me.CB_Parshall.Size = New System.Drawing.Size(126, 22)
        Me.CB_Parshall.TabIndex = 30
        Me.CB_Parshall.Text = "Parshall"
        Me.CB_Parshall.Visible = False
        '
        'CB_VNotch
        '
        Me.CB_VNotch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_VNotch.FormattingEnabled = True
        Me.CB_VNotch.Items.AddRange(New Object() {"22.5 Degree", "30.0 Degree", "45.0 Degree", "60.0 Degree", "90.0 Degree", "120.0 Degree"})
        Me.CB_VNotch.Location = New System.Drawing.Point(373, 301)
        Me.CB_VNotch.Name = "CB_VNotch"
        Me.CB_VNotch.Size = New System.Drawing.Size(127, 22)
        Me.CB_VNotch.TabIndex = 31
        Me.CB_VNotch.Text = "V Notch"
        Me.CB_VNotch.Visible = False
        '
        'CB_CutThroat
        '
        Me.CB_CutThroat.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_CutThroat.FormattingEnabled = True
        Me.CB_CutThroat.Items.AddRange(New Object() {"9.00 ft (L)  1.000 ft (W)", "9.00 ft (L)  2.000 ft (W)", "9.00 ft (L)  4.000 ft (W)", "9.00 ft (L)  6.000 ft (W)", "4.50 ft (L)  0.250 ft (W)", "4.50 ft (L)  0.500 ft (W)", "4.50 ft (L)  1.000 ft (W)", "4.50 ft (L)  2.000 ft (W)", "3.00 ft (L)  0.167 ft (W)", "3.00 ft (L)  0.333 ft (W)", "3.00 ft (L)  0.667 ft (W)", "3.00 ft (L)  1.333 ft (W)", "1.50 ft (L)  0.083 ft (W)", "1.50 ft (L)  0.167 ft (W)", "1.50 ft (L)  0.333 ft (W)", "1.50 ft (L)  0.667 ft (W)"})
        Me.CB_CutThroat.Location = New System.Drawing.Point(370, 302)
        Me.CB_CutThroat.Name = "CB_CutThroat"
        Me.CB_CutThroat.Size = New System.Drawing.Size(133, 19)
        Me.CB_CutThroat.TabIndex = 32
        Me.CB_CutThroat.Text = "Cut Throat"
        Me.CB_CutThroat.Visible = False
        '
        'PB_Setup2
        '
        Me.PB_Setup2.Location = New System.Drawing.Point(370, 7)
        Me.PB_Setup2.Name = "PB_Setup2"
        Me.PB_Setup2.Size = New System.Drawing.Size(185, 185)
        Me.PB_Setup2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Setup2.TabIndex = 134
        Me.PB_Setup2.TabStop = False
        '
        'L_Parm8
        '
        Me.L_Parm8.AutoSize = True
        Me.L_Parm8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm8.ForeColor = System.Drawing.Color.Black
        Me.L_Parm8.Location = New System.Drawing.Point(4, 272)
        Me.L_Parm8.Name = "L_Parm8"
        Me.L_Parm8.Size = New System.Drawing.Size(58, 19)
        Me.L_Parm8.TabIndex = 24
        Me.L_Parm8.Text = "Parm8"
        Me.L_Parm8.Visible = False
        '
        'L_Parm9
        '
        Me.L_Parm9.AutoSize = True
        Me.L_Parm9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm9.ForeColor = System.Drawing.Color.Black
        Me.L_Parm9.Location = New System.Drawing.Point(4, 299)
        Me.L_Parm9.Name = "L_Parm9"
        Me.L_Parm9.Size = New System.Drawing.Size(58, 19)
        Me.L_Parm9.TabIndex = 25
        Me.L_Parm9.Text = "Parm9"
        Me.L_Parm9.Visible = False
        '
        'TB_Parm9
        '
        Me.TB_Parm9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Parm9.Location = New System.Drawing.Point(242, 302)
        Me.TB_Parm9.Name = "TB_Parm9"
        Me.TB_Parm9.Size = New System.Drawing.Size(87, 26)
        Me.TB_Parm9.TabIndex = 129
        Me.TB_Parm9.Visible = False
        '
        'TB_MaxDistance
        '
        Me.TB_MaxDistance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MaxDistance.Location = New System.Drawing.Point(340, 82)
        Me.TB_MaxDistance.Name = "TB_MaxDistance"
        Me.TB_MaxDistance.Size = New System.Drawing.Size(87, 26)
        Me.TB_MaxDistance.TabIndex = 129
        Me.TB_MaxDistance.Text = "0"
        Me.TB_MaxDistance.Visible = False
        '
        'TB_MinDistance
        '
        Me.TB_MinDistance.AccessibleDescription = ""
        Me.TB_MinDistance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MinDistance.Location = New System.Drawing.Point(340, 49)
        Me.TB_MinDistance.Name = "TB_MinDistance"
    End Sub

End Class
