Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'L_VolumeUnits
        '
        Me.L_VolumeUnits.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_VolumeUnits.ForeColor = System.Drawing.Color.Black
        Me.L_VolumeUnits.Location = New System.Drawing.Point(13, 89)
        Me.L_VolumeUnits.Name = "L_VolumeUnits"
        Me.L_VolumeUnits.Size = New System.Drawing.Size(110, 19)
        Me.L_VolumeUnits.TabIndex = 103
        Me.L_VolumeUnits.Text = "Volume Units"
        Me.ToolTip1.SetToolTip(Me.L_VolumeUnits, "Selects the units of volumetric measurement." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cubic Feet, Million Cubi" & _
                "c Feets, Gallons, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cubic Meters, and Liters.")
        '
        'L_FlowRate
        '
        Me.L_FlowRate.AutoSize = True
        Me.L_FlowRate.Enabled = False
        Me.L_FlowRate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FlowRate.ForeColor = System.Drawing.Color.Black
        Me.L_FlowRate.Location = New System.Drawing.Point(13, 129)
        Me.L_FlowRate.Name = "L_FlowRate"
        Me.L_FlowRate.Size = New System.Drawing.Size(85, 19)
        Me.L_FlowRate.TabIndex = 102
        Me.L_FlowRate.Text = "Flow Rate"
        Me.ToolTip1.SetToolTip(Me.L_FlowRate, "Selects the time unit to be used in the flow rate calculation." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Per Second, " & _
                "Per Minute, Per Hour, and Per Day" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ")
        '
        'L_OutputFunction
        '
        Me.L_OutputFunction.AutoSize = True
        Me.L_OutputFunction.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_OutputFunction.ForeColor = System.Drawing.Color.Black
        Me.L_OutputFunction.Location = New System.Drawing.Point(13, 50)
        Me.L_OutputFunction.Name = "L_OutputFunction"
        Me.L_OutputFunction.Size = New System.Drawing.Size(95, 19)
        Me.L_OutputFunction.TabIndex = 93
        Me.L_OutputFunction.Text = "Application"
        Me.ToolTip1.SetToolTip(Me.L_OutputFunction, "Selects function of measurement." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Distance, Level, Volume, Flow or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Li" & _
                "nearization Table.  ")
        '
        'L_Units
        '
        Me.L_Units.AutoSize = True
        Me.L_Units.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Units.ForeColor = System.Drawing.Color.Black
        Me.L_Units.Location = New System.Drawing.Point(13, 10)
        Me.L_Units.Name = "L_Units"
        Me.L_Units.Size = New System.Drawing.Size(49, 19)
        Me.L_Units.TabIndex = 89
        Me.L_Units.Text = "Units"
        Me.ToolTip1.SetToolTip(Me.L_Units, "Selects the unit of measure  that will be used " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "throughout the setup pr" & _
                "ocess." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Feet, Inches, Meters, and milliMeters")
        '
        'L_ResponseTime
        '
        Me.L_ResponseTime.AutoSize = True
        Me.L_ResponseTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_ResponseTime.ForeColor = System.Drawing.Color.Black
        Me.L_ResponseTime.Location = New System.Drawing.Point(13, 167)
        Me.L_ResponseTime.Name = "L_ResponseTime"
        Me.L_ResponseTime.Size = New System.Drawing.Size(128, 19)
        Me.L_ResponseTime.TabIndex = 92
        Me.L_ResponseTime.Text = "Response Time"
        Me.ToolTip1.SetToolTip(Me.L_ResponseTime, "Selects the desired response time." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Standard, Fast, and Immediate." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Stand" & _
                "ard setting employs the most filtering." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Immediate setting employs the least filtering.  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'L_Reset
        '
        Me.L_Reset.AutoSize = True
        Me.L_Reset.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Reset.ForeColor = System.Drawing.Color.Black
        Me.L_Reset.Location = New System.Drawing.Point(18, 126)
        Me.L_Reset.Name = "L_Reset"
        Me.L_Reset.Size = New System.Drawing.Size(53, 19)
        Me.L_Reset.TabIndex = 107
        Me.L_Reset.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.L_Reset, "Resets sensor to factory defaults.  ")
        '
        'L_HighDistSim
        '
        Me.L_HighDistSim.AutoSize = True
        Me.L_HighDistSim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HighDistSim.ForeColor = System.Drawing.Color.Black
        Me.L_HighDistSim.Location = New System.Drawing.Point(18, 49)
        Me.L_HighDistSim.Name = "L_HighDistSim"
        Me.L_HighDistSim.Size = New System.Drawing.Size(295, 19)
        Me.L_HighDistSim.TabIndex = 105
        Me.L_HighDistSim.Text = "High Distance Simulation (0 -25) Units"
        Me.ToolTip1.SetToolTip(Me.L_HighDistSim, "Sets the maximum or full distance (depending on application selection) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "while operating in Simu" & _
                "lation mode.")
        '
        'L_SimCycleTime
        '
        Me.L_SimCycleTime.AutoSize = True
        Me.L_SimCycleTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SimCycleTime.ForeColor = System.Drawing.Color.Black
        Me.L_SimCycleTime.Location = New System.Drawing.Point(18, 89)
        Me.L_SimCycleTime.Name = "L_SimCycleTime"
        Me.L_SimCycleTime.Size = New System.Drawing.Size(178, 19)
        Me.L_SimCycleTime.TabIndex = 103
        Me.L_SimCycleTime.Text = "Simulation Cycle Time"
        Me.ToolTip1.SetToolTip(Me.L_SimCycleTime, resources.GetString("L_SimCycleTime.ToolTip"))
        '
        'L_SoftVersion
        '
        Me.L_SoftVersion.AutoSize = True
        Me.L_SoftVersion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SoftVersion.ForeColor = System.Drawing.Color.Black
        Me.L_SoftVersion.Location = New System.Drawing.Point(18, 241)
        Me.L_SoftVersion.Name = "L_SoftVersion"
        Me.L_SoftVersion.Size = New System.Drawing.Size(126, 19)
        Me.L_SoftVersion.TabIndex = 101
        Me.L_SoftVersion.Text = "Sensor Version"
        Me.ToolTip1.SetToolTip(Me.L_SoftVersion, "Displays the LPU software version")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(18, 165)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 19)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "File System"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'L_LowDistSim
        '
        Me.L_LowDistSim.AutoSize = True
        Me.L_LowDistSim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_LowDistSim.ForeColor = System.Drawing.Color.Black
        Me.L_LowDistSim.Location = New System.Drawing.Point(18, 9)
        Me.L_LowDistSim.Name = "L_LowDistSim"
        Me.L_LowDistSim.Size = New System.Drawing.Size(292, 19)
        Me.L_LowDistSim.TabIndex = 97
        Me.L_LowDistSim.Text = "Low Distance Simulation (0 -25) Units"
        Me.ToolTip1.SetToolTip(Me.L_LowDistSim, "Sets the minimum or empty distance (depending on application selection) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "while operating in Simu" & _
                "lation mode.")
        '
        'L_DataGridSetup
        '
        Me.L_DataGridSetup.AutoSize = True
        Me.L_DataGridSetup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DataGridSetup.ForeColor = System.Drawing.Color.Black
        Me.L_DataGridSetup.Location = New System.Drawing.Point(412, 343)
        Me.L_DataGridSetup.Name = "L_DataGridSetup"
        Me.L_DataGridSetup.Size = New System.Drawing.Size(86, 14)
        Me.L_DataGridSetup.TabIndex = 157
        Me.L_DataGridSetup.Text = "Table Pointers"
        Me.L_DataGridSetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.L_DataGridSetup, resources.GetString("L_DataGridSetup.ToolTip"))
        Me.L_DataGridSetup.Visible = False
        '
        'L_UnitView
        '
        Me.L_UnitView.AutoSize = True
        Me.L_UnitView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_UnitView.ForeColor = System.Drawing.Color.Black
        Me.L_UnitView.Location = New System.Drawing.Point(374, 228)
        Me.L_UnitView.Name = "L_UnitView"
        Me.L_UnitView.Size = New System.Drawing.Size(66, 14)
        Me.L_UnitView.TabIndex = 8
        Me.L_UnitView.Text = "Flow Rate="
        Me.ToolTip1.SetToolTip(Me.L_UnitView, resources.GetString("L_UnitView.ToolTip"))
        Me.L_UnitView.Visible = False
        '
        'L_FlowRateView
        '
        Me.L_FlowRateView.AutoSize = True
        Me.L_FlowRateView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FlowRateView.ForeColor = System.Drawing.Color.Black
        Me.L_FlowRateView.Location = New System.Drawing.Point(374, 260)
        Me.L_FlowRateView.Name = "L_FlowRateView"
        Me.L_FlowRateView.Size = New System.Drawing.Size(66, 14)
        Me.L_FlowRateView.TabIndex = 11
        Me.L_FlowRateView.Text = "Flow Rate="
        Me.ToolTip1.SetToolTip(Me.L_FlowRateView, resources.GetString("L_FlowRateView.ToolTip"))
        Me.L_FlowRateView.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(351, 248)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 14)
        Me.Label8.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'L_FlowUnitView
        '
        Me.L_FlowUnitView.AutoSize = True
        Me.L_FlowUnitView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FlowUnitView.ForeColor = System.Drawing.Color.Black
        Me.L_FlowUnitView.Location = New System.Drawing.Point(374, 244)
        Me.L_FlowUnitView.Name = "L_FlowUnitView"
        Me.L_FlowUnitView.Size = New System.Drawing.Size(70, 14)
        Me.L_FlowUnitView.TabIndex = 10
        Me.L_FlowUnitView.Text = "Flow Units="
        Me.ToolTip1.SetToolTip(Me.L_FlowUnitView, resources.GetString("L_FlowUnitView.ToolTip"))
        Me.L_FlowUnitView.Visible = False
        '
        'BT_DataGridDefault
        '
        Me.BT_DataGridDefault.BackColor = System.Drawing.Color.PeachPuff
        Me.BT_DataGridDefault.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_DataGridDefault.ForeColor = System.Drawing.Color.Black
        Me.BT_DataGridDefault.Location = New System.Drawing.Point(419, 225)
        Me.BT_DataGridDefault.Name = "BT_DataGridDefault"
        Me.BT_DataGridDefault.Size = New System.Drawing.Size(74, 21)
        Me.BT_DataGridDefault.TabIndex = 16
        Me.BT_DataGridDefault.Text = "Defaults"
        Me.ToolTip1.SetToolTip(Me.BT_DataGridDefault, "Loads default values in the linear table.")
        Me.BT_DataGridDefault.UseVisualStyleBackColor = False
        Me.BT_DataGridDefault.Visible = False
        '
        'L_LinearTable
        '
        Me.L_LinearTable.AutoSize = True
        Me.L_LinearTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_LinearTable.ForeColor = System.Drawing.Color.Black
        Me.L_LinearTable.Location = New System.Drawing.Point(134, 15)
        Me.L_LinearTable.Name = "L_LinearTable"
        Me.L_LinearTable.Size = New System.Drawing.Size(102, 19)
        Me.L_LinearTable.TabIndex = 13
        Me.L_LinearTable.Text = "Linear Table"
        Me.ToolTip1.SetToolTip(Me.L_LinearTable, "Allows user to input values for non-linear applications")
        Me.L_LinearTable.Visible = False
        '
        'BT_DataGridZero
        '
        Me.BT_DataGridZero.BackColor = System.Drawing.Color.PeachPuff
        Me.BT_DataGridZero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_DataGridZero.ForeColor = System.Drawing.Color.Black
        Me.BT_DataGridZero.Location = New System.Drawing.Point(418, 254)
        Me.BT_DataGridZero.Name = "BT_DataGridZero"
        Me.BT_DataGridZero.Size = New System.Drawing.Size(75, 21)
        Me.BT_DataGridZero.TabIndex = 15
        Me.BT_DataGridZero.Text = "Zero Table"
        Me.ToolTip1.SetToolTip(Me.BT_DataGridZero, "Populates the linearization table with zeros.")
        Me.BT_DataGridZero.UseVisualStyleBackColor = False
        '
        'BT_Populate
        '
        Me.BT_Populate.BackColor = System.Drawing.Color.PeachPuff
        Me.BT_Populate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Populate.ForeColor = System.Drawing.Color.Black
        Me.BT_Populate.Location = New System.Drawing.Point(502, 300)
        Me.BT_Populate.Name = "BT_Populate"
        Me.BT_Populate.Size = New System.Drawing.Size(48, 23)
        Me.BT_Populate.TabIndex = 14
        Me.BT_Populate.Text = "Insert"
        Me.ToolTip1.SetToolTip(Me.BT_Populate, resources.GetString("BT_Populate.ToolTip"))
        Me.BT_Populate.UseVisualStyleBackColor = False
        Me.BT_Populate.Visible = False
        '
        'L_Equation
        '
        Me.L_Equation.AutoSize = True
        Me.L_Equation.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Equation.ForeColor = System.Drawing.Color.Black
        Me.L_Equation.Location = New System.Drawing.Point(4, 46)
        Me.L_Equation.Name = "L_Equation"
        Me.L_Equation.Size = New System.Drawing.Size(78, 19)
        Me.L_Equation.TabIndex = 14
        Me.L_Equation.Text = "Equation"
        Me.ToolTip1.SetToolTip(Me.L_Equation, "")
        Me.L_Equation.Visible = False
        '
        'L_WeirType
        '
        Me.L_WeirType.AutoSize = True
        Me.L_WeirType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WeirType.ForeColor = System.Drawing.Color.Black
        Me.L_WeirType.Location = New System.Drawing.Point(7, 47)
        Me.L_WeirType.Name = "L_WeirType"
        Me.L_WeirType.Size = New System.Drawing.Size(84, 19)
        Me.L_WeirType.TabIndex = 15
        Me.L_WeirType.Text = "Weir Type"
        Me.ToolTip1.SetToolTip(Me.L_WeirType, "Select a weir type for flow." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "California Pipe, Rectangle w/Constrictions," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Re" & _
                "ctangle w/o Constrictions, Trapezoidal," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Triangular or V-Notch")
        Me.L_WeirType.Visible = False
        '
        'L_FlumeType
        '
        Me.L_FlumeType.AutoSize = True
        Me.L_FlumeType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FlumeType.ForeColor = System.Drawing.Color.Black
        Me.L_FlumeType.Location = New System.Drawing.Point(4, 47)
        Me.L_FlumeType.Name = "L_FlumeType"
        Me.L_FlumeType.Size = New System.Drawing.Size(97, 19)
        Me.L_FlumeType.TabIndex = 16
        Me.L_FlumeType.Text = "Flume Type"
        Me.ToolTip1.SetToolTip(Me.L_FlumeType, "Select the Flume type for flow." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Parshall or Cutthroat")
        Me.L_FlumeType.Visible = False
        '
        'L_FlowType
        '
        Me.L_FlowType.AutoSize = True
        Me.L_FlowType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FlowType.ForeColor = System.Drawing.Color.Black
        Me.L_FlowType.Location = New System.Drawing.Point(4, 13)
        Me.L_FlowType.Name = "L_FlowType"
        Me.L_FlowType.Size = New System.Drawing.Size(87, 19)
        Me.L_FlowType.TabIndex = 10
        Me.L_FlowType.Text = "Flow Type"
        Me.ToolTip1.SetToolTip(Me.L_FlowType, "Select the type of flow applications." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flume, Weir, and Equation")
        Me.L_FlowType.Visible = False
        '
        'L_VolumeTankType
        '
        Me.L_VolumeTankType.AutoSize = True
        Me.L_VolumeTankType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_VolumeTankType.ForeColor = System.Drawing.Color.Black
        Me.L_VolumeTankType.Location = New System.Drawing.Point(4, 13)
        Me.L_VolumeTankType.Name = "L_VolumeTankType"
        Me.L_VolumeTankType.Size = New System.Drawing.Size(87, 19)
        Me.L_VolumeTankType.TabIndex = 11
        Me.L_VolumeTankType.Text = "Tank Type"
        Me.ToolTip1.SetToolTip(Me.L_VolumeTankType, "Selects the type of tank")
        Me.L_VolumeTankType.Visible = False
        '
        'L_MinDistance
        '
        Me.L_MinDistance.AutoSize = True
        Me.L_MinDistance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MinDistance.ForeColor = System.Drawing.Color.Black
        Me.L_MinDistance.Location = New System.Drawing.Point(4, 83)
        Me.L_MinDistance.Name = "L_MinDistance"
        Me.L_MinDistance.Size = New System.Drawing.Size(168, 19)
        Me.L_MinDistance.TabIndex = 17
        Me.L_MinDistance.Text = "Full Distance (0 -25)ft"
        Me.ToolTip1.SetToolTip(Me.L_MinDistance, resources.GetString("L_MinDistance.ToolTip"))
        '
        'L_MaxDistance
        '
        Me.L_MaxDistance.AutoSize = True
        Me.L_MaxDistance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MaxDistance.ForeColor = System.Drawing.Color.Black
        Me.L_MaxDistance.Location = New System.Drawing.Point(4, 116)
        Me.L_MaxDistance.Name = "L_MaxDistance"
        Me.L_MaxDistance.Size = New System.Drawing.Size(178, 19)
        Me.L_MaxDistance.TabIndex = 18
        Me.L_MaxDistance.Text = "Zero Distance (0 - 25)ft"
        Me.ToolTip1.SetToolTip(Me.L_MaxDistance, "Empty Distance: The distance from the sensor " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the bottom of the tank." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zero Flow: The " & _
                "distance  from the sensor face" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the minimum flow level of the flume or weir." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'P_UnitsNotChange
        '
        Me.P_UnitsNotChange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_UnitsNotChange.Location = New System.Drawing.Point(1, 142)
        Me.P_UnitsNotChange.Name = "P_UnitsNotChange"
        Me.P_UnitsNotChange.Size = New System.Drawing.Size(337, 218)
        Me.P_UnitsNotChange.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.P_UnitsNotChange, "Note. The values in the box don't" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatically change if the Units " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Application parameters " & _
                "are changed." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'DGV_Strapping
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV_Strapping.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_Strapping.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Strapping.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Loc, Me.Distance, Me.Value})
        Me.DGV_Strapping.Location = New System.Drawing.Point(3, 147)
        Me.DGV_Strapping.Name = "DGV_Strapping"
        Me.DGV_Strapping.RowHeadersWidth = 10
        Me.DGV_Strapping.Size = New System.Drawing.Size(341, 213)
        Me.DGV_Strapping.TabIndex = 267
        Me.ToolTip1.SetToolTip(Me.DGV_Strapping, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Loc
        '
        Me.Loc.HeaderText = "Loc"
        Me.Loc.Name = "Loc"
        Me.Loc.ReadOnly = True
        Me.Loc.Width = 35
        '
        'Distance
        '
        Me.Distance.HeaderText = "Distance"
        Me.Distance.Name = "Distance"
        Me.Distance.Width = 125
        '
        'Value
        '
        Me.Value.HeaderText = "Value"
        Me.Value.Name = "Value"
        Me.Value.Width = 125
        '
        'L_SavetoSensor
        '
        Me.L_SavetoSensor.AutoSize = True
        Me.L_SavetoSensor.BackColor = System.Drawing.Color.White
        Me.L_SavetoSensor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SavetoSensor.ForeColor = System.Drawing.Color.Red
        Me.L_SavetoSensor.Location = New System.Drawing.Point(23, 203)
        Me.L_SavetoSensor.Name = "L_SavetoSensor"
        Me.L_SavetoSensor.Size = New System.Drawing.Size(417, 19)
        Me.L_SavetoSensor.TabIndex = 116
        Me.L_SavetoSensor.Text = "File loaded to program. Click Send to save to sensor!!!"
        Me.ToolTip1.SetToolTip(Me.L_SavetoSensor, "Sets the maximum or full distance (depending on application selection) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "while operating in Simu" & _
                "lation mode.")
        Me.L_SavetoSensor.Visible = False
        '
        'RTB_Warning
        '
        Me.RTB_Warning.BackColor = System.Drawing.Color.AntiqueWhite
        Me.RTB_Warning.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTB_Warning.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTB_Warning.ForeColor = System.Drawing.Color.Red
        Me.RTB_Warning.Location = New System.Drawing.Point(48, 200)
        Me.RTB_Warning.Name = "RTB_Warning"
        Me.RTB_Warning.ReadOnly = True
        Me.RTB_Warning.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RTB_Warning.Size = New System.Drawing.Size(396, 66)
        Me.RTB_Warning.TabIndex = 107
        Me.RTB_Warning.Text = "Click Send  to save parameters before exiting Basic Setup. " & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Note: Only parameters on" & _
            " this page will be saved." & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.RTB_Warning, "The Basic Setup parameters need to be sent to the sensor before changing other se" & _
                "ttings.")
        '
        'B_BlankingTest
        '
        Me.B_BlankingTest.BackColor = System.Drawing.Color.PeachPuff
        Me.B_BlankingTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_BlankingTest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_BlankingTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_BlankingTest.Location = New System.Drawing.Point(297, 564)
        Me.B_BlankingTest.Name = "B_BlankingTest"
        Me.B_BlankingTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_BlankingTest.Size = New System.Drawing.Size(125, 26)
        Me.B_BlankingTest.TabIndex = 250
        Me.B_BlankingTest.Text = "Blanking Test"
        Me.ToolTip1.SetToolTip(Me.B_BlankingTest, resources.GetString("B_BlankingTest.ToolTip"))
        Me.B_BlankingTest.UseVisualStyleBackColor = False
        Me.B_BlankingTest.Visible = False
        '
        'B_HighTest
        '
        Me.B_HighTest.BackColor = System.Drawing.Color.PeachPuff
        Me.B_HighTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_HighTest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_HighTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_HighTest.Location = New System.Drawing.Point(194, 564)
        Me.B_HighTest.Name = "B_HighTest"
        Me.B_HighTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_HighTest.Size = New System.Drawing.Size(95, 26)
        Me.B_HighTest.TabIndex = 248
        Me.B_HighTest.Text = "High Test"
        Me.ToolTip1.SetToolTip(Me.B_HighTest, resources.GetString("B_HighTest.ToolTip"))
        Me.B_HighTest.UseVisualStyleBackColor = False
        Me.B_HighTest.Visible = False
        '
        'B_LowTest
        '
        Me.B_LowTest.BackColor = System.Drawing.Color.PeachPuff
        Me.B_LowTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_LowTest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_LowTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_LowTest.Location = New System.Drawing.Point(91, 564)
        Me.B_LowTest.Name = "B_LowTest"
        Me.B_LowTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_LowTest.Size = New System.Drawing.Size(96, 25)
        Me.B_LowTest.TabIndex = 247
        Me.B_LowTest.Text = "Low Test"
        Me.ToolTip1.SetToolTip(Me.B_LowTest, "LOW TEST:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aim sensor at the ceiling." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ensure the sensor r" & _
                "eports appr. 10 feet." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If First test" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Scope on pin 12 of 13 pin connector." & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sensitivity = 25" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pulses = 4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "B" & _
                "lanking = 0.8 ft.")
        Me.B_LowTest.UseVisualStyleBackColor = False
        Me.B_LowTest.Visible = False
        '
        'TB_420
        '
        Me.TB_420.AcceptsReturn = True
        Me.TB_420.BackColor = System.Drawing.Color.LightCyan
        Me.TB_420.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_420.Cursor = System.Windows.Forms.Cursors.Default
        Me.TB_420.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_420.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TB_420.Location = New System.Drawing.Point(11, 493)
        Me.TB_420.MaxLength = 0
        Me.TB_420.Name = "TB_420"
        Me.TB_420.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_420.Size = New System.Drawing.Size(328, 29)
        Me.TB_420.TabIndex = 245
        Me.TB_420.TabStop = False
        Me.TB_420.Text = "4-20 mA ="
        Me.ToolTip1.SetToolTip(Me.TB_420, "Fail Safe")
        '
        'PB_Setup1
        '
        Me.PB_Setup1.Location = New System.Drawing.Point(329, 7)
        Me.PB_Setup1.Name = "PB_Setup1"
        Me.PB_Setup1.Size = New System.Drawing.Size(185, 185)
        Me.PB_Setup1.TabIndex = 104
        Me.PB_Setup1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PB_Setup1, "Image is based on Basic Setup and App. Setup paramters.")
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'B_DataGridView2Close
        '
        Me.B_DataGridView2Close.BackColor = System.Drawing.Color.PeachPuff
        Me.B_DataGridView2Close.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_DataGridView2Close.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DataGridView2Close.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_DataGridView2Close.Location = New System.Drawing.Point(74, 333)
        Me.B_DataGridView2Close.Name = "B_DataGridView2Close"
        Me.B_DataGridView2Close.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_DataGridView2Close.Size = New System.Drawing.Size(113, 32)
        Me.B_DataGridView2Close.TabIndex = 229
        Me.B_DataGridView2Close.TabStop = False
        Me.B_DataGridView2Close.Text = "CLOSE ->"
        Me.B_DataGridView2Close.UseVisualStyleBackColor = False
        Me.B_DataGridView2Close.Visible = False
        '
        'TB_Errors
        '
        Me.TB_Errors.Location = New System.Drawing.Point(8, 625)
        Me.TB_Errors.Name = "TB_Errors"
        Me.TB_Errors.Size = New System.Drawing.Size(472, 20)
        Me.TB_Errors.TabIndex = 254
        '
        'TimeTextBox
        '
        Me.TimeTextBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TimeTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TimeTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeTextBox.Location = New System.Drawing.Point(10, 592)
        Me.TimeTextBox.Name = "TimeTextBox"
        Me.TimeTextBox.Size = New System.Drawing.Size(100, 13)
        Me.TimeTextBox.TabIndex = 253
        '
        'DateTextBox
        '
        Me.DateTextBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.DateTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateTextBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTextBox.Location = New System.Drawing.Point(116, 592)
        Me.DateTextBox.Name = "DateTextBox"
        Me.DateTextBox.Size = New System.Drawing.Size(173, 13)
        Me.DateTextBox.TabIndex = 252
        '
        'B_RESET_TEST
        '
        Me.B_RESET_TEST.BackColor = System.Drawing.Color.PeachPuff
        Me.B_RESET_TEST.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_RESET_TEST.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_RESET_TEST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_RESET_TEST.Location = New System.Drawing.Point(344, 532)
        Me.B_RESET_TEST.Name = "B_RESET_TEST"
        Me.B_RESET_TEST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_RESET_TEST.Size = New System.Drawing.Size(75, 26)
        Me.B_RESET_TEST.TabIndex = 251
        Me.B_RESET_TEST.Text = "Reset"
        Me.B_RESET_TEST.UseVisualStyleBackColor = False
        Me.B_RESET_TEST.Visible = False
        '
        'TB_SPB_Sent
        '
        Me.TB_SPB_Sent.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TB_SPB_Sent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_SPB_Sent.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_SPB_Sent.Location = New System.Drawing.Point(29, 538)
        Me.TB_SPB_Sent.Name = "TB_SPB_Sent"
        Me.TB_SPB_Sent.ReadOnly = True
        Me.TB_SPB_Sent.Size = New System.Drawing.Size(119, 15)
        Me.TB_SPB_Sent.TabIndex = 238
        Me.TB_SPB_Sent.TabStop = False
        Me.TB_SPB_Sent.Text = "Sent"
        Me.TB_SPB_Sent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TB_DistanceT
        '
        Me.TB_DistanceT.AcceptsReturn = True
        Me.TB_DistanceT.AcceptsTab = True
        Me.TB_DistanceT.BackColor = System.Drawing.Color.LightCyan
        Me.TB_DistanceT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_DistanceT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TB_DistanceT.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DistanceT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TB_DistanceT.Location = New System.Drawing.Point(11, 387)
        Me.TB_DistanceT.MaxLength = 0
        Me.TB_DistanceT.Name = "TB_DistanceT"
        Me.TB_DistanceT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_DistanceT.Size = New System.Drawing.Size(328, 29)
        Me.TB_DistanceT.TabIndex = 236
        Me.TB_DistanceT.TabStop = False
        Me.TB_DistanceT.Text = "Distance"
        '
        'B_Exit
        '
        Me.B_Exit.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Exit.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_Exit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Exit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_Exit.Location = New System.Drawing.Point(577, 459)
        Me.B_Exit.Name = "B_Exit"
        Me.B_Exit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_Exit.Size = New System.Drawing.Size(95, 29)
        Me.B_Exit.TabIndex = 232
        Me.B_Exit.Text = "EXIT"
        Me.B_Exit.UseVisualStyleBackColor = False
        '
        'SPB_Sent
        '
        Me.SPB_Sent.ForeColor = System.Drawing.Color.LimeGreen
        Me.SPB_Sent.Location = New System.Drawing.Point(11, 529)
        Me.SPB_Sent.Maximum = 0
        Me.SPB_Sent.Name = "SPB_Sent"
        Me.SPB_Sent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SPB_Sent.RightToLeftLayout = True
        Me.SPB_Sent.Size = New System.Drawing.Size(159, 33)
        Me.SPB_Sent.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.SPB_Sent.TabIndex = 240
        '
        'Panel_Calc
        '
        Me.Panel_Calc.Controls.Add(Me.L_Calc_Unit)
        Me.Panel_Calc.Controls.Add(Me.L_Calc_Value)
        Me.Panel_Calc.Controls.Add(Me.BT_Calc_Convert)
        Me.Panel_Calc.Controls.Add(Me.TB_Calc_Enter)
        Me.Panel_Calc.Controls.Add(Me.TB_CALC_VALUE)
        Me.Panel_Calc.Location = New System.Drawing.Point(879, 3)
        Me.Panel_Calc.Name = "Panel_Calc"
        Me.Panel_Calc.Size = New System.Drawing.Size(322, 56)
        Me.Panel_Calc.TabIndex = 255
        Me.Panel_Calc.Visible = False
        '
        'TB_Calc_Enter
        '
        Me.TB_Calc_Enter.AcceptsReturn = True
        Me.TB_Calc_Enter.Location = New System.Drawing.Point(24, 23)
        Me.TB_Calc_Enter.Name = "TB_Calc_Enter"
        Me.TB_Calc_Enter.Size = New System.Drawing.Size(100, 20)
        Me.TB_Calc_Enter.TabIndex = 173
        '
        'TB_CALC_VALUE
        '
        Me.TB_CALC_VALUE.Enabled = False
        Me.TB_CALC_VALUE.Location = New System.Drawing.Point(186, 23)
        Me.TB_CALC_VALUE.Name = "TB_CALC_VALUE"
        Me.TB_CALC_VALUE.Size = New System.Drawing.Size(100, 20)
        Me.TB_CALC_VALUE.TabIndex = 172
        '
        'DGV_Program
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV_Program.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_Program.BackgroundColor = System.Drawing.Color.AntiqueWhite
        Me.DGV_Program.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Program.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Program, Me.Description, Me.File})
        Me.DGV_Program.GridColor = System.Drawing.Color.PeachPuff
        Me.DGV_Program.Location = New System.Drawing.Point(1285, 242)
        Me.DGV_Program.Name = "DGV_Program"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV_Program.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_Program.Size = New System.Drawing.Size(495, 356)
        Me.DGV_Program.TabIndex = 257
        Me.DGV_Program.Visible = False
        '
        'Program
        '
        Me.Program.HeaderText = "Program "
        Me.Program.Name = "Program"
        Me.Program.Width = 150
        '
        'Description
        '
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.Width = 150
        '
        'File
        '
        Me.File.HeaderText = "File "
        Me.File.Name = "File"
        Me.File.Width = 150
        '
        'Panel_Calibration
        '
        Me.Panel_Calibration.Controls.Add(Me.TB_MaxmATrim)
        Me.Panel_Calibration.Controls.Add(Me.TB_MinmATrim)
        Me.Panel_Calibration.Controls.Add(Me.TB_Offset)
        Me.Panel_Calibration.Controls.Add(Me.TB_Multiplier)
        Me.Panel_Calibration.Controls.Add(Me.TB_MaxmAValue)
        Me.Panel_Calibration.Controls.Add(Me.TB_MinmAValue)
        Me.Panel_Calibration.Controls.Add(Me.L_MinmATrim)
        Me.Panel_Calibration.Controls.Add(Me.L_MaxmATrim)
        Me.Panel_Calibration.Controls.Add(Me.L_MaxmAValue)
        Me.Panel_Calibration.Controls.Add(Me.L_MinmAValue)
        Me.Panel_Calibration.Controls.Add(Me.L_Multiplier)
        Me.Panel_Calibration.Controls.Add(Me.L_Offset)
        Me.Panel_Calibration.Location = New System.Drawing.Point(1197, 209)
        Me.Panel_Calibration.Name = "Panel_Calibration"
        Me.Panel_Calibration.Size = New System.Drawing.Size(386, 326)
        Me.Panel_Calibration.TabIndex = 258
        Me.Panel_Calibration.Visible = False
        '
        'TB_MaxmATrim
        '
        Me.TB_MaxmATrim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MaxmATrim.Location = New System.Drawing.Point(305, 133)
        Me.TB_MaxmATrim.Name = "TB_MaxmATrim"
        Me.TB_MaxmATrim.Size = New System.Drawing.Size(64, 26)
        Me.TB_MaxmATrim.TabIndex = 133
        Me.TB_MaxmATrim.Text = "0"
        '
        'TB_MinmATrim
        '
        Me.TB_MinmATrim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MinmATrim.Location = New System.Drawing.Point(305, 93)
        Me.TB_MinmATrim.Name = "TB_MinmATrim"
        Me.TB_MinmATrim.Size = New System.Drawing.Size(64, 26)
        Me.TB_MinmATrim.TabIndex = 132
        Me.TB_MinmATrim.Text = "0"
        '
        'TB_Offset
        '
        Me.TB_Offset.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Offset.Location = New System.Drawing.Point(306, 211)
        Me.TB_Offset.Name = "TB_Offset"
        Me.TB_Offset.Size = New System.Drawing.Size(64, 26)
        Me.TB_Offset.TabIndex = 131
        Me.TB_Offset.Text = "0"
        '
        'TB_Multiplier
        '
        Me.TB_Multiplier.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Multiplier.Location = New System.Drawing.Point(306, 169)
        Me.TB_Multiplier.Name = "TB_Multiplier"
        Me.TB_Multiplier.Size = New System.Drawing.Size(64, 26)
        Me.TB_Multiplier.TabIndex = 130
        Me.TB_Multiplier.Text = "0"
        '
        'TB_MaxmAValue
        '
        Me.TB_MaxmAValue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MaxmAValue.Location = New System.Drawing.Point(306, 53)
        Me.TB_MaxmAValue.Name = "TB_MaxmAValue"
        Me.TB_MaxmAValue.Size = New System.Drawing.Size(64, 26)
        Me.TB_MaxmAValue.TabIndex = 129
        Me.TB_MaxmAValue.Text = "0"
        '
        'TB_MinmAValue
        '
        Me.TB_MinmAValue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MinmAValue.Location = New System.Drawing.Point(306, 13)
        Me.TB_MinmAValue.Name = "TB_MinmAValue"
        Me.TB_MinmAValue.Size = New System.Drawing.Size(64, 26)
        Me.TB_MinmAValue.TabIndex = 128
        Me.TB_MinmAValue.Text = "0"
        '
        'P_420_Setup
        '
        Me.P_420_Setup.Controls.Add(Me.L_MinmASetpointType)
        Me.P_420_Setup.Controls.Add(Me.L_MaxmASetpointType)
        Me.P_420_Setup.Controls.Add(Me.L_MinmASetpoint)
        Me.P_420_Setup.Controls.Add(Me.L_MaxmASetpoint)
        Me.P_420_Setup.Controls.Add(Me.TB_MaxmASetpoint)
        Me.P_420_Setup.Controls.Add(Me.Label19)
        Me.P_420_Setup.Controls.Add(Me.TB_MinmASetpoint)
        Me.P_420_Setup.Controls.Add(Me.L_FailSafeDelay)
        Me.P_420_Setup.Controls.Add(Me.L_FailSafe)
        Me.P_420_Setup.Controls.Add(Me.CB_FailSafe)
        Me.P_420_Setup.Controls.Add(Me.TB_FailSafeDelay)
        Me.P_420_Setup.Location = New System.Drawing.Point(1171, 311)
        Me.P_420_Setup.Name = "P_420_Setup"
        Me.P_420_Setup.Size = New System.Drawing.Size(495, 183)
        Me.P_420_Setup.TabIndex = 259
        Me.P_420_Setup.Visible = False
        '
        'TB_MaxmASetpoint
        '
        Me.TB_MaxmASetpoint.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MaxmASetpoint.Location = New System.Drawing.Point(175, 56)
        Me.TB_MaxmASetpoint.Name = "TB_MaxmASetpoint"
        Me.TB_MaxmASetpoint.Size = New System.Drawing.Size(89, 26)
        Me.TB_MaxmASetpoint.TabIndex = 131
        Me.TB_MaxmASetpoint.Tag = ""
        Me.TB_MaxmASetpoint.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(273, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 14)
        Me.Label19.TabIndex = 100
        Me.Label19.Text = "15-9999 Sec"
        '
        'TB_MinmASetpoint
        '
        Me.TB_MinmASetpoint.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MinmASetpoint.Location = New System.Drawing.Point(175, 16)
        Me.TB_MinmASetpoint.Name = "TB_MinmASetpoint"
        Me.TB_MinmASetpoint.Size = New System.Drawing.Size(89, 26)
        Me.TB_MinmASetpoint.TabIndex = 130
        Me.TB_MinmASetpoint.Text = "0"
        '
        'CB_FailSafe
        '
        Me.CB_FailSafe.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_FailSafe.FormattingEnabled = True
        Me.CB_FailSafe.Items.AddRange(New Object() {"Hold", "3.8 mA", "22 mA"})
        Me.CB_FailSafe.Location = New System.Drawing.Point(175, 97)
        Me.CB_FailSafe.Name = "CB_FailSafe"
        Me.CB_FailSafe.Size = New System.Drawing.Size(191, 27)
        Me.CB_FailSafe.TabIndex = 97
        '
        'TB_FailSafeDelay
        '
        Me.TB_FailSafeDelay.Enabled = False
        Me.TB_FailSafeDelay.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_FailSafeDelay.Location = New System.Drawing.Point(175, 136)
        Me.TB_FailSafeDelay.Name = "TB_FailSafeDelay"
        Me.TB_FailSafeDelay.Size = New System.Drawing.Size(89, 26)
        Me.TB_FailSafeDelay.TabIndex = 96
        Me.TB_FailSafeDelay.Text = "0"
        '
        'DGV_Function
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV_Function.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_Function.BackgroundColor = System.Drawing.Color.AntiqueWhite
        Me.DGV_Function.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Function.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.DGV_Function.GridColor = System.Drawing.Color.PeachPuff
        Me.DGV_Function.Location = New System.Drawing.Point(1236, 263)
        Me.DGV_Function.Name = "DGV_Function"
        Me.DGV_Function.RowHeadersWidth = 10
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV_Function.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_Function.Size = New System.Drawing.Size(350, 374)
        Me.DGV_Function.TabIndex = 260
        Me.DGV_Function.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Function"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 180
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'Panel_Advanced
        '
        Me.Panel_Advanced.Controls.Add(Me.TB_GainControl)
        Me.Panel_Advanced.Controls.Add(Me.TB_TempComp)
        Me.Panel_Advanced.Controls.Add(Me.CB_TempComp)
        Me.Panel_Advanced.Controls.Add(Me.TB_NearBlanking)
        Me.Panel_Advanced.Controls.Add(Me.TB_Sensitivity)
        Me.Panel_Advanced.Controls.Add(Me.TB_Pulses)
        Me.Panel_Advanced.Controls.Add(Me.CB_GainControl)
        Me.Panel_Advanced.Controls.Add(Me.L_Pulses)
        Me.Panel_Advanced.Controls.Add(Me.L_Sensitivity)
        Me.Panel_Advanced.Controls.Add(Me.L_GainControl)
        Me.Panel_Advanced.Controls.Add(Me.L_TempComp)
        Me.Panel_Advanced.Controls.Add(Me.L_NearBlanking)
        Me.Panel_Advanced.Location = New System.Drawing.Point(1150, 365)
        Me.Panel_Advanced.Name = "Panel_Advanced"
        Me.Panel_Advanced.Size = New System.Drawing.Size(349, 264)
        Me.Panel_Advanced.TabIndex = 261
        Me.Panel_Advanced.Visible = False
        '
        'TB_GainControl
        '
        Me.TB_GainControl.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_GainControl.Location = New System.Drawing.Point(272, 47)
        Me.TB_GainControl.Name = "TB_GainControl"
        Me.TB_GainControl.Size = New System.Drawing.Size(64, 26)
        Me.TB_GainControl.TabIndex = 185
        Me.TB_GainControl.Text = "0"
        Me.TB_GainControl.Visible = False
        '
        'TB_TempComp
        '
        Me.TB_TempComp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_TempComp.Location = New System.Drawing.Point(272, 11)
        Me.TB_TempComp.Name = "TB_TempComp"
        Me.TB_TempComp.Size = New System.Drawing.Size(64, 26)
        Me.TB_TempComp.TabIndex = 120
        Me.TB_TempComp.Text = "0"
        Me.TB_TempComp.Visible = False
        '
        'CB_TempComp
        '
        Me.CB_TempComp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_TempComp.FormattingEnabled = True
        Me.CB_TempComp.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CB_TempComp.Location = New System.Drawing.Point(271, 11)
        Me.CB_TempComp.Name = "CB_TempComp"
        Me.CB_TempComp.Size = New System.Drawing.Size(65, 27)
        Me.CB_TempComp.TabIndex = 119
        '
        'TB_NearBlanking
        '
        Me.TB_NearBlanking.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_NearBlanking.Location = New System.Drawing.Point(272, 170)
        Me.TB_NearBlanking.Name = "TB_NearBlanking"
        Me.TB_NearBlanking.Size = New System.Drawing.Size(64, 26)
        Me.TB_NearBlanking.TabIndex = 118
        Me.TB_NearBlanking.Text = "0"
        '
        'TB_Sensitivity
        '
        Me.TB_Sensitivity.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Sensitivity.Location = New System.Drawing.Point(272, 85)
        Me.TB_Sensitivity.Name = "TB_Sensitivity"
        Me.TB_Sensitivity.Size = New System.Drawing.Size(64, 26)
        Me.TB_Sensitivity.TabIndex = 117
        Me.TB_Sensitivity.Text = "0"
        '
        'TB_Pulses
        '
        Me.TB_Pulses.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Pulses.Location = New System.Drawing.Point(272, 127)
        Me.TB_Pulses.Name = "TB_Pulses"
        Me.TB_Pulses.Size = New System.Drawing.Size(64, 26)
        Me.TB_Pulses.TabIndex = 116
        Me.TB_Pulses.Text = "0"
        '
        'CB_GainControl
        '
        Me.CB_GainControl.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_GainControl.FormattingEnabled = True
        Me.CB_GainControl.Items.AddRange(New Object() {"Manual", "Autosense", "Hard Target", "Soft Target"})
        Me.CB_GainControl.Location = New System.Drawing.Point(170, 46)
        Me.CB_GainControl.Name = "CB_GainControl"
        Me.CB_GainControl.Size = New System.Drawing.Size(166, 27)
        Me.CB_GainControl.TabIndex = 115
        '
        'Panel_Totalize
        '
        Me.Panel_Totalize.Controls.Add(Me.BT_Total_Reset_Go)
        Me.Panel_Totalize.Controls.Add(Me.CB_Total_Reset)
        Me.Panel_Totalize.Controls.Add(Me.L_Total_Reset)
        Me.Panel_Totalize.Controls.Add(Me.L_Totalize_Non)
        Me.Panel_Totalize.Controls.Add(Me.TB_Totalize_non)
        Me.Panel_Totalize.Controls.Add(Me.TB_Totalize)
        Me.Panel_Totalize.Controls.Add(Me.L_Totalize)
        Me.Panel_Totalize.Location = New System.Drawing.Point(1119, 407)
        Me.Panel_Totalize.Name = "Panel_Totalize"
        Me.Panel_Totalize.Size = New System.Drawing.Size(557, 142)
        Me.Panel_Totalize.TabIndex = 262
        '
        'BT_Total_Reset_Go
        '
        Me.BT_Total_Reset_Go.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Total_Reset_Go.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
