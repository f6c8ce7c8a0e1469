Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SendData = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GetData = New System.Windows.Forms.Button()
        Me.cmdFindDevice = New System.Windows.Forms.Button()
        Me.lstResults = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SendDataOne = New System.Windows.Forms.Button()
        Me.SaveFile = New System.Windows.Forms.Button()
        Me.GetFile = New System.Windows.Forms.Button()
        Me.ResetParameters = New System.Windows.Forms.Button()
        Me.ResetEverything = New System.Windows.Forms.Button()
        Me.ResetTotalFlow = New System.Windows.Forms.Button()
        Me.ResetNonResetableFlow = New System.Windows.Forms.Button()
        Me.ClearFENRONOR = New System.Windows.Forms.Button()
        Me.P_Raw_Data = New System.Windows.Forms.Panel()
        Me.BankSelect = New System.Windows.Forms.Button()
        Me.B_RawDataClose = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PB_Submersible = New System.Windows.Forms.PictureBox()
        Me.PB_Equation = New System.Windows.Forms.PictureBox()
        Me.PB_LinearTable = New System.Windows.Forms.PictureBox()
        Me.PB_SphereEnds = New System.Windows.Forms.PictureBox()
        Me.PB_Circle = New System.Windows.Forms.PictureBox()
        Me.PB_Rect_Weir = New System.Windows.Forms.PictureBox()
        Me.PB_RectC_Weir = New System.Windows.Forms.PictureBox()
        Me.PB_Pipe_Weir = New System.Windows.Forms.PictureBox()
        Me.PB_Triangle_weir = New System.Windows.Forms.PictureBox()
        Me.PB_Trap_Weir = New System.Windows.Forms.PictureBox()
        Me.PB_SphereTank = New System.Windows.Forms.PictureBox()
        Me.PB_Parshall_Flume = New System.Windows.Forms.PictureBox()
        Me.PB_Level = New System.Windows.Forms.PictureBox()
        Me.PB_Distance = New System.Windows.Forms.PictureBox()
        Me.PB_CutThroat_Flume = New System.Windows.Forms.PictureBox()
        Me.PB_Rectangle = New System.Windows.Forms.PictureBox()
        Me.PB_ConeBottom = New System.Windows.Forms.PictureBox()
        Me.RTB_Instructions = New System.Windows.Forms.RichTextBox()
        Me.PB_Wiring = New System.Windows.Forms.PictureBox()
        Me.Panel_Main = New System.Windows.Forms.Panel()
        Me.DistanceMP_LOE = New System.Windows.Forms.TextBox()
        Me.LB_VolumeBar = New System.Windows.Forms.TextBox()
        Me.P_Bar_Back = New System.Windows.Forms.Panel()
        Me.P_Bar_Front = New System.Windows.Forms.Panel()
        Me.TB_App_Used = New System.Windows.Forms.TextBox()
        Me.PB_RENLAVIO = New System.Windows.Forms.PictureBox()
        Me.L_DistUnits = New System.Windows.Forms.Label()
        Me.L_SoftVersionMain = New System.Windows.Forms.Label()
        Me.L_SPB_Full = New System.Windows.Forms.Label()
        Me.L_Distance = New System.Windows.Forms.Label()
        Me.TB_VolumeTotal = New System.Windows.Forms.TextBox()
        Me.DistanceMP = New System.Windows.Forms.TextBox()
        Me.L_SPB_Zero = New System.Windows.Forms.Label()
        Me.B_RawData = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.B_Utilities = New System.Windows.Forms.Button()
        Me.B_Advanced = New System.Windows.Forms.Button()
        Me.B_Calibration = New System.Windows.Forms.Button()
        Me.B_Setup420 = New System.Windows.Forms.Button()
        Me.B_SetupApp = New System.Windows.Forms.Button()
        Me.B_SetupBasic = New System.Windows.Forms.Button()
        Me.B_Main = New System.Windows.Forms.Button()
        Me.BT_Totalize = New System.Windows.Forms.Button()
        Me.TB_DistanceT_LOE = New System.Windows.Forms.TextBox()
        Me.B_Calculations = New System.Windows.Forms.Button()
        Me.CBX_Tooltip = New System.Windows.Forms.CheckBox()
        Me.B_Instructions = New System.Windows.Forms.Button()
        Me.B_ViewAll = New System.Windows.Forms.Button()
        Me.B_Wiring = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TB_DistanceV = New System.Windows.Forms.TextBox()
        Me.TB_Temperature = New System.Windows.Forms.TextBox()
        Me.B_Receive = New System.Windows.Forms.Button()
        Me.B_Send = New System.Windows.Forms.Button()
        Me.TB_MessUSB = New System.Windows.Forms.Label()
        Me.TB_MessageB = New System.Windows.Forms.Label()
        Me.L_Calc_Unit = New System.Windows.Forms.Label()
        Me.L_Calc_Value = New System.Windows.Forms.Label()
        Me.BT_Calc_Convert = New System.Windows.Forms.Button()
        Me.P_FlowShowAll = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.L_MinmATrim = New System.Windows.Forms.Label()
        Me.L_MaxmATrim = New System.Windows.Forms.Label()
        Me.L_MaxmAValue = New System.Windows.Forms.Label()
        Me.L_MinmAValue = New System.Windows.Forms.Label()
        Me.L_Multiplier = New System.Windows.Forms.Label()
        Me.L_Offset = New System.Windows.Forms.Label()
        Me.L_MinmASetpointType = New System.Windows.Forms.Label()
        Me.L_MaxmASetpointType = New System.Windows.Forms.Label()
        Me.L_MinmASetpoint = New System.Windows.Forms.Label()
        Me.L_MaxmASetpoint = New System.Windows.Forms.Label()
        Me.L_FailSafeDelay = New System.Windows.Forms.Label()
        Me.L_FailSafe = New System.Windows.Forms.Label()
        Me.L_Pulses = New System.Windows.Forms.Label()
        Me.L_Sensitivity = New System.Windows.Forms.Label()
        Me.L_GainControl = New System.Windows.Forms.Label()
        Me.L_TempComp = New System.Windows.Forms.Label()
        Me.L_NearBlanking = New System.Windows.Forms.Label()
        Me.L_Total_Reset = New System.Windows.Forms.Label()
        Me.L_Totalize_Non = New System.Windows.Forms.Label()
        Me.L_Totalize = New System.Windows.Forms.Label()
        Me.L_VolumeUnits = New System.Windows.Forms.Label()
        Me.L_FlowRate = New System.Windows.Forms.Label()
        Me.L_OutputFunction = New System.Windows.Forms.Label()
        Me.L_Units = New System.Windows.Forms.Label()
        Me.L_ResponseTime = New System.Windows.Forms.Label()
        Me.L_Reset = New System.Windows.Forms.Label()
        Me.L_HighDistSim = New System.Windows.Forms.Label()
        Me.L_SimCycleTime = New System.Windows.Forms.Label()
        Me.L_SoftVersion = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.L_LowDistSim = New System.Windows.Forms.Label()
        Me.L_DataGridSetup = New System.Windows.Forms.Label()
        Me.L_UnitView = New System.Windows.Forms.Label()
        Me.L_FlowRateView = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.L_FlowUnitView = New System.Windows.Forms.Label()
        Me.BT_DataGridDefault = New System.Windows.Forms.Button()
        Me.L_LinearTable = New System.Windows.Forms.Label()
        Me.BT_DataGridZero = New System.Windows.Forms.Button()
        Me.BT_Populate = New System.Windows.Forms.Button()
        Me.L_Equation = New System.Windows.Forms.Label()
        Me.L_WeirType = New System.Windows.Forms.Label()
        Me.L_FlumeType = New System.Windows.Forms.Label()
        Me.L_FlowType = New System.Windows.Forms.Label()
        Me.L_VolumeTankType = New System.Windows.Forms.Label()
        Me.L_MinDistance = New System.Windows.Forms.Label()
        Me.L_MaxDistance = New System.Windows.Forms.Label()
        Me.P_UnitsNotChange = New System.Windows.Forms.Panel()
        Me.DGV_Strapping = New System.Windows.Forms.DataGridView()
        Me.Loc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Distance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_SavetoSensor = New System.Windows.Forms.Label()
        Me.RTB_Warning = New System.Windows.Forms.RichTextBox()
        Me.B_BlankingTest = New System.Windows.Forms.Button()
        Me.B_HighTest = New System.Windows.Forms.Button()
        Me.B_LowTest = New System.Windows.Forms.Button()
        Me.TB_420 = New System.Windows.Forms.TextBox()
        Me.PB_Setup1 = New System.Windows.Forms.PictureBox()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.B_DataGridView2Close = New System.Windows.Forms.Button()
        Me.TB_Errors = New System.Windows.Forms.TextBox()
        Me.TimeTextBox = New System.Windows.Forms.TextBox()
        Me.DateTextBox = New System.Windows.Forms.TextBox()
        Me.B_RESET_TEST = New System.Windows.Forms.Button()
        Me.TB_SPB_Sent = New System.Windows.Forms.TextBox()
        Me.TB_DistanceT = New System.Windows.Forms.TextBox()
        Me.B_Exit = New System.Windows.Forms.Button()
        Me.SPB_Sent = New System.Windows.Forms.ProgressBar()
        Me.Panel_Calc = New System.Windows.Forms.Panel()
        Me.TB_Calc_Enter = New System.Windows.Forms.TextBox()
        Me.TB_CALC_VALUE = New System.Windows.Forms.TextBox()
        Me.DGV_Program = New System.Windows.Forms.DataGridView()
        Me.Program = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.File = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel_Calibration = New System.Windows.Forms.Panel()
        Me.TB_MaxmATrim = New System.Windows.Forms.TextBox()
        Me.TB_MinmATrim = New System.Windows.Forms.TextBox()
        Me.TB_Offset = New System.Windows.Forms.TextBox()
        Me.TB_Multiplier = New System.Windows.Forms.TextBox()
        Me.TB_MaxmAValue = New System.Windows.Forms.TextBox()
        Me.TB_MinmAValue = New System.Windows.Forms.TextBox()
        Me.P_420_Setup = New System.Windows.Forms.Panel()
        Me.TB_MaxmASetpoint = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB_MinmASetpoint = New System.Windows.Forms.TextBox()
        Me.CB_FailSafe = New System.Windows.Forms.ComboBox()
        Me.TB_FailSafeDelay = New System.Windows.Forms.TextBox()
        Me.DGV_Function = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel_Advanced = New System.Windows.Forms.Panel()
        Me.TB_GainControl = New System.Windows.Forms.TextBox()
        Me.TB_TempComp = New System.Windows.Forms.TextBox()
        Me.CB_TempComp = New System.Windows.Forms.ComboBox()
        Me.TB_NearBlanking = New System.Windows.Forms.TextBox()
        Me.TB_Sensitivity = New System.Windows.Forms.TextBox()
        Me.TB_Pulses = New System.Windows.Forms.TextBox()
        Me.CB_GainControl = New System.Windows.Forms.ComboBox()
        Me.Panel_Totalize = New System.Windows.Forms.Panel()
        Me.BT_Total_Reset_Go = New System.Windows.Forms.Button()
        Me.CB_Total_Reset = New System.Windows.Forms.ComboBox()
        Me.TB_Totalize_non = New System.Windows.Forms.TextBox()
        Me.TB_Totalize = New System.Windows.Forms.TextBox()
        Me.P_Basic_Setup = New System.Windows.Forms.Panel()
        Me.CB_OutputFunction_View = New System.Windows.Forms.ComboBox()
        Me.CB_VolumeUnitsView = New System.Windows.Forms.ComboBox()
        Me.CB_FlowRate = New System.Windows.Forms.ComboBox()
        Me.CB_ResponseTime = New System.Windows.Forms.ComboBox()
        Me.CB_OutputFunction = New System.Windows.Forms.ComboBox()
        Me.CB_Units = New System.Windows.Forms.ComboBox()
        Me.CB_VolumeUnits = New System.Windows.Forms.ComboBox()
        Me.Panel_Utilities = New System.Windows.Forms.Panel()
        Me.B_FileGo = New System.Windows.Forms.Button()
        Me.B_Reset = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CB_FileSelect = New System.Windows.Forms.ComboBox()
        Me.CB_Reset = New System.Windows.Forms.ComboBox()
        Me.CBox_SimCycleTime = New System.Windows.Forms.CheckBox()
        Me.TB_HighDistSim = New System.Windows.Forms.TextBox()
        Me.TB_SimCycleTime = New System.Windows.Forms.TextBox()
        Me.TB_SoftVersion = New System.Windows.Forms.TextBox()
        Me.TB_LowDistSim = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.P_Main = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_SPB_Received = New System.Windows.Forms.TextBox()
        Me.SPB_Received = New System.Windows.Forms.ProgressBar()
        Me.P_App_Setup = New System.Windows.Forms.Panel()
        Me.TB_MaxDistance_View = New System.Windows.Forms.TextBox()
        Me.TB_MinDistance_View = New System.Windows.Forms.TextBox()
        Me.L_Parm6_ft3 = New System.Windows.Forms.Label()
        Me.L_Parm5_ft3 = New System.Windows.Forms.Label()
        Me.L_Parm7_ft3 = New System.Windows.Forms.Label()
        Me.L_Parm4_ft3 = New System.Windows.Forms.Label()
        Me.L_Parm9_ft3 = New System.Windows.Forms.Label()
        Me.L_Parm8_ft3 = New System.Windows.Forms.Label()
        Me.L_Parm10_ft3 = New System.Windows.Forms.Label()
        Me.L_Parm10 = New System.Windows.Forms.Label()
        Me.TB_Parm10 = New System.Windows.Forms.TextBox()
        Me.TB_FlowSelect = New System.Windows.Forms.TextBox()
        Me.TB_Equation = New System.Windows.Forms.TextBox()
        Me.LB_SelectYourFlow = New System.Windows.Forms.Label()
        Me.CB_Parshall = New System.Windows.Forms.ComboBox()
        Me.CB_VNotch = New System.Windows.Forms.ComboBox()
        Me.CB_CutThroat = New System.Windows.Forms.ComboBox()
        Me.PB_Setup2 = New System.Windows.Forms.PictureBox()
        Me.L_Parm8 = New System.Windows.Forms.Label()
        Me.L_Parm9 = New System.Windows.Forms.Label()
        Me.TB_Parm9 = New System.Windows.Forms.TextBox()
        Me.TB_MaxDistance = New System.Windows.Forms.TextBox()
        Me.TB_MinDistance = New System.Windows.Forms.TextBox()
        Me.TB_Parm8 = New System.Windows.Forms.TextBox()
        Me.L_Parm4 = New System.Windows.Forms.Label()
        Me.L_Parm5 = New System.Windows.Forms.Label()
        Me.L_Parm6 = New System.Windows.Forms.Label()
        Me.L_Parm7 = New System.Windows.Forms.Label()
        Me.TB_Parm7 = New System.Windows.Forms.TextBox()
        Me.TB_Parm6 = New System.Windows.Forms.TextBox()
        Me.TB_Parm5 = New System.Windows.Forms.TextBox()
        Me.TB_Parm4 = New System.Windows.Forms.TextBox()
        Me.CB_VolumeTankType = New System.Windows.Forms.ComboBox()
        Me.TB_VolumeInfo = New System.Windows.Forms.TextBox()
        Me.CB_WeirType = New System.Windows.Forms.ComboBox()
        Me.CB_Equation = New System.Windows.Forms.ComboBox()
        Me.CB_FlumeType = New System.Windows.Forms.ComboBox()
        Me.CB_FlowType = New System.Windows.Forms.ComboBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Raw_Data.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PB_Submersible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Equation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_LinearTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_SphereEnds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Circle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Rect_Weir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_RectC_Weir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Pipe_Weir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Triangle_weir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Trap_Weir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_SphereTank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Parshall_Flume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Level, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Distance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_CutThroat_Flume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Rectangle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_ConeBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Wiring, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Main.SuspendLayout()
        CType(Me.PB_RENLAVIO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_FlowShowAll.SuspendLayout()
        CType(Me.DGV_Strapping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Setup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Calc.SuspendLayout()
        CType(Me.DGV_Program, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Calibration.SuspendLayout()
        Me.P_420_Setup.SuspendLayout()
        CType(Me.DGV_Function, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Advanced.SuspendLayout()
        Me.Panel_Totalize.SuspendLayout()
        Me.P_Basic_Setup.SuspendLayout()
        Me.Panel_Utilities.SuspendLayout()
        Me.P_Main.SuspendLayout()
        Me.P_App_Setup.SuspendLayout()
        CType(Me.PB_Setup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col1, Me.Col2, Me.Col3, Me.Col4})
        Me.DataGridView1.Location = New System.Drawing.Point(487, 14)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.Size = New System.Drawing.Size(643, 709)
        Me.DataGridView1.TabIndex = 13
        '
        'Col1
        '
        Me.Col1.HeaderText = "Address"
        Me.Col1.Name = "Col1"
        Me.Col1.ReadOnly = True
        Me.Col1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col2
        '
        Me.Col2.HeaderText = "Function"
        Me.Col2.Name = "Col2"
        Me.Col2.ReadOnly = True
        Me.Col2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col2.Width = 160
        '
        'Col3
        '
        Me.Col3.HeaderText = "Range"
        Me.Col3.Name = "Col3"
        Me.Col3.ReadOnly = True
        Me.Col3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col3.Width = 240
        '
        'Col4
        '
        Me.Col4.HeaderText = "Value"
        Me.Col4.Name = "Col4"
        Me.Col4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SendData
        '
        Me.SendData.BackColor = System.Drawing.SystemColors.Control
        Me.SendData.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendData.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SendData.Location = New System.Drawing.Point(14, 299)
        Me.SendData.Name = "SendData"
        Me.SendData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SendData.Size = New System.Drawing.Size(136, 29)
        Me.SendData.TabIndex = 18
        Me.SendData.Text = "Send All Data"
        Me.SendData.UseVisualStyleBackColor = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.DataGridView2.Location = New System.Drawing.Point(12, 14)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 20
        Me.DataGridView2.Size = New System.Drawing.Size(459, 262)
        Me.DataGridView2.TabIndex = 19
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Function"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Range"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GetData
        '
        Me.GetData.BackColor = System.Drawing.SystemColors.Control
        Me.GetData.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetData.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetData.Location = New System.Drawing.Point(14, 345)
        Me.GetData.Name = "GetData"
        Me.GetData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetData.Size = New System.Drawing.Size(136, 29)
        Me.GetData.TabIndex = 16
        Me.GetData.Text = "Get Data"
        Me.GetData.UseVisualStyleBackColor = False
        '
        'cmdFindDevice
        '
        Me.cmdFindDevice.Location = New System.Drawing.Point(167, 299)
        Me.cmdFindDevice.Name = "cmdFindDevice"
        Me.cmdFindDevice.Size = New System.Drawing.Size(136, 30)
        Me.cmdFindDevice.TabIndex = 17
        Me.cmdFindDevice.Text = "Find Device"
        '
        'lstResults
        '
        Me.lstResults.BackColor = System.Drawing.SystemColors.Window
        Me.lstResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstResults.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstResults.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstResults.ItemHeight = 14
        Me.lstResults.Location = New System.Drawing.Point(13, 523)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstResults.Size = New System.Drawing.Size(448, 200)
        Me.lstResults.TabIndex = 15
        '
        'SendDataOne
        '
        Me.SendDataOne.BackColor = System.Drawing.SystemColors.Control
        Me.SendDataOne.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendDataOne.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendDataOne.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SendDataOne.Location = New System.Drawing.Point(167, 345)
        Me.SendDataOne.Name = "SendDataOne"
        Me.SendDataOne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SendDataOne.Size = New System.Drawing.Size(136, 29)
        Me.SendDataOne.TabIndex = 20
        Me.SendDataOne.Text = "Send Selected Data"
        Me.SendDataOne.UseVisualStyleBackColor = False
        Me.SendDataOne.Visible = False
        '
        'SaveFile
        '
        Me.SaveFile.BackColor = System.Drawing.SystemColors.Control
        Me.SaveFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveFile.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveFile.Location = New System.Drawing.Point(324, 299)
        Me.SaveFile.Name = "SaveFile"
        Me.SaveFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaveFile.Size = New System.Drawing.Size(136, 29)
        Me.SaveFile.TabIndex = 21
        Me.SaveFile.Text = "Save File"
        Me.SaveFile.UseVisualStyleBackColor = False
        '
        'GetFile
        '
        Me.GetFile.BackColor = System.Drawing.SystemColors.Control
        Me.GetFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetFile.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetFile.Location = New System.Drawing.Point(324, 345)
        Me.GetFile.Name = "GetFile"
        Me.GetFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetFile.Size = New System.Drawing.Size(136, 29)
        Me.GetFile.TabIndex = 22
        Me.GetFile.Text = "Get File"
        Me.GetFile.UseVisualStyleBackColor = False
        '
        'ResetParameters
        '
        Me.ResetParameters.BackColor = System.Drawing.SystemColors.Control
        Me.ResetParameters.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetParameters.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetParameters.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResetParameters.Location = New System.Drawing.Point(14, 419)
        Me.ResetParameters.Name = "ResetParameters"
        Me.ResetParameters.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResetParameters.Size = New System.Drawing.Size(136, 29)
        Me.ResetParameters.TabIndex = 23
        Me.ResetParameters.Text = "Reset Parameters"
        Me.ResetParameters.UseVisualStyleBackColor = False
        '
        'ResetEverything
        '
        Me.ResetEverything.BackColor = System.Drawing.SystemColors.Control
        Me.ResetEverything.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetEverything.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetEverything.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResetEverything.Location = New System.Drawing.Point(14, 466)
        Me.ResetEverything.Name = "ResetEverything"
        Me.ResetEverything.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResetEverything.Size = New System.Drawing.Size(136, 29)
        Me.ResetEverything.TabIndex = 24
        Me.ResetEverything.Text = "Reset Everything"
        Me.ResetEverything.UseVisualStyleBackColor = False
        '
        'ResetTotalFlow
        '
        Me.ResetTotalFlow.BackColor = System.Drawing.SystemColors.Control
        Me.ResetTotalFlow.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetTotalFlow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetTotalFlow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResetTotalFlow.Location = New System.Drawing.Point(167, 419)
        Me.ResetTotalFlow.Name = "ResetTotalFlow"
        Me.ResetTotalFlow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResetTotalFlow.Size = New System.Drawing.Size(136, 29)
        Me.ResetTotalFlow.TabIndex = 25
        Me.ResetTotalFlow.Text = "Reset Total Flow"
        Me.ResetTotalFlow.UseVisualStyleBackColor = False
        '
        'ResetNonResetableFlow
        '
        Me.ResetNonResetableFlow.BackColor = System.Drawing.SystemColors.Control
        Me.ResetNonResetableFlow.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetNonResetableFlow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetNonResetableFlow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResetNonResetableFlow.Location = New System.Drawing.Point(324, 419)
        Me.ResetNonResetableFlow.Name = "ResetNonResetableFlow"
        Me.ResetNonResetableFlow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResetNonResetableFlow.Size = New System.Drawing.Size(137, 29)
        Me.ResetNonResetableFlow.TabIndex = 26
        Me.ResetNonResetableFlow.Text = "Reset NonResetable Flow"
        Me.ResetNonResetableFlow.UseVisualStyleBackColor = False
        '
        'ClearFENRONOR
        '
        Me.ClearFENRONOR.BackColor = System.Drawing.SystemColors.Control
        Me.ClearFENRONOR.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClearFENRONOR.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearFENRONOR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClearFENRONOR.Location = New System.Drawing.Point(324, 466)
        Me.ClearFENRONOR.Name = "ClearFENRONOR"
        Me.ClearFENRONOR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ClearFENRONOR.Size = New System.Drawing.Size(136, 29)
        Me.ClearFENRONOR.TabIndex = 27
        Me.ClearFENRONOR.Text = "Clear FENRONOR"
        Me.ClearFENRONOR.UseVisualStyleBackColor = False
        '
        'P_Raw_Data
        '
        Me.P_Raw_Data.Controls.Add(Me.BankSelect)
        Me.P_Raw_Data.Controls.Add(Me.B_RawDataClose)
        Me.P_Raw_Data.Controls.Add(Me.DataGridView2)
        Me.P_Raw_Data.Controls.Add(Me.ClearFENRONOR)
        Me.P_Raw_Data.Controls.Add(Me.DataGridView1)
        Me.P_Raw_Data.Controls.Add(Me.ResetNonResetableFlow)
        Me.P_Raw_Data.Controls.Add(Me.lstResults)
        Me.P_Raw_Data.Controls.Add(Me.ResetTotalFlow)
        Me.P_Raw_Data.Controls.Add(Me.cmdFindDevice)
        Me.P_Raw_Data.Controls.Add(Me.ResetEverything)
        Me.P_Raw_Data.Controls.Add(Me.GetData)
        Me.P_Raw_Data.Controls.Add(Me.ResetParameters)
        Me.P_Raw_Data.Controls.Add(Me.SendData)
        Me.P_Raw_Data.Controls.Add(Me.GetFile)
        Me.P_Raw_Data.Controls.Add(Me.SendDataOne)
        Me.P_Raw_Data.Controls.Add(Me.SaveFile)
        Me.P_Raw_Data.Location = New System.Drawing.Point(987, 592)
        Me.P_Raw_Data.Name = "P_Raw_Data"
        Me.P_Raw_Data.Size = New System.Drawing.Size(1138, 752)
        Me.P_Raw_Data.TabIndex = 28
        Me.P_Raw_Data.Visible = False
        '
        'BankSelect
        '
        Me.BankSelect.BackColor = System.Drawing.SystemColors.Control
        Me.BankSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.BankSelect.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BankSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BankSelect.Location = New System.Drawing.Point(167, 466)
        Me.BankSelect.Name = "BankSelect"
        Me.BankSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BankSelect.Size = New System.Drawing.Size(136, 29)
        Me.BankSelect.TabIndex = 222
        Me.BankSelect.Text = "Bank Select 0,1,2"
        Me.BankSelect.UseVisualStyleBackColor = False
        '
        'B_RawDataClose
        '
        Me.B_RawDataClose.BackColor = System.Drawing.Color.PeachPuff
        Me.B_RawDataClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_RawDataClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_RawDataClose.ForeColor = System.Drawing.Color.Black
        Me.B_RawDataClose.Location = New System.Drawing.Point(521, 727)
        Me.B_RawDataClose.Name = "B_RawDataClose"
        Me.B_RawDataClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_RawDataClose.Size = New System.Drawing.Size(95, 22)
        Me.B_RawDataClose.TabIndex = 221
        Me.B_RawDataClose.Text = "Close"
        Me.B_RawDataClose.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PB_Submersible)
        Me.Panel2.Controls.Add(Me.PB_Equation)
        Me.Panel2.Controls.Add(Me.PB_LinearTable)
        Me.Panel2.Controls.Add(Me.PB_SphereEnds)
        Me.Panel2.Controls.Add(Me.PB_Circle)
        Me.Panel2.Controls.Add(Me.PB_Rect_Weir)
        Me.Panel2.Controls.Add(Me.PB_RectC_Weir)
        Me.Panel2.Controls.Add(Me.PB_Pipe_Weir)
        Me.Panel2.Controls.Add(Me.PB_Triangle_weir)
        Me.Panel2.Controls.Add(Me.PB_Trap_Weir)
        Me.Panel2.Controls.Add(Me.PB_SphereTank)
        Me.Panel2.Controls.Add(Me.PB_Parshall_Flume)
        Me.Panel2.Controls.Add(Me.PB_Level)
        Me.Panel2.Controls.Add(Me.PB_Distance)
        Me.Panel2.Controls.Add(Me.PB_CutThroat_Flume)
        Me.Panel2.Controls.Add(Me.PB_Rectangle)
        Me.Panel2.Controls.Add(Me.PB_ConeBottom)
        Me.Panel2.Location = New System.Drawing.Point(1383, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1205, 801)
        Me.Panel2.TabIndex = 130
        Me.Panel2.Visible = False
        '
        'PB_Submersible
        '
        Me.PB_Submersible.Image = CType(resources.GetObject("PB_Submersible.Image"), System.Drawing.Image)
        Me.PB_Submersible.Location = New System.Drawing.Point(472, 602)
        Me.PB_Submersible.Name = "PB_Submersible"
        Me.PB_Submersible.Size = New System.Drawing.Size(185, 185)
        Me.PB_Submersible.TabIndex = 150
        Me.PB_Submersible.TabStop = False
        '
        'PB_Equation
        '
        Me.PB_Equation.Image = CType(resources.GetObject("PB_Equation.Image"), System.Drawing.Image)
        Me.PB_Equation.Location = New System.Drawing.Point(247, 606)
        Me.PB_Equation.Name = "PB_Equation"
        Me.PB_Equation.Size = New System.Drawing.Size(185, 185)
        Me.PB_Equation.TabIndex = 149
        Me.PB_Equation.TabStop = False
        '
        'PB_LinearTable
        '
        Me.PB_LinearTable.Image = CType(resources.GetObject("PB_LinearTable.Image"), System.Drawing.Image)
        Me.PB_LinearTable.Location = New System.Drawing.Point(470, 406)
        Me.PB_LinearTable.Name = "PB_LinearTable"
        Me.PB_LinearTable.Size = New System.Drawing.Size(185, 185)
        Me.PB_LinearTable.TabIndex = 148
        Me.PB_LinearTable.TabStop = False
        '
        'PB_SphereEnds
        '
        Me.PB_SphereEnds.Image = CType(resources.GetObject("PB_SphereEnds.Image"), System.Drawing.Image)
        Me.PB_SphereEnds.Location = New System.Drawing.Point(50, 398)
        Me.PB_SphereEnds.Name = "PB_SphereEnds"
        Me.PB_SphereEnds.Size = New System.Drawing.Size(185, 185)
        Me.PB_SphereEnds.TabIndex = 146
        Me.PB_SphereEnds.TabStop = False
        '
        'PB_Circle
        '
        Me.PB_Circle.Image = CType(resources.GetObject("PB_Circle.Image"), System.Drawing.Image)
        Me.PB_Circle.Location = New System.Drawing.Point(32, 610)
        Me.PB_Circle.Name = "PB_Circle"
        Me.PB_Circle.Size = New System.Drawing.Size(185, 185)
        Me.PB_Circle.TabIndex = 145
        Me.PB_Circle.TabStop = False
        '
        'PB_Rect_Weir
        '
        Me.PB_Rect_Weir.Image = CType(resources.GetObject("PB_Rect_Weir.Image"), System.Drawing.Image)
        Me.PB_Rect_Weir.Location = New System.Drawing.Point(686, 390)
        Me.PB_Rect_Weir.Name = "PB_Rect_Weir"
        Me.PB_Rect_Weir.Size = New System.Drawing.Size(185, 185)
        Me.PB_Rect_Weir.TabIndex = 144
        Me.PB_Rect_Weir.TabStop = False
        '
        'PB_RectC_Weir
        '
        Me.PB_RectC_Weir.Image = CType(resources.GetObject("PB_RectC_Weir.Image"), System.Drawing.Image)
        Me.PB_RectC_Weir.Location = New System.Drawing.Point(686, 199)
        Me.PB_RectC_Weir.Name = "PB_RectC_Weir"
        Me.PB_RectC_Weir.Size = New System.Drawing.Size(185, 185)
        Me.PB_RectC_Weir.TabIndex = 143
        Me.PB_RectC_Weir.TabStop = False
        '
        'PB_Pipe_Weir
        '
        Me.PB_Pipe_Weir.Image = CType(resources.GetObject("PB_Pipe_Weir.Image"), System.Drawing.Image)
        Me.PB_Pipe_Weir.Location = New System.Drawing.Point(686, 11)
        Me.PB_Pipe_Weir.Name = "PB_Pipe_Weir"
        Me.PB_Pipe_Weir.Size = New System.Drawing.Size(185, 185)
        Me.PB_Pipe_Weir.TabIndex = 142
        Me.PB_Pipe_Weir.TabStop = False
        '
        'PB_Triangle_weir
        '
        Me.PB_Triangle_weir.Image = CType(resources.GetObject("PB_Triangle_weir.Image"), System.Drawing.Image)
        Me.PB_Triangle_weir.Location = New System.Drawing.Point(883, 200)
        Me.PB_Triangle_weir.Name = "PB_Triangle_weir"
        Me.PB_Triangle_weir.Size = New System.Drawing.Size(185, 185)
        Me.PB_Triangle_weir.TabIndex = 141
        Me.PB_Triangle_weir.TabStop = False
        '
        'PB_Trap_Weir
        '
        Me.PB_Trap_Weir.Image = CType(resources.GetObject("PB_Trap_Weir.Image"), System.Drawing.Image)
        Me.PB_Trap_Weir.Location = New System.Drawing.Point(883, 7)
        Me.PB_Trap_Weir.Name = "PB_Trap_Weir"
        Me.PB_Trap_Weir.Size = New System.Drawing.Size(185, 185)
        Me.PB_Trap_Weir.TabIndex = 140
        Me.PB_Trap_Weir.TabStop = False
        '
        'PB_SphereTank
        '
        Me.PB_SphereTank.Image = CType(resources.GetObject("PB_SphereTank.Image"), System.Drawing.Image)
        Me.PB_SphereTank.Location = New System.Drawing.Point(247, 5)
        Me.PB_SphereTank.Name = "PB_SphereTank"
        Me.PB_SphereTank.Size = New System.Drawing.Size(185, 185)
        Me.PB_SphereTank.TabIndex = 139
        Me.PB_SphereTank.TabStop = False
        '
        'PB_Parshall_Flume
        '
        Me.PB_Parshall_Flume.Image = CType(resources.GetObject("PB_Parshall_Flume.Image"), System.Drawing.Image)
        Me.PB_Parshall_Flume.Location = New System.Drawing.Point(467, 205)
        Me.PB_Parshall_Flume.Name = "PB_Parshall_Flume"
        Me.PB_Parshall_Flume.Size = New System.Drawing.Size(185, 185)
        Me.PB_Parshall_Flume.TabIndex = 138
        Me.PB_Parshall_Flume.TabStop = False
        '
        'PB_Level
        '
        Me.PB_Level.Image = CType(resources.GetObject("PB_Level.Image"), System.Drawing.Image)
        Me.PB_Level.Location = New System.Drawing.Point(3, 194)
        Me.PB_Level.Name = "PB_Level"
        Me.PB_Level.Size = New System.Drawing.Size(185, 185)
        Me.PB_Level.TabIndex = 137
        Me.PB_Level.TabStop = False
        '
        'PB_Distance
        '
        Me.PB_Distance.Image = CType(resources.GetObject("PB_Distance.Image"), System.Drawing.Image)
        Me.PB_Distance.Location = New System.Drawing.Point(3, 7)
        Me.PB_Distance.Name = "PB_Distance"
        Me.PB_Distance.Size = New System.Drawing.Size(185, 185)
        Me.PB_Distance.TabIndex = 136
        Me.PB_Distance.TabStop = False
        '
        'PB_CutThroat_Flume
        '
        Me.PB_CutThroat_Flume.Image = CType(resources.GetObject("PB_CutThroat_Flume.Image"), System.Drawing.Image)
        Me.PB_CutThroat_Flume.Location = New System.Drawing.Point(467, 15)
        Me.PB_CutThroat_Flume.Name = "PB_CutThroat_Flume"
        Me.PB_CutThroat_Flume.Size = New System.Drawing.Size(185, 185)
        Me.PB_CutThroat_Flume.TabIndex = 135
        Me.PB_CutThroat_Flume.TabStop = False
        '
        'PB_Rectangle
        '
        Me.PB_Rectangle.Image = CType(resources.GetObject("PB_Rectangle.Image"), System.Drawing.Image)
        Me.PB_Rectangle.Location = New System.Drawing.Point(247, 406)
        Me.PB_Rectangle.Name = "PB_Rectangle"
        Me.PB_Rectangle.Size = New System.Drawing.Size(185, 185)
        Me.PB_Rectangle.TabIndex = 134
        Me.PB_Rectangle.TabStop = False
        '
        'PB_ConeBottom
        '
        Me.PB_ConeBottom.Image = CType(resources.GetObject("PB_ConeBottom.Image"), System.Drawing.Image)
        Me.PB_ConeBottom.Location = New System.Drawing.Point(247, 199)
        Me.PB_ConeBottom.Name = "PB_ConeBottom"
        Me.PB_ConeBottom.Size = New System.Drawing.Size(185, 185)
        Me.PB_ConeBottom.TabIndex = 147
        Me.PB_ConeBottom.TabStop = False
        '
        'RTB_Instructions
        '
        Me.RTB_Instructions.BackColor = System.Drawing.Color.White
        Me.RTB_Instructions.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTB_Instructions.Location = New System.Drawing.Point(1207, 3)
        Me.RTB_Instructions.Name = "RTB_Instructions"
        Me.RTB_Instructions.ReadOnly = True
        Me.RTB_Instructions.Size = New System.Drawing.Size(135, 114)
        Me.RTB_Instructions.TabIndex = 144
        Me.RTB_Instructions.Text = resources.GetString("RTB_Instructions.Text")
        Me.RTB_Instructions.Visible = False
        '
        'PB_Wiring
        '
        Me.PB_Wiring.Image = CType(resources.GetObject("PB_Wiring.Image"), System.Drawing.Image)
        Me.PB_Wiring.InitialImage = CType(resources.GetObject("PB_Wiring.InitialImage"), System.Drawing.Image)
        Me.PB_Wiring.Location = New System.Drawing.Point(1215, 121)
        Me.PB_Wiring.Name = "PB_Wiring"
        Me.PB_Wiring.Size = New System.Drawing.Size(128, 115)
        Me.PB_Wiring.TabIndex = 143
        Me.PB_Wiring.TabStop = False
        Me.PB_Wiring.Visible = False
        '
        'Panel_Main
        '
        Me.Panel_Main.Controls.Add(Me.DistanceMP_LOE)
        Me.Panel_Main.Controls.Add(Me.LB_VolumeBar)
        Me.Panel_Main.Controls.Add(Me.P_Bar_Back)
        Me.Panel_Main.Controls.Add(Me.P_Bar_Front)
        Me.Panel_Main.Controls.Add(Me.TB_App_Used)
        Me.Panel_Main.Controls.Add(Me.PB_RENLAVIO)
        Me.Panel_Main.Controls.Add(Me.L_DistUnits)
        Me.Panel_Main.Controls.Add(Me.L_SoftVersionMain)
        Me.Panel_Main.Controls.Add(Me.L_SPB_Full)
        Me.Panel_Main.Controls.Add(Me.L_Distance)
        Me.Panel_Main.Controls.Add(Me.TB_VolumeTotal)
        Me.Panel_Main.Controls.Add(Me.DistanceMP)
        Me.Panel_Main.Controls.Add(Me.L_SPB_Zero)
        Me.Panel_Main.Location = New System.Drawing.Point(126, 7)
        Me.Panel_Main.Name = "Panel_Main"
        Me.Panel_Main.Size = New System.Drawing.Size(586, 316)
        Me.Panel_Main.TabIndex = 202
        '
        'DistanceMP_LOE
        '
        Me.DistanceMP_LOE.Cursor = System.Windows.Forms.Cursors.Default
        Me.DistanceMP_LOE.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceMP_LOE.Location = New System.Drawing.Point(20, 109)
        Me.DistanceMP_LOE.Multiline = True
        Me.DistanceMP_LOE.Name = "DistanceMP_LOE"
        Me.DistanceMP_LOE.Size = New System.Drawing.Size(297, 118)
        Me.DistanceMP_LOE.TabIndex = 120
        Me.DistanceMP_LOE.Text = "LOSS OF ECHO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(LOE) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FAIL SAFE MODE"
        Me.DistanceMP_LOE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DistanceMP_LOE.Visible = False
        '
        'LB_VolumeBar
        '
        Me.LB_VolumeBar.BackColor = System.Drawing.Color.AntiqueWhite
        Me.LB_VolumeBar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LB_VolumeBar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_VolumeBar.Location = New System.Drawing.Point(390, 280)
        Me.LB_VolumeBar.Name = "LB_VolumeBar"
        Me.LB_VolumeBar.Size = New System.Drawing.Size(93, 13)
        Me.LB_VolumeBar.TabIndex = 115
        Me.LB_VolumeBar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P_Bar_Back
        '
        Me.P_Bar_Back.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Bar_Back.Location = New System.Drawing.Point(387, 48)
        Me.P_Bar_Back.Name = "P_Bar_Back"
        Me.P_Bar_Back.Size = New System.Drawing.Size(100, 257)
        Me.P_Bar_Back.TabIndex = 119
        Me.P_Bar_Back.Visible = False
        '
        'P_Bar_Front
        '
        Me.P_Bar_Front.BackColor = System.Drawing.Color.Blue
        Me.P_Bar_Front.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Bar_Front.Location = New System.Drawing.Point(387, 48)
        Me.P_Bar_Front.Name = "P_Bar_Front"
        Me.P_Bar_Front.Size = New System.Drawing.Size(100, 259)
        Me.P_Bar_Front.TabIndex = 118
        Me.P_Bar_Front.Visible = False
        '
        'TB_App_Used
        '
        Me.TB_App_Used.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TB_App_Used.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_App_Used.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_App_Used.Location = New System.Drawing.Point(10, 240)
        Me.TB_App_Used.Multiline = True
        Me.TB_App_Used.Name = "TB_App_Used"
        Me.TB_App_Used.Size = New System.Drawing.Size(347, 36)
        Me.TB_App_Used.TabIndex = 117
        Me.TB_App_Used.Text = "Application:"
        Me.TB_App_Used.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PB_RENLAVIO
        '
        Me.PB_RENLAVIO.Image = CType(resources.GetObject("PB_RENLAVIO.Image"), System.Drawing.Image)
        Me.PB_RENLAVIO.Location = New System.Drawing.Point(96, 3)
        Me.PB_RENLAVIO.Name = "PB_RENLAVIO"
        Me.PB_RENLAVIO.Size = New System.Drawing.Size(155, 50)
        Me.PB_RENLAVIO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_RENLAVIO.TabIndex = 116
        Me.PB_RENLAVIO.TabStop = False
        '
        'L_DistUnits
        '
        Me.L_DistUnits.AutoSize = True
        Me.L_DistUnits.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_DistUnits.ForeColor = System.Drawing.Color.Black
        Me.L_DistUnits.Location = New System.Drawing.Point(322, 198)
        Me.L_DistUnits.Name = "L_DistUnits"
        Me.L_DistUnits.Size = New System.Drawing.Size(33, 32)
        Me.L_DistUnits.TabIndex = 98
        Me.L_DistUnits.Text = "ft"
        '
        'L_SoftVersionMain
        '
        Me.L_SoftVersionMain.AutoSize = True
        Me.L_SoftVersionMain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SoftVersionMain.ForeColor = System.Drawing.Color.Black
        Me.L_SoftVersionMain.Location = New System.Drawing.Point(122, 294)
        Me.L_SoftVersionMain.Name = "L_SoftVersionMain"
        Me.L_SoftVersionMain.Size = New System.Drawing.Size(130, 14)
        Me.L_SoftVersionMain.TabIndex = 96
        Me.L_SoftVersionMain.Text = "Software Version 3.0.2"
        '
        'L_SPB_Full
        '
        Me.L_SPB_Full.AutoSize = True
        Me.L_SPB_Full.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SPB_Full.ForeColor = System.Drawing.Color.Black
        Me.L_SPB_Full.Location = New System.Drawing.Point(355, 48)
        Me.L_SPB_Full.Name = "L_SPB_Full"
        Me.L_SPB_Full.Size = New System.Drawing.Size(26, 14)
        Me.L_SPB_Full.TabIndex = 95
        Me.L_SPB_Full.Text = "Full"
        Me.L_SPB_Full.Visible = False
        '
        'L_Distance
        '
        Me.L_Distance.AutoSize = True
        Me.L_Distance.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Distance.ForeColor = System.Drawing.Color.Black
        Me.L_Distance.Location = New System.Drawing.Point(104, 76)
        Me.L_Distance.Name = "L_Distance"
        Me.L_Distance.Size = New System.Drawing.Size(133, 29)
        Me.L_Distance.TabIndex = 91
        Me.L_Distance.Text = "DISTANCE"
        '
        'TB_VolumeTotal
        '
        Me.TB_VolumeTotal.AcceptsReturn = True
        Me.TB_VolumeTotal.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TB_VolumeTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_VolumeTotal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TB_VolumeTotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_VolumeTotal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TB_VolumeTotal.Location = New System.Drawing.Point(312, 12)
        Me.TB_VolumeTotal.MaxLength = 0
        Me.TB_VolumeTotal.Name = "TB_VolumeTotal"
        Me.TB_VolumeTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_VolumeTotal.Size = New System.Drawing.Size(249, 15)
        Me.TB_VolumeTotal.TabIndex = 90
        Me.TB_VolumeTotal.TabStop = False
        Me.TB_VolumeTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_VolumeTotal.Visible = False
        '
        'DistanceMP
        '
        Me.DistanceMP.Cursor = System.Windows.Forms.Cursors.Default
        Me.DistanceMP.Font = New System.Drawing.Font("Arial", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceMP.Location = New System.Drawing.Point(20, 109)
        Me.DistanceMP.Name = "DistanceMP"
        Me.DistanceMP.Size = New System.Drawing.Size(297, 118)
        Me.DistanceMP.TabIndex = 89
        Me.DistanceMP.Text = "25.00"
        Me.DistanceMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_SPB_Zero
        '
        Me.L_SPB_Zero.AutoSize = True
        Me.L_SPB_Zero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SPB_Zero.ForeColor = System.Drawing.Color.Black
        Me.L_SPB_Zero.Location = New System.Drawing.Point(355, 291)
        Me.L_SPB_Zero.Name = "L_SPB_Zero"
        Me.L_SPB_Zero.Size = New System.Drawing.Size(33, 14)
        Me.L_SPB_Zero.TabIndex = 88
        Me.L_SPB_Zero.Text = "Zero"
        Me.L_SPB_Zero.Visible = False
        '
        'B_RawData
        '
        Me.B_RawData.BackColor = System.Drawing.Color.PeachPuff
        Me.B_RawData.Cursor = System.Windows.Forms.Cursors.Default
        Me.B_RawData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_RawData.ForeColor = System.Drawing.Color.Black
        Me.B_RawData.Location = New System.Drawing.Point(340, 272)
        Me.B_RawData.Name = "B_RawData"
        Me.B_RawData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_RawData.Size = New System.Drawing.Size(95, 22)
        Me.B_RawData.TabIndex = 220
        Me.B_RawData.Text = "Raw Readings"
        Me.B_RawData.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
    End Sub

End Class
