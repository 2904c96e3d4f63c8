<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hygrometer_F_1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hygrometer_F_1))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.BT_End = New System.Windows.Forms.Button()
        Me.BT_Con = New System.Windows.Forms.Button()
        Me.BT_Stop = New System.Windows.Forms.Button()
        Me.BT_Receive = New System.Windows.Forms.Button()
        Me.BT_Search = New System.Windows.Forms.Button()
        Me.Timer_Log = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SP = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LB_LVCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GB_File = New System.Windows.Forms.GroupBox()
        Me.BT_Fname = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text_DataPath = New System.Windows.Forms.TextBox()
        Me.GB_Device = New System.Windows.Forms.GroupBox()
        Me.CB_SP_Times = New System.Windows.Forms.ComboBox()
        Me.CB_SP_Time = New System.Windows.Forms.ComboBox()
        Me.Label_Sampling_Times = New System.Windows.Forms.Label()
        Me.LB_ComPort = New System.Windows.Forms.Label()
        Me.LB_Sampling_Time = New System.Windows.Forms.Label()
        Me.CB_Ports = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Hygrometer = New System.Windows.Forms.GroupBox()
        Me.PB_G1 = New System.Windows.Forms.PictureBox()
        Me.PB_R1 = New System.Windows.Forms.PictureBox()
        Me.PB_G2 = New System.Windows.Forms.PictureBox()
        Me.PB_R2 = New System.Windows.Forms.PictureBox()
        Me.Text_R = New System.Windows.Forms.TextBox()
        Me.Min = New System.Windows.Forms.GroupBox()
        Me.Text_RMinT = New System.Windows.Forms.TextBox()
        Me.Text_RMin = New System.Windows.Forms.TextBox()
        Me.Text_TMin = New System.Windows.Forms.TextBox()
        Me.Text_TMinT = New System.Windows.Forms.TextBox()
        Me.Text_T = New System.Windows.Forms.TextBox()
        Me.Label_RH = New System.Windows.Forms.Label()
        Me.Label_CF = New System.Windows.Forms.Label()
        Me.Max = New System.Windows.Forms.GroupBox()
        Me.Text_RMaxT = New System.Windows.Forms.TextBox()
        Me.Text_RMax = New System.Windows.Forms.TextBox()
        Me.Text_TMaxT = New System.Windows.Forms.TextBox()
        Me.Text_TMax = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GB_Alert = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Text_ALRL = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Text_ALTL = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Text_ALRH = New System.Windows.Forms.TextBox()
        Me.Text_ALTH = New System.Windows.Forms.TextBox()
        Me.GB_Scale = New System.Windows.Forms.GroupBox()
        Me.RB_F = New System.Windows.Forms.RadioButton()
        Me.RB_C = New System.Windows.Forms.RadioButton()
        Me.GB_Chart = New System.Windows.Forms.GroupBox()
        Me.CHB_R = New System.Windows.Forms.CheckBox()
        Me.CHB_T = New System.Windows.Forms.CheckBox()
        Me.Sys = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ZG1 = New ZedGraph.ZedGraphControl()
        Me.TabPage2.SuspendLayout()
        Me.GB_File.SuspendLayout()
        Me.GB_Device.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Hygrometer.SuspendLayout()
        CType(Me.PB_G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_R2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Min.SuspendLayout()
        Me.Max.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GB_Alert.SuspendLayout()
        Me.GB_Scale.SuspendLayout()
        Me.GB_Chart.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.Location = New System.Drawing.Point(3, 222)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(392, 328)
        Me.ListView1.TabIndex = 16
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'BT_End
        '
        Me.BT_End.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BT_End.BackColor = System.Drawing.Color.Crimson
        Me.BT_End.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_End.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.BT_End.Location = New System.Drawing.Point(302, 168)
        Me.BT_End.Name = "BT_End"
        Me.BT_End.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BT_End.Size = New System.Drawing.Size(71, 48)
        Me.BT_End.TabIndex = 24
        Me.BT_End.Text = "Exit"
        Me.BT_End.UseVisualStyleBackColor = False
        '
        'BT_Con
        '
        Me.BT_Con.BackColor = System.Drawing.Color.Orange
        Me.BT_Con.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Con.Location = New System.Drawing.Point(291, 5)
        Me.BT_Con.Name = "BT_Con"
        Me.BT_Con.Size = New System.Drawing.Size(72, 47)
        Me.BT_Con.TabIndex = 21
        Me.BT_Con.Text = "Manual Connect"
        Me.BT_Con.UseVisualStyleBackColor = False
        '
        'BT_Stop
        '
        Me.BT_Stop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BT_Stop.BackColor = System.Drawing.Color.Yellow
        Me.BT_Stop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Stop.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BT_Stop.Location = New System.Drawing.Point(206, 168)
        Me.BT_Stop.Name = "BT_Stop"
        Me.BT_Stop.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BT_Stop.Size = New System.Drawing.Size(72, 48)
        Me.BT_Stop.TabIndex = 13
        Me.BT_Stop.Text = "Pause"
        Me.BT_Stop.UseVisualStyleBackColor = False
        '
        'BT_Receive
        '
        Me.BT_Receive.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BT_Receive.BackColor = System.Drawing.Color.LimeGreen
        Me.BT_Receive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Receive.Location = New System.Drawing.Point(116, 168)
        Me.BT_Receive.Name = "BT_Receive"
        Me.BT_Receive.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BT_Receive.Size = New System.Drawing.Size(68, 48)
        Me.BT_Receive.TabIndex = 10
        Me.BT_Receive.Text = "Record"
        Me.BT_Receive.UseVisualStyleBackColor = False
        '
        'BT_Search
        '
        Me.BT_Search.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BT_Search.BackColor = System.Drawing.Color.DodgerBlue
        Me.BT_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_Search.Location = New System.Drawing.Point(20, 168)
        Me.BT_Search.Name = "BT_Search"
        Me.BT_Search.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BT_Search.Size = New System.Drawing.Size(72, 48)
        Me.BT_Search.TabIndex = 9
        Me.BT_Search.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Device"
        Me.BT_Search.UseVisualStyleBackColor = False
        '
        'Timer_Log
        '
        '
        'SP
        '
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(89, 17)
        '
        'LB_LVCount
        '
        Me.LB_LVCount.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LB_LVCount.Name = "LB_LVCount"
        Me.LB_LVCount.Size = New System.Drawing.Size(11, 17)
        Me.LB_LVCount.Text = "0"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GB_File)
        Me.TabPage2.Controls.Add(Me.GB_Device)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(803, 128)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Device"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GB_File
        '
        Me.GB_File.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_File.BackColor = System.Drawing.Color.LightGray
        Me.GB_File.Controls.Add(Me.BT_Fname)
        Me.GB_File.Controls.Add(Me.Label2)
        Me.GB_File.Controls.Add(Me.Text_DataPath)
        Me.GB_File.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_File.Location = New System.Drawing.Point(395, 7)
        Me.GB_File.Name = "GB_File"
        Me.GB_File.Size = New System.Drawing.Size(400, 116)
        Me.GB_File.TabIndex = 9
        Me.GB_File.TabStop = False
        Me.GB_File.Text = "File Configuration:"
        '
        'BT_Fname
        '
        Me.BT_Fname.Image = CType(resources.GetObject("BT_Fname.Image"), System.Drawing.Image)
        Me.BT_Fname.Location = New System.Drawing.Point(324, 48)
        Me.BT_Fname.Name = "BT_Fname"
        Me.BT_Fname.Size = New System.Drawing.Size(27, 28)
        Me.BT_Fname.TabIndex = 7
        Me.BT_Fname.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Path:"
        '
        'Text_DataPath
        '
        Me.Text_DataPath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Text_DataPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_DataPath.Location = New System.Drawing.Point(17, 50)
        Me.Text_DataPath.Name = "Text_DataPath"
        Me.Text_DataPath.ReadOnly = True
        Me.Text_DataPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_DataPath.Size = New System.Drawing.Size(301, 22)
        Me.Text_DataPath.TabIndex = 5
        '
        'GB_Device
        '
        Me.GB_Device.BackColor = System.Drawing.Color.LightGray
        Me.GB_Device.Controls.Add(Me.CB_SP_Times)
        Me.GB_Device.Controls.Add(Me.CB_SP_Time)
        Me.GB_Device.Controls.Add(Me.Label_Sampling_Times)
        Me.GB_Device.Controls.Add(Me.LB_ComPort)
        Me.GB_Device.Controls.Add(Me.LB_Sampling_Time)
        Me.GB_Device.Controls.Add(Me.CB_Ports)
        Me.GB_Device.Controls.Add(Me.BT_Con)
        Me.GB_Device.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Device.Location = New System.Drawing.Point(5, 5)
        Me.GB_Device.Name = "GB_Device"
        Me.GB_Device.Size = New System.Drawing.Size(385, 117)
        Me.GB_Device.TabIndex = 8
        Me.GB_Device.TabStop = False
        Me.GB_Device.Text = "Device Configuration:"
        '
        'CB_SP_Times
        '
        Me.CB_SP_Times.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SP_Times.FormattingEnabled = True
        Me.CB_SP_Times.Location = New System.Drawing.Point(180, 83)
        Me.CB_SP_Times.Name = "CB_SP_Times"
        Me.CB_SP_Times.Size = New System.Drawing.Size(88, 24)
        Me.CB_SP_Times.TabIndex = 32
        '
        'CB_SP_Time
        '
        Me.CB_SP_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SP_Time.FormattingEnabled = True
        Me.CB_SP_Time.Location = New System.Drawing.Point(180, 51)
        Me.CB_SP_Time.Name = "CB_SP_Time"
        Me.CB_SP_Time.Size = New System.Drawing.Size(88, 24)
        Me.CB_SP_Time.TabIndex = 31
        '
        'Label_Sampling_Times
        '
        Me.Label_Sampling_Times.AutoSize = True
        Me.Label_Sampling_Times.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Sampling_Times.Location = New System.Drawing.Point(92, 87)
        Me.Label_Sampling_Times.Name = "Label_Sampling_Times"
        Me.Label_Sampling_Times.Size = New System.Drawing.Size(59, 16)
        Me.Label_Sampling_Times.TabIndex = 29
        Me.Label_Sampling_Times.Text = "Counts:"
        '
        'LB_ComPort
        '
        Me.LB_ComPort.AutoSize = True
        Me.LB_ComPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_ComPort.Location = New System.Drawing.Point(67, 25)
        Me.LB_ComPort.Name = "LB_ComPort"
        Me.LB_ComPort.Size = New System.Drawing.Size(84, 16)
        Me.LB_ComPort.TabIndex = 26
        Me.LB_ComPort.Text = "Serial port:"
        '
        'LB_Sampling_Time
        '
        Me.LB_Sampling_Time.AutoSize = True
        Me.LB_Sampling_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Sampling_Time.Location = New System.Drawing.Point(21, 57)
        Me.LB_Sampling_Time.Name = "LB_Sampling_Time"
        Me.LB_Sampling_Time.Size = New System.Drawing.Size(153, 16)
        Me.LB_Sampling_Time.TabIndex = 28
        Me.LB_Sampling_Time.Text = "Sampling time (sec.):"
        '
        'CB_Ports
        '
        Me.CB_Ports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Ports.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Ports.FormattingEnabled = True
        Me.CB_Ports.Location = New System.Drawing.Point(180, 16)
        Me.CB_Ports.Name = "CB_Ports"
        Me.CB_Ports.Size = New System.Drawing.Size(88, 24)
        Me.CB_Ports.TabIndex = 27
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Hygrometer)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(803, 128)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Hygrometer
        '
        Me.Hygrometer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Hygrometer.BackColor = System.Drawing.Color.Gainsboro
        Me.Hygrometer.Controls.Add(Me.PB_G1)
        Me.Hygrometer.Controls.Add(Me.PB_R1)
        Me.Hygrometer.Controls.Add(Me.PB_G2)
        Me.Hygrometer.Controls.Add(Me.PB_R2)
        Me.Hygrometer.Controls.Add(Me.Text_R)
        Me.Hygrometer.Controls.Add(Me.Min)
        Me.Hygrometer.Controls.Add(Me.Text_T)
        Me.Hygrometer.Controls.Add(Me.Label_RH)
        Me.Hygrometer.Controls.Add(Me.Label_CF)
        Me.Hygrometer.Controls.Add(Me.Max)
        Me.Hygrometer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hygrometer.Location = New System.Drawing.Point(5, 5)
        Me.Hygrometer.Name = "Hygrometer"
        Me.Hygrometer.Size = New System.Drawing.Size(790, 117)
        Me.Hygrometer.TabIndex = 20
        Me.Hygrometer.TabStop = False
        Me.Hygrometer.Text = "Hygrometer"
        '
        'PB_G1
        '
        Me.PB_G1.Image = My.Resources.Resources.GB
        Me.PB_G1.Location = New System.Drawing.Point(133, 42)
        Me.PB_G1.Name = "PB_G1"
        Me.PB_G1.Size = New System.Drawing.Size(49, 53)
        Me.PB_G1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_G1.TabIndex = 1
        Me.PB_G1.TabStop = False
        '
        'PB_R1
        '
        Me.PB_R1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PB_R1.Image = My.Resources.Resources.RB
        Me.PB_R1.Location = New System.Drawing.Point(133, 42)
        Me.PB_R1.Name = "PB_R1"
        Me.PB_R1.Size = New System.Drawing.Size(49, 53)
        Me.PB_R1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_R1.TabIndex = 0
        Me.PB_R1.TabStop = False
        '
        'PB_G2
        '
        Me.PB_G2.Image = My.Resources.Resources.GB
        Me.PB_G2.Location = New System.Drawing.Point(333, 42)
        Me.PB_G2.Name = "PB_G2"
        Me.PB_G2.Size = New System.Drawing.Size(49, 53)
        Me.PB_G2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_G2.TabIndex = 28
        Me.PB_G2.TabStop = False
        '
        'PB_R2
        '
        Me.PB_R2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PB_R2.Image = My.Resources.Resources.RB
        Me.PB_R2.Location = New System.Drawing.Point(333, 42)
        Me.PB_R2.Name = "PB_R2"
        Me.PB_R2.Size = New System.Drawing.Size(49, 53)
        Me.PB_R2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_R2.TabIndex = 27
        Me.PB_R2.TabStop = False
        '
        'Text_R
        '
        Me.Text_R.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Text_R.BackColor = System.Drawing.Color.Black
        Me.Text_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_R.ForeColor = System.Drawing.Color.Lime
        Me.Text_R.Location = New System.Drawing.Point(211, 33)
        Me.Text_R.Name = "Text_R"
        Me.Text_R.ReadOnly = True
        Me.Text_R.Size = New System.Drawing.Size(113, 48)
        Me.Text_R.TabIndex = 6
        Me.Text_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Min
        '
        Me.Min.BackColor = System.Drawing.Color.LightGray
        Me.Min.Controls.Add(Me.Text_RMinT)
        Me.Min.Controls.Add(Me.Text_RMin)
        Me.Min.Controls.Add(Me.Text_TMin)
        Me.Min.Controls.Add(Me.Text_TMinT)
        Me.Min.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Min.Location = New System.Drawing.Point(590, 10)
        Me.Min.Name = "Min"
        Me.Min.Size = New System.Drawing.Size(193, 101)
        Me.Min.TabIndex = 4
        Me.Min.TabStop = False
        Me.Min.Text = "Min."
        '
        'Text_RMinT
        '
        Me.Text_RMinT.BackColor = System.Drawing.SystemColors.Window
        Me.Text_RMinT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_RMinT.Location = New System.Drawing.Point(113, 64)
        Me.Text_RMinT.Name = "Text_RMinT"
        Me.Text_RMinT.ReadOnly = True
        Me.Text_RMinT.Size = New System.Drawing.Size(67, 21)
        Me.Text_RMinT.TabIndex = 22
        Me.Text_RMinT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_RMin
        '
        Me.Text_RMin.BackColor = System.Drawing.SystemColors.Window
        Me.Text_RMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_RMin.Location = New System.Drawing.Point(113, 25)
        Me.Text_RMin.Name = "Text_RMin"
        Me.Text_RMin.ReadOnly = True
        Me.Text_RMin.Size = New System.Drawing.Size(67, 21)
        Me.Text_RMin.TabIndex = 21
        Me.Text_RMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_TMin
        '
        Me.Text_TMin.BackColor = System.Drawing.SystemColors.Window
        Me.Text_TMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_TMin.Location = New System.Drawing.Point(13, 26)
        Me.Text_TMin.Name = "Text_TMin"
        Me.Text_TMin.ReadOnly = True
        Me.Text_TMin.Size = New System.Drawing.Size(67, 21)
        Me.Text_TMin.TabIndex = 19
        Me.Text_TMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_TMinT
        '
        Me.Text_TMinT.BackColor = System.Drawing.SystemColors.Window
        Me.Text_TMinT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_TMinT.Location = New System.Drawing.Point(13, 64)
        Me.Text_TMinT.Name = "Text_TMinT"
        Me.Text_TMinT.ReadOnly = True
        Me.Text_TMinT.Size = New System.Drawing.Size(67, 21)
        Me.Text_TMinT.TabIndex = 20
        Me.Text_TMinT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_T
        '
        Me.Text_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Text_T.BackColor = System.Drawing.Color.Black
        Me.Text_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_T.ForeColor = System.Drawing.Color.Lime
        Me.Text_T.Location = New System.Drawing.Point(10, 33)
        Me.Text_T.Name = "Text_T"
        Me.Text_T.ReadOnly = True
        Me.Text_T.Size = New System.Drawing.Size(113, 48)
        Me.Text_T.TabIndex = 5
        Me.Text_T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_RH
        '
        Me.Label_RH.AutoSize = True
        Me.Label_RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RH.Location = New System.Drawing.Point(337, 23)
        Me.Label_RH.Name = "Label_RH"
        Me.Label_RH.Size = New System.Drawing.Size(39, 15)
        Me.Label_RH.TabIndex = 1
        Me.Label_RH.Text = "%RH"
        '
        'Label_CF
        '
        Me.Label_CF.AutoSize = True
        Me.Label_CF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CF.Location = New System.Drawing.Point(142, 23)
        Me.Label_CF.Name = "Label_CF"
        Me.Label_CF.Size = New System.Drawing.Size(22, 15)
        Me.Label_CF.TabIndex = 0
        Me.Label_CF.Text = "°C"
        '
        'Max
        '
        Me.Max.BackColor = System.Drawing.Color.LightGray
        Me.Max.Controls.Add(Me.Text_RMaxT)
        Me.Max.Controls.Add(Me.Text_RMax)
        Me.Max.Controls.Add(Me.Text_TMaxT)
        Me.Max.Controls.Add(Me.Text_TMax)
        Me.Max.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Max.Location = New System.Drawing.Point(388, 10)
        Me.Max.Name = "Max"
        Me.Max.Size = New System.Drawing.Size(193, 101)
        Me.Max.TabIndex = 3
        Me.Max.TabStop = False
        Me.Max.Text = "Max."
        '
        'Text_RMaxT
        '
        Me.Text_RMaxT.BackColor = System.Drawing.SystemColors.Window
        Me.Text_RMaxT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_RMaxT.Location = New System.Drawing.Point(113, 64)
        Me.Text_RMaxT.Name = "Text_RMaxT"
        Me.Text_RMaxT.ReadOnly = True
        Me.Text_RMaxT.Size = New System.Drawing.Size(67, 21)
        Me.Text_RMaxT.TabIndex = 18
        Me.Text_RMaxT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_RMax
        '
        Me.Text_RMax.BackColor = System.Drawing.SystemColors.Window
        Me.Text_RMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_RMax.Location = New System.Drawing.Point(113, 26)
        Me.Text_RMax.Name = "Text_RMax"
        Me.Text_RMax.ReadOnly = True
        Me.Text_RMax.Size = New System.Drawing.Size(67, 21)
        Me.Text_RMax.TabIndex = 17
        Me.Text_RMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_TMaxT
        '
        Me.Text_TMaxT.BackColor = System.Drawing.SystemColors.Window
        Me.Text_TMaxT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_TMaxT.Location = New System.Drawing.Point(13, 64)
        Me.Text_TMaxT.Name = "Text_TMaxT"
        Me.Text_TMaxT.ReadOnly = True
        Me.Text_TMaxT.Size = New System.Drawing.Size(67, 21)
        Me.Text_TMaxT.TabIndex = 16
        Me.Text_TMaxT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_TMax
        '
        Me.Text_TMax.BackColor = System.Drawing.SystemColors.Window
        Me.Text_TMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_TMax.Location = New System.Drawing.Point(13, 26)
        Me.Text_TMax.Name = "Text_TMax"
        Me.Text_TMax.ReadOnly = True
        Me.Text_TMax.Size = New System.Drawing.Size(67, 21)
        Me.Text_TMax.TabIndex = 15
        Me.Text_TMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(1, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(811, 156)
        Me.TabControl1.TabIndex = 15
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GB_Alert)
        Me.TabPage3.Controls.Add(Me.GB_Scale)
        Me.TabPage3.Controls.Add(Me.GB_Chart)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(803, 128)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Display"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GB_Alert
        '
        Me.GB_Alert.BackColor = System.Drawing.Color.LightGray
        Me.GB_Alert.Controls.Add(Me.Label4)
        Me.GB_Alert.Controls.Add(Me.Label3)
        Me.GB_Alert.Controls.Add(Me.Label12)
        Me.GB_Alert.Controls.Add(Me.Label11)
        Me.GB_Alert.Controls.Add(Me.Label10)
        Me.GB_Alert.Controls.Add(Me.Text_ALRL)
        Me.GB_Alert.Controls.Add(Me.Label9)
        Me.GB_Alert.Controls.Add(Me.Text_ALTL)
        Me.GB_Alert.Controls.Add(Me.Label8)
        Me.GB_Alert.Controls.Add(Me.Label7)
        Me.GB_Alert.Controls.Add(Me.Text_ALRH)
        Me.GB_Alert.Controls.Add(Me.Text_ALTH)
        Me.GB_Alert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Alert.Location = New System.Drawing.Point(3, 4)
        Me.GB_Alert.Name = "GB_Alert"
        Me.GB_Alert.Size = New System.Drawing.Size(387, 116)
        Me.GB_Alert.TabIndex = 17
        Me.GB_Alert.TabStop = False
        Me.GB_Alert.Text = "Alerts Configuration:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(202, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 15)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "High"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(60, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 15)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Low"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(114, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 16)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "%RH"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(123, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 16)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "°C"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(163, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 16)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "-"
        '
        'Text_ALRL
        '
        Me.Text_ALRL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_ALRL.Location = New System.Drawing.Point(54, 77)
        Me.Text_ALRL.Name = "Text_ALRL"
        Me.Text_ALRL.Size = New System.Drawing.Size(51, 21)
        Me.Text_ALRL.TabIndex = 33
        Me.Text_ALRL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(163, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 16)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "-"
        '
        'Text_ALTL
        '
        Me.Text_ALTL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_ALTL.Location = New System.Drawing.Point(54, 42)
        Me.Text_ALTL.Name = "Text_ALTL"
        Me.Text_ALTL.Size = New System.Drawing.Size(51, 21)
        Me.Text_ALTL.TabIndex = 31
        Me.Text_ALTL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(266, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 16)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "%RH"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(266, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 16)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "°C"
        '
        'Text_ALRH
        '
        Me.Text_ALRH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_ALRH.Location = New System.Drawing.Point(198, 76)
        Me.Text_ALRH.Name = "Text_ALRH"
        Me.Text_ALRH.Size = New System.Drawing.Size(50, 21)
        Me.Text_ALRH.TabIndex = 2
        Me.Text_ALRH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ALTH
        '
        Me.Text_ALTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_ALTH.Location = New System.Drawing.Point(198, 40)
        Me.Text_ALTH.Name = "Text_ALTH"
        Me.Text_ALTH.Size = New System.Drawing.Size(50, 21)
        Me.Text_ALTH.TabIndex = 0
        Me.Text_ALTH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GB_Scale
        '
        Me.GB_Scale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_Scale.BackColor = System.Drawing.Color.LightGray
        Me.GB_Scale.Controls.Add(Me.RB_F)
        Me.GB_Scale.Controls.Add(Me.RB_C)
        Me.GB_Scale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Scale.Location = New System.Drawing.Point(396, 66)
        Me.GB_Scale.Name = "GB_Scale"
        Me.GB_Scale.Size = New System.Drawing.Size(400, 54)
        Me.GB_Scale.TabIndex = 15
        Me.GB_Scale.TabStop = False
        Me.GB_Scale.Text = "Temp. scale"
        '
        'RB_F
        '
        Me.RB_F.AutoSize = True
        Me.RB_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_F.Location = New System.Drawing.Point(10, 34)
        Me.RB_F.Name = "RB_F"
        Me.RB_F.Size = New System.Drawing.Size(40, 20)
        Me.RB_F.TabIndex = 7
        Me.RB_F.TabStop = True
        Me.RB_F.Text = "°F"
        Me.RB_F.UseVisualStyleBackColor = True
        '
        'RB_C
        '
        Me.RB_C.AutoSize = True
        Me.RB_C.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_C.Location = New System.Drawing.Point(10, 15)
        Me.RB_C.Name = "RB_C"
        Me.RB_C.Size = New System.Drawing.Size(41, 20)
        Me.RB_C.TabIndex = 6
        Me.RB_C.TabStop = True
        Me.RB_C.Text = "°C"
        Me.RB_C.UseVisualStyleBackColor = True
        '
        'GB_Chart
        '
        Me.GB_Chart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_Chart.BackColor = System.Drawing.Color.LightGray
        Me.GB_Chart.Controls.Add(Me.CHB_R)
        Me.GB_Chart.Controls.Add(Me.CHB_T)
        Me.GB_Chart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Chart.Location = New System.Drawing.Point(396, 3)
        Me.GB_Chart.Name = "GB_Chart"
        Me.GB_Chart.Size = New System.Drawing.Size(400, 62)
        Me.GB_Chart.TabIndex = 16
        Me.GB_Chart.TabStop = False
        Me.GB_Chart.Text = "Chart Configuration:"
        '
        'CHB_R
        '
        Me.CHB_R.AutoSize = True
        Me.CHB_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHB_R.Location = New System.Drawing.Point(10, 35)
        Me.CHB_R.Name = "CHB_R"
        Me.CHB_R.Size = New System.Drawing.Size(91, 20)
        Me.CHB_R.TabIndex = 3
        Me.CHB_R.Text = "RH curve"
        Me.CHB_R.UseVisualStyleBackColor = True
        '
        'CHB_T
        '
        Me.CHB_T.AutoSize = True
        Me.CHB_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHB_T.Location = New System.Drawing.Point(10, 16)
        Me.CHB_T.Name = "CHB_T"
        Me.CHB_T.Size = New System.Drawing.Size(113, 20)
        Me.CHB_T.TabIndex = 2
        Me.CHB_T.Text = "Temp. curve"
        Me.CHB_T.UseVisualStyleBackColor = True
        '
        'Sys
        '
        Me.Sys.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sys.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Sys.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sys.ForeColor = System.Drawing.Color.Red
        Me.Sys.Location = New System.Drawing.Point(401, 193)
        Me.Sys.Name = "Sys"
        Me.Sys.ReadOnly = True
        Me.Sys.Size = New System.Drawing.Size(317, 21)
        Me.Sys.TabIndex = 27
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(401, 168)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 15)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "System Info:"
        '
        'ZG1
        '
        Me.ZG1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZG1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ZG1.Location = New System.Drawing.Point(400, 222)
        Me.ZG1.Name = "ZG1"
        Me.ZG1.ScrollGrace = 0R
        Me.ZG1.ScrollMaxX = 0R
        Me.ZG1.ScrollMaxY = 0R
        Me.ZG1.ScrollMaxY2 = 0R
        Me.ZG1.ScrollMinX = 0R
        Me.ZG1.ScrollMinY = 0R
        Me.ZG1.ScrollMinY2 = 0R
        Me.ZG1.Size = New System.Drawing.Size(409, 328)
        Me.ZG1.TabIndex = 29
        '
        'Hygrometer_F_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(813, 554)
        Me.Controls.Add(Me.ZG1)
        Me.Controls.Add(Me.BT_End)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.BT_Search)
        Me.Controls.Add(Me.Sys)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BT_Stop)
        Me.Controls.Add(Me.BT_Receive)
        Me.Name = "Hygrometer_F_1"
        Me.Text = "Thermo-Hygrometer"
        Me.TabPage2.ResumeLayout(False)
        Me.GB_File.ResumeLayout(False)
        Me.GB_File.PerformLayout()
        Me.GB_Device.ResumeLayout(False)
        Me.GB_Device.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.Hygrometer.ResumeLayout(False)
        Me.Hygrometer.PerformLayout()
        CType(Me.PB_G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_R2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Min.ResumeLayout(False)
        Me.Min.PerformLayout()
        Me.Max.ResumeLayout(False)
        Me.Max.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GB_Alert.ResumeLayout(False)
        Me.GB_Alert.PerformLayout()
        Me.GB_Scale.ResumeLayout(False)
        Me.GB_Scale.PerformLayout()
        Me.GB_Chart.ResumeLayout(False)
        Me.GB_Chart.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents BT_Con As System.Windows.Forms.Button
    Friend WithEvents BT_Stop As System.Windows.Forms.Button
    Friend WithEvents BT_Receive As System.Windows.Forms.Button
    Friend WithEvents BT_Search As System.Windows.Forms.Button
    Friend WithEvents Timer_Log As System.Windows.Forms.Timer
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents BT_End As System.Windows.Forms.Button
    Friend WithEvents SP As System.IO.Ports.SerialPort
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LB_LVCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GB_File As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Text_DataPath As System.Windows.Forms.TextBox
    Friend WithEvents GB_Device As System.Windows.Forms.GroupBox
    Friend WithEvents CB_SP_Times As System.Windows.Forms.ComboBox
    Friend WithEvents CB_SP_Time As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Sampling_Times As System.Windows.Forms.Label
    Friend WithEvents LB_ComPort As System.Windows.Forms.Label
    Friend WithEvents LB_Sampling_Time As System.Windows.Forms.Label
    Friend WithEvents CB_Ports As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Hygrometer As System.Windows.Forms.GroupBox
    Friend WithEvents PB_R1 As System.Windows.Forms.PictureBox
    Friend WithEvents Text_R As System.Windows.Forms.TextBox
    Friend WithEvents Text_T As System.Windows.Forms.TextBox
    Friend WithEvents Min As System.Windows.Forms.GroupBox
    Friend WithEvents Text_RMinT As System.Windows.Forms.TextBox
    Friend WithEvents Text_RMin As System.Windows.Forms.TextBox
    Friend WithEvents Text_TMin As System.Windows.Forms.TextBox
    Friend WithEvents Text_TMinT As System.Windows.Forms.TextBox
    Friend WithEvents Max As System.Windows.Forms.GroupBox
    Friend WithEvents Text_RMaxT As System.Windows.Forms.TextBox
    Friend WithEvents Text_RMax As System.Windows.Forms.TextBox
    Friend WithEvents Text_TMaxT As System.Windows.Forms.TextBox
    Friend WithEvents Text_TMax As System.Windows.Forms.TextBox
    Friend WithEvents Label_RH As System.Windows.Forms.Label
    Friend WithEvents Label_CF As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents PB_G1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_R2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_G2 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GB_Chart As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_R As System.Windows.Forms.CheckBox
    Friend WithEvents CHB_T As System.Windows.Forms.CheckBox
    Friend WithEvents GB_Scale As System.Windows.Forms.GroupBox
    Friend WithEvents RB_F As System.Windows.Forms.RadioButton
    Friend WithEvents RB_C As System.Windows.Forms.RadioButton
    Friend WithEvents GB_Alert As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Text_ALRH As System.Windows.Forms.TextBox
    Friend WithEvents Text_ALTH As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Text_ALTL As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Text_ALRL As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Sys As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BT_Fname As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ZG1 As ZedGraph.ZedGraphControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
