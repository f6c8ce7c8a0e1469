Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        'Tooltip
        Me.ToolTip1.ReshowDelay = 100
        'B_Utilities
        '
        Me.B_Utilities.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Utilities.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Utilities.ForeColor = System.Drawing.Color.Black
        Me.B_Utilities.Location = New System.Drawing.Point(8, 290)
        Me.B_Utilities.Name = "B_Utilities"
        Me.B_Utilities.Size = New System.Drawing.Size(112, 28)
        Me.B_Utilities.TabIndex = 227
        Me.B_Utilities.Text = "Utilities"
        Me.ToolTip1.SetToolTip(Me.B_Utilities, "This sub-menu contains the  following parameters:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Low Distance Simulation, High Distance Simulation," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Simulation Cycle Time, R" & _
        "eset, File System and displays" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Software Version")
        Me.B_Utilities.UseVisualStyleBackColor = False
        '
        'B_Advanced
        '
        Me.B_Advanced.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Advanced.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Advanced.ForeColor = System.Drawing.Color.Black
        Me.B_Advanced.Location = New System.Drawing.Point(8, 244)
        Me.B_Advanced.Name = "B_Advanced"
        Me.B_Advanced.Size = New System.Drawing.Size(112, 29)
        Me.B_Advanced.TabIndex = 226
        Me.B_Advanced.Text = "Advanced"
        Me.ToolTip1.SetToolTip(Me.B_Advanced, "This sub-menu contains the  following parameters: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Temperature Compensation, Gain Control, Sensitivity, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pulses, and Blanking.")
        Me.B_Advanced.UseVisualStyleBackColor = False
        '
        'B_Calibration
        '
        Me.B_Calibration.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Calibration.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Calibration.ForeColor = System.Drawing.Color.Black
        Me.B_Calibration.Location = New System.Drawing.Point(8, 198)
        Me.B_Calibration.Name = "B_Calibration"
        Me.B_Calibration.Size = New System.Drawing.Size(112, 29)
        Me.B_Calibration.TabIndex = 225
        Me.B_Calibration.Text = "Calibration"
        Me.ToolTip1.SetToolTip(Me.B_Calibration, "This sub-menu contains the  following parameters: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Min mA Value, Max mA Value, Min mA Trim, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Max mA Trim, Multiplier and Offset.")
        Me.B_Calibration.UseVisualStyleBackColor = False
        '
        'B_Setup420
        '
        Me.B_Setup420.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Setup420.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Setup420.ForeColor = System.Drawing.Color.Black
        Me.B_Setup420.Location = New System.Drawing.Point(8, 149)
        Me.B_Setup420.Name = "B_Setup420"
        Me.B_Setup420.Size = New System.Drawing.Size(112, 32)
        Me.B_Setup420.TabIndex = 224
        Me.B_Setup420.Text = "4-20 Setup"
        Me.ToolTip1.SetToolTip(Me.B_Setup420, "This sub-menu contains the  following parameters: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4-20ma Min & Max Setpoint, Fail Safe, Fail Safe Delay")
        Me.B_Setup420.UseVisualStyleBackColor = False
        '
        'B_SetupApp
        '
        Me.B_SetupApp.BackColor = System.Drawing.Color.PeachPuff
        Me.B_SetupApp.Enabled = False
        Me.B_SetupApp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SetupApp.ForeColor = System.Drawing.Color.Black
        Me.B_SetupApp.Location = New System.Drawing.Point(8, 103)
        Me.B_SetupApp.Name = "B_SetupApp"
        Me.B_SetupApp.Size = New System.Drawing.Size(112, 29)
        Me.B_SetupApp.TabIndex = 223
        Me.B_SetupApp.Text = "App.Setup"
        Me.ToolTip1.SetToolTip(Me.B_SetupApp, "This sub-menu contains the  following parameters: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Volume Tank Type, Flow Type, Max/Full Distance, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zero/Empty Distance, values for flo" & _
        "w or volume.")
        Me.B_SetupApp.UseVisualStyleBackColor = False
        '
        'B_SetupBasic
        '
        Me.B_SetupBasic.BackColor = System.Drawing.Color.PeachPuff
        Me.B_SetupBasic.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SetupBasic.ForeColor = System.Drawing.Color.Black
        Me.B_SetupBasic.Location = New System.Drawing.Point(8, 55)
        Me.B_SetupBasic.Name = "B_SetupBasic"
        Me.B_SetupBasic.Size = New System.Drawing.Size(112, 31)
        Me.B_SetupBasic.TabIndex = 222
        Me.B_SetupBasic.Text = "Basic Setup"
        Me.ToolTip1.SetToolTip(Me.B_SetupBasic, "This sub-menu contains the  following parameters: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Units, Output function, Flow/Volume Units, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flow Rate, and Response Time")
        Me.B_SetupBasic.UseVisualStyleBackColor = False
        '
        'B_Main
        '
        Me.B_Main.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Main.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Main.ForeColor = System.Drawing.Color.Black
        Me.B_Main.Location = New System.Drawing.Point(8, 7)
        Me.B_Main.Name = "B_Main"
        Me.B_Main.Size = New System.Drawing.Size(112, 31)
        Me.B_Main.TabIndex = 221
        Me.B_Main.Text = "Main"
        Me.ToolTip1.SetToolTip(Me.B_Main, "Displays distance or level.  A graphical  representation is " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "displayed if measuring level, volume, or flow.")
        Me.B_Main.UseVisualStyleBackColor = False
        '
        'BT_Totalize
        '
        Me.BT_Totalize.BackColor = System.Drawing.Color.PeachPuff
        Me.BT_Totalize.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Totalize.ForeColor = System.Drawing.Color.Black
        Me.BT_Totalize.Location = New System.Drawing.Point(11, 329)
        Me.BT_Totalize.Name = "BT_Totalize"
        Me.BT_Totalize.Size = New System.Drawing.Size(112, 28)
        Me.BT_Totalize.TabIndex = 228
        Me.BT_Totalize.Text = "Totalization"
        Me.ToolTip1.SetToolTip(Me.BT_Totalize, "This sub-menu contains the  following parameters: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reset and displays the Totalization values")
        Me.BT_Totalize.UseVisualStyleBackColor = False
        '
        'TB_DistanceT_LOE
        '
        Me.TB_DistanceT_LOE.AcceptsReturn = True
        Me.TB_DistanceT_LOE.AcceptsTab = True
        Me.TB_DistanceT_LOE.BackColor = System.Drawing.Color.LightCyan
        Me.TB_DistanceT_LOE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_DistanceT_LOE.Cursor = System.Windows.Forms.Cursors.Default
        Me.TB_DistanceT_LOE.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DistanceT_LOE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TB_DistanceT_LOE.Location = New System.Drawing.Point(11, 387)
        Me.TB_DistanceT_LOE.MaxLength = 0
        Me.TB_DistanceT_LOE.Name = "TB_DistanceT_LOE"
        Me.TB_DistanceT_LOE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_DistanceT_LOE.Size = New System.Drawing.Size(328, 29)
        Me.TB_DistanceT_LOE.TabIndex = 249
        Me.TB_DistanceT_LOE.TabStop = False
        Me.TB_DistanceT_LOE.Text = "Distance = LOE"
        Me.ToolTip1.SetToolTip(Me.TB_DistanceT_LOE, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.TB_DistanceT_LOE.Visible = False
        '
        'B_Calculations
        '
        Me.B_Calculations.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Calculations.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Calculations.ForeColor = System.Drawing.Color.Black
        Me.B_Calculations.Location = New System.Drawing.Point(577, 491)
        Me.B_Calculations.Name = "B_Calculations"
        Me.B_Calculations.Size = New System.Drawing.Size(95, 23)
        Me.B_Calculations.TabIndex = 246
        Me.B_Calculations.Text = "Calculations"
        Me.ToolTip1.SetToolTip(Me.B_Calculations, "Calculates volumetric measurment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "given a distance value. ")
        Me.B_Calculations.UseVisualStyleBackColor = False
        Me.B_Calculations.Visible = False
        '
        'CBX_Tooltip
        '
        Me.CBX_Tooltip.AutoSize = True
        Me.CBX_Tooltip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_Tooltip.Location = New System.Drawing.Point(13, 568)
        Me.CBX_Tooltip.Name = "CBX_Tooltip"
        Me.CBX_Tooltip.Size = New System.Drawing.Size(76, 18)
        Me.CBX_Tooltip.TabIndex = 244
        Me.CBX_Tooltip.Text = "Tool Tips"
        Me.ToolTip1.SetToolTip(Me.CBX_Tooltip, "Uncheck to disable Tool Tips")
        Me.CBX_Tooltip.UseVisualStyleBackColor = True
        '
        'B_Instructions
        '
        Me.B_Instructions.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Instructions.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Instructions.ForeColor = System.Drawing.Color.Black
        Me.B_Instructions.Location = New System.Drawing.Point(577, 515)
        Me.B_Instructions.Name = "B_Instructions"
        Me.B_Instructions.Size = New System.Drawing.Size(95, 23)
        Me.B_Instructions.TabIndex = 243
        Me.B_Instructions.Text = "Instuctions"
        Me.ToolTip1.SetToolTip(Me.B_Instructions, "Information on how to setup the LPU")
        Me.B_Instructions.UseVisualStyleBackColor = False
        '
        'B_ViewAll
        '
        Me.B_ViewAll.BackColor = System.Drawing.Color.PeachPuff
        Me.B_ViewAll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_ViewAll.ForeColor = System.Drawing.Color.Black
        Me.B_ViewAll.Location = New System.Drawing.Point(577, 539)
        Me.B_ViewAll.Name = "B_ViewAll"
        Me.B_ViewAll.Size = New System.Drawing.Size(95, 23)
        Me.B_ViewAll.TabIndex = 239
        Me.B_ViewAll.Text = "View Settings"
        Me.ToolTip1.SetToolTip(Me.B_ViewAll, "Displays a list of all parameter settings." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NOTE: THIS IS FOR VIEW ONLY!!!")
        Me.B_ViewAll.UseVisualStyleBackColor = False
        '
        'B_Wiring
        '
        Me.B_Wiring.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Wiring.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_Wiring.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Wiring.ForeColor = System.Drawing.Color.Black
        Me.B_Wiring.Location = New System.Drawing.Point(577, 563)
        Me.B_Wiring.Name = "B_Wiring"
        Me.B_Wiring.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_Wiring.Size = New System.Drawing.Size(95, 22)
        Me.B_Wiring.TabIndex = 242
        Me.B_Wiring.Text = "Wiring"
        Me.ToolTip1.SetToolTip(Me.B_Wiring, "Displays a wiring diagram of the LPU & RST")
        Me.B_Wiring.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(429, 521)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(123, 28)
        Me.Label14.TabIndex = 241
        Me.Label14.Text = "Signal Strength"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label14, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Label14.Visible = False
        '
        'TB_DistanceV
        '
        Me.TB_DistanceV.AcceptsReturn = True
        Me.TB_DistanceV.BackColor = System.Drawing.Color.LightCyan
        Me.TB_DistanceV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_DistanceV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TB_DistanceV.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_DistanceV.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TB_DistanceV.Location = New System.Drawing.Point(11, 458)
        Me.TB_DistanceV.MaxLength = 0
        Me.TB_DistanceV.Name = "TB_DistanceV"
        Me.TB_DistanceV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_DistanceV.Size = New System.Drawing.Size(328, 29)
        Me.TB_DistanceV.TabIndex = 233
        Me.TB_DistanceV.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TB_DistanceV, "Displays the current Volume or Flow." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "While in flow mode, double click to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "display extended flow rate" & _
        "s & type.")
        '
        'TB_Temperature
        '
        Me.TB_Temperature.AcceptsReturn = True
        Me.TB_Temperature.BackColor = System.Drawing.Color.LightCyan
        Me.TB_Temperature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Temperature.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TB_Temperature.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Temperature.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TB_Temperature.Location = New System.Drawing.Point(11, 423)
        Me.TB_Temperature.MaxLength = 0
        Me.TB_Temperature.Name = "TB_Temperature"
        Me.TB_Temperature.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_Temperature.Size = New System.Drawing.Size(328, 29)
        Me.TB_Temperature.TabIndex = 234
        Me.TB_Temperature.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TB_Temperature, "Temperature at the sensor face. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double click to switch between F & C.")
        '
        'B_Receive
        '
        Me.B_Receive.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Receive.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_Receive.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Receive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_Receive.Location = New System.Drawing.Point(460, 459)
        Me.B_Receive.Name = "B_Receive"
        Me.B_Receive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_Receive.Size = New System.Drawing.Size(95, 29)
        Me.B_Receive.TabIndex = 231
        Me.B_Receive.Text = "Receive"
        Me.ToolTip1.SetToolTip(Me.B_Receive, "Receives page inforation from the  LPU")
        Me.B_Receive.UseVisualStyleBackColor = False
        '
        'B_Send
        '
        Me.B_Send.BackColor = System.Drawing.Color.PeachPuff
        Me.B_Send.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_Send.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Send.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_Send.Location = New System.Drawing.Point(344, 459)
        Me.B_Send.Name = "B_Send"
        Me.B_Send.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_Send.Size = New System.Drawing.Size(95, 29)
        Me.B_Send.TabIndex = 230
        Me.B_Send.Text = "Send"
        Me.ToolTip1.SetToolTip(Me.B_Send, "Sends page information to the LPU")
        Me.B_Send.UseVisualStyleBackColor = False
        '
        'TB_MessUSB
        '
        Me.TB_MessUSB.BackColor = System.Drawing.Color.LightCyan
        Me.TB_MessUSB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_MessUSB.Cursor = System.Windows.Forms.Cursors.Default
        Me.TB_MessUSB.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MessUSB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TB_MessUSB.Location = New System.Drawing.Point(344, 423)
        Me.TB_MessUSB.Name = "TB_MessUSB"
        Me.TB_MessUSB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_MessUSB.Size = New System.Drawing.Size(328, 29)
        Me.TB_MessUSB.TabIndex = 237
        Me.TB_MessUSB.Text = "USB - RST Not Found"
        Me.ToolTip1.SetToolTip(Me.TB_MessUSB, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TB_MessageB
        '
        Me.TB_MessageB.BackColor = System.Drawing.Color.LightCyan
        Me.TB_MessageB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_MessageB.Cursor = System.Windows.Forms.Cursors.Default
        Me.TB_MessageB.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_MessageB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TB_MessageB.Location = New System.Drawing.Point(344, 387)
        Me.TB_MessageB.Name = "TB_MessageB"
        Me.TB_MessageB.Size = New System.Drawing.Size(328, 29)
        Me.TB_MessageB.TabIndex = 235
        Me.TB_MessageB.Text = "RST - Sensor  NOT Communicating"
        Me.ToolTip1.SetToolTip(Me.TB_MessageB, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'L_Calc_Unit
        '
        Me.L_Calc_Unit.AutoSize = True
        Me.L_Calc_Unit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Calc_Unit.ForeColor = System.Drawing.Color.Black
        Me.L_Calc_Unit.Location = New System.Drawing.Point(27, 4)
        Me.L_Calc_Unit.Name = "L_Calc_Unit"
        Me.L_Calc_Unit.Size = New System.Drawing.Size(31, 14)
        Me.L_Calc_Unit.TabIndex = 176
        Me.L_Calc_Unit.Text = "Feet"
        Me.L_Calc_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.L_Calc_Unit, "Enter in the distance to convert.")
        '
        'L_Calc_Value
        '
        Me.L_Calc_Value.AutoSize = True
        Me.L_Calc_Value.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Calc_Value.ForeColor = System.Drawing.Color.Black
        Me.L_Calc_Value.Location = New System.Drawing.Point(183, 3)
        Me.L_Calc_Value.Name = "L_Calc_Value"
        Me.L_Calc_Value.Size = New System.Drawing.Size(49, 14)
        Me.L_Calc_Value.TabIndex = 175
        Me.L_Calc_Value.Text = "Volume"
        Me.L_Calc_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.L_Calc_Value, "This shows a volume or flow value based " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on the distance and current sett" & _
        "ings for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the application.")
        '
        'BT_Calc_Convert
        '
        Me.BT_Calc_Convert.BackColor = System.Drawing.Color.PeachPuff
        Me.BT_Calc_Convert.Cursor = System.Windows.Forms.Cursors.Default
        Me.BT_Calc_Convert.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Calc_Convert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BT_Calc_Convert.Location = New System.Drawing.Point(132, 20)
        Me.BT_Calc_Convert.Name = "BT_Calc_Convert"
        Me.BT_Calc_Convert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BT_Calc_Convert.Size = New System.Drawing.Size(42, 29)
        Me.BT_Calc_Convert.TabIndex = 174
        Me.BT_Calc_Convert.Text = "To"
        Me.ToolTip1.SetToolTip(Me.BT_Calc_Convert, "TO will convert distance enter to flow or volume.")
        Me.BT_Calc_Convert.UseVisualStyleBackColor = False
        '
        'P_FlowShowAll
        '
        Me.P_FlowShowAll.Controls.Add(Me.Label23)
        Me.P_FlowShowAll.Controls.Add(Me.Label22)
        Me.P_FlowShowAll.Controls.Add(Me.Label20)
        Me.P_FlowShowAll.Controls.Add(Me.Label18)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox28)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox29)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox30)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox31)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox32)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox23)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox24)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox25)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox26)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox27)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox18)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox19)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox20)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox21)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox22)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox13)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox14)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox15)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox16)
        Me.P_FlowShowAll.Controls.Add(Me.TextBox17)
        Me.P_FlowShowAll.Controls.Add(Me.Label17)
        Me.P_FlowShowAll.Controls.Add(Me.Label16)
        Me.P_FlowShowAll.Controls.Add(Me.Label12)
        Me.P_FlowShowAll.Controls.Add(Me.Label11)
        Me.P_FlowShowAll.Controls.Add(Me.Label7)
        Me.P_FlowShowAll.Location = New System.Drawing.Point(849, 65)
        Me.P_FlowShowAll.Name = "P_FlowShowAll"
        Me.P_FlowShowAll.Size = New System.Drawing.Size(352, 86)
        Me.P_FlowShowAll.TabIndex = 256
        Me.ToolTip1.SetToolTip(Me.P_FlowShowAll, "Flow rate by time and type")
        Me.P_FlowShowAll.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(286, -2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 14)
        Me.Label23.TabIndex = 164
        Me.Label23.Text = "Day"
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(217, -1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 14)
        Me.Label22.TabIndex = 163
        Me.Label22.Text = "Hr"
        Me.ToolTip1.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(149, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 14)
        Me.Label20.TabIndex = 162
        Me.Label20.Text = "Min"
        Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(96, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 14)
        Me.Label18.TabIndex = 161
        Me.Label18.Text = "Sec"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        '
        'TextBox28
        '
        Me.TextBox28.AccessibleDescription = ""
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.Location = New System.Drawing.Point(270, 70)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(79, 13)
        Me.TextBox28.TabIndex = 160
        Me.TextBox28.Text = "0"
        '
        'TextBox29
        '
        Me.TextBox29.AccessibleDescription = ""
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29.Location = New System.Drawing.Point(270, 57)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(79, 13)
        Me.TextBox29.TabIndex = 159
        Me.TextBox29.Text = "0"
        '
        'TextBox30
        '
        Me.TextBox30.AccessibleDescription = ""
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.Location = New System.Drawing.Point(270, 44)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(79, 13)
        Me.TextBox30.TabIndex = 158
        Me.TextBox30.Text = "0"
        '
        'TextBox31
        '
        Me.TextBox31.AccessibleDescription = ""
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.Location = New System.Drawing.Point(270, 31)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(79, 13)
        Me.TextBox31.TabIndex = 157
        Me.TextBox31.Text = "0"
        '
        'TextBox32
        '
        Me.TextBox32.AccessibleDescription = ""
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.Location = New System.Drawing.Point(270, 18)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(79, 13)
        Me.TextBox32.TabIndex = 156
        Me.TextBox32.Text = "0"
        '
        'TextBox23
        '
        Me.TextBox23.AccessibleDescription = ""
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.Location = New System.Drawing.Point(194, 70)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(74, 13)
        Me.TextBox23.TabIndex = 155
        Me.TextBox23.Text = "0"
        '
        'TextBox24
        '
        Me.TextBox24.AccessibleDescription = ""
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(194, 57)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(74, 13)
        Me.TextBox24.TabIndex = 154
        Me.TextBox24.Text = "0"
        '
        'TextBox25
        '
        Me.TextBox25.AccessibleDescription = ""
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(194, 44)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(74, 13)
        Me.TextBox25.TabIndex = 153
        Me.TextBox25.Text = "0"
        '
        'TextBox26
        '
        Me.TextBox26.AccessibleDescription = ""
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.Location = New System.Drawing.Point(194, 31)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(74, 13)
        Me.TextBox26.TabIndex = 152
        Me.TextBox26.Text = "0"
        '
        'TextBox27
        '
        Me.TextBox27.AccessibleDescription = ""
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(194, 18)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(74, 13)
        Me.TextBox27.TabIndex = 151
        Me.TextBox27.Text = "0"
        '
        'TextBox18
        '
        Me.TextBox18.AccessibleDescription = ""
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(138, 70)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(53, 13)
        Me.TextBox18.TabIndex = 150
        Me.TextBox18.Text = "0"
        '
        'TextBox19
        '
        Me.TextBox19.AccessibleDescription = ""
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(138, 57)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(53, 13)
        Me.TextBox19.TabIndex = 149
        Me.TextBox19.Text = "0"
        '
        'TextBox20
        '
        Me.TextBox20.AccessibleDescription = ""
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(138, 44)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(53, 13)
        Me.TextBox20.TabIndex = 148
        Me.TextBox20.Text = "0"
        '
        'TextBox21
        '
        Me.TextBox21.AccessibleDescription = ""
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(138, 31)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(53, 13)
        Me.TextBox21.TabIndex = 147
        Me.TextBox21.Text = "0"
        '
        'TextBox22
        '
        Me.TextBox22.AccessibleDescription = ""
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.Location = New System.Drawing.Point(138, 18)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(53, 13)
        Me.TextBox22.TabIndex = 146
        Me.TextBox22.Text = "0"
        '
        'TextBox13
        '
        Me.TextBox13.AccessibleDescription = ""
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(86, 70)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(49, 13)
        Me.TextBox13.TabIndex = 145
        Me.TextBox13.Text = "0"
        '
        'TextBox14
        '
        Me.TextBox14.AccessibleDescription = ""
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(86, 57)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(49, 13)
        Me.TextBox14.TabIndex = 144
        Me.TextBox14.Text = "0"
        '
        'TextBox15
        '
        Me.TextBox15.AccessibleDescription = ""
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(86, 44)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(49, 13)
        Me.TextBox15.TabIndex = 143
        Me.TextBox15.Text = "0"
        '
        'TextBox16
        '
        Me.TextBox16.AccessibleDescription = ""
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(86, 31)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(49, 13)
        Me.TextBox16.TabIndex = 142
        Me.TextBox16.Text = "0"
        '
        'TextBox17
        '
        Me.TextBox17.AccessibleDescription = ""
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(86, 18)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(49, 13)
        Me.TextBox17.TabIndex = 141
        Me.TextBox17.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(44, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 14)
        Me.Label17.TabIndex = 140
        Me.Label17.Text = "Liters"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(63, 58)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 14)
        Me.Label16.TabIndex = 139
        Me.Label16.Text = "M³"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(36, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 14)
        Me.Label12.TabIndex = 138
        Me.Label12.Text = "Gallons"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(1, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 14)
        Me.Label11.TabIndex = 137
        Me.Label11.Text = "Million Gallons"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(65, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 14)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "ft³"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'L_MinmATrim
        '
        Me.L_MinmATrim.AutoSize = True
        Me.L_MinmATrim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MinmATrim.ForeColor = System.Drawing.Color.Black
        Me.L_MinmATrim.Location = New System.Drawing.Point(20, 94)
        Me.L_MinmATrim.Name = "L_MinmATrim"
        Me.L_MinmATrim.Size = New System.Drawing.Size(172, 19)
        Me.L_MinmATrim.TabIndex = 125
        Me.L_MinmATrim.Text = "Min mA Trim ( 0 - 999 )"
        Me.ToolTip1.SetToolTip(Me.L_MinmATrim, "Fine tunes the minimum milliAmp current." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Example: If the 4mA on the input device" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is reading 3.95, increasing this pa" & _
        "rameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will increase the minimum milliAmp output." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'L_MaxmATrim
        '
        Me.L_MaxmATrim.AutoSize = True
        Me.L_MaxmATrim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MaxmATrim.ForeColor = System.Drawing.Color.Black
        Me.L_MaxmATrim.Location = New System.Drawing.Point(20, 134)
        Me.L_MaxmATrim.Name = "L_MaxmATrim"
        Me.L_MaxmATrim.Size = New System.Drawing.Size(176, 19)
        Me.L_MaxmATrim.TabIndex = 124
        Me.L_MaxmATrim.Text = "Max mA Trim ( 0 - 999 )"
        Me.ToolTip1.SetToolTip(Me.L_MaxmATrim, "Fine tunes the maximum milliAmp current." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Example: If the 20mA on the input device" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is reading 20.15, decreasing this p" & _
        "arameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will decrease the maximum milliAmp output." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'L_MaxmAValue
        '
        Me.L_MaxmAValue.AutoSize = True
        Me.L_MaxmAValue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MaxmAValue.ForeColor = System.Drawing.Color.Black
        Me.L_MaxmAValue.Location = New System.Drawing.Point(20, 53)
        Me.L_MaxmAValue.Name = "L_MaxmAValue"
        Me.L_MaxmAValue.Size = New System.Drawing.Size(280, 19)
        Me.L_MaxmAValue.TabIndex = 123
        Me.L_MaxmAValue.Text = "Max mA Value (MinMa Value - 20.00 )"
        Me.ToolTip1.SetToolTip(Me.L_MaxmAValue, "This limits the low end of the milliAmp output.")
        '
        'L_MinmAValue
        '
        Me.L_MinmAValue.AutoSize = True
        Me.L_MinmAValue.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MinmAValue.ForeColor = System.Drawing.Color.Black
        Me.L_MinmAValue.Location = New System.Drawing.Point(18, 13)
        Me.L_MinmAValue.Name = "L_MinmAValue"
        Me.L_MinmAValue.Size = New System.Drawing.Size(271, 19)
        Me.L_MinmAValue.TabIndex = 120
        Me.L_MinmAValue.Text = "Min mA Value ( 4.00 - MaxMa Value)"
        Me.ToolTip1.SetToolTip(Me.L_MinmAValue, "This limits the low end of the milliAmp output.")
        '
        'L_Multiplier
        '
        Me.L_Multiplier.AutoSize = True
        Me.L_Multiplier.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Multiplier.ForeColor = System.Drawing.Color.Black
        Me.L_Multiplier.Location = New System.Drawing.Point(18, 172)
        Me.L_Multiplier.Name = "L_Multiplier"
        Me.L_Multiplier.Size = New System.Drawing.Size(162, 19)
        Me.L_Multiplier.TabIndex = 122
        Me.L_Multiplier.Text = "Multiplier ( 0 - 1.999 )"
        Me.ToolTip1.SetToolTip(Me.L_Multiplier, "Calibrates the sensor for variations in the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "speed of sound due to non-standard" & _
        " atmospheric" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "conditions. The Default of 1.000 is used for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "most applications.")
        '
        'L_Offset
        '
        Me.L_Offset.AutoSize = True
        Me.L_Offset.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Offset.ForeColor = System.Drawing.Color.Black
        Me.L_Offset.Location = New System.Drawing.Point(20, 214)
        Me.L_Offset.Name = "L_Offset"
        Me.L_Offset.Size = New System.Drawing.Size(147, 19)
        Me.L_Offset.TabIndex = 121
        Me.L_Offset.Text = "Offset (-3ft to +3ft )"
        Me.ToolTip1.SetToolTip(Me.L_Offset, "Changes the zero reference from the sensor face" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'L_MinmASetpointType
        '
        Me.L_MinmASetpointType.AutoSize = True
        Me.L_MinmASetpointType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MinmASetpointType.ForeColor = System.Drawing.Color.Black
        Me.L_MinmASetpointType.Location = New System.Drawing.Point(273, 20)
        Me.L_MinmASetpointType.Name = "L_MinmASetpointType"
        Me.L_MinmASetpointType.Size = New System.Drawing.Size(36, 19)
        Me.L_MinmASetpointType.TabIndex = 135
        Me.L_MinmASetpointType.Text = "Min"
        Me.ToolTip1.SetToolTip(Me.L_MinmASetpointType, resources.GetString("L_MinmASetpointType.ToolTip"))
        '
        'L_MaxmASetpointType
        '
        Me.L_MaxmASetpointType.AutoSize = True
        Me.L_MaxmASetpointType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MaxmASetpointType.ForeColor = System.Drawing.Color.Black
        Me.L_MaxmASetpointType.Location = New System.Drawing.Point(273, 59)
        Me.L_MaxmASetpointType.Name = "L_MaxmASetpointType"
        Me.L_MaxmASetpointType.Size = New System.Drawing.Size(40, 19)
        Me.L_MaxmASetpointType.TabIndex = 134
        Me.L_MaxmASetpointType.Text = "Max"
        Me.ToolTip1.SetToolTip(Me.L_MaxmASetpointType, resources.GetString("L_MaxmASetpointType.ToolTip"))
        '
        'L_MinmASetpoint
        '
        Me.L_MinmASetpoint.AutoSize = True
        Me.L_MinmASetpoint.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MinmASetpoint.ForeColor = System.Drawing.Color.Black
        Me.L_MinmASetpoint.Location = New System.Drawing.Point(16, 15)
        Me.L_MinmASetpoint.Name = "L_MinmASetpoint"
        Me.L_MinmASetpoint.Size = New System.Drawing.Size(132, 19)
        Me.L_MinmASetpoint.TabIndex = 133
        Me.L_MinmASetpoint.Text = "Min mA Setpoint"
        Me.ToolTip1.SetToolTip(Me.L_MinmASetpoint, resources.GetString("L_MinmASetpoint.ToolTip"))
        '
        'L_MaxmASetpoint
        '
        Me.L_MaxmASetpoint.AutoSize = True
        Me.L_MaxmASetpoint.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MaxmASetpoint.ForeColor = System.Drawing.Color.Black
        Me.L_MaxmASetpoint.Location = New System.Drawing.Point(16, 57)
        Me.L_MaxmASetpoint.Name = "L_MaxmASetpoint"
        Me.L_MaxmASetpoint.Size = New System.Drawing.Size(140, 19)
        Me.L_MaxmASetpoint.TabIndex = 132
        Me.L_MaxmASetpoint.Text = "Max mA Setpoint "
        Me.ToolTip1.SetToolTip(Me.L_MaxmASetpoint, resources.GetString("L_MaxmASetpoint.ToolTip"))
        '
        'L_FailSafeDelay
        '
        Me.L_FailSafeDelay.AutoSize = True
        Me.L_FailSafeDelay.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FailSafeDelay.ForeColor = System.Drawing.Color.Black
        Me.L_FailSafeDelay.Location = New System.Drawing.Point(16, 141)
        Me.L_FailSafeDelay.Name = "L_FailSafeDelay"
        Me.L_FailSafeDelay.Size = New System.Drawing.Size(121, 19)
        Me.L_FailSafeDelay.TabIndex = 91
        Me.L_FailSafeDelay.Text = "Fail Safe Delay"
        Me.ToolTip1.SetToolTip(Me.L_FailSafeDelay, "Sets the delay in seconds before the sensor " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will output a failsafe condition.  ")
        '
        'L_FailSafe
        '
        Me.L_FailSafe.AutoSize = True
        Me.L_FailSafe.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_FailSafe.ForeColor = System.Drawing.Color.Black
        Me.L_FailSafe.Location = New System.Drawing.Point(16, 98)
        Me.L_FailSafe.Name = "L_FailSafe"
        Me.L_FailSafe.Size = New System.Drawing.Size(74, 19)
        Me.L_FailSafe.TabIndex = 90
        Me.L_FailSafe.Text = "Fail Safe"
        Me.ToolTip1.SetToolTip(Me.L_FailSafe, "Sets the 4-20ma output condition that the sensor will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "output in the event of a Loss Of Echo (L" & _
        "OE) condition." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'L_Pulses
        '
        Me.L_Pulses.AutoSize = True
        Me.L_Pulses.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Pulses.ForeColor = System.Drawing.Color.Black
        Me.L_Pulses.Location = New System.Drawing.Point(19, 128)
        Me.L_Pulses.Name = "L_Pulses"
        Me.L_Pulses.Size = New System.Drawing.Size(115, 19)
        Me.L_Pulses.TabIndex = 110
        Me.L_Pulses.Text = "Pulses (0 - 16)"
        Me.ToolTip1.SetToolTip(Me.L_Pulses, resources.GetString("L_Pulses.ToolTip"))
        '
        'L_Sensitivity
        '
        Me.L_Sensitivity.AutoSize = True
        Me.L_Sensitivity.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Sensitivity.ForeColor = System.Drawing.Color.Black
        Me.L_Sensitivity.Location = New System.Drawing.Point(19, 86)
        Me.L_Sensitivity.Name = "L_Sensitivity"
        Me.L_Sensitivity.Size = New System.Drawing.Size(179, 19)
        Me.L_Sensitivity.TabIndex = 109
        Me.L_Sensitivity.Text = "Sensitivity ( 0 - 100 ) %"
        Me.ToolTip1.SetToolTip(Me.L_Sensitivity, "Sets the maximum level of gain that is applied to the echo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If gain control is Autos" & _
        "ense, this parameter limits the max gain " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "used by the Autosense feature.")
        '
        'L_GainControl
        '
        Me.L_GainControl.AutoSize = True
        Me.L_GainControl.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_GainControl.ForeColor = System.Drawing.Color.Black
        Me.L_GainControl.Location = New System.Drawing.Point(19, 49)
        Me.L_GainControl.Name = "L_GainControl"
        Me.L_GainControl.Size = New System.Drawing.Size(105, 19)
        Me.L_GainControl.TabIndex = 108
        Me.L_GainControl.Text = "Gain Control"
        Me.ToolTip1.SetToolTip(Me.L_GainControl, resources.GetString("L_GainControl.ToolTip"))
        '
        'L_TempComp
        '
        Me.L_TempComp.AutoSize = True
        Me.L_TempComp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TempComp.ForeColor = System.Drawing.Color.Black
        Me.L_TempComp.Location = New System.Drawing.Point(17, 15)
        Me.L_TempComp.Name = "L_TempComp"
        Me.L_TempComp.Size = New System.Drawing.Size(221, 19)
        Me.L_TempComp.TabIndex = 104
        Me.L_TempComp.Text = "Temperature Compensation"
        Me.ToolTip1.SetToolTip(Me.L_TempComp, resources.GetString("L_TempComp.ToolTip"))
        '
        'L_NearBlanking
        '
        Me.L_NearBlanking.AutoSize = True
        Me.L_NearBlanking.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NearBlanking.ForeColor = System.Drawing.Color.Black
        Me.L_NearBlanking.Location = New System.Drawing.Point(19, 171)
        Me.L_NearBlanking.Name = "L_NearBlanking"
        Me.L_NearBlanking.Size = New System.Drawing.Size(162, 19)
        Me.L_NearBlanking.TabIndex = 107
        Me.L_NearBlanking.Text = "Blanking ( 0.8 - 25ft )"
        Me.ToolTip1.SetToolTip(Me.L_NearBlanking, resources.GetString("L_NearBlanking.ToolTip"))
        '
        'L_Total_Reset
        '
        Me.L_Total_Reset.AutoSize = True
        Me.L_Total_Reset.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Reset.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Reset.Location = New System.Drawing.Point(26, 98)
        Me.L_Total_Reset.Name = "L_Total_Reset"
        Me.L_Total_Reset.Size = New System.Drawing.Size(53, 19)
        Me.L_Total_Reset.TabIndex = 142
        Me.L_Total_Reset.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.L_Total_Reset, "Resets the Totalization to zero")
        '
        'L_Totalize_Non
        '
        Me.L_Totalize_Non.AutoSize = True
        Me.L_Totalize_Non.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Totalize_Non.ForeColor = System.Drawing.Color.Black
        Me.L_Totalize_Non.Location = New System.Drawing.Point(23, 50)
        Me.L_Totalize_Non.Name = "L_Totalize_Non"
        Me.L_Totalize_Non.Size = New System.Drawing.Size(173, 19)
        Me.L_Totalize_Non.TabIndex = 140
        Me.L_Totalize_Non.Text = "Totalization NO Reset"
        Me.ToolTip1.SetToolTip(Me.L_Totalize_Non, "Displays the total flow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'L_Totalize
        '
        Me.L_Totalize.AutoSize = True
        Me.L_Totalize.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Totalize.ForeColor = System.Drawing.Color.Black
        Me.L_Totalize.Location = New System.Drawing.Point(23, 13)
        Me.L_Totalize.Name = "L_Totalize"
        Me.L_Totalize.Size = New System.Drawing.Size(97, 19)
        Me.L_Totalize.TabIndex = 139
        Me.L_Totalize.Text = "Totalization"
        Me.ToolTip1.SetToolTip(Me.L_Totalize, "Displays the total flow since the last reset." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'L_VolumeUnits
        '
        Me.L_VolumeUnits.AutoSize = True
        Me.L_VolumeUnits.Enabled = False
    End Sub
#End Region
End Class
