Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'TB_MinDistance
        '
        Me.TB_MinDistance.Size = New System.Drawing.Size(87, 26)
        Me.TB_MinDistance.TabIndex = 128
        Me.TB_MinDistance.Text = "0"
        Me.TB_MinDistance.Visible = False
        '
        'TB_Parm8
        '
        Me.TB_Parm8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Parm8.Location = New System.Drawing.Point(242, 270)
        Me.TB_Parm8.Name = "TB_Parm8"
        Me.TB_Parm8.Size = New System.Drawing.Size(87, 26)
        Me.TB_Parm8.TabIndex = 128
        Me.TB_Parm8.Visible = False
        '
        'L_Parm4
        '
        Me.L_Parm4.AutoSize = True
        Me.L_Parm4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm4.ForeColor = System.Drawing.Color.Black
        Me.L_Parm4.Location = New System.Drawing.Point(4, 148)
        Me.L_Parm4.Name = "L_Parm4"
        Me.L_Parm4.Size = New System.Drawing.Size(58, 19)
        Me.L_Parm4.TabIndex = 19
        Me.L_Parm4.Text = "Parm4"
        Me.L_Parm4.Visible = False
        '
        'L_Parm5
        '
        Me.L_Parm5.AutoSize = True
        Me.L_Parm5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm5.ForeColor = System.Drawing.Color.Black
        Me.L_Parm5.Location = New System.Drawing.Point(4, 179)
        Me.L_Parm5.Name = "L_Parm5"
        Me.L_Parm5.Size = New System.Drawing.Size(58, 19)
        Me.L_Parm5.TabIndex = 20
        Me.L_Parm5.Text = "Parm5"
        Me.L_Parm5.Visible = False
        '
        'L_Parm6
        '
        Me.L_Parm6.AutoSize = True
        Me.L_Parm6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm6.ForeColor = System.Drawing.Color.Black
        Me.L_Parm6.Location = New System.Drawing.Point(4, 211)
        Me.L_Parm6.Name = "L_Parm6"
        Me.L_Parm6.Size = New System.Drawing.Size(58, 19)
        Me.L_Parm6.TabIndex = 22
        Me.L_Parm6.Text = "Parm6"
        Me.L_Parm6.Visible = False
        '
        'L_Parm7
        '
        Me.L_Parm7.AutoSize = True
        Me.L_Parm7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Parm7.ForeColor = System.Drawing.Color.Black
        Me.L_Parm7.Location = New System.Drawing.Point(4, 242)
        Me.L_Parm7.Name = "L_Parm7"
        Me.L_Parm7.Size = New System.Drawing.Size(58, 19)
        Me.L_Parm7.TabIndex = 23
        Me.L_Parm7.Text = "Parm7"
        Me.L_Parm7.Visible = False
        '
        'TB_Parm7
        '
        Me.TB_Parm7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Parm7.Location = New System.Drawing.Point(242, 239)
        Me.TB_Parm7.Name = "TB_Parm7"
        Me.TB_Parm7.Size = New System.Drawing.Size(87, 26)
        Me.TB_Parm7.TabIndex = 123
        Me.TB_Parm7.Visible = False
        '
        'TB_Parm6
        '
        Me.TB_Parm6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Parm6.Location = New System.Drawing.Point(242, 208)
        Me.TB_Parm6.Name = "TB_Parm6"
        Me.TB_Parm6.Size = New System.Drawing.Size(87, 26)
        Me.TB_Parm6.TabIndex = 122
        Me.TB_Parm6.Visible = False
        '
        'TB_Parm5
        '
        Me.TB_Parm5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Parm5.Location = New System.Drawing.Point(242, 176)
        Me.TB_Parm5.Name = "TB_Parm5"
        Me.TB_Parm5.Size = New System.Drawing.Size(87, 26)
        Me.TB_Parm5.TabIndex = 121
        Me.TB_Parm5.Visible = False
        '
        'TB_Parm4
        '
        Me.TB_Parm4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Parm4.Location = New System.Drawing.Point(242, 145)
        Me.TB_Parm4.Name = "TB_Parm4"
        Me.TB_Parm4.Size = New System.Drawing.Size(87, 26)
        Me.TB_Parm4.TabIndex = 120
        Me.TB_Parm4.Visible = False
        '
        'CB_VolumeTankType
        '
        Me.CB_VolumeTankType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_VolumeTankType.FormattingEnabled = True
        Me.CB_VolumeTankType.Items.AddRange(New Object() {"SCTWHB", "SCTWCB", "SRT", "HCT", "ST"})
        Me.CB_VolumeTankType.Location = New System.Drawing.Point(198, 12)
        Me.CB_VolumeTankType.Name = "CB_VolumeTankType"
        Me.CB_VolumeTankType.Size = New System.Drawing.Size(135, 27)
        Me.CB_VolumeTankType.TabIndex = 91
        Me.CB_VolumeTankType.Visible = False
        '
        'TB_VolumeInfo
        '
        Me.TB_VolumeInfo.AccessibleDescription = ""
        Me.TB_VolumeInfo.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TB_VolumeInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_VolumeInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_VolumeInfo.Location = New System.Drawing.Point(7, 44)
        Me.TB_VolumeInfo.Name = "TB_VolumeInfo"
        Me.TB_VolumeInfo.Size = New System.Drawing.Size(324, 14)
        Me.TB_VolumeInfo.TabIndex = 155
        Me.TB_VolumeInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_VolumeInfo.Visible = False
        '
        'CB_WeirType
        '
        Me.CB_WeirType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_WeirType.FormattingEnabled = True
        Me.CB_WeirType.Items.AddRange(New Object() {"California Pipe", "Rectangle w/Const.", "Rectangle w/o Const.", "Trapezoidal", "Triangular or V-Notch"})
        Me.CB_WeirType.Location = New System.Drawing.Point(144, 47)
        Me.CB_WeirType.Name = "CB_WeirType"
        Me.CB_WeirType.Size = New System.Drawing.Size(188, 27)
        Me.CB_WeirType.TabIndex = 108
        Me.CB_WeirType.Visible = False
        '
        'CB_Equation
        '
        Me.CB_Equation.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Equation.FormattingEnabled = True
        Me.CB_Equation.Items.AddRange(New Object() {"Q=KHⁿ", "Q=KLHⁿ", "Q=K[L-XH]Hⁿ", "Q=k[H/D]ⁿ¹Dⁿ²"})
        Me.CB_Equation.Location = New System.Drawing.Point(165, 47)
        Me.CB_Equation.Name = "CB_Equation"
        Me.CB_Equation.Size = New System.Drawing.Size(168, 27)
        Me.CB_Equation.TabIndex = 132
        Me.CB_Equation.Visible = False
        '
        'CB_FlumeType
        '
        Me.CB_FlumeType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_FlumeType.FormattingEnabled = True
        Me.CB_FlumeType.Items.AddRange(New Object() {"Parshall", "Cut Throat"})
        Me.CB_FlumeType.Location = New System.Drawing.Point(198, 47)
        Me.CB_FlumeType.Name = "CB_FlumeType"
        Me.CB_FlumeType.Size = New System.Drawing.Size(135, 27)
        Me.CB_FlumeType.TabIndex = 107
        Me.CB_FlumeType.Visible = False
        '
        'CB_FlowType
        '
        Me.CB_FlowType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_FlowType.FormattingEnabled = True
        Me.CB_FlowType.Items.AddRange(New Object() {"Flume", "Weir", "Equation"})
        Me.CB_FlowType.Location = New System.Drawing.Point(197, 11)
        Me.CB_FlowType.Name = "CB_FlowType"
        Me.CB_FlowType.Size = New System.Drawing.Size(135, 27)
        Me.CB_FlowType.TabIndex = 105
        Me.CB_FlowType.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AntiqueWhite
        Me.ClientSize = New System.Drawing.Size(1584, 1011)
        Me.Controls.Add(Me.P_Raw_Data)
        Me.Controls.Add(Me.P_Main)
        Me.Controls.Add(Me.P_App_Setup)
        Me.Controls.Add(Me.Panel_Utilities)
        Me.Controls.Add(Me.P_Basic_Setup)
        Me.Controls.Add(Me.Panel_Totalize)
        Me.Controls.Add(Me.Panel_Advanced)
        Me.Controls.Add(Me.P_420_Setup)
        Me.Controls.Add(Me.Panel_Calibration)
        Me.Controls.Add(Me.DGV_Function)
        Me.Controls.Add(Me.DGV_Program)
        Me.Controls.Add(Me.P_FlowShowAll)
        Me.Controls.Add(Me.Panel_Calc)
        Me.Controls.Add(Me.RTB_Instructions)
        Me.Controls.Add(Me.PB_Wiring)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LPU-2428A"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Raw_Data.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PB_Submersible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Equation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_LinearTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_SphereEnds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Circle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Rect_Weir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_RectC_Weir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Pipe_Weir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Triangle_weir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Trap_Weir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_SphereTank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Parshall_Flume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Level, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Distance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_CutThroat_Flume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Rectangle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_ConeBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Wiring, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Main.ResumeLayout(False)
        Me.Panel_Main.PerformLayout()
        CType(Me.PB_RENLAVIO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_FlowShowAll.ResumeLayout(False)
        Me.P_FlowShowAll.PerformLayout()
        CType(Me.DGV_Strapping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Setup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Calc.ResumeLayout(False)
        Me.Panel_Calc.PerformLayout()
        CType(Me.DGV_Program, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Calibration.ResumeLayout(False)
        Me.Panel_Calibration.PerformLayout()
        Me.P_420_Setup.ResumeLayout(False)
        Me.P_420_Setup.PerformLayout()
        CType(Me.DGV_Function, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Advanced.ResumeLayout(False)
        Me.Panel_Advanced.PerformLayout()
        Me.Panel_Totalize.ResumeLayout(False)
        Me.Panel_Totalize.PerformLayout()
        Me.P_Basic_Setup.ResumeLayout(False)
        Me.P_Basic_Setup.PerformLayout()
        Me.Panel_Utilities.ResumeLayout(False)
        Me.Panel_Utilities.PerformLayout()
        Me.P_Main.ResumeLayout(False)
        Me.P_Main.PerformLayout()
        Me.P_App_Setup.ResumeLayout(False)
        Me.P_App_Setup.PerformLayout()
        CType(Me.PB_Setup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub



End Class
