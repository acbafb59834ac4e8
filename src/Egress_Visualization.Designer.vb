Partial Class Egress_Visualization
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint5 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint6 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint7 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint8 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint9 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint10 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint11 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint12 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Series17 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint13 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint14 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Series18 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint15 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint16 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series19 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series20 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint17 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint18 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Series22 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint19 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint20 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Series23 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint21 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim DataPoint22 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim ChartArea10 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series24 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series25 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea11 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series26 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series27 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea12 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series28 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series29 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea13 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series30 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series31 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Egress_Visualization))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label_People = New System.Windows.Forms.Label()
        Me.Label_time = New System.Windows.Forms.Label()
        Me.TextBox_People = New System.Windows.Forms.TextBox()
        Me.TextBox_Time = New System.Windows.Forms.TextBox()
        Me.HScrollBar_ScaleLobbies = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar_ScaleRooms = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar_ScaleHalls = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar_ScaleStairwells = New System.Windows.Forms.HScrollBar()
        Me.Button_RunEgress = New System.Windows.Forms.Button()
        Me.Button_InputParameters = New System.Windows.Forms.Button()
        Me.GroupBox_FlowDensityScale = New System.Windows.Forms.GroupBox()
        Me.Label_Scale8 = New System.Windows.Forms.Label()
        Me.Label_Scale1 = New System.Windows.Forms.Label()
        Me.Label_Scale2 = New System.Windows.Forms.Label()
        Me.Label_Scale3 = New System.Windows.Forms.Label()
        Me.Label_Scale4 = New System.Windows.Forms.Label()
        Me.Label_Scale5 = New System.Windows.Forms.Label()
        Me.Label_Scale6 = New System.Windows.Forms.Label()
        Me.Label_Scale7 = New System.Windows.Forms.Label()
        Me.GroupBox_Timestep = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Step10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Step5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Step1 = New System.Windows.Forms.RadioButton()
        Me.Chart_TotalEgress = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_Rooms = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_halls = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_Stairwells = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_Lobbies = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.HScrollBar_time = New System.Windows.Forms.HScrollBar()
        Me.Button_Load = New System.Windows.Forms.Button()
        Me.Chart_elevators = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label_StairwellsB = New System.Windows.Forms.Label()
        Me.TextBox_StairwellsB = New System.Windows.Forms.TextBox()
        Me.Label_StairwellsA = New System.Windows.Forms.Label()
        Me.TextBox_StairwellsA = New System.Windows.Forms.TextBox()
        Me.Label_ElevatorsB = New System.Windows.Forms.Label()
        Me.TextBox_ElevatorsB = New System.Windows.Forms.TextBox()
        Me.Label_ElevatorsA = New System.Windows.Forms.Label()
        Me.TextBox_ElevatorsA = New System.Windows.Forms.TextBox()
        Me.Label_BuildingB = New System.Windows.Forms.Label()
        Me.TextBox_BuildingB = New System.Windows.Forms.TextBox()
        Me.Label_BuildingA = New System.Windows.Forms.Label()
        Me.Label_Time2 = New System.Windows.Forms.Label()
        Me.TextBox_BuildingA = New System.Windows.Forms.TextBox()
        Me.TextBox_Time2 = New System.Windows.Forms.TextBox()
        Me.HScrollBar_Time2 = New System.Windows.Forms.HScrollBar()
        Me.TextBox_CarVisit = New System.Windows.Forms.TextBox()
        Me.Button_InputParametersTwo = New System.Windows.Forms.Button()
        Me.HScrollBar_ScaleStairwellEgress = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar_ScaleElevatorEgress = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar_ScaleBuildingEgress = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar_ScaleRoomEgress = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar_ScaleHallEgress = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar_ScaleWaitingTime = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar_ScaleLobbyEgress = New System.Windows.Forms.HScrollBar()
        Me.Button_Clear = New System.Windows.Forms.Button()
        Me.Label_CarVisit = New System.Windows.Forms.Label()
        Me.HScrollBar_CarVisits = New System.Windows.Forms.HScrollBar()
        Me.Button_LoadB = New System.Windows.Forms.Button()
        Me.Chart_StairwellEgress = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_ElevatorEgress = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_BuildingEgress = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_WaitingTime = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_RoomEgress = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_HallEgress = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart_LobbyEgress = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Button_LoadA = New System.Windows.Forms.Button()
        Me.Timer_RunEgress = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox_FlowDensityScale.SuspendLayout()
        Me.GroupBox_Timestep.SuspendLayout()
        CType(Me.Chart_TotalEgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_Rooms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_halls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_Stairwells, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_Lobbies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_elevators, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.Chart_StairwellEgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_ElevatorEgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_BuildingEgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_WaitingTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_RoomEgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_HallEgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart_LobbyEgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(-3, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1277, 755)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label_People)
        Me.TabPage1.Controls.Add(Me.Label_time)
        Me.TabPage1.Controls.Add(Me.TextBox_People)
        Me.TabPage1.Controls.Add(Me.TextBox_Time)
        Me.TabPage1.Controls.Add(Me.HScrollBar_ScaleLobbies)
        Me.TabPage1.Controls.Add(Me.HScrollBar_ScaleRooms)
        Me.TabPage1.Controls.Add(Me.HScrollBar_ScaleHalls)
        Me.TabPage1.Controls.Add(Me.HScrollBar_ScaleStairwells)
        Me.TabPage1.Controls.Add(Me.Button_RunEgress)
        Me.TabPage1.Controls.Add(Me.Button_InputParameters)
        Me.TabPage1.Controls.Add(Me.GroupBox_FlowDensityScale)
        Me.TabPage1.Controls.Add(Me.GroupBox_Timestep)
        Me.TabPage1.Controls.Add(Me.Chart_TotalEgress)
        Me.TabPage1.Controls.Add(Me.Chart_Rooms)
        Me.TabPage1.Controls.Add(Me.Chart_halls)
        Me.TabPage1.Controls.Add(Me.Chart_Stairwells)
        Me.TabPage1.Controls.Add(Me.Chart_Lobbies)
        Me.TabPage1.Controls.Add(Me.HScrollBar_time)
        Me.TabPage1.Controls.Add(Me.Button_Load)
        Me.TabPage1.Controls.Add(Me.Chart_elevators)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1269, 729)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Egress Visualization"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label_People
        '
        Me.Label_People.AutoSize = True
        Me.Label_People.Location = New System.Drawing.Point(950, 10)
        Me.Label_People.Name = "Label_People"
        Me.Label_People.Size = New System.Drawing.Size(40, 13)
        Me.Label_People.TabIndex = 43
        Me.Label_People.Text = "People"
        Me.Label_People.Visible = False
        '
        'Label_time
        '
        Me.Label_time.AutoSize = True
        Me.Label_time.Location = New System.Drawing.Point(868, 10)
        Me.Label_time.Name = "Label_time"
        Me.Label_time.Size = New System.Drawing.Size(30, 13)
        Me.Label_time.TabIndex = 42
        Me.Label_time.Text = "Time"
        Me.Label_time.Visible = False
        '
        'TextBox_People
        '
        Me.TextBox_People.Location = New System.Drawing.Point(994, 7)
        Me.TextBox_People.Name = "TextBox_People"
        Me.TextBox_People.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_People.TabIndex = 41
        Me.TextBox_People.Visible = False
        '
        'TextBox_Time
        '
        Me.TextBox_Time.Location = New System.Drawing.Point(904, 7)
        Me.TextBox_Time.Name = "TextBox_Time"
        Me.TextBox_Time.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_Time.TabIndex = 40
        Me.TextBox_Time.Visible = False
        '
        'HScrollBar_ScaleLobbies
        '
        Me.HScrollBar_ScaleLobbies.LargeChange = 1
        Me.HScrollBar_ScaleLobbies.Location = New System.Drawing.Point(420, 696)
        Me.HScrollBar_ScaleLobbies.Maximum = 20
        Me.HScrollBar_ScaleLobbies.Minimum = 1
        Me.HScrollBar_ScaleLobbies.Name = "HScrollBar_ScaleLobbies"
        Me.HScrollBar_ScaleLobbies.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleLobbies.TabIndex = 34
        Me.HScrollBar_ScaleLobbies.Value = 3
        '
        'HScrollBar_ScaleRooms
        '
        Me.HScrollBar_ScaleRooms.LargeChange = 1
        Me.HScrollBar_ScaleRooms.Location = New System.Drawing.Point(1017, 696)
        Me.HScrollBar_ScaleRooms.Name = "HScrollBar_ScaleRooms"
        Me.HScrollBar_ScaleRooms.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleRooms.TabIndex = 35
        '
        'HScrollBar_ScaleHalls
        '
        Me.HScrollBar_ScaleHalls.LargeChange = 1
        Me.HScrollBar_ScaleHalls.Location = New System.Drawing.Point(816, 696)
        Me.HScrollBar_ScaleHalls.Name = "HScrollBar_ScaleHalls"
        Me.HScrollBar_ScaleHalls.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleHalls.TabIndex = 31
        '
        'HScrollBar_ScaleStairwells
        '
        Me.HScrollBar_ScaleStairwells.LargeChange = 1
        Me.HScrollBar_ScaleStairwells.Location = New System.Drawing.Point(621, 696)
        Me.HScrollBar_ScaleStairwells.Maximum = 10
        Me.HScrollBar_ScaleStairwells.Minimum = 1
        Me.HScrollBar_ScaleStairwells.Name = "HScrollBar_ScaleStairwells"
        Me.HScrollBar_ScaleStairwells.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleStairwells.TabIndex = 33
        Me.HScrollBar_ScaleStairwells.Value = 3
        '
        'Button_RunEgress
        '
        Me.Button_RunEgress.BackColor = System.Drawing.Color.Lime
        Me.Button_RunEgress.Location = New System.Drawing.Point(175, 7)
        Me.Button_RunEgress.Name = "Button_RunEgress"
        Me.Button_RunEgress.Size = New System.Drawing.Size(73, 20)
        Me.Button_RunEgress.TabIndex = 39
        Me.Button_RunEgress.Text = "Run egress"
        Me.Button_RunEgress.UseVisualStyleBackColor = False
        Me.Button_RunEgress.Visible = False
        '
        'Button_InputParameters
        '
        Me.Button_InputParameters.BackColor = System.Drawing.Color.Aquamarine
        Me.Button_InputParameters.Location = New System.Drawing.Point(73, 7)
        Me.Button_InputParameters.Name = "Button_InputParameters"
        Me.Button_InputParameters.Size = New System.Drawing.Size(96, 20)
        Me.Button_InputParameters.TabIndex = 38
        Me.Button_InputParameters.Text = "Input parameters"
        Me.Button_InputParameters.UseVisualStyleBackColor = False
        Me.Button_InputParameters.Visible = False
        '
        'GroupBox_FlowDensityScale
        '
        Me.GroupBox_FlowDensityScale.Controls.Add(Me.Label_Scale8)
        Me.GroupBox_FlowDensityScale.Controls.Add(Me.Label_Scale1)
        Me.GroupBox_FlowDensityScale.Controls.Add(Me.Label_Scale2)
        Me.GroupBox_FlowDensityScale.Controls.Add(Me.Label_Scale3)
        Me.GroupBox_FlowDensityScale.Controls.Add(Me.Label_Scale4)
        Me.GroupBox_FlowDensityScale.Controls.Add(Me.Label_Scale5)
        Me.GroupBox_FlowDensityScale.Controls.Add(Me.Label_Scale6)
        Me.GroupBox_FlowDensityScale.Controls.Add(Me.Label_Scale7)
        Me.GroupBox_FlowDensityScale.Location = New System.Drawing.Point(262, 3)
        Me.GroupBox_FlowDensityScale.Name = "GroupBox_FlowDensityScale"
        Me.GroupBox_FlowDensityScale.Size = New System.Drawing.Size(415, 27)
        Me.GroupBox_FlowDensityScale.TabIndex = 36
        Me.GroupBox_FlowDensityScale.TabStop = False
        Me.GroupBox_FlowDensityScale.Text = "Density scale"
        Me.GroupBox_FlowDensityScale.Visible = False
        '
        'Label_Scale8
        '
        Me.Label_Scale8.AutoSize = True
        Me.Label_Scale8.BackColor = System.Drawing.Color.Red
        Me.Label_Scale8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Scale8.Location = New System.Drawing.Point(362, 9)
        Me.Label_Scale8.Name = "Label_Scale8"
        Me.Label_Scale8.Size = New System.Drawing.Size(40, 13)
        Me.Label_Scale8.TabIndex = 22
        Me.Label_Scale8.Text = "3.5-4.0"
        '
        'Label_Scale1
        '
        Me.Label_Scale1.AutoSize = True
        Me.Label_Scale1.BackColor = System.Drawing.Color.LightCyan
        Me.Label_Scale1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Scale1.Location = New System.Drawing.Point(82, 9)
        Me.Label_Scale1.Name = "Label_Scale1"
        Me.Label_Scale1.Size = New System.Drawing.Size(40, 13)
        Me.Label_Scale1.TabIndex = 15
        Me.Label_Scale1.Text = "0.0-0.5"
        '
        'Label_Scale2
        '
        Me.Label_Scale2.AutoSize = True
        Me.Label_Scale2.BackColor = System.Drawing.Color.LightBlue
        Me.Label_Scale2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Scale2.Location = New System.Drawing.Point(122, 9)
        Me.Label_Scale2.Name = "Label_Scale2"
        Me.Label_Scale2.Size = New System.Drawing.Size(40, 13)
        Me.Label_Scale2.TabIndex = 16
        Me.Label_Scale2.Text = "0.5-1.0"
        '
        'Label_Scale3
        '
        Me.Label_Scale3.AutoSize = True
        Me.Label_Scale3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label_Scale3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Scale3.Location = New System.Drawing.Point(162, 10)
        Me.Label_Scale3.Name = "Label_Scale3"
        Me.Label_Scale3.Size = New System.Drawing.Size(40, 13)
        Me.Label_Scale3.TabIndex = 17
        Me.Label_Scale3.Text = "1.0-1.5"
        '
        'Label_Scale4
        '
        Me.Label_Scale4.AutoSize = True
        Me.Label_Scale4.BackColor = System.Drawing.Color.LimeGreen
        Me.Label_Scale4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Scale4.Location = New System.Drawing.Point(202, 10)
        Me.Label_Scale4.Name = "Label_Scale4"
        Me.Label_Scale4.Size = New System.Drawing.Size(40, 13)
        Me.Label_Scale4.TabIndex = 18
        Me.Label_Scale4.Text = "1.5-2.0"
        '
        'Label_Scale5
        '
        Me.Label_Scale5.AutoSize = True
        Me.Label_Scale5.BackColor = System.Drawing.Color.Lime
        Me.Label_Scale5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Scale5.Location = New System.Drawing.Point(242, 9)
        Me.Label_Scale5.Name = "Label_Scale5"
        Me.Label_Scale5.Size = New System.Drawing.Size(40, 13)
        Me.Label_Scale5.TabIndex = 19
        Me.Label_Scale5.Text = "2.0-2.5"
        '
        'Label_Scale6
        '
        Me.Label_Scale6.AutoSize = True
        Me.Label_Scale6.BackColor = System.Drawing.Color.Yellow
        Me.Label_Scale6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Scale6.Location = New System.Drawing.Point(282, 9)
        Me.Label_Scale6.Name = "Label_Scale6"
        Me.Label_Scale6.Size = New System.Drawing.Size(40, 13)
        Me.Label_Scale6.TabIndex = 20
        Me.Label_Scale6.Text = "2.5-3.0"
        '
        'Label_Scale7
        '
        Me.Label_Scale7.AutoSize = True
        Me.Label_Scale7.BackColor = System.Drawing.Color.Orange
        Me.Label_Scale7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Scale7.Location = New System.Drawing.Point(322, 9)
        Me.Label_Scale7.Name = "Label_Scale7"
        Me.Label_Scale7.Size = New System.Drawing.Size(40, 13)
        Me.Label_Scale7.TabIndex = 21
        Me.Label_Scale7.Text = "3.0-3.5"
        '
        'GroupBox_Timestep
        '
        Me.GroupBox_Timestep.Controls.Add(Me.RadioButton_Step10)
        Me.GroupBox_Timestep.Controls.Add(Me.RadioButton_Step5)
        Me.GroupBox_Timestep.Controls.Add(Me.RadioButton_Step1)
        Me.GroupBox_Timestep.Location = New System.Drawing.Point(686, 3)
        Me.GroupBox_Timestep.Name = "GroupBox_Timestep"
        Me.GroupBox_Timestep.Size = New System.Drawing.Size(156, 27)
        Me.GroupBox_Timestep.TabIndex = 9
        Me.GroupBox_Timestep.TabStop = False
        Me.GroupBox_Timestep.Text = "Step"
        Me.GroupBox_Timestep.Visible = False
        '
        'RadioButton_Step10
        '
        Me.RadioButton_Step10.AutoSize = True
        Me.RadioButton_Step10.Location = New System.Drawing.Point(113, 8)
        Me.RadioButton_Step10.Name = "RadioButton_Step10"
        Me.RadioButton_Step10.Size = New System.Drawing.Size(37, 17)
        Me.RadioButton_Step10.TabIndex = 3
        Me.RadioButton_Step10.TabStop = True
        Me.RadioButton_Step10.Text = "10"
        Me.RadioButton_Step10.UseVisualStyleBackColor = True
        '
        'RadioButton_Step5
        '
        Me.RadioButton_Step5.AutoSize = True
        Me.RadioButton_Step5.Location = New System.Drawing.Point(76, 7)
        Me.RadioButton_Step5.Name = "RadioButton_Step5"
        Me.RadioButton_Step5.Size = New System.Drawing.Size(31, 17)
        Me.RadioButton_Step5.TabIndex = 2
        Me.RadioButton_Step5.TabStop = True
        Me.RadioButton_Step5.Text = "5"
        Me.RadioButton_Step5.UseVisualStyleBackColor = True
        '
        'RadioButton_Step1
        '
        Me.RadioButton_Step1.AutoSize = True
        Me.RadioButton_Step1.Location = New System.Drawing.Point(39, 7)
        Me.RadioButton_Step1.Name = "RadioButton_Step1"
        Me.RadioButton_Step1.Size = New System.Drawing.Size(31, 17)
        Me.RadioButton_Step1.TabIndex = 0
        Me.RadioButton_Step1.TabStop = True
        Me.RadioButton_Step1.Text = "1"
        Me.RadioButton_Step1.UseVisualStyleBackColor = True
        '
        'Chart_TotalEgress
        '
        Me.Chart_TotalEgress.BackColor = System.Drawing.SystemColors.Control
        ChartArea1.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisX.MajorTickMark.Enabled = False
        ChartArea1.AxisX.Maximum = 600.0R
        ChartArea1.AxisX.Minimum = 0.0R
        ChartArea1.AxisX.Title = "Total building Egress time [min]"
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea1.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea1.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.AxisX2.Interval = 1.0R
        ChartArea1.AxisX2.LabelAutoFitMaxFontSize = 7
        ChartArea1.AxisX2.LabelAutoFitMinFontSize = 7
        ChartArea1.AxisX2.LabelStyle.Interval = 1.0R
        ChartArea1.AxisX2.MajorGrid.Interval = 1.0R
        ChartArea1.AxisX2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisX2.MajorTickMark.Enabled = False
        ChartArea1.AxisX2.Maximum = 10.0R
        ChartArea1.AxisX2.Minimum = 1.0R
        ChartArea1.AxisX2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea1.AxisX2.TitleForeColor = System.Drawing.Color.Blue
        ChartArea1.AxisY.LabelAutoFitMaxFontSize = 6
        ChartArea1.AxisY.LabelStyle.Interval = 1.0R
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea1.AxisY.MajorTickMark.Enabled = False
        ChartArea1.AxisY.Maximum = 50.0R
        ChartArea1.AxisY.Minimum = 0.0R
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 100.0!
        ChartArea1.Position.Width = 94.0!
        ChartArea1.Position.X = 3.0!
        Me.Chart_TotalEgress.ChartAreas.Add(ChartArea1)
        Me.Chart_TotalEgress.Location = New System.Drawing.Point(1046, 33)
        Me.Chart_TotalEgress.Name = "Chart_TotalEgress"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Blue
        Series1.MarkerSize = 2
        Series1.Name = "Series1"
        Series2.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Series2.Name = "Series2"
        Series2.Points.Add(DataPoint1)
        Series2.Points.Add(DataPoint2)
        Series3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.Orange
        Series3.Name = "Series3"
        Series3.Points.Add(DataPoint3)
        Series3.Points.Add(DataPoint4)
        Me.Chart_TotalEgress.Series.Add(Series1)
        Me.Chart_TotalEgress.Series.Add(Series2)
        Me.Chart_TotalEgress.Series.Add(Series3)
        Me.Chart_TotalEgress.Size = New System.Drawing.Size(224, 693)
        Me.Chart_TotalEgress.TabIndex = 8
        Me.Chart_TotalEgress.Text = "Elevators"
        Me.Chart_TotalEgress.Visible = False
        '
        'Chart_Rooms
        '
        Me.Chart_Rooms.BackColor = System.Drawing.SystemColors.Control
        ChartArea2.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea2.AxisX.Interval = 1.0R
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea2.AxisX.LabelStyle.Interval = 1.0R
        ChartArea2.AxisX.MajorGrid.Interval = 1.0R
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisX.MajorTickMark.Enabled = False
        ChartArea2.AxisX.Maximum = 50.0R
        ChartArea2.AxisX.Minimum = 1.0R
        ChartArea2.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea2.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea2.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea2.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea2.AxisY.Interval = 10.0R
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.LabelAutoFitMaxFontSize = 7
        ChartArea2.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea2.AxisY.MajorGrid.Interval = 10.0R
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisY.MajorTickMark.Enabled = False
        ChartArea2.AxisY.Maximum = 50.0R
        ChartArea2.AxisY.Minimum = 0.0R
        ChartArea2.AxisY.Title = "Occupants in rooms"
        ChartArea2.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea2.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea2.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea2.AxisY2.IsLabelAutoFit = False
        ChartArea2.AxisY2.LabelAutoFitMaxFontSize = 7
        ChartArea2.AxisY2.LabelAutoFitMinFontSize = 7
        ChartArea2.AxisY2.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea2.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisY2.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea2.AxisY2.Maximum = 50.0R
        ChartArea2.AxisY2.Minimum = 0.0R
        ChartArea2.Name = "ChartArea1"
        ChartArea2.Position.Auto = False
        ChartArea2.Position.Height = 100.0!
        ChartArea2.Position.Width = 94.0!
        Me.Chart_Rooms.ChartAreas.Add(ChartArea2)
        Me.Chart_Rooms.Location = New System.Drawing.Point(854, 33)
        Me.Chart_Rooms.Name = "Chart_Rooms"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series4.MarkerSize = 10
        Series4.Name = "Series1"
        Me.Chart_Rooms.Series.Add(Series4)
        Me.Chart_Rooms.Size = New System.Drawing.Size(202, 693)
        Me.Chart_Rooms.TabIndex = 7
        Me.Chart_Rooms.Text = "Elevators"
        Me.Chart_Rooms.Visible = False
        '
        'Chart_halls
        '
        Me.Chart_halls.BackColor = System.Drawing.SystemColors.Control
        ChartArea3.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea3.AxisX.Interval = 1.0R
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea3.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea3.AxisX.LabelStyle.Interval = 1.0R
        ChartArea3.AxisX.MajorGrid.Interval = 1.0R
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.AxisX.MajorTickMark.Enabled = False
        ChartArea3.AxisX.Maximum = 50.0R
        ChartArea3.AxisX.Minimum = 1.0R
        ChartArea3.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea3.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea3.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea3.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea3.AxisY.Interval = 10.0R
        ChartArea3.AxisY.IsLabelAutoFit = False
        ChartArea3.AxisY.LabelAutoFitMaxFontSize = 7
        ChartArea3.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea3.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea3.AxisY.MajorGrid.Interval = 10.0R
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.AxisY.MajorTickMark.Enabled = False
        ChartArea3.AxisY.Maximum = 50.0R
        ChartArea3.AxisY.Minimum = 0.0R
        ChartArea3.AxisY.Title = "Occupants in halls"
        ChartArea3.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea3.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea3.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea3.AxisY2.IsLabelAutoFit = False
        ChartArea3.AxisY2.LabelAutoFitMaxFontSize = 7
        ChartArea3.AxisY2.LabelAutoFitMinFontSize = 7
        ChartArea3.AxisY2.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea3.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea3.AxisY2.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea3.AxisY2.Maximum = 50.0R
        ChartArea3.AxisY2.Minimum = 0.0R
        ChartArea3.Name = "ChartArea1"
        ChartArea3.Position.Auto = False
        ChartArea3.Position.Height = 100.0!
        ChartArea3.Position.Width = 94.0!
        Me.Chart_halls.ChartAreas.Add(ChartArea3)
        Me.Chart_halls.Location = New System.Drawing.Point(659, 33)
        Me.Chart_halls.Name = "Chart_halls"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series5.MarkerSize = 10
        Series5.Name = "Series1"
        Me.Chart_halls.Series.Add(Series5)
        Me.Chart_halls.Size = New System.Drawing.Size(202, 693)
        Me.Chart_halls.TabIndex = 6
        Me.Chart_halls.Text = "Elevators"
        Me.Chart_halls.Visible = False
        '
        'Chart_Stairwells
        '
        Me.Chart_Stairwells.BackColor = System.Drawing.SystemColors.Control
        ChartArea4.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea4.AxisX.Interval = 1.0R
        ChartArea4.AxisX.IsLabelAutoFit = False
        ChartArea4.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea4.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea4.AxisX.LabelStyle.Interval = 1.0R
        ChartArea4.AxisX.MajorGrid.Interval = 1.0R
        ChartArea4.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea4.AxisX.MajorTickMark.Enabled = False
        ChartArea4.AxisX.Maximum = 50.0R
        ChartArea4.AxisX.Minimum = 1.0R
        ChartArea4.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea4.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea4.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea4.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea4.AxisY.Interval = 10.0R
        ChartArea4.AxisY.IsLabelAutoFit = False
        ChartArea4.AxisY.LabelAutoFitMaxFontSize = 7
        ChartArea4.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea4.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea4.AxisY.MajorGrid.Interval = 10.0R
        ChartArea4.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea4.AxisY.MajorTickMark.Enabled = False
        ChartArea4.AxisY.Maximum = 50.0R
        ChartArea4.AxisY.Minimum = 0.0R
        ChartArea4.AxisY.Title = "Occupants in stairwells"
        ChartArea4.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea4.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea4.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea4.AxisY2.IsLabelAutoFit = False
        ChartArea4.AxisY2.LabelAutoFitMaxFontSize = 7
        ChartArea4.AxisY2.LabelAutoFitMinFontSize = 7
        ChartArea4.AxisY2.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea4.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea4.AxisY2.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea4.AxisY2.Maximum = 50.0R
        ChartArea4.AxisY2.Minimum = 0.0R
        ChartArea4.Name = "ChartArea1"
        ChartArea4.Position.Auto = False
        ChartArea4.Position.Height = 100.0!
        ChartArea4.Position.Width = 94.0!
        Me.Chart_Stairwells.ChartAreas.Add(ChartArea4)
        Me.Chart_Stairwells.Location = New System.Drawing.Point(460, 33)
        Me.Chart_Stairwells.Name = "Chart_Stairwells"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series6.MarkerSize = 10
        Series6.Name = "Series1"
        Me.Chart_Stairwells.Series.Add(Series6)
        Me.Chart_Stairwells.Size = New System.Drawing.Size(202, 693)
        Me.Chart_Stairwells.TabIndex = 5
        Me.Chart_Stairwells.Text = "Elevators"
        Me.Chart_Stairwells.Visible = False
        '
        'Chart_Lobbies
        '
        Me.Chart_Lobbies.BackColor = System.Drawing.SystemColors.Control
        ChartArea5.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea5.AxisX.Interval = 1.0R
        ChartArea5.AxisX.IsLabelAutoFit = False
        ChartArea5.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea5.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea5.AxisX.LabelStyle.Interval = 1.0R
        ChartArea5.AxisX.MajorGrid.Interval = 1.0R
        ChartArea5.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea5.AxisX.MajorTickMark.Enabled = False
        ChartArea5.AxisX.Maximum = 50.0R
        ChartArea5.AxisX.Minimum = 1.0R
        ChartArea5.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea5.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea5.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea5.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea5.AxisY.Interval = 10.0R
        ChartArea5.AxisY.IsLabelAutoFit = False
        ChartArea5.AxisY.LabelAutoFitMaxFontSize = 7
        ChartArea5.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea5.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea5.AxisY.MajorGrid.Interval = 10.0R
        ChartArea5.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea5.AxisY.MajorTickMark.Enabled = False
        ChartArea5.AxisY.Maximum = 50.0R
        ChartArea5.AxisY.Minimum = 0.0R
        ChartArea5.AxisY.Title = "Occupants in lobbies"
        ChartArea5.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea5.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea5.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea5.AxisY2.IsLabelAutoFit = False
        ChartArea5.AxisY2.LabelAutoFitMaxFontSize = 7
        ChartArea5.AxisY2.LabelAutoFitMinFontSize = 7
        ChartArea5.AxisY2.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea5.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea5.AxisY2.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea5.AxisY2.Maximum = 50.0R
        ChartArea5.AxisY2.Minimum = 0.0R
        ChartArea5.Name = "ChartArea1"
        ChartArea5.Position.Auto = False
        ChartArea5.Position.Height = 100.0!
        ChartArea5.Position.Width = 94.0!
        Me.Chart_Lobbies.ChartAreas.Add(ChartArea5)
        Me.Chart_Lobbies.Location = New System.Drawing.Point(263, 33)
        Me.Chart_Lobbies.Name = "Chart_Lobbies"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series7.MarkerSize = 10
        Series7.Name = "Series1"
        Me.Chart_Lobbies.Series.Add(Series7)
        Me.Chart_Lobbies.Size = New System.Drawing.Size(202, 693)
        Me.Chart_Lobbies.TabIndex = 4
        Me.Chart_Lobbies.Text = "Elevators"
        Me.Chart_Lobbies.Visible = False
        '
        'HScrollBar_time
        '
        Me.HScrollBar_time.LargeChange = 1
        Me.HScrollBar_time.Location = New System.Drawing.Point(1059, 7)
        Me.HScrollBar_time.Name = "HScrollBar_time"
        Me.HScrollBar_time.Size = New System.Drawing.Size(207, 20)
        Me.HScrollBar_time.TabIndex = 3
        Me.HScrollBar_time.Visible = False
        '
        'Button_Load
        '
        Me.Button_Load.BackColor = System.Drawing.Color.Yellow
        Me.Button_Load.Location = New System.Drawing.Point(8, 7)
        Me.Button_Load.Name = "Button_Load"
        Me.Button_Load.Size = New System.Drawing.Size(59, 20)
        Me.Button_Load.TabIndex = 1
        Me.Button_Load.Text = "Load file"
        Me.Button_Load.UseVisualStyleBackColor = False
        '
        'Chart_elevators
        '
        Me.Chart_elevators.BackColor = System.Drawing.SystemColors.Control
        ChartArea6.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea6.AxisX.IsLabelAutoFit = False
        ChartArea6.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea6.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea6.AxisX.LabelStyle.Interval = 1.0R
        ChartArea6.AxisX.MajorGrid.Interval = 1.0R
        ChartArea6.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea6.AxisX.MajorTickMark.Enabled = False
        ChartArea6.AxisX.Maximum = 3.0R
        ChartArea6.AxisX.Minimum = 1.0R
        ChartArea6.AxisX.Title = "Elevators"
        ChartArea6.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea6.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea6.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea6.AxisX2.Interval = 1.0R
        ChartArea6.AxisX2.LabelAutoFitMaxFontSize = 7
        ChartArea6.AxisX2.LabelAutoFitMinFontSize = 7
        ChartArea6.AxisX2.LabelStyle.Interval = 1.0R
        ChartArea6.AxisX2.MajorGrid.Interval = 1.0R
        ChartArea6.AxisX2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea6.AxisX2.MajorTickMark.Enabled = False
        ChartArea6.AxisX2.Maximum = 10.0R
        ChartArea6.AxisX2.Minimum = 1.0R
        ChartArea6.AxisX2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea6.AxisX2.TitleForeColor = System.Drawing.Color.Blue
        ChartArea6.AxisY.LabelAutoFitMaxFontSize = 6
        ChartArea6.AxisY.LabelStyle.Interval = 1.0R
        ChartArea6.AxisY.LabelStyle.IntervalOffset = 0.0R
        ChartArea6.AxisY.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea6.AxisY.MajorGrid.Interval = 1.0R
        ChartArea6.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea6.AxisY.MajorTickMark.Enabled = False
        ChartArea6.AxisY.Maximum = 50.0R
        ChartArea6.AxisY.Minimum = 1.0R
        ChartArea6.AxisY.Title = "Floors"
        ChartArea6.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea6.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea6.Name = "ChartArea1"
        ChartArea6.Position.Auto = False
        ChartArea6.Position.Height = 100.0!
        ChartArea6.Position.Width = 94.0!
        ChartArea6.Position.X = 3.0!
        Me.Chart_elevators.ChartAreas.Add(ChartArea6)
        Me.Chart_elevators.Location = New System.Drawing.Point(0, 33)
        Me.Chart_elevators.Name = "Chart_elevators"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series8.MarkerBorderColor = System.Drawing.Color.DodgerBlue
        Series8.MarkerColor = System.Drawing.Color.White
        Series8.MarkerSize = 10
        Series8.Name = "Series1"
        Me.Chart_elevators.Series.Add(Series8)
        Me.Chart_elevators.Size = New System.Drawing.Size(261, 693)
        Me.Chart_elevators.TabIndex = 0
        Me.Chart_elevators.Text = "Elevators"
        Me.Chart_elevators.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label_StairwellsB)
        Me.TabPage2.Controls.Add(Me.TextBox_StairwellsB)
        Me.TabPage2.Controls.Add(Me.Label_StairwellsA)
        Me.TabPage2.Controls.Add(Me.TextBox_StairwellsA)
        Me.TabPage2.Controls.Add(Me.Label_ElevatorsB)
        Me.TabPage2.Controls.Add(Me.TextBox_ElevatorsB)
        Me.TabPage2.Controls.Add(Me.Label_ElevatorsA)
        Me.TabPage2.Controls.Add(Me.TextBox_ElevatorsA)
        Me.TabPage2.Controls.Add(Me.Label_BuildingB)
        Me.TabPage2.Controls.Add(Me.TextBox_BuildingB)
        Me.TabPage2.Controls.Add(Me.Label_BuildingA)
        Me.TabPage2.Controls.Add(Me.Label_Time2)
        Me.TabPage2.Controls.Add(Me.TextBox_BuildingA)
        Me.TabPage2.Controls.Add(Me.TextBox_Time2)
        Me.TabPage2.Controls.Add(Me.HScrollBar_Time2)
        Me.TabPage2.Controls.Add(Me.TextBox_CarVisit)
        Me.TabPage2.Controls.Add(Me.Button_InputParametersTwo)
        Me.TabPage2.Controls.Add(Me.HScrollBar_ScaleStairwellEgress)
        Me.TabPage2.Controls.Add(Me.HScrollBar_ScaleElevatorEgress)
        Me.TabPage2.Controls.Add(Me.HScrollBar_ScaleBuildingEgress)
        Me.TabPage2.Controls.Add(Me.HScrollBar_ScaleRoomEgress)
        Me.TabPage2.Controls.Add(Me.HScrollBar_ScaleHallEgress)
        Me.TabPage2.Controls.Add(Me.HScrollBar_ScaleWaitingTime)
        Me.TabPage2.Controls.Add(Me.HScrollBar_ScaleLobbyEgress)
        Me.TabPage2.Controls.Add(Me.Button_Clear)
        Me.TabPage2.Controls.Add(Me.Label_CarVisit)
        Me.TabPage2.Controls.Add(Me.HScrollBar_CarVisits)
        Me.TabPage2.Controls.Add(Me.Button_LoadB)
        Me.TabPage2.Controls.Add(Me.Chart_StairwellEgress)
        Me.TabPage2.Controls.Add(Me.Chart_ElevatorEgress)
        Me.TabPage2.Controls.Add(Me.Chart_BuildingEgress)
        Me.TabPage2.Controls.Add(Me.Chart_WaitingTime)
        Me.TabPage2.Controls.Add(Me.Chart_RoomEgress)
        Me.TabPage2.Controls.Add(Me.Chart_HallEgress)
        Me.TabPage2.Controls.Add(Me.Chart_LobbyEgress)
        Me.TabPage2.Controls.Add(Me.Button_LoadA)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1269, 729)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Egress Analysis"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label_StairwellsB
        '
        Me.Label_StairwellsB.AutoSize = True
        Me.Label_StairwellsB.Location = New System.Drawing.Point(1169, 9)
        Me.Label_StairwellsB.Name = "Label_StairwellsB"
        Me.Label_StairwellsB.Size = New System.Drawing.Size(14, 13)
        Me.Label_StairwellsB.TabIndex = 59
        Me.Label_StairwellsB.Text = "B"
        Me.Label_StairwellsB.Visible = False
        '
        'TextBox_StairwellsB
        '
        Me.TextBox_StairwellsB.Location = New System.Drawing.Point(1189, 6)
        Me.TextBox_StairwellsB.Name = "TextBox_StairwellsB"
        Me.TextBox_StairwellsB.Size = New System.Drawing.Size(45, 20)
        Me.TextBox_StairwellsB.TabIndex = 58
        Me.TextBox_StairwellsB.Visible = False
        '
        'Label_StairwellsA
        '
        Me.Label_StairwellsA.AutoSize = True
        Me.Label_StairwellsA.Location = New System.Drawing.Point(1084, 8)
        Me.Label_StairwellsA.Name = "Label_StairwellsA"
        Me.Label_StairwellsA.Size = New System.Drawing.Size(14, 13)
        Me.Label_StairwellsA.TabIndex = 57
        Me.Label_StairwellsA.Text = "A"
        Me.Label_StairwellsA.Visible = False
        '
        'TextBox_StairwellsA
        '
        Me.TextBox_StairwellsA.Location = New System.Drawing.Point(1104, 5)
        Me.TextBox_StairwellsA.Name = "TextBox_StairwellsA"
        Me.TextBox_StairwellsA.Size = New System.Drawing.Size(45, 20)
        Me.TextBox_StairwellsA.TabIndex = 56
        Me.TextBox_StairwellsA.Visible = False
        '
        'Label_ElevatorsB
        '
        Me.Label_ElevatorsB.AutoSize = True
        Me.Label_ElevatorsB.Location = New System.Drawing.Point(975, 10)
        Me.Label_ElevatorsB.Name = "Label_ElevatorsB"
        Me.Label_ElevatorsB.Size = New System.Drawing.Size(14, 13)
        Me.Label_ElevatorsB.TabIndex = 55
        Me.Label_ElevatorsB.Text = "B"
        Me.Label_ElevatorsB.Visible = False
        '
        'TextBox_ElevatorsB
        '
        Me.TextBox_ElevatorsB.Location = New System.Drawing.Point(995, 5)
        Me.TextBox_ElevatorsB.Name = "TextBox_ElevatorsB"
        Me.TextBox_ElevatorsB.Size = New System.Drawing.Size(45, 20)
        Me.TextBox_ElevatorsB.TabIndex = 54
        Me.TextBox_ElevatorsB.Visible = False
        '
        'Label_ElevatorsA
        '
        Me.Label_ElevatorsA.AutoSize = True
        Me.Label_ElevatorsA.Location = New System.Drawing.Point(890, 9)
        Me.Label_ElevatorsA.Name = "Label_ElevatorsA"
        Me.Label_ElevatorsA.Size = New System.Drawing.Size(14, 13)
        Me.Label_ElevatorsA.TabIndex = 53
        Me.Label_ElevatorsA.Text = "A"
        Me.Label_ElevatorsA.Visible = False
        '
        'TextBox_ElevatorsA
        '
        Me.TextBox_ElevatorsA.Location = New System.Drawing.Point(910, 5)
        Me.TextBox_ElevatorsA.Name = "TextBox_ElevatorsA"
        Me.TextBox_ElevatorsA.Size = New System.Drawing.Size(45, 20)
        Me.TextBox_ElevatorsA.TabIndex = 52
        Me.TextBox_ElevatorsA.Visible = False
        '
        'Label_BuildingB
        '
        Me.Label_BuildingB.AutoSize = True
        Me.Label_BuildingB.Location = New System.Drawing.Point(779, 11)
        Me.Label_BuildingB.Name = "Label_BuildingB"
        Me.Label_BuildingB.Size = New System.Drawing.Size(14, 13)
        Me.Label_BuildingB.TabIndex = 51
        Me.Label_BuildingB.Text = "B"
        Me.Label_BuildingB.Visible = False
        '
        'TextBox_BuildingB
        '
        Me.TextBox_BuildingB.Location = New System.Drawing.Point(799, 5)
        Me.TextBox_BuildingB.Name = "TextBox_BuildingB"
        Me.TextBox_BuildingB.Size = New System.Drawing.Size(45, 20)
        Me.TextBox_BuildingB.TabIndex = 50
        Me.TextBox_BuildingB.Visible = False
        '
        'Label_BuildingA
        '
        Me.Label_BuildingA.AutoSize = True
        Me.Label_BuildingA.Location = New System.Drawing.Point(694, 10)
        Me.Label_BuildingA.Name = "Label_BuildingA"
        Me.Label_BuildingA.Size = New System.Drawing.Size(14, 13)
        Me.Label_BuildingA.TabIndex = 49
        Me.Label_BuildingA.Text = "A"
        Me.Label_BuildingA.Visible = False
        '
        'Label_Time2
        '
        Me.Label_Time2.AutoSize = True
        Me.Label_Time2.Location = New System.Drawing.Point(494, 10)
        Me.Label_Time2.Name = "Label_Time2"
        Me.Label_Time2.Size = New System.Drawing.Size(30, 13)
        Me.Label_Time2.TabIndex = 48
        Me.Label_Time2.Text = "Time"
        Me.Label_Time2.Visible = False
        '
        'TextBox_BuildingA
        '
        Me.TextBox_BuildingA.Location = New System.Drawing.Point(714, 6)
        Me.TextBox_BuildingA.Name = "TextBox_BuildingA"
        Me.TextBox_BuildingA.Size = New System.Drawing.Size(45, 20)
        Me.TextBox_BuildingA.TabIndex = 47
        Me.TextBox_BuildingA.Visible = False
        '
        'TextBox_Time2
        '
        Me.TextBox_Time2.Location = New System.Drawing.Point(530, 6)
        Me.TextBox_Time2.Name = "TextBox_Time2"
        Me.TextBox_Time2.Size = New System.Drawing.Size(37, 20)
        Me.TextBox_Time2.TabIndex = 46
        Me.TextBox_Time2.Visible = False
        '
        'HScrollBar_Time2
        '
        Me.HScrollBar_Time2.LargeChange = 1
        Me.HScrollBar_Time2.Location = New System.Drawing.Point(570, 6)
        Me.HScrollBar_Time2.Name = "HScrollBar_Time2"
        Me.HScrollBar_Time2.Size = New System.Drawing.Size(96, 20)
        Me.HScrollBar_Time2.TabIndex = 45
        Me.HScrollBar_Time2.Value = 1
        Me.HScrollBar_Time2.Visible = False
        '
        'TextBox_CarVisit
        '
        Me.TextBox_CarVisit.Location = New System.Drawing.Point(234, 6)
        Me.TextBox_CarVisit.Name = "TextBox_CarVisit"
        Me.TextBox_CarVisit.Size = New System.Drawing.Size(21, 20)
        Me.TextBox_CarVisit.TabIndex = 44
        Me.TextBox_CarVisit.Visible = False
        '
        'Button_InputParametersTwo
        '
        Me.Button_InputParametersTwo.BackColor = System.Drawing.Color.Aquamarine
        Me.Button_InputParametersTwo.Location = New System.Drawing.Point(385, 6)
        Me.Button_InputParametersTwo.Name = "Button_InputParametersTwo"
        Me.Button_InputParametersTwo.Size = New System.Drawing.Size(96, 20)
        Me.Button_InputParametersTwo.TabIndex = 43
        Me.Button_InputParametersTwo.Text = "Input parameters"
        Me.Button_InputParametersTwo.UseVisualStyleBackColor = False
        Me.Button_InputParametersTwo.Visible = False
        '
        'HScrollBar_ScaleStairwellEgress
        '
        Me.HScrollBar_ScaleStairwellEgress.LargeChange = 1
        Me.HScrollBar_ScaleStairwellEgress.Location = New System.Drawing.Point(1228, 699)
        Me.HScrollBar_ScaleStairwellEgress.Maximum = 20
        Me.HScrollBar_ScaleStairwellEgress.Minimum = 1
        Me.HScrollBar_ScaleStairwellEgress.Name = "HScrollBar_ScaleStairwellEgress"
        Me.HScrollBar_ScaleStairwellEgress.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleStairwellEgress.TabIndex = 41
        Me.HScrollBar_ScaleStairwellEgress.Value = 3
        '
        'HScrollBar_ScaleElevatorEgress
        '
        Me.HScrollBar_ScaleElevatorEgress.LargeChange = 1
        Me.HScrollBar_ScaleElevatorEgress.Location = New System.Drawing.Point(1032, 699)
        Me.HScrollBar_ScaleElevatorEgress.Maximum = 20
        Me.HScrollBar_ScaleElevatorEgress.Minimum = 1
        Me.HScrollBar_ScaleElevatorEgress.Name = "HScrollBar_ScaleElevatorEgress"
        Me.HScrollBar_ScaleElevatorEgress.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleElevatorEgress.TabIndex = 40
        Me.HScrollBar_ScaleElevatorEgress.Value = 3
        '
        'HScrollBar_ScaleBuildingEgress
        '
        Me.HScrollBar_ScaleBuildingEgress.LargeChange = 1
        Me.HScrollBar_ScaleBuildingEgress.Location = New System.Drawing.Point(836, 699)
        Me.HScrollBar_ScaleBuildingEgress.Maximum = 20
        Me.HScrollBar_ScaleBuildingEgress.Minimum = 1
        Me.HScrollBar_ScaleBuildingEgress.Name = "HScrollBar_ScaleBuildingEgress"
        Me.HScrollBar_ScaleBuildingEgress.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleBuildingEgress.TabIndex = 39
        Me.HScrollBar_ScaleBuildingEgress.Value = 3
        '
        'HScrollBar_ScaleRoomEgress
        '
        Me.HScrollBar_ScaleRoomEgress.LargeChange = 1
        Me.HScrollBar_ScaleRoomEgress.Location = New System.Drawing.Point(627, 699)
        Me.HScrollBar_ScaleRoomEgress.Maximum = 20
        Me.HScrollBar_ScaleRoomEgress.Minimum = 1
        Me.HScrollBar_ScaleRoomEgress.Name = "HScrollBar_ScaleRoomEgress"
        Me.HScrollBar_ScaleRoomEgress.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleRoomEgress.TabIndex = 38
        Me.HScrollBar_ScaleRoomEgress.Value = 3
        '
        'HScrollBar_ScaleHallEgress
        '
        Me.HScrollBar_ScaleHallEgress.LargeChange = 1
        Me.HScrollBar_ScaleHallEgress.Location = New System.Drawing.Point(462, 699)
        Me.HScrollBar_ScaleHallEgress.Maximum = 20
        Me.HScrollBar_ScaleHallEgress.Minimum = 1
        Me.HScrollBar_ScaleHallEgress.Name = "HScrollBar_ScaleHallEgress"
        Me.HScrollBar_ScaleHallEgress.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleHallEgress.TabIndex = 37
        Me.HScrollBar_ScaleHallEgress.Value = 3
        '
        'HScrollBar_ScaleWaitingTime
        '
        Me.HScrollBar_ScaleWaitingTime.LargeChange = 1
        Me.HScrollBar_ScaleWaitingTime.Location = New System.Drawing.Point(292, 699)
        Me.HScrollBar_ScaleWaitingTime.Maximum = 20
        Me.HScrollBar_ScaleWaitingTime.Minimum = 1
        Me.HScrollBar_ScaleWaitingTime.Name = "HScrollBar_ScaleWaitingTime"
        Me.HScrollBar_ScaleWaitingTime.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleWaitingTime.TabIndex = 36
        Me.HScrollBar_ScaleWaitingTime.Value = 3
        '
        'HScrollBar_ScaleLobbyEgress
        '
        Me.HScrollBar_ScaleLobbyEgress.LargeChange = 1
        Me.HScrollBar_ScaleLobbyEgress.Location = New System.Drawing.Point(131, 699)
        Me.HScrollBar_ScaleLobbyEgress.Maximum = 50
        Me.HScrollBar_ScaleLobbyEgress.Minimum = 1
        Me.HScrollBar_ScaleLobbyEgress.Name = "HScrollBar_ScaleLobbyEgress"
        Me.HScrollBar_ScaleLobbyEgress.Size = New System.Drawing.Size(26, 13)
        Me.HScrollBar_ScaleLobbyEgress.TabIndex = 35
        Me.HScrollBar_ScaleLobbyEgress.Value = 10
        '
        'Button_Clear
        '
        Me.Button_Clear.BackColor = System.Drawing.Color.Magenta
        Me.Button_Clear.Location = New System.Drawing.Point(340, 6)
        Me.Button_Clear.Name = "Button_Clear"
        Me.Button_Clear.Size = New System.Drawing.Size(39, 20)
        Me.Button_Clear.TabIndex = 42
        Me.Button_Clear.Text = "Clear"
        Me.Button_Clear.UseVisualStyleBackColor = False
        Me.Button_Clear.Visible = False
        '
        'Label_CarVisit
        '
        Me.Label_CarVisit.AutoSize = True
        Me.Label_CarVisit.Location = New System.Drawing.Point(181, 10)
        Me.Label_CarVisit.Name = "Label_CarVisit"
        Me.Label_CarVisit.Size = New System.Drawing.Size(47, 13)
        Me.Label_CarVisit.TabIndex = 20
        Me.Label_CarVisit.Text = "Car visit "
        Me.Label_CarVisit.Visible = False
        '
        'HScrollBar_CarVisits
        '
        Me.HScrollBar_CarVisits.LargeChange = 1
        Me.HScrollBar_CarVisits.Location = New System.Drawing.Point(258, 6)
        Me.HScrollBar_CarVisits.Maximum = 49
        Me.HScrollBar_CarVisits.Minimum = 1
        Me.HScrollBar_CarVisits.Name = "HScrollBar_CarVisits"
        Me.HScrollBar_CarVisits.Size = New System.Drawing.Size(60, 20)
        Me.HScrollBar_CarVisits.TabIndex = 19
        Me.HScrollBar_CarVisits.Value = 1
        Me.HScrollBar_CarVisits.Visible = False
        '
        'Button_LoadB
        '
        Me.Button_LoadB.BackColor = System.Drawing.Color.Orange
        Me.Button_LoadB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_LoadB.Location = New System.Drawing.Point(81, 7)
        Me.Button_LoadB.Name = "Button_LoadB"
        Me.Button_LoadB.Size = New System.Drawing.Size(71, 20)
        Me.Button_LoadB.TabIndex = 18
        Me.Button_LoadB.Text = "Load file B"
        Me.Button_LoadB.UseVisualStyleBackColor = False
        Me.Button_LoadB.Visible = False
        '
        'Chart_StairwellEgress
        '
        Me.Chart_StairwellEgress.BackColor = System.Drawing.SystemColors.Control
        ChartArea7.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea7.AxisX.IsLabelAutoFit = False
        ChartArea7.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea7.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea7.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea7.AxisX.MajorTickMark.Enabled = False
        ChartArea7.AxisX.Maximum = 600.0R
        ChartArea7.AxisX.Minimum = 0.0R
        ChartArea7.AxisX.Title = "Stairwell Egress time [min]"
        ChartArea7.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea7.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea7.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea7.AxisX2.Interval = 1.0R
        ChartArea7.AxisX2.LabelAutoFitMaxFontSize = 7
        ChartArea7.AxisX2.LabelAutoFitMinFontSize = 7
        ChartArea7.AxisX2.LabelStyle.Interval = 1.0R
        ChartArea7.AxisX2.MajorGrid.Interval = 1.0R
        ChartArea7.AxisX2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea7.AxisX2.MajorTickMark.Enabled = False
        ChartArea7.AxisX2.Maximum = 10.0R
        ChartArea7.AxisX2.Minimum = 1.0R
        ChartArea7.AxisX2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea7.AxisX2.TitleForeColor = System.Drawing.Color.Blue
        ChartArea7.AxisY.LabelAutoFitMaxFontSize = 6
        ChartArea7.AxisY.LabelStyle.Interval = 0.0R
        ChartArea7.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea7.AxisY.MajorTickMark.Enabled = False
        ChartArea7.AxisY.Maximum = 50.0R
        ChartArea7.AxisY.Minimum = 0.0R
        ChartArea7.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea7.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea7.Name = "ChartArea1"
        ChartArea7.Position.Auto = False
        ChartArea7.Position.Height = 99.0!
        ChartArea7.Position.Width = 94.0!
        ChartArea7.Position.X = 3.0!
        ChartArea7.Position.Y = 1.0!
        Me.Chart_StairwellEgress.ChartAreas.Add(ChartArea7)
        Me.Chart_StairwellEgress.Location = New System.Drawing.Point(1064, 31)
        Me.Chart_StairwellEgress.Name = "Chart_StairwellEgress"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Color = System.Drawing.Color.Blue
        Series9.MarkerSize = 2
        Series9.Name = "Series1"
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Color = System.Drawing.Color.Red
        Series10.Name = "Series3"
        Series11.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Color = System.Drawing.Color.Orange
        Series11.Name = "Series4"
        Series11.Points.Add(DataPoint5)
        Series11.Points.Add(DataPoint6)
        Series12.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.Color = System.Drawing.Color.Orange
        Series12.Name = "Series5"
        Series12.Points.Add(DataPoint7)
        Series12.Points.Add(DataPoint8)
        Series13.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series13.ChartArea = "ChartArea1"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series13.Color = System.Drawing.Color.Orange
        Series13.Name = "Series6"
        Series13.Points.Add(DataPoint9)
        Series13.Points.Add(DataPoint10)
        Me.Chart_StairwellEgress.Series.Add(Series9)
        Me.Chart_StairwellEgress.Series.Add(Series10)
        Me.Chart_StairwellEgress.Series.Add(Series11)
        Me.Chart_StairwellEgress.Series.Add(Series12)
        Me.Chart_StairwellEgress.Series.Add(Series13)
        Me.Chart_StairwellEgress.Size = New System.Drawing.Size(190, 702)
        Me.Chart_StairwellEgress.TabIndex = 17
        Me.Chart_StairwellEgress.Text = "Elevators"
        Me.Chart_StairwellEgress.Visible = False
        '
        'Chart_ElevatorEgress
        '
        Me.Chart_ElevatorEgress.BackColor = System.Drawing.SystemColors.Control
        ChartArea8.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea8.AxisX.IsLabelAutoFit = False
        ChartArea8.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea8.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea8.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea8.AxisX.MajorTickMark.Enabled = False
        ChartArea8.AxisX.Maximum = 600.0R
        ChartArea8.AxisX.Minimum = 0.0R
        ChartArea8.AxisX.Title = "Elevator Egress time [min]"
        ChartArea8.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea8.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea8.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea8.AxisX2.Interval = 1.0R
        ChartArea8.AxisX2.LabelAutoFitMaxFontSize = 7
        ChartArea8.AxisX2.LabelAutoFitMinFontSize = 7
        ChartArea8.AxisX2.LabelStyle.Interval = 1.0R
        ChartArea8.AxisX2.MajorGrid.Interval = 1.0R
        ChartArea8.AxisX2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea8.AxisX2.MajorTickMark.Enabled = False
        ChartArea8.AxisX2.Maximum = 10.0R
        ChartArea8.AxisX2.Minimum = 1.0R
        ChartArea8.AxisX2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea8.AxisX2.TitleForeColor = System.Drawing.Color.Blue
        ChartArea8.AxisY.LabelAutoFitMaxFontSize = 6
        ChartArea8.AxisY.LabelStyle.Interval = 1.0R
        ChartArea8.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea8.AxisY.MajorTickMark.Enabled = False
        ChartArea8.AxisY.Maximum = 50.0R
        ChartArea8.AxisY.Minimum = 0.0R
        ChartArea8.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea8.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea8.Name = "ChartArea1"
        ChartArea8.Position.Auto = False
        ChartArea8.Position.Height = 99.0!
        ChartArea8.Position.Width = 94.0!
        ChartArea8.Position.X = 3.0!
        ChartArea8.Position.Y = 1.0!
        Me.Chart_ElevatorEgress.ChartAreas.Add(ChartArea8)
        Me.Chart_ElevatorEgress.Location = New System.Drawing.Point(868, 31)
        Me.Chart_ElevatorEgress.Name = "Chart_ElevatorEgress"
        Series14.ChartArea = "ChartArea1"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14.Color = System.Drawing.Color.Blue
        Series14.MarkerSize = 2
        Series14.Name = "Series1"
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series15.Color = System.Drawing.Color.Red
        Series15.Name = "Series3"
        Series16.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series16.ChartArea = "ChartArea1"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series16.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Series16.Name = "Series4"
        Series16.Points.Add(DataPoint11)
        Series16.Points.Add(DataPoint12)
        Series17.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series17.ChartArea = "ChartArea1"
        Series17.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series17.Color = System.Drawing.Color.Orange
        Series17.Name = "Series5"
        Series17.Points.Add(DataPoint13)
        Series17.Points.Add(DataPoint14)
        Series18.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series18.ChartArea = "ChartArea1"
        Series18.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series18.Color = System.Drawing.Color.Orange
        Series18.Name = "Series6"
        Series18.Points.Add(DataPoint15)
        Series18.Points.Add(DataPoint16)
        Me.Chart_ElevatorEgress.Series.Add(Series14)
        Me.Chart_ElevatorEgress.Series.Add(Series15)
        Me.Chart_ElevatorEgress.Series.Add(Series16)
        Me.Chart_ElevatorEgress.Series.Add(Series17)
        Me.Chart_ElevatorEgress.Series.Add(Series18)
        Me.Chart_ElevatorEgress.Size = New System.Drawing.Size(190, 702)
        Me.Chart_ElevatorEgress.TabIndex = 16
        Me.Chart_ElevatorEgress.Text = "Elevators"
        Me.Chart_ElevatorEgress.Visible = False
        '
        'Chart_BuildingEgress
        '
        Me.Chart_BuildingEgress.BackColor = System.Drawing.SystemColors.Control
        ChartArea9.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea9.AxisX.IsLabelAutoFit = False
        ChartArea9.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea9.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea9.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea9.AxisX.MajorTickMark.Enabled = False
        ChartArea9.AxisX.Maximum = 600.0R
        ChartArea9.AxisX.Minimum = 0.0R
        ChartArea9.AxisX.Title = "Building Egress time [min]"
        ChartArea9.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea9.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea9.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea9.AxisX2.Interval = 1.0R
        ChartArea9.AxisX2.LabelAutoFitMaxFontSize = 7
        ChartArea9.AxisX2.LabelAutoFitMinFontSize = 7
        ChartArea9.AxisX2.LabelStyle.Interval = 1.0R
        ChartArea9.AxisX2.MajorGrid.Interval = 1.0R
        ChartArea9.AxisX2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea9.AxisX2.MajorTickMark.Enabled = False
        ChartArea9.AxisX2.Maximum = 10.0R
        ChartArea9.AxisX2.Minimum = 1.0R
        ChartArea9.AxisX2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea9.AxisX2.TitleForeColor = System.Drawing.Color.Blue
        ChartArea9.AxisY.LabelAutoFitMaxFontSize = 6
        ChartArea9.AxisY.LabelStyle.Interval = 1.0R
        ChartArea9.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea9.AxisY.MajorTickMark.Enabled = False
        ChartArea9.AxisY.Maximum = 50.0R
        ChartArea9.AxisY.Minimum = 0.0R
        ChartArea9.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea9.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea9.Name = "ChartArea1"
        ChartArea9.Position.Auto = False
        ChartArea9.Position.Height = 99.0!
        ChartArea9.Position.Width = 94.0!
        ChartArea9.Position.X = 3.0!
        ChartArea9.Position.Y = 1.0!
        Me.Chart_BuildingEgress.ChartAreas.Add(ChartArea9)
        Me.Chart_BuildingEgress.Location = New System.Drawing.Point(672, 31)
        Me.Chart_BuildingEgress.Name = "Chart_BuildingEgress"
        Series19.ChartArea = "ChartArea1"
        Series19.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series19.Color = System.Drawing.Color.Blue
        Series19.MarkerSize = 2
        Series19.Name = "Series1"
        Series20.ChartArea = "ChartArea1"
        Series20.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series20.Color = System.Drawing.Color.Red
        Series20.Name = "Series3"
        Series21.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series21.ChartArea = "ChartArea1"
        Series21.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series21.Color = System.Drawing.Color.Orange
        Series21.Name = "Series4"
        Series21.Points.Add(DataPoint17)
        Series21.Points.Add(DataPoint18)
        Series22.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series22.ChartArea = "ChartArea1"
        Series22.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series22.Color = System.Drawing.Color.Orange
        Series22.Name = "Series5"
        Series22.Points.Add(DataPoint19)
        Series22.Points.Add(DataPoint20)
        Series23.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series23.ChartArea = "ChartArea1"
        Series23.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series23.Color = System.Drawing.Color.Orange
        Series23.Name = "Series6"
        Series23.Points.Add(DataPoint21)
        Series23.Points.Add(DataPoint22)
        Me.Chart_BuildingEgress.Series.Add(Series19)
        Me.Chart_BuildingEgress.Series.Add(Series20)
        Me.Chart_BuildingEgress.Series.Add(Series21)
        Me.Chart_BuildingEgress.Series.Add(Series22)
        Me.Chart_BuildingEgress.Series.Add(Series23)
        Me.Chart_BuildingEgress.Size = New System.Drawing.Size(190, 702)
        Me.Chart_BuildingEgress.TabIndex = 15
        Me.Chart_BuildingEgress.Text = "Elevators"
        Me.Chart_BuildingEgress.Visible = False
        '
        'Chart_WaitingTime
        '
        Me.Chart_WaitingTime.BackColor = System.Drawing.SystemColors.Control
        ChartArea10.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea10.AxisX.Interval = 1.0R
        ChartArea10.AxisX.IsLabelAutoFit = False
        ChartArea10.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea10.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea10.AxisX.LabelStyle.Interval = 1.0R
        ChartArea10.AxisX.MajorGrid.Interval = 1.0R
        ChartArea10.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea10.AxisX.MajorTickMark.Enabled = False
        ChartArea10.AxisX.Maximum = 50.0R
        ChartArea10.AxisX.Minimum = 1.0R
        ChartArea10.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea10.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea10.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea10.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea10.AxisY.Interval = 10.0R
        ChartArea10.AxisY.IsLabelAutoFit = False
        ChartArea10.AxisY.LabelAutoFitMaxFontSize = 7
        ChartArea10.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea10.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea10.AxisY.MajorGrid.Interval = 10.0R
        ChartArea10.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea10.AxisY.MajorTickMark.Enabled = False
        ChartArea10.AxisY.Maximum = 50.0R
        ChartArea10.AxisY.Minimum = 0.0R
        ChartArea10.AxisY.Title = "Waiting time [min]"
        ChartArea10.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea10.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea10.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea10.AxisY2.IsLabelAutoFit = False
        ChartArea10.AxisY2.LabelAutoFitMaxFontSize = 7
        ChartArea10.AxisY2.LabelAutoFitMinFontSize = 7
        ChartArea10.AxisY2.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea10.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea10.AxisY2.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea10.AxisY2.Maximum = 50.0R
        ChartArea10.AxisY2.Minimum = 0.0R
        ChartArea10.Name = "ChartArea1"
        ChartArea10.Position.Auto = False
        ChartArea10.Position.Height = 100.0!
        ChartArea10.Position.Width = 94.0!
        Me.Chart_WaitingTime.ChartAreas.Add(ChartArea10)
        Me.Chart_WaitingTime.Location = New System.Drawing.Point(174, 31)
        Me.Chart_WaitingTime.Name = "Chart_WaitingTime"
        Series24.ChartArea = "ChartArea1"
        Series24.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series24.MarkerSize = 10
        Series24.Name = "Series1"
        Series25.ChartArea = "ChartArea1"
        Series25.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series25.Name = "Series2"
        Me.Chart_WaitingTime.Series.Add(Series24)
        Me.Chart_WaitingTime.Series.Add(Series25)
        Me.Chart_WaitingTime.Size = New System.Drawing.Size(160, 702)
        Me.Chart_WaitingTime.TabIndex = 14
        Me.Chart_WaitingTime.Text = "Elevators"
        Me.Chart_WaitingTime.Visible = False
        '
        'Chart_RoomEgress
        '
        Me.Chart_RoomEgress.BackColor = System.Drawing.SystemColors.Control
        ChartArea11.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea11.AxisX.Interval = 1.0R
        ChartArea11.AxisX.IsLabelAutoFit = False
        ChartArea11.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea11.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea11.AxisX.LabelStyle.Interval = 1.0R
        ChartArea11.AxisX.MajorGrid.Interval = 1.0R
        ChartArea11.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea11.AxisX.MajorTickMark.Enabled = False
        ChartArea11.AxisX.Maximum = 50.0R
        ChartArea11.AxisX.Minimum = 1.0R
        ChartArea11.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea11.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea11.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea11.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea11.AxisY.Interval = 10.0R
        ChartArea11.AxisY.IsLabelAutoFit = False
        ChartArea11.AxisY.LabelAutoFitMaxFontSize = 7
        ChartArea11.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea11.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea11.AxisY.MajorGrid.Interval = 10.0R
        ChartArea11.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea11.AxisY.MajorTickMark.Enabled = False
        ChartArea11.AxisY.Maximum = 10.0R
        ChartArea11.AxisY.Minimum = 0.0R
        ChartArea11.AxisY.Title = "Room egress time [min]"
        ChartArea11.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea11.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea11.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea11.AxisY2.IsLabelAutoFit = False
        ChartArea11.AxisY2.LabelAutoFitMaxFontSize = 7
        ChartArea11.AxisY2.LabelAutoFitMinFontSize = 7
        ChartArea11.AxisY2.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea11.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea11.AxisY2.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea11.AxisY2.Maximum = 50.0R
        ChartArea11.AxisY2.Minimum = 0.0R
        ChartArea11.Name = "ChartArea1"
        ChartArea11.Position.Auto = False
        ChartArea11.Position.Height = 100.0!
        ChartArea11.Position.Width = 94.0!
        Me.Chart_RoomEgress.ChartAreas.Add(ChartArea11)
        Me.Chart_RoomEgress.Location = New System.Drawing.Point(506, 31)
        Me.Chart_RoomEgress.Name = "Chart_RoomEgress"
        Series26.ChartArea = "ChartArea1"
        Series26.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series26.MarkerSize = 10
        Series26.Name = "Series1"
        Series27.ChartArea = "ChartArea1"
        Series27.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series27.Name = "Series2"
        Me.Chart_RoomEgress.Series.Add(Series26)
        Me.Chart_RoomEgress.Series.Add(Series27)
        Me.Chart_RoomEgress.Size = New System.Drawing.Size(160, 702)
        Me.Chart_RoomEgress.TabIndex = 13
        Me.Chart_RoomEgress.Text = "       "
        Me.Chart_RoomEgress.Visible = False
        '
        'Chart_HallEgress
        '
        Me.Chart_HallEgress.BackColor = System.Drawing.SystemColors.Control
        ChartArea12.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea12.AxisX.Interval = 1.0R
        ChartArea12.AxisX.IsLabelAutoFit = False
        ChartArea12.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea12.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea12.AxisX.LabelStyle.Interval = 1.0R
        ChartArea12.AxisX.MajorGrid.Interval = 1.0R
        ChartArea12.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea12.AxisX.MajorTickMark.Enabled = False
        ChartArea12.AxisX.Maximum = 50.0R
        ChartArea12.AxisX.Minimum = 1.0R
        ChartArea12.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea12.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea12.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea12.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea12.AxisY.Interval = 10.0R
        ChartArea12.AxisY.IsLabelAutoFit = False
        ChartArea12.AxisY.LabelAutoFitMaxFontSize = 7
        ChartArea12.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea12.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea12.AxisY.MajorGrid.Interval = 10.0R
        ChartArea12.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea12.AxisY.MajorTickMark.Enabled = False
        ChartArea12.AxisY.Maximum = 10.0R
        ChartArea12.AxisY.Minimum = 0.0R
        ChartArea12.AxisY.Title = "Hall egress time [min]"
        ChartArea12.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea12.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea12.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea12.AxisY2.IsLabelAutoFit = False
        ChartArea12.AxisY2.LabelAutoFitMaxFontSize = 7
        ChartArea12.AxisY2.LabelAutoFitMinFontSize = 7
        ChartArea12.AxisY2.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea12.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea12.AxisY2.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea12.AxisY2.Maximum = 50.0R
        ChartArea12.AxisY2.Minimum = 0.0R
        ChartArea12.Name = "ChartArea1"
        ChartArea12.Position.Auto = False
        ChartArea12.Position.Height = 100.0!
        ChartArea12.Position.Width = 94.0!
        Me.Chart_HallEgress.ChartAreas.Add(ChartArea12)
        Me.Chart_HallEgress.Location = New System.Drawing.Point(340, 31)
        Me.Chart_HallEgress.Name = "Chart_HallEgress"
        Series28.ChartArea = "ChartArea1"
        Series28.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series28.MarkerSize = 10
        Series28.Name = "Series1"
        Series29.ChartArea = "ChartArea1"
        Series29.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series29.Name = "Series2"
        Me.Chart_HallEgress.Series.Add(Series28)
        Me.Chart_HallEgress.Series.Add(Series29)
        Me.Chart_HallEgress.Size = New System.Drawing.Size(160, 702)
        Me.Chart_HallEgress.TabIndex = 12
        Me.Chart_HallEgress.Text = "Elevators"
        Me.Chart_HallEgress.Visible = False
        '
        'Chart_LobbyEgress
        '
        Me.Chart_LobbyEgress.BackColor = System.Drawing.SystemColors.Control
        ChartArea13.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea13.AxisX.Interval = 1.0R
        ChartArea13.AxisX.IsLabelAutoFit = False
        ChartArea13.AxisX.LabelAutoFitMaxFontSize = 6
        ChartArea13.AxisX.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea13.AxisX.LabelStyle.Interval = 1.0R
        ChartArea13.AxisX.MajorGrid.Interval = 1.0R
        ChartArea13.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea13.AxisX.MajorTickMark.Enabled = False
        ChartArea13.AxisX.Maximum = 50.0R
        ChartArea13.AxisX.Minimum = 1.0R
        ChartArea13.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Horizontal
        ChartArea13.AxisX.TitleForeColor = System.Drawing.Color.Blue
        ChartArea13.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea13.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea13.AxisY.Interval = 10.0R
        ChartArea13.AxisY.IsLabelAutoFit = False
        ChartArea13.AxisY.LabelAutoFitMaxFontSize = 7
        ChartArea13.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea13.AxisY.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!)
        ChartArea13.AxisY.MajorGrid.Interval = 10.0R
        ChartArea13.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea13.AxisY.MajorTickMark.Enabled = False
        ChartArea13.AxisY.Maximum = 50.0R
        ChartArea13.AxisY.Minimum = 0.0R
        ChartArea13.AxisY.Title = "Lobby egress time [min]"
        ChartArea13.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        ChartArea13.AxisY.TitleForeColor = System.Drawing.Color.Blue
        ChartArea13.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea13.AxisY2.IsLabelAutoFit = False
        ChartArea13.AxisY2.LabelAutoFitMaxFontSize = 7
        ChartArea13.AxisY2.LabelAutoFitMinFontSize = 7
        ChartArea13.AxisY2.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        ChartArea13.AxisY2.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea13.AxisY2.MajorTickMark.TickMarkStyle = System.Windows.Forms.DataVisualization.Charting.TickMarkStyle.None
        ChartArea13.AxisY2.Maximum = 50.0R
        ChartArea13.AxisY2.Minimum = 0.0R
        ChartArea13.Name = "ChartArea1"
        ChartArea13.Position.Auto = False
        ChartArea13.Position.Height = 100.0!
        ChartArea13.Position.Width = 94.0!
        Me.Chart_LobbyEgress.ChartAreas.Add(ChartArea13)
        Me.Chart_LobbyEgress.Location = New System.Drawing.Point(8, 31)
        Me.Chart_LobbyEgress.Name = "Chart_LobbyEgress"
        Series30.ChartArea = "ChartArea1"
        Series30.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series30.MarkerSize = 10
        Series30.Name = "Series1"
        Series31.ChartArea = "ChartArea1"
        Series31.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series31.Name = "Series2"
        Me.Chart_LobbyEgress.Series.Add(Series30)
        Me.Chart_LobbyEgress.Series.Add(Series31)
        Me.Chart_LobbyEgress.Size = New System.Drawing.Size(160, 702)
        Me.Chart_LobbyEgress.TabIndex = 11
        Me.Chart_LobbyEgress.Text = "Elevators"
        Me.Chart_LobbyEgress.Visible = False
        '
        'Button_LoadA
        '
        Me.Button_LoadA.BackColor = System.Drawing.Color.SkyBlue
        Me.Button_LoadA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_LoadA.Location = New System.Drawing.Point(3, 7)
        Me.Button_LoadA.Name = "Button_LoadA"
        Me.Button_LoadA.Size = New System.Drawing.Size(72, 20)
        Me.Button_LoadA.TabIndex = 9
        Me.Button_LoadA.Text = "Load file A"
        Me.Button_LoadA.UseVisualStyleBackColor = False
        '
        'Timer_RunEgress
        '
        Me.Timer_RunEgress.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1272, 750)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1280, 780)
        Me.Name = "Form1"
        Me.Text = "Egress Visualization"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox_FlowDensityScale.ResumeLayout(False)
        Me.GroupBox_FlowDensityScale.PerformLayout()
        Me.GroupBox_Timestep.ResumeLayout(False)
        Me.GroupBox_Timestep.PerformLayout()
        CType(Me.Chart_TotalEgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_Rooms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_halls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_Stairwells, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_Lobbies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_elevators, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Chart_StairwellEgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_ElevatorEgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_BuildingEgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_WaitingTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_RoomEgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_HallEgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart_LobbyEgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
