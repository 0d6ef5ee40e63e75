Partial Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sytedex_main))
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.Panel_TB_Top = New System.Windows.Forms.Panel()
        Me.Label_SW = New System.Windows.Forms.Label()
        Me.Label_Top = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_TB_Help = New System.Windows.Forms.Panel()
        Me.Panel_TB_Help_Sub4 = New System.Windows.Forms.Panel()
        Me.Label_TB_Help_Sub4_Separator = New System.Windows.Forms.Label()
        Me.Label_TB_Help_Sub4 = New System.Windows.Forms.Label()
        Me.Panel_TB_Help_Sub3 = New System.Windows.Forms.Panel()
        Me.Label_TB_Help_Sub3_Separator = New System.Windows.Forms.Label()
        Me.Label_TB_Help_Sub3 = New System.Windows.Forms.Label()
        Me.Panel_TB_Help_Sub2 = New System.Windows.Forms.Panel()
        Me.Label_TB_Help_Sub2_Separator = New System.Windows.Forms.Label()
        Me.Label_TB_Help_Sub2 = New System.Windows.Forms.Label()
        Me.Panel_TB_Help_SubEnd = New System.Windows.Forms.Panel()
        Me.Label_TB_Help_SubEnd_Separator = New System.Windows.Forms.Label()
        Me.Panel_TB_Help_Sub1 = New System.Windows.Forms.Panel()
        Me.Label_TB_Help_Sub1 = New System.Windows.Forms.Label()
        Me.Panel_TB_Settings = New System.Windows.Forms.Panel()
        Me.Panel_TB_Settings_SubEnd = New System.Windows.Forms.Panel()
        Me.Label_TB_Settings_SubEnd_Separator = New System.Windows.Forms.Label()
        Me.Panel_TB_Settings_Sub1 = New System.Windows.Forms.Panel()
        Me.Label_TB_Settings_Sub1 = New System.Windows.Forms.Label()
        Me.Panel_TB_MainCalc = New System.Windows.Forms.Panel()
        Me.Panel_TB_MainCalc_Sub3 = New System.Windows.Forms.Panel()
        Me.Label_TB_MainCalc_Sub3_Separator = New System.Windows.Forms.Label()
        Me.Label_TB_MainCalc_Sub3 = New System.Windows.Forms.Label()
        Me.Panel_TB_MainCalc_Sub2 = New System.Windows.Forms.Panel()
        Me.Label_TB_MainCalc_Sub2_Separator = New System.Windows.Forms.Label()
        Me.Label_TB_MainCalc_Sub2 = New System.Windows.Forms.Label()
        Me.Panel_TB_MainCalc_SubEnd = New System.Windows.Forms.Panel()
        Me.Label_TB_MainCalc_SubEnd_Separator = New System.Windows.Forms.Label()
        Me.Panel_TB_MainCalc_Sub1 = New System.Windows.Forms.Panel()
        Me.Label_TB_MainCalc_Sub1 = New System.Windows.Forms.Label()
        Me.Panel_Dec = New System.Windows.Forms.Panel()
        Me.Panel_Main = New System.Windows.Forms.Panel()
        Me.Panel_Result_GFX = New System.Windows.Forms.Panel()
        Me.Label_Head_Result_GFX = New System.Windows.Forms.Label()
        Me.Panel_Results = New System.Windows.Forms.Panel()
        Me.Label_Head_Results = New System.Windows.Forms.Label()
        Me.DGV_Results = New System.Windows.Forms.DataGridView()
        Me.Panel_Input = New System.Windows.Forms.Panel()
        Me.Panel_ButtonBar = New System.Windows.Forms.Panel()
        Me.Label_Head_Input = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel_SB = New System.Windows.Forms.Panel()
        Me.Label_SB_ResultCount = New System.Windows.Forms.Label()
        Me.Label_SB_Stopwatch = New System.Windows.Forms.Label()
        Me.Label_SB_CalcMode = New System.Windows.Forms.Label()
        Me.Label_SB_DateTime = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip_Label_W = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox_TrafficLight = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Result_GFX = New System.Windows.Forms.PictureBox()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.lbl_Dec = New System.Windows.Forms.Label()
        Me.btn_Dec_Minus = New System.Windows.Forms.Button()
        Me.btn_Dec_Plus = New System.Windows.Forms.Button()
        Me.Button_XCalc = New System.Windows.Forms.Button()
        Me.Panel_GFX_Input = New System.Windows.Forms.Panel()
        Me.Panel_Input8 = New System.Windows.Forms.Panel()
        Me.TextBox_Input8 = New System.Windows.Forms.TextBox()
        Me.Label_Input8 = New System.Windows.Forms.Label()
        Me.Panel_Input7 = New System.Windows.Forms.Panel()
        Me.TextBox_Input7 = New System.Windows.Forms.TextBox()
        Me.Label_Input7 = New System.Windows.Forms.Label()
        Me.Panel_Input6 = New System.Windows.Forms.Panel()
        Me.TextBox_Input6 = New System.Windows.Forms.TextBox()
        Me.Label_Input6 = New System.Windows.Forms.Label()
        Me.Panel_Input5 = New System.Windows.Forms.Panel()
        Me.TextBox_Input5 = New System.Windows.Forms.TextBox()
        Me.Label_Input5 = New System.Windows.Forms.Label()
        Me.Panel_Input4 = New System.Windows.Forms.Panel()
        Me.TextBox_Input4 = New System.Windows.Forms.TextBox()
        Me.Label_Input4 = New System.Windows.Forms.Label()
        Me.Panel_Input3 = New System.Windows.Forms.Panel()
        Me.TextBox_Input3 = New System.Windows.Forms.TextBox()
        Me.Label_Input3 = New System.Windows.Forms.Label()
        Me.Panel_Input2 = New System.Windows.Forms.Panel()
        Me.TextBox_Input2 = New System.Windows.Forms.TextBox()
        Me.Label_Input2 = New System.Windows.Forms.Label()
        Me.Panel_Input1 = New System.Windows.Forms.Panel()
        Me.TextBox_Input1 = New System.Windows.Forms.TextBox()
        Me.Label_Input1 = New System.Windows.Forms.Label()
        Me.Button_Help_About_SYTEDEX = New System.Windows.Forms.Button()
        Me.Button_Help_Intro = New System.Windows.Forms.Button()
        Me.Button_Help_Mail_lormelin = New System.Windows.Forms.Button()
        Me.Button_Help_HP_lormelin = New System.Windows.Forms.Button()
        Me.Button_Help_UpdateCheck = New System.Windows.Forms.Button()
        Me.Button_Help_OrderAssistant = New System.Windows.Forms.Button()
        Me.Button_Help_EULA = New System.Windows.Forms.Button()
        Me.Button_Help_Activate = New System.Windows.Forms.Button()
        Me.Button_Help_Handbook = New System.Windows.Forms.Button()
        Me.Button_Settings_General = New System.Windows.Forms.Button()
        Me.Button_PrintProject = New System.Windows.Forms.Button()
        Me.Button_CopyProject = New System.Windows.Forms.Button()
        Me.Button_MainCalc_GZF = New System.Windows.Forms.Button()
        Me.Button_MainCalc_GS = New System.Windows.Forms.Button()
        Me.Button_MainCalc_6 = New System.Windows.Forms.Button()
        Me.Button_MainCalc_5 = New System.Windows.Forms.Button()
        Me.Button_MainCalc_4 = New System.Windows.Forms.Button()
        Me.Button_MainCalc_3 = New System.Windows.Forms.Button()
        Me.Button_MainCalc_2 = New System.Windows.Forms.Button()
        Me.Button_MainCalc_1 = New System.Windows.Forms.Button()
        Me.RadioButton_Settings = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Help = New System.Windows.Forms.RadioButton()
        Me.RadioButton_MainCalc = New System.Windows.Forms.RadioButton()
        Me.Panel_Icon = New System.Windows.Forms.Panel()
        Me.Label_W_End = New System.Windows.Forms.Label()
        Me.Label_W_Max = New System.Windows.Forms.Label()
        Me.Label_W_Min = New System.Windows.Forms.Label()
        Me.Panel_Top.SuspendLayout()
        Me.Panel_TB_Top.SuspendLayout()
        Me.Panel_TB_Help.SuspendLayout()
        Me.Panel_TB_Help_Sub4.SuspendLayout()
        Me.Panel_TB_Help_Sub3.SuspendLayout()
        Me.Panel_TB_Help_Sub2.SuspendLayout()
        Me.Panel_TB_Help_SubEnd.SuspendLayout()
        Me.Panel_TB_Help_Sub1.SuspendLayout()
        Me.Panel_TB_Settings.SuspendLayout()
        Me.Panel_TB_Settings_SubEnd.SuspendLayout()
        Me.Panel_TB_Settings_Sub1.SuspendLayout()
        Me.Panel_TB_MainCalc.SuspendLayout()
        Me.Panel_TB_MainCalc_Sub3.SuspendLayout()
        Me.Panel_TB_MainCalc_Sub2.SuspendLayout()
        Me.Panel_TB_MainCalc_SubEnd.SuspendLayout()
        Me.Panel_TB_MainCalc_Sub1.SuspendLayout()
        Me.Panel_Dec.SuspendLayout()
        Me.Panel_Main.SuspendLayout()
        Me.Panel_Result_GFX.SuspendLayout()
        Me.Panel_Results.SuspendLayout()
        CType(Me.DGV_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Input.SuspendLayout()
        Me.Panel_ButtonBar.SuspendLayout()
        Me.Panel_SB.SuspendLayout()
        CType(Me.PictureBox_TrafficLight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Result_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Input8.SuspendLayout()
        Me.Panel_Input7.SuspendLayout()
        Me.Panel_Input6.SuspendLayout()
        Me.Panel_Input5.SuspendLayout()
        Me.Panel_Input4.SuspendLayout()
        Me.Panel_Input3.SuspendLayout()
        Me.Panel_Input2.SuspendLayout()
        Me.Panel_Input1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Top
        '
        Me.Panel_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Panel_Top.Controls.Add(Me.Panel_TB_Top)
        Me.Panel_Top.Controls.Add(Me.Panel_Icon)
        Me.Panel_Top.Controls.Add(Me.Label_W_End)
        Me.Panel_Top.Controls.Add(Me.Label_W_Max)
        Me.Panel_Top.Controls.Add(Me.Label_W_Min)
        Me.Panel_Top.Controls.Add(Me.Label_Top)
        Me.Panel_Top.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(1051, 56)
        Me.Panel_Top.TabIndex = 1
        '
        'Panel_TB_Top
        '
        Me.Panel_TB_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Panel_TB_Top.Controls.Add(Me.Label_SW)
        Me.Panel_TB_Top.Controls.Add(Me.RadioButton_Settings)
        Me.Panel_TB_Top.Controls.Add(Me.RadioButton_Help)
        Me.Panel_TB_Top.Controls.Add(Me.RadioButton_MainCalc)
        Me.Panel_TB_Top.Location = New System.Drawing.Point(56, 33)
        Me.Panel_TB_Top.Name = "Panel_TB_Top"
        Me.Panel_TB_Top.Size = New System.Drawing.Size(947, 24)
        Me.Panel_TB_Top.TabIndex = 5
        '
        'Label_SW
        '
        Me.Label_SW.AutoSize = True
        Me.Label_SW.BackColor = System.Drawing.Color.Transparent
        Me.Label_SW.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.Label_SW.Location = New System.Drawing.Point(520, 4)
        Me.Label_SW.Name = "Label_SW"
        Me.Label_SW.Size = New System.Drawing.Size(357, 15)
        Me.Label_SW.TabIndex = 4
        Me.Label_SW.Text = "_unregistrierte Shareware-Version - Testzeitraum ist abgelaufen"
        '
        'Label_Top
        '
        Me.Label_Top.AutoSize = True
        Me.Label_Top.BackColor = System.Drawing.Color.Transparent
        Me.Label_Top.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Top.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label_Top.Location = New System.Drawing.Point(312, 0)
        Me.Label_Top.Name = "Label_Top"
        Me.Label_Top.Size = New System.Drawing.Size(87, 19)
        Me.Label_Top.TabIndex = 0
        Me.Label_Top.Text = "_RasterCalc"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(1168, 271)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(52, 44)
        Me.WebBrowser1.TabIndex = 8
        Me.WebBrowser1.TabStop = False
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(1145, 12)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(50, 28)
        Me.Button_Focus.TabIndex = 7
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_TB_Help
        '
        Me.Panel_TB_Help.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_Sub4)
        Me.Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_Sub3)
        Me.Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_Sub2)
        Me.Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_SubEnd)
        Me.Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_Sub1)
        Me.Panel_TB_Help.Location = New System.Drawing.Point(3, 235)
        Me.Panel_TB_Help.Name = "Panel_TB_Help"
        Me.Panel_TB_Help.Size = New System.Drawing.Size(1116, 80)
        Me.Panel_TB_Help.TabIndex = 11
        '
        'Panel_TB_Help_Sub4
        '
        Me.Panel_TB_Help_Sub4.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_Help_Sub4.Controls.Add(Me.Button_Help_About_SYTEDEX)
        Me.Panel_TB_Help_Sub4.Controls.Add(Me.Label_TB_Help_Sub4_Separator)
        Me.Panel_TB_Help_Sub4.Controls.Add(Me.Button_Help_Intro)
        Me.Panel_TB_Help_Sub4.Controls.Add(Me.Label_TB_Help_Sub4)
        Me.Panel_TB_Help_Sub4.Location = New System.Drawing.Point(770, 0)
        Me.Panel_TB_Help_Sub4.Name = "Panel_TB_Help_Sub4"
        Me.Panel_TB_Help_Sub4.Size = New System.Drawing.Size(203, 80)
        Me.Panel_TB_Help_Sub4.TabIndex = 5
        '
        'Label_TB_Help_Sub4_Separator
        '
        Me.Label_TB_Help_Sub4_Separator.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Help_Sub4_Separator.Location = New System.Drawing.Point(4, 4)
        Me.Label_TB_Help_Sub4_Separator.Name = "Label_TB_Help_Sub4_Separator"
        Me.Label_TB_Help_Sub4_Separator.Size = New System.Drawing.Size(1, 76)
        Me.Label_TB_Help_Sub4_Separator.TabIndex = 3
        '
        'Label_TB_Help_Sub4
        '
        Me.Label_TB_Help_Sub4.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Help_Sub4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Help_Sub4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Label_TB_Help_Sub4.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_Help_Sub4.Name = "Label_TB_Help_Sub4"
        Me.Label_TB_Help_Sub4.Size = New System.Drawing.Size(181, 16)
        Me.Label_TB_Help_Sub4.TabIndex = 1
        Me.Label_TB_Help_Sub4.Text = "_Sonstiges"
        Me.Label_TB_Help_Sub4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_TB_Help_Sub3
        '
        Me.Panel_TB_Help_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Button_Help_Mail_lormelin)
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Button_Help_HP_lormelin)
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Label_TB_Help_Sub3_Separator)
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Button_Help_UpdateCheck)
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Label_TB_Help_Sub3)
        Me.Panel_TB_Help_Sub3.Location = New System.Drawing.Point(440, 0)
        Me.Panel_TB_Help_Sub3.Name = "Panel_TB_Help_Sub3"
        Me.Panel_TB_Help_Sub3.Size = New System.Drawing.Size(315, 80)
        Me.Panel_TB_Help_Sub3.TabIndex = 4
        '
        'Label_TB_Help_Sub3_Separator
        '
        Me.Label_TB_Help_Sub3_Separator.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Help_Sub3_Separator.Location = New System.Drawing.Point(4, 4)
        Me.Label_TB_Help_Sub3_Separator.Name = "Label_TB_Help_Sub3_Separator"
        Me.Label_TB_Help_Sub3_Separator.Size = New System.Drawing.Size(1, 76)
        Me.Label_TB_Help_Sub3_Separator.TabIndex = 3
        '
        'Label_TB_Help_Sub3
        '
        Me.Label_TB_Help_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Help_Sub3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Help_Sub3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Label_TB_Help_Sub3.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_Help_Sub3.Name = "Label_TB_Help_Sub3"
        Me.Label_TB_Help_Sub3.Size = New System.Drawing.Size(300, 16)
        Me.Label_TB_Help_Sub3.TabIndex = 1
        Me.Label_TB_Help_Sub3.Text = "_Online"
        Me.Label_TB_Help_Sub3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_TB_Help_Sub2
        '
        Me.Panel_TB_Help_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Button_Help_OrderAssistant)
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Button_Help_EULA)
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Label_TB_Help_Sub2_Separator)
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Button_Help_Activate)
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Label_TB_Help_Sub2)
        Me.Panel_TB_Help_Sub2.Location = New System.Drawing.Point(140, 0)
        Me.Panel_TB_Help_Sub2.Name = "Panel_TB_Help_Sub2"
        Me.Panel_TB_Help_Sub2.Size = New System.Drawing.Size(282, 80)
        Me.Panel_TB_Help_Sub2.TabIndex = 3
        '
        'Label_TB_Help_Sub2_Separator
        '
        Me.Label_TB_Help_Sub2_Separator.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Help_Sub2_Separator.Location = New System.Drawing.Point(4, 4)
        Me.Label_TB_Help_Sub2_Separator.Name = "Label_TB_Help_Sub2_Separator"
        Me.Label_TB_Help_Sub2_Separator.Size = New System.Drawing.Size(1, 76)
        Me.Label_TB_Help_Sub2_Separator.TabIndex = 3
        '
        'Label_TB_Help_Sub2
        '
        Me.Label_TB_Help_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Help_Sub2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Help_Sub2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Label_TB_Help_Sub2.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_Help_Sub2.Name = "Label_TB_Help_Sub2"
        Me.Label_TB_Help_Sub2.Size = New System.Drawing.Size(262, 16)
        Me.Label_TB_Help_Sub2.TabIndex = 1
        Me.Label_TB_Help_Sub2.Text = "_Software-Lizenz"
        Me.Label_TB_Help_Sub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_TB_Help_SubEnd
        '
        Me.Panel_TB_Help_SubEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_Help_SubEnd.Controls.Add(Me.Label_TB_Help_SubEnd_Separator)
        Me.Panel_TB_Help_SubEnd.Location = New System.Drawing.Point(1000, 0)
        Me.Panel_TB_Help_SubEnd.Name = "Panel_TB_Help_SubEnd"
        Me.Panel_TB_Help_SubEnd.Size = New System.Drawing.Size(26, 80)
        Me.Panel_TB_Help_SubEnd.TabIndex = 2
        '
        'Label_TB_Help_SubEnd_Separator
        '
        Me.Label_TB_Help_SubEnd_Separator.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Help_SubEnd_Separator.Location = New System.Drawing.Point(4, 4)
        Me.Label_TB_Help_SubEnd_Separator.Name = "Label_TB_Help_SubEnd_Separator"
        Me.Label_TB_Help_SubEnd_Separator.Size = New System.Drawing.Size(1, 76)
        Me.Label_TB_Help_SubEnd_Separator.TabIndex = 3
        '
        'Panel_TB_Help_Sub1
        '
        Me.Panel_TB_Help_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_Help_Sub1.Controls.Add(Me.Button_Help_Handbook)
        Me.Panel_TB_Help_Sub1.Controls.Add(Me.Label_TB_Help_Sub1)
        Me.Panel_TB_Help_Sub1.Location = New System.Drawing.Point(0, 0)
        Me.Panel_TB_Help_Sub1.Name = "Panel_TB_Help_Sub1"
        Me.Panel_TB_Help_Sub1.Size = New System.Drawing.Size(123, 80)
        Me.Panel_TB_Help_Sub1.TabIndex = 0
        '
        'Label_TB_Help_Sub1
        '
        Me.Label_TB_Help_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Help_Sub1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Help_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Label_TB_Help_Sub1.Location = New System.Drawing.Point(4, 64)
        Me.Label_TB_Help_Sub1.Name = "Label_TB_Help_Sub1"
        Me.Label_TB_Help_Sub1.Size = New System.Drawing.Size(110, 16)
        Me.Label_TB_Help_Sub1.TabIndex = 0
        Me.Label_TB_Help_Sub1.Text = "_Hilfe"
        Me.Label_TB_Help_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_TB_Settings
        '
        Me.Panel_TB_Settings.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_Settings.Controls.Add(Me.Panel_TB_Settings_SubEnd)
        Me.Panel_TB_Settings.Controls.Add(Me.Panel_TB_Settings_Sub1)
        Me.Panel_TB_Settings.Location = New System.Drawing.Point(-1, 149)
        Me.Panel_TB_Settings.Name = "Panel_TB_Settings"
        Me.Panel_TB_Settings.Size = New System.Drawing.Size(1116, 80)
        Me.Panel_TB_Settings.TabIndex = 10
        '
        'Panel_TB_Settings_SubEnd
        '
        Me.Panel_TB_Settings_SubEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_Settings_SubEnd.Controls.Add(Me.Label_TB_Settings_SubEnd_Separator)
        Me.Panel_TB_Settings_SubEnd.Location = New System.Drawing.Point(1000, 0)
        Me.Panel_TB_Settings_SubEnd.Name = "Panel_TB_Settings_SubEnd"
        Me.Panel_TB_Settings_SubEnd.Size = New System.Drawing.Size(26, 80)
        Me.Panel_TB_Settings_SubEnd.TabIndex = 2
        '
        'Label_TB_Settings_SubEnd_Separator
        '
        Me.Label_TB_Settings_SubEnd_Separator.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Settings_SubEnd_Separator.Location = New System.Drawing.Point(4, 4)
        Me.Label_TB_Settings_SubEnd_Separator.Name = "Label_TB_Settings_SubEnd_Separator"
        Me.Label_TB_Settings_SubEnd_Separator.Size = New System.Drawing.Size(1, 76)
        Me.Label_TB_Settings_SubEnd_Separator.TabIndex = 3
        '
        'Panel_TB_Settings_Sub1
        '
        Me.Panel_TB_Settings_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_Settings_Sub1.Controls.Add(Me.Button_Settings_General)
        Me.Panel_TB_Settings_Sub1.Controls.Add(Me.Label_TB_Settings_Sub1)
        Me.Panel_TB_Settings_Sub1.Location = New System.Drawing.Point(0, 0)
        Me.Panel_TB_Settings_Sub1.Name = "Panel_TB_Settings_Sub1"
        Me.Panel_TB_Settings_Sub1.Size = New System.Drawing.Size(145, 80)
        Me.Panel_TB_Settings_Sub1.TabIndex = 0
        '
        'Label_TB_Settings_Sub1
        '
        Me.Label_TB_Settings_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_Settings_Sub1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Settings_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Label_TB_Settings_Sub1.Location = New System.Drawing.Point(4, 64)
        Me.Label_TB_Settings_Sub1.Name = "Label_TB_Settings_Sub1"
        Me.Label_TB_Settings_Sub1.Size = New System.Drawing.Size(119, 16)
        Me.Label_TB_Settings_Sub1.TabIndex = 0
        Me.Label_TB_Settings_Sub1.Text = "_Allgemein"
        Me.Label_TB_Settings_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_TB_MainCalc
        '
        Me.Panel_TB_MainCalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_MainCalc.Controls.Add(Me.Panel_TB_MainCalc_Sub3)
        Me.Panel_TB_MainCalc.Controls.Add(Me.Panel_TB_MainCalc_Sub2)
        Me.Panel_TB_MainCalc.Controls.Add(Me.Panel_TB_MainCalc_SubEnd)
        Me.Panel_TB_MainCalc.Controls.Add(Me.Panel_TB_MainCalc_Sub1)
        Me.Panel_TB_MainCalc.Location = New System.Drawing.Point(3, 63)
        Me.Panel_TB_MainCalc.Name = "Panel_TB_MainCalc"
        Me.Panel_TB_MainCalc.Size = New System.Drawing.Size(1248, 80)
        Me.Panel_TB_MainCalc.TabIndex = 9
        '
        'Panel_TB_MainCalc_Sub3
        '
        Me.Panel_TB_MainCalc_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_MainCalc_Sub3.Controls.Add(Me.Button_PrintProject)
        Me.Panel_TB_MainCalc_Sub3.Controls.Add(Me.Label_TB_MainCalc_Sub3_Separator)
        Me.Panel_TB_MainCalc_Sub3.Controls.Add(Me.Button_CopyProject)
        Me.Panel_TB_MainCalc_Sub3.Controls.Add(Me.Label_TB_MainCalc_Sub3)
        Me.Panel_TB_MainCalc_Sub3.Location = New System.Drawing.Point(980, 0)
        Me.Panel_TB_MainCalc_Sub3.Name = "Panel_TB_MainCalc_Sub3"
        Me.Panel_TB_MainCalc_Sub3.Size = New System.Drawing.Size(148, 80)
        Me.Panel_TB_MainCalc_Sub3.TabIndex = 7
        '
        'Label_TB_MainCalc_Sub3_Separator
        '
        Me.Label_TB_MainCalc_Sub3_Separator.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_MainCalc_Sub3_Separator.Location = New System.Drawing.Point(4, 4)
        Me.Label_TB_MainCalc_Sub3_Separator.Name = "Label_TB_MainCalc_Sub3_Separator"
        Me.Label_TB_MainCalc_Sub3_Separator.Size = New System.Drawing.Size(1, 76)
        Me.Label_TB_MainCalc_Sub3_Separator.TabIndex = 3
        '
        'Label_TB_MainCalc_Sub3
        '
        Me.Label_TB_MainCalc_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_MainCalc_Sub3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_MainCalc_Sub3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Label_TB_MainCalc_Sub3.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_MainCalc_Sub3.Name = "Label_TB_MainCalc_Sub3"
        Me.Label_TB_MainCalc_Sub3.Size = New System.Drawing.Size(126, 16)
        Me.Label_TB_MainCalc_Sub3.TabIndex = 1
        Me.Label_TB_MainCalc_Sub3.Text = "_Ergebnisse"
        Me.Label_TB_MainCalc_Sub3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_TB_MainCalc_Sub2
        '
        Me.Panel_TB_MainCalc_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_MainCalc_Sub2.Controls.Add(Me.Button_MainCalc_GZF)
        Me.Panel_TB_MainCalc_Sub2.Controls.Add(Me.Label_TB_MainCalc_Sub2_Separator)
        Me.Panel_TB_MainCalc_Sub2.Controls.Add(Me.Button_MainCalc_GS)
        Me.Panel_TB_MainCalc_Sub2.Controls.Add(Me.Label_TB_MainCalc_Sub2)
        Me.Panel_TB_MainCalc_Sub2.Location = New System.Drawing.Point(700, 0)
        Me.Panel_TB_MainCalc_Sub2.Name = "Panel_TB_MainCalc_Sub2"
        Me.Panel_TB_MainCalc_Sub2.Size = New System.Drawing.Size(256, 80)
        Me.Panel_TB_MainCalc_Sub2.TabIndex = 6
        '
        'Label_TB_MainCalc_Sub2_Separator
        '
        Me.Label_TB_MainCalc_Sub2_Separator.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_MainCalc_Sub2_Separator.Location = New System.Drawing.Point(4, 4)
        Me.Label_TB_MainCalc_Sub2_Separator.Name = "Label_TB_MainCalc_Sub2_Separator"
        Me.Label_TB_MainCalc_Sub2_Separator.Size = New System.Drawing.Size(1, 76)
        Me.Label_TB_MainCalc_Sub2_Separator.TabIndex = 3
        '
        'Label_TB_MainCalc_Sub2
        '
        Me.Label_TB_MainCalc_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_MainCalc_Sub2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_MainCalc_Sub2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Label_TB_MainCalc_Sub2.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_MainCalc_Sub2.Name = "Label_TB_MainCalc_Sub2"
        Me.Label_TB_MainCalc_Sub2.Size = New System.Drawing.Size(235, 16)
        Me.Label_TB_MainCalc_Sub2.TabIndex = 1
        Me.Label_TB_MainCalc_Sub2.Text = "_Harmonische Maße"
        Me.Label_TB_MainCalc_Sub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_TB_MainCalc_SubEnd
        '
        Me.Panel_TB_MainCalc_SubEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_MainCalc_SubEnd.Controls.Add(Me.Label_TB_MainCalc_SubEnd_Separator)
        Me.Panel_TB_MainCalc_SubEnd.Location = New System.Drawing.Point(1150, 0)
        Me.Panel_TB_MainCalc_SubEnd.Name = "Panel_TB_MainCalc_SubEnd"
        Me.Panel_TB_MainCalc_SubEnd.Size = New System.Drawing.Size(26, 80)
        Me.Panel_TB_MainCalc_SubEnd.TabIndex = 2
        '
        'Label_TB_MainCalc_SubEnd_Separator
        '
        Me.Label_TB_MainCalc_SubEnd_Separator.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_MainCalc_SubEnd_Separator.Location = New System.Drawing.Point(4, 4)
        Me.Label_TB_MainCalc_SubEnd_Separator.Name = "Label_TB_MainCalc_SubEnd_Separator"
        Me.Label_TB_MainCalc_SubEnd_Separator.Size = New System.Drawing.Size(1, 76)
        Me.Label_TB_MainCalc_SubEnd_Separator.TabIndex = 3
        '
        'Panel_TB_MainCalc_Sub1
        '
        Me.Panel_TB_MainCalc_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_TB_MainCalc_Sub1.Controls.Add(Me.Button_MainCalc_6)
        Me.Panel_TB_MainCalc_Sub1.Controls.Add(Me.Button_MainCalc_5)
        Me.Panel_TB_MainCalc_Sub1.Controls.Add(Me.Button_MainCalc_4)
        Me.Panel_TB_MainCalc_Sub1.Controls.Add(Me.Button_MainCalc_3)
        Me.Panel_TB_MainCalc_Sub1.Controls.Add(Me.Button_MainCalc_2)
        Me.Panel_TB_MainCalc_Sub1.Controls.Add(Me.Button_MainCalc_1)
        Me.Panel_TB_MainCalc_Sub1.Controls.Add(Me.Label_TB_MainCalc_Sub1)
        Me.Panel_TB_MainCalc_Sub1.Location = New System.Drawing.Point(0, 0)
        Me.Panel_TB_MainCalc_Sub1.Name = "Panel_TB_MainCalc_Sub1"
        Me.Panel_TB_MainCalc_Sub1.Size = New System.Drawing.Size(683, 80)
        Me.Panel_TB_MainCalc_Sub1.TabIndex = 0
        '
        'Label_TB_MainCalc_Sub1
        '
        Me.Label_TB_MainCalc_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.Label_TB_MainCalc_Sub1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_MainCalc_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Label_TB_MainCalc_Sub1.Location = New System.Drawing.Point(4, 64)
        Me.Label_TB_MainCalc_Sub1.Name = "Label_TB_MainCalc_Sub1"
        Me.Label_TB_MainCalc_Sub1.Size = New System.Drawing.Size(664, 16)
        Me.Label_TB_MainCalc_Sub1.TabIndex = 0
        Me.Label_TB_MainCalc_Sub1.Text = "_Berechnungsvarianten"
        Me.Label_TB_MainCalc_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Dec
        '
        Me.Panel_Dec.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Dec.Controls.Add(Me.lbl_Dec)
        Me.Panel_Dec.Controls.Add(Me.btn_Dec_Minus)
        Me.Panel_Dec.Controls.Add(Me.btn_Dec_Plus)
        Me.Panel_Dec.Location = New System.Drawing.Point(9, 11)
        Me.Panel_Dec.Name = "Panel_Dec"
        Me.Panel_Dec.Size = New System.Drawing.Size(90, 28)
        Me.Panel_Dec.TabIndex = 47
        '
        'Panel_Main
        '
        Me.Panel_Main.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.Panel_Main.Controls.Add(Me.Panel_Result_GFX)
        Me.Panel_Main.Controls.Add(Me.Panel_Results)
        Me.Panel_Main.Controls.Add(Me.Panel_Input)
        Me.Panel_Main.Location = New System.Drawing.Point(3, 318)
        Me.Panel_Main.Name = "Panel_Main"
        Me.Panel_Main.Size = New System.Drawing.Size(1045, 502)
        Me.Panel_Main.TabIndex = 12
        '
        'Panel_Result_GFX
        '
        Me.Panel_Result_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.Panel_Result_GFX.Controls.Add(Me.Label_Head_Result_GFX)
        Me.Panel_Result_GFX.Controls.Add(Me.PictureBox_Result_GFX)
        Me.Panel_Result_GFX.Location = New System.Drawing.Point(569, 6)
        Me.Panel_Result_GFX.Name = "Panel_Result_GFX"
        Me.Panel_Result_GFX.Size = New System.Drawing.Size(470, 490)
        Me.Panel_Result_GFX.TabIndex = 2
        '
        'Label_Head_Result_GFX
        '
        Me.Label_Head_Result_GFX.AutoSize = True
        Me.Label_Head_Result_GFX.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Result_GFX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Result_GFX.Location = New System.Drawing.Point(6, 6)
        Me.Label_Head_Result_GFX.Name = "Label_Head_Result_GFX"
        Me.Label_Head_Result_GFX.Size = New System.Drawing.Size(187, 19)
        Me.Label_Head_Result_GFX.TabIndex = 100
        Me.Label_Head_Result_GFX.Text = "_Ergebnis Vorschau-Grafik"
        '
        'Panel_Results
        '
        Me.Panel_Results.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.Panel_Results.Controls.Add(Me.Label_Head_Results)
        Me.Panel_Results.Controls.Add(Me.DGV_Results)
        Me.Panel_Results.Location = New System.Drawing.Point(6, 274)
        Me.Panel_Results.Name = "Panel_Results"
        Me.Panel_Results.Size = New System.Drawing.Size(557, 222)
        Me.Panel_Results.TabIndex = 1
        '
        'Label_Head_Results
        '
        Me.Label_Head_Results.AutoSize = True
        Me.Label_Head_Results.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Results.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Results.Location = New System.Drawing.Point(6, 6)
        Me.Label_Head_Results.Name = "Label_Head_Results"
        Me.Label_Head_Results.Size = New System.Drawing.Size(89, 19)
        Me.Label_Head_Results.TabIndex = 99
        Me.Label_Head_Results.Text = "_Ergebnisse"
        '
        'DGV_Results
        '
        Me.DGV_Results.AllowUserToAddRows = False
        Me.DGV_Results.AllowUserToDeleteRows = False
        Me.DGV_Results.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DGV_Results.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_Results.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGV_Results.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DGV_Results.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Results.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_Results.ColumnHeadersHeight = 32
        Me.DGV_Results.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Results.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_Results.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV_Results.EnableHeadersVisualStyles = False
        Me.DGV_Results.GridColor = System.Drawing.Color.White
        Me.DGV_Results.Location = New System.Drawing.Point(10, 30)
        Me.DGV_Results.MultiSelect = False
        Me.DGV_Results.Name = "DGV_Results"
        Me.DGV_Results.ReadOnly = True
        Me.DGV_Results.RowHeadersVisible = False
        Me.DGV_Results.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Results.ShowCellErrors = False
        Me.DGV_Results.ShowCellToolTips = False
        Me.DGV_Results.ShowEditingIcon = False
        Me.DGV_Results.ShowRowErrors = False
        Me.DGV_Results.Size = New System.Drawing.Size(537, 182)
        Me.DGV_Results.TabIndex = 3
        '
        'Panel_Input
        '
        Me.Panel_Input.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.Panel_Input.Controls.Add(Me.Panel_ButtonBar)
        Me.Panel_Input.Controls.Add(Me.Panel_GFX_Input)
        Me.Panel_Input.Controls.Add(Me.Panel_Input8)
        Me.Panel_Input.Controls.Add(Me.Panel_Input7)
        Me.Panel_Input.Controls.Add(Me.Panel_Input6)
        Me.Panel_Input.Controls.Add(Me.Panel_Input5)
        Me.Panel_Input.Controls.Add(Me.Panel_Input4)
        Me.Panel_Input.Controls.Add(Me.Panel_Input3)
        Me.Panel_Input.Controls.Add(Me.Panel_Input2)
        Me.Panel_Input.Controls.Add(Me.Label_Head_Input)
        Me.Panel_Input.Controls.Add(Me.Panel_Input1)
        Me.Panel_Input.Location = New System.Drawing.Point(6, 6)
        Me.Panel_Input.Name = "Panel_Input"
        Me.Panel_Input.Size = New System.Drawing.Size(557, 262)
        Me.Panel_Input.TabIndex = 0
        '
        'Panel_ButtonBar
        '
        Me.Panel_ButtonBar.Controls.Add(Me.Button_Calc)
        Me.Panel_ButtonBar.Controls.Add(Me.Panel_Dec)
        Me.Panel_ButtonBar.Controls.Add(Me.Button_XCalc)
        Me.Panel_ButtonBar.Location = New System.Drawing.Point(0, 214)
        Me.Panel_ButtonBar.Name = "Panel_ButtonBar"
        Me.Panel_ButtonBar.Size = New System.Drawing.Size(325, 45)
        Me.Panel_ButtonBar.TabIndex = 107
        '
        'Label_Head_Input
        '
        Me.Label_Head_Input.AutoSize = True
        Me.Label_Head_Input.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Input.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Input.Location = New System.Drawing.Point(6, 6)
        Me.Label_Head_Input.Name = "Label_Head_Input"
        Me.Label_Head_Input.Size = New System.Drawing.Size(111, 19)
        Me.Label_Head_Input.TabIndex = 98
        Me.Label_Head_Input.Text = "_Eingabewerte"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar1.Location = New System.Drawing.Point(742, 6)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(120, 12)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 0
        Me.ProgressBar1.Visible = False
        '
        'Panel_SB
        '
        Me.Panel_SB.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Panel_SB.Controls.Add(Me.Label_SB_ResultCount)
        Me.Panel_SB.Controls.Add(Me.Label_SB_Stopwatch)
        Me.Panel_SB.Controls.Add(Me.PictureBox_TrafficLight)
        Me.Panel_SB.Controls.Add(Me.Label_SB_CalcMode)
        Me.Panel_SB.Controls.Add(Me.Label_SB_DateTime)
        Me.Panel_SB.Controls.Add(Me.ProgressBar1)
        Me.Panel_SB.Location = New System.Drawing.Point(0, 828)
        Me.Panel_SB.Name = "Panel_SB"
        Me.Panel_SB.Size = New System.Drawing.Size(1051, 24)
        Me.Panel_SB.TabIndex = 13
        '
        'Label_SB_ResultCount
        '
        Me.Label_SB_ResultCount.AutoSize = True
        Me.Label_SB_ResultCount.BackColor = System.Drawing.Color.Transparent
        Me.Label_SB_ResultCount.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SB_ResultCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label_SB_ResultCount.Location = New System.Drawing.Point(359, 4)
        Me.Label_SB_ResultCount.Name = "Label_SB_ResultCount"
        Me.Label_SB_ResultCount.Size = New System.Drawing.Size(163, 15)
        Me.Label_SB_ResultCount.TabIndex = 24
        Me.Label_SB_ResultCount.Text = "|  _Lösungsvarianten: 12345"
        Me.Label_SB_ResultCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_SB_Stopwatch
        '
        Me.Label_SB_Stopwatch.AutoSize = True
        Me.Label_SB_Stopwatch.BackColor = System.Drawing.Color.Transparent
        Me.Label_SB_Stopwatch.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SB_Stopwatch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label_SB_Stopwatch.Location = New System.Drawing.Point(540, 4)
        Me.Label_SB_Stopwatch.Name = "Label_SB_Stopwatch"
        Me.Label_SB_Stopwatch.Size = New System.Drawing.Size(198, 15)
        Me.Label_SB_Stopwatch.TabIndex = 23
        Me.Label_SB_Stopwatch.Text = "|  _Berechnung läuft - bitte warten!"
        Me.Label_SB_Stopwatch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_SB_CalcMode
        '
        Me.Label_SB_CalcMode.AutoSize = True
        Me.Label_SB_CalcMode.BackColor = System.Drawing.Color.Transparent
        Me.Label_SB_CalcMode.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SB_CalcMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label_SB_CalcMode.Location = New System.Drawing.Point(1, 4)
        Me.Label_SB_CalcMode.Name = "Label_SB_CalcMode"
        Me.Label_SB_CalcMode.Size = New System.Drawing.Size(333, 15)
        Me.Label_SB_CalcMode.TabIndex = 1
        Me.Label_SB_CalcMode.Text = "|  _Modus:  Rasterfeldberechnung im Rechteck mit Objekten"
        Me.Label_SB_CalcMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_SB_DateTime
        '
        Me.Label_SB_DateTime.AutoSize = True
        Me.Label_SB_DateTime.BackColor = System.Drawing.Color.Transparent
        Me.Label_SB_DateTime.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SB_DateTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label_SB_DateTime.Location = New System.Drawing.Point(886, 4)
        Me.Label_SB_DateTime.Name = "Label_SB_DateTime"
        Me.Label_SB_DateTime.Size = New System.Drawing.Size(162, 15)
        Me.Label_SB_DateTime.TabIndex = 0
        Me.Label_SB_DateTime.Text = "│  23.12.2015  │  24:00:59  │"
        Me.Label_SB_DateTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ToolTip_Label_W
        '
        Me.ToolTip_Label_W.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ToolTip_Label_W.ForeColor = System.Drawing.Color.Gainsboro
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.Gainsboro
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 400
        '
        'PictureBox_TrafficLight
        '
        Me.PictureBox_TrafficLight.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_TrafficLight.Image = My.Resources.Resources.trafficlight_green
        Me.PictureBox_TrafficLight.Location = New System.Drawing.Point(870, 3)
        Me.PictureBox_TrafficLight.Name = "PictureBox_TrafficLight"
        Me.PictureBox_TrafficLight.Size = New System.Drawing.Size(14, 19)
        Me.PictureBox_TrafficLight.TabIndex = 22
        Me.PictureBox_TrafficLight.TabStop = False
        '
        'PictureBox_Result_GFX
        '
        Me.PictureBox_Result_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PictureBox_Result_GFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Result_GFX.Location = New System.Drawing.Point(10, 30)
        Me.PictureBox_Result_GFX.Name = "PictureBox_Result_GFX"
        Me.PictureBox_Result_GFX.Size = New System.Drawing.Size(450, 450)
        Me.PictureBox_Result_GFX.TabIndex = 2
        Me.PictureBox_Result_GFX.TabStop = False
        '
        'Button_Calc
        '
        Me.Button_Calc.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Calc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Calc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Calc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Calc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Calc.ForeColor = System.Drawing.Color.Black
        Me.Button_Calc.Image = My.Resources.Resources.calc_16
        Me.Button_Calc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Calc.Location = New System.Drawing.Point(195, 12)
        Me.Button_Calc.Name = "Button_Calc"
        Me.Button_Calc.Size = New System.Drawing.Size(120, 26)
        Me.Button_Calc.TabIndex = 44
        Me.Button_Calc.TabStop = False
        Me.Button_Calc.Text = "_Berechnung"
        Me.Button_Calc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Calc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Calc.UseVisualStyleBackColor = False
        '
        'lbl_Dec
        '
        Me.lbl_Dec.BackColor = System.Drawing.Color.DarkOrange
        Me.lbl_Dec.ForeColor = System.Drawing.Color.Black
        Me.lbl_Dec.Image = My.Resources.Resources.deccounter_26
        Me.lbl_Dec.Location = New System.Drawing.Point(61, 1)
        Me.lbl_Dec.Name = "lbl_Dec"
        Me.lbl_Dec.Size = New System.Drawing.Size(26, 26)
        Me.lbl_Dec.TabIndex = 47
        Me.lbl_Dec.Text = "0"
        Me.lbl_Dec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Dec_Minus
        '
        Me.btn_Dec_Minus.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.btn_Dec_Minus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btn_Dec_Minus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_Dec_Minus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_Dec_Minus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Dec_Minus.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Dec_Minus.ForeColor = System.Drawing.Color.Black
        Me.btn_Dec_Minus.Image = My.Resources.Resources.decminus_24
        Me.btn_Dec_Minus.Location = New System.Drawing.Point(31, 1)
        Me.btn_Dec_Minus.Name = "btn_Dec_Minus"
        Me.btn_Dec_Minus.Size = New System.Drawing.Size(26, 26)
        Me.btn_Dec_Minus.TabIndex = 46
        Me.btn_Dec_Minus.TabStop = False
        Me.btn_Dec_Minus.UseVisualStyleBackColor = False
        '
        'btn_Dec_Plus
        '
        Me.btn_Dec_Plus.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.btn_Dec_Plus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btn_Dec_Plus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_Dec_Plus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.btn_Dec_Plus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Dec_Plus.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Dec_Plus.ForeColor = System.Drawing.Color.Black
        Me.btn_Dec_Plus.Image = My.Resources.Resources.decplus_24
        Me.btn_Dec_Plus.Location = New System.Drawing.Point(1, 1)
        Me.btn_Dec_Plus.Name = "btn_Dec_Plus"
        Me.btn_Dec_Plus.Size = New System.Drawing.Size(26, 26)
        Me.btn_Dec_Plus.TabIndex = 45
        Me.btn_Dec_Plus.TabStop = False
        Me.btn_Dec_Plus.UseVisualStyleBackColor = False
        '
        'Button_XCalc
        '
        Me.Button_XCalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_XCalc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_XCalc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_XCalc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_XCalc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XCalc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_XCalc.ForeColor = System.Drawing.Color.Black
        Me.Button_XCalc.Image = My.Resources.Resources.cancel_16
        Me.Button_XCalc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_XCalc.Location = New System.Drawing.Point(10, 12)
        Me.Button_XCalc.Name = "Button_XCalc"
        Me.Button_XCalc.Size = New System.Drawing.Size(175, 26)
        Me.Button_XCalc.TabIndex = 45
        Me.Button_XCalc.TabStop = False
        Me.Button_XCalc.Text = "_Berechnung abbrechen"
        Me.Button_XCalc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_XCalc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_XCalc.UseVisualStyleBackColor = False
        '
        'Panel_GFX_Input
        '
        Me.Panel_GFX_Input.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel_GFX_Input.BackgroundImage = My.Resources.Resources.sytedex07_220x220
        Me.Panel_GFX_Input.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_GFX_Input.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_GFX_Input.Location = New System.Drawing.Point(325, 30)
        Me.Panel_GFX_Input.Name = "Panel_GFX_Input"
        Me.Panel_GFX_Input.Size = New System.Drawing.Size(222, 222)
        Me.Panel_GFX_Input.TabIndex = 106
        '
        'Panel_Input8
        '
        Me.Panel_Input8.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input8.Controls.Add(Me.TextBox_Input8)
        Me.Panel_Input8.Controls.Add(Me.Label_Input8)
        Me.Panel_Input8.Location = New System.Drawing.Point(10, 191)
        Me.Panel_Input8.Name = "Panel_Input8"
        Me.Panel_Input8.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input8.TabIndex = 105
        '
        'TextBox_Input8
        '
        Me.TextBox_Input8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input8.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input8.Location = New System.Drawing.Point(185, 1)
        Me.TextBox_Input8.MaxLength = 255
        Me.TextBox_Input8.Name = "TextBox_Input8"
        Me.TextBox_Input8.ShortcutsEnabled = False
        Me.TextBox_Input8.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_Input8.TabIndex = 4
        Me.TextBox_Input8.Text = "0"
        Me.TextBox_Input8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Input8
        '
        Me.Label_Input8.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input8.ForeColor = System.Drawing.Color.Black
        Me.Label_Input8.Location = New System.Drawing.Point(5, 2)
        Me.Label_Input8.Name = "Label_Input8"
        Me.Label_Input8.Size = New System.Drawing.Size(180, 18)
        Me.Label_Input8.TabIndex = 0
        Me.Label_Input8.Text = "_Gesamtlänge L-8:"
        Me.Label_Input8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input7
        '
        Me.Panel_Input7.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input7.Controls.Add(Me.TextBox_Input7)
        Me.Panel_Input7.Controls.Add(Me.Label_Input7)
        Me.Panel_Input7.Location = New System.Drawing.Point(10, 168)
        Me.Panel_Input7.Name = "Panel_Input7"
        Me.Panel_Input7.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input7.TabIndex = 104
        '
        'TextBox_Input7
        '
        Me.TextBox_Input7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input7.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input7.Location = New System.Drawing.Point(185, 1)
        Me.TextBox_Input7.MaxLength = 255
        Me.TextBox_Input7.Name = "TextBox_Input7"
        Me.TextBox_Input7.ShortcutsEnabled = False
        Me.TextBox_Input7.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_Input7.TabIndex = 4
        Me.TextBox_Input7.Text = "0"
        Me.TextBox_Input7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Input7
        '
        Me.Label_Input7.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input7.ForeColor = System.Drawing.Color.Black
        Me.Label_Input7.Location = New System.Drawing.Point(5, 2)
        Me.Label_Input7.Name = "Label_Input7"
        Me.Label_Input7.Size = New System.Drawing.Size(180, 18)
        Me.Label_Input7.TabIndex = 0
        Me.Label_Input7.Text = "_Gesamtlänge L-7:"
        Me.Label_Input7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input6
        '
        Me.Panel_Input6.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input6.Controls.Add(Me.TextBox_Input6)
        Me.Panel_Input6.Controls.Add(Me.Label_Input6)
        Me.Panel_Input6.Location = New System.Drawing.Point(10, 145)
        Me.Panel_Input6.Name = "Panel_Input6"
        Me.Panel_Input6.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input6.TabIndex = 103
        '
        'TextBox_Input6
        '
        Me.TextBox_Input6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input6.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input6.Location = New System.Drawing.Point(185, 1)
        Me.TextBox_Input6.MaxLength = 255
        Me.TextBox_Input6.Name = "TextBox_Input6"
        Me.TextBox_Input6.ShortcutsEnabled = False
        Me.TextBox_Input6.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_Input6.TabIndex = 4
        Me.TextBox_Input6.Text = "0"
        Me.TextBox_Input6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Input6
        '
        Me.Label_Input6.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input6.ForeColor = System.Drawing.Color.Black
        Me.Label_Input6.Location = New System.Drawing.Point(5, 2)
        Me.Label_Input6.Name = "Label_Input6"
        Me.Label_Input6.Size = New System.Drawing.Size(180, 18)
        Me.Label_Input6.TabIndex = 0
        Me.Label_Input6.Text = "_Gesamtlänge L-6:"
        Me.Label_Input6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input5
        '
        Me.Panel_Input5.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input5.Controls.Add(Me.TextBox_Input5)
        Me.Panel_Input5.Controls.Add(Me.Label_Input5)
        Me.Panel_Input5.Location = New System.Drawing.Point(10, 122)
        Me.Panel_Input5.Name = "Panel_Input5"
        Me.Panel_Input5.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input5.TabIndex = 102
        '
        'TextBox_Input5
        '
        Me.TextBox_Input5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input5.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input5.Location = New System.Drawing.Point(185, 1)
        Me.TextBox_Input5.MaxLength = 255
        Me.TextBox_Input5.Name = "TextBox_Input5"
        Me.TextBox_Input5.ShortcutsEnabled = False
        Me.TextBox_Input5.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_Input5.TabIndex = 4
        Me.TextBox_Input5.Text = "0"
        Me.TextBox_Input5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Input5
        '
        Me.Label_Input5.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input5.ForeColor = System.Drawing.Color.Black
        Me.Label_Input5.Location = New System.Drawing.Point(5, 2)
        Me.Label_Input5.Name = "Label_Input5"
        Me.Label_Input5.Size = New System.Drawing.Size(180, 18)
        Me.Label_Input5.TabIndex = 0
        Me.Label_Input5.Text = "_Gesamtlänge L-5:"
        Me.Label_Input5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input4
        '
        Me.Panel_Input4.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input4.Controls.Add(Me.TextBox_Input4)
        Me.Panel_Input4.Controls.Add(Me.Label_Input4)
        Me.Panel_Input4.Location = New System.Drawing.Point(10, 99)
        Me.Panel_Input4.Name = "Panel_Input4"
        Me.Panel_Input4.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input4.TabIndex = 101
        '
        'TextBox_Input4
        '
        Me.TextBox_Input4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input4.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input4.Location = New System.Drawing.Point(185, 1)
        Me.TextBox_Input4.MaxLength = 255
        Me.TextBox_Input4.Name = "TextBox_Input4"
        Me.TextBox_Input4.ShortcutsEnabled = False
        Me.TextBox_Input4.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_Input4.TabIndex = 4
        Me.TextBox_Input4.Text = "0"
        Me.TextBox_Input4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Input4
        '
        Me.Label_Input4.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input4.ForeColor = System.Drawing.Color.Black
        Me.Label_Input4.Location = New System.Drawing.Point(5, 2)
        Me.Label_Input4.Name = "Label_Input4"
        Me.Label_Input4.Size = New System.Drawing.Size(180, 18)
        Me.Label_Input4.TabIndex = 0
        Me.Label_Input4.Text = "_Gesamtlänge L-4:"
        Me.Label_Input4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input3
        '
        Me.Panel_Input3.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input3.Controls.Add(Me.TextBox_Input3)
        Me.Panel_Input3.Controls.Add(Me.Label_Input3)
        Me.Panel_Input3.Location = New System.Drawing.Point(10, 76)
        Me.Panel_Input3.Name = "Panel_Input3"
        Me.Panel_Input3.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input3.TabIndex = 100
        '
        'TextBox_Input3
        '
        Me.TextBox_Input3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input3.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input3.Location = New System.Drawing.Point(185, 1)
        Me.TextBox_Input3.MaxLength = 255
        Me.TextBox_Input3.Name = "TextBox_Input3"
        Me.TextBox_Input3.ShortcutsEnabled = False
        Me.TextBox_Input3.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_Input3.TabIndex = 4
        Me.TextBox_Input3.Text = "0"
        Me.TextBox_Input3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Input3
        '
        Me.Label_Input3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input3.ForeColor = System.Drawing.Color.Black
        Me.Label_Input3.Location = New System.Drawing.Point(5, 2)
        Me.Label_Input3.Name = "Label_Input3"
        Me.Label_Input3.Size = New System.Drawing.Size(180, 18)
        Me.Label_Input3.TabIndex = 0
        Me.Label_Input3.Text = "_Gesamtlänge L-3:"
        Me.Label_Input3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input2
        '
        Me.Panel_Input2.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input2.Controls.Add(Me.TextBox_Input2)
        Me.Panel_Input2.Controls.Add(Me.Label_Input2)
        Me.Panel_Input2.Location = New System.Drawing.Point(10, 53)
        Me.Panel_Input2.Name = "Panel_Input2"
        Me.Panel_Input2.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input2.TabIndex = 99
        '
        'TextBox_Input2
        '
        Me.TextBox_Input2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input2.Location = New System.Drawing.Point(185, 1)
        Me.TextBox_Input2.MaxLength = 255
        Me.TextBox_Input2.Name = "TextBox_Input2"
        Me.TextBox_Input2.ShortcutsEnabled = False
        Me.TextBox_Input2.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_Input2.TabIndex = 4
        Me.TextBox_Input2.Text = "0"
        Me.TextBox_Input2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Input2
        '
        Me.Label_Input2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input2.ForeColor = System.Drawing.Color.Black
        Me.Label_Input2.Location = New System.Drawing.Point(5, 2)
        Me.Label_Input2.Name = "Label_Input2"
        Me.Label_Input2.Size = New System.Drawing.Size(180, 18)
        Me.Label_Input2.TabIndex = 0
        Me.Label_Input2.Text = "_Gesamtlänge L-2:"
        Me.Label_Input2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Input1
        '
        Me.Panel_Input1.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Input1.Controls.Add(Me.TextBox_Input1)
        Me.Panel_Input1.Controls.Add(Me.Label_Input1)
        Me.Panel_Input1.Location = New System.Drawing.Point(10, 30)
        Me.Panel_Input1.Name = "Panel_Input1"
        Me.Panel_Input1.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Input1.TabIndex = 96
        '
        'TextBox_Input1
        '
        Me.TextBox_Input1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Input1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Input1.Location = New System.Drawing.Point(185, 1)
        Me.TextBox_Input1.MaxLength = 255
        Me.TextBox_Input1.Name = "TextBox_Input1"
        Me.TextBox_Input1.ShortcutsEnabled = False
        Me.TextBox_Input1.Size = New System.Drawing.Size(116, 20)
        Me.TextBox_Input1.TabIndex = 4
        Me.TextBox_Input1.Text = "0"
        Me.TextBox_Input1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Input1
        '
        Me.Label_Input1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Input1.ForeColor = System.Drawing.Color.Black
        Me.Label_Input1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Input1.Name = "Label_Input1"
        Me.Label_Input1.Size = New System.Drawing.Size(180, 18)
        Me.Label_Input1.TabIndex = 0
        Me.Label_Input1.Text = "_Gesamtlänge L-1:"
        Me.Label_Input1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Help_About_SYTEDEX
        '
        Me.Button_Help_About_SYTEDEX.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Help_About_SYTEDEX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Help_About_SYTEDEX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Help_About_SYTEDEX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Help_About_SYTEDEX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Help_About_SYTEDEX.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help_About_SYTEDEX.ForeColor = System.Drawing.Color.Black
        Me.Button_Help_About_SYTEDEX.Image = My.Resources.Resources.info_gs_32
        Me.Button_Help_About_SYTEDEX.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Help_About_SYTEDEX.Location = New System.Drawing.Point(100, 6)
        Me.Button_Help_About_SYTEDEX.Name = "Button_Help_About_SYTEDEX"
        Me.Button_Help_About_SYTEDEX.Size = New System.Drawing.Size(86, 56)
        Me.Button_Help_About_SYTEDEX.TabIndex = 4
        Me.Button_Help_About_SYTEDEX.TabStop = False
        Me.Button_Help_About_SYTEDEX.Text = "_Über SYTEDEX"
        Me.Button_Help_About_SYTEDEX.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Help_About_SYTEDEX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Help_About_SYTEDEX.UseVisualStyleBackColor = False
        '
        'Button_Help_Intro
        '
        Me.Button_Help_Intro.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Help_Intro.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Help_Intro.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Help_Intro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Help_Intro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Help_Intro.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help_Intro.ForeColor = System.Drawing.Color.Black
        Me.Button_Help_Intro.Image = My.Resources.Resources.intro_32
        Me.Button_Help_Intro.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Help_Intro.Location = New System.Drawing.Point(10, 6)
        Me.Button_Help_Intro.Name = "Button_Help_Intro"
        Me.Button_Help_Intro.Size = New System.Drawing.Size(86, 56)
        Me.Button_Help_Intro.TabIndex = 2
        Me.Button_Help_Intro.TabStop = False
        Me.Button_Help_Intro.Text = "_Intro"
        Me.Button_Help_Intro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Help_Intro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Help_Intro.UseVisualStyleBackColor = False
        '
        'Button_Help_Mail_lormelin
        '
        Me.Button_Help_Mail_lormelin.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Help_Mail_lormelin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Help_Mail_lormelin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Help_Mail_lormelin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Help_Mail_lormelin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Help_Mail_lormelin.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help_Mail_lormelin.ForeColor = System.Drawing.Color.Black
        Me.Button_Help_Mail_lormelin.Image = My.Resources.Resources.email_32
        Me.Button_Help_Mail_lormelin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Help_Mail_lormelin.Location = New System.Drawing.Point(190, 6)
        Me.Button_Help_Mail_lormelin.Name = "Button_Help_Mail_lormelin"
        Me.Button_Help_Mail_lormelin.Size = New System.Drawing.Size(86, 56)
        Me.Button_Help_Mail_lormelin.TabIndex = 5
        Me.Button_Help_Mail_lormelin.TabStop = False
        Me.Button_Help_Mail_lormelin.Text = "_e-mail"
        Me.Button_Help_Mail_lormelin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Help_Mail_lormelin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Help_Mail_lormelin.UseVisualStyleBackColor = False
        '
        'Button_Help_HP_lormelin
        '
        Me.Button_Help_HP_lormelin.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Help_HP_lormelin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Help_HP_lormelin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Help_HP_lormelin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Help_HP_lormelin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Help_HP_lormelin.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help_HP_lormelin.ForeColor = System.Drawing.Color.Black
        Me.Button_Help_HP_lormelin.Image = My.Resources.Resources.lormelin_home_32
        Me.Button_Help_HP_lormelin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Help_HP_lormelin.Location = New System.Drawing.Point(100, 6)
        Me.Button_Help_HP_lormelin.Name = "Button_Help_HP_lormelin"
        Me.Button_Help_HP_lormelin.Size = New System.Drawing.Size(86, 56)
        Me.Button_Help_HP_lormelin.TabIndex = 4
        Me.Button_Help_HP_lormelin.TabStop = False
        Me.Button_Help_HP_lormelin.Text = "_lormelin.de"
        Me.Button_Help_HP_lormelin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Help_HP_lormelin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Help_HP_lormelin.UseVisualStyleBackColor = False
        '
        'Button_Help_UpdateCheck
        '
        Me.Button_Help_UpdateCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Help_UpdateCheck.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Help_UpdateCheck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Help_UpdateCheck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Help_UpdateCheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Help_UpdateCheck.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help_UpdateCheck.ForeColor = System.Drawing.Color.Black
        Me.Button_Help_UpdateCheck.Image = My.Resources.Resources.update_32
        Me.Button_Help_UpdateCheck.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Help_UpdateCheck.Location = New System.Drawing.Point(10, 6)
        Me.Button_Help_UpdateCheck.Name = "Button_Help_UpdateCheck"
        Me.Button_Help_UpdateCheck.Size = New System.Drawing.Size(86, 56)
        Me.Button_Help_UpdateCheck.TabIndex = 2
        Me.Button_Help_UpdateCheck.TabStop = False
        Me.Button_Help_UpdateCheck.Text = "_Update"
        Me.Button_Help_UpdateCheck.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Help_UpdateCheck.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Help_UpdateCheck.UseVisualStyleBackColor = False
        '
        'Button_Help_OrderAssistant
        '
        Me.Button_Help_OrderAssistant.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Help_OrderAssistant.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Help_OrderAssistant.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Help_OrderAssistant.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Help_OrderAssistant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Help_OrderAssistant.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help_OrderAssistant.ForeColor = System.Drawing.Color.Black
        Me.Button_Help_OrderAssistant.Image = My.Resources.Resources.orderassistant_16
        Me.Button_Help_OrderAssistant.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Help_OrderAssistant.Location = New System.Drawing.Point(10, 36)
        Me.Button_Help_OrderAssistant.Name = "Button_Help_OrderAssistant"
        Me.Button_Help_OrderAssistant.Size = New System.Drawing.Size(146, 26)
        Me.Button_Help_OrderAssistant.TabIndex = 9
        Me.Button_Help_OrderAssistant.TabStop = False
        Me.Button_Help_OrderAssistant.Text = "_Bestellassistent"
        Me.Button_Help_OrderAssistant.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Help_OrderAssistant.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Help_OrderAssistant.UseVisualStyleBackColor = False
        '
        'Button_Help_EULA
        '
        Me.Button_Help_EULA.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Help_EULA.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Help_EULA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Help_EULA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Help_EULA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Help_EULA.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help_EULA.ForeColor = System.Drawing.Color.Black
        Me.Button_Help_EULA.Image = My.Resources.Resources.licensefile_16
        Me.Button_Help_EULA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Help_EULA.Location = New System.Drawing.Point(10, 6)
        Me.Button_Help_EULA.Name = "Button_Help_EULA"
        Me.Button_Help_EULA.Size = New System.Drawing.Size(146, 26)
        Me.Button_Help_EULA.TabIndex = 8
        Me.Button_Help_EULA.TabStop = False
        Me.Button_Help_EULA.Text = "_Lizenzvereinbarung"
        Me.Button_Help_EULA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Help_EULA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Help_EULA.UseVisualStyleBackColor = False
        '
        'Button_Help_Activate
        '
        Me.Button_Help_Activate.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Help_Activate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Help_Activate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Help_Activate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Help_Activate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Help_Activate.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help_Activate.ForeColor = System.Drawing.Color.Black
        Me.Button_Help_Activate.Image = My.Resources.Resources.activate_32
        Me.Button_Help_Activate.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Help_Activate.Location = New System.Drawing.Point(160, 6)
        Me.Button_Help_Activate.Name = "Button_Help_Activate"
        Me.Button_Help_Activate.Size = New System.Drawing.Size(86, 56)
        Me.Button_Help_Activate.TabIndex = 2
        Me.Button_Help_Activate.TabStop = False
        Me.Button_Help_Activate.Text = "_Aktivieren"
        Me.Button_Help_Activate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Help_Activate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Help_Activate.UseVisualStyleBackColor = False
        '
        'Button_Help_Handbook
        '
        Me.Button_Help_Handbook.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Help_Handbook.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Help_Handbook.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Help_Handbook.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Help_Handbook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Help_Handbook.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Help_Handbook.ForeColor = System.Drawing.Color.Black
        Me.Button_Help_Handbook.Image = My.Resources.Resources.helpfile_32
        Me.Button_Help_Handbook.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Help_Handbook.Location = New System.Drawing.Point(8, 6)
        Me.Button_Help_Handbook.Name = "Button_Help_Handbook"
        Me.Button_Help_Handbook.Size = New System.Drawing.Size(106, 56)
        Me.Button_Help_Handbook.TabIndex = 1
        Me.Button_Help_Handbook.TabStop = False
        Me.Button_Help_Handbook.Text = "_Handbuch [F1]"
        Me.Button_Help_Handbook.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Help_Handbook.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Help_Handbook.UseVisualStyleBackColor = False
        '
        'Button_Settings_General
        '
        Me.Button_Settings_General.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_Settings_General.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_Settings_General.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Settings_General.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_Settings_General.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Settings_General.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Settings_General.ForeColor = System.Drawing.Color.Black
        Me.Button_Settings_General.Image = My.Resources.Resources.settings_32
        Me.Button_Settings_General.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Settings_General.Location = New System.Drawing.Point(8, 6)
        Me.Button_Settings_General.Name = "Button_Settings_General"
        Me.Button_Settings_General.Size = New System.Drawing.Size(106, 56)
        Me.Button_Settings_General.TabIndex = 1
        Me.Button_Settings_General.TabStop = False
        Me.Button_Settings_General.Text = "_Allgemein"
        Me.Button_Settings_General.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Settings_General.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Settings_General.UseVisualStyleBackColor = False
        '
        'Button_PrintProject
        '
        Me.Button_PrintProject.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_PrintProject.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_PrintProject.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_PrintProject.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_PrintProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PrintProject.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PrintProject.ForeColor = System.Drawing.Color.Black
        Me.Button_PrintProject.Image = My.Resources.Resources.printer_16
        Me.Button_PrintProject.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_PrintProject.Location = New System.Drawing.Point(10, 36)
        Me.Button_PrintProject.Name = "Button_PrintProject"
        Me.Button_PrintProject.Size = New System.Drawing.Size(106, 26)
        Me.Button_PrintProject.TabIndex = 4
        Me.Button_PrintProject.TabStop = False
        Me.Button_PrintProject.Text = "_Drucken"
        Me.Button_PrintProject.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PrintProject.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PrintProject.UseVisualStyleBackColor = False
        '
        'Button_CopyProject
        '
        Me.Button_CopyProject.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_CopyProject.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_CopyProject.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_CopyProject.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_CopyProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CopyProject.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CopyProject.ForeColor = System.Drawing.Color.Black
        Me.Button_CopyProject.Image = My.Resources.Resources.copy_16
        Me.Button_CopyProject.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_CopyProject.Location = New System.Drawing.Point(10, 6)
        Me.Button_CopyProject.Name = "Button_CopyProject"
        Me.Button_CopyProject.Size = New System.Drawing.Size(106, 26)
        Me.Button_CopyProject.TabIndex = 2
        Me.Button_CopyProject.TabStop = False
        Me.Button_CopyProject.Text = "_Kopieren"
        Me.Button_CopyProject.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_CopyProject.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_CopyProject.UseVisualStyleBackColor = False
        '
        'Button_MainCalc_GZF
        '
        Me.Button_MainCalc_GZF.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_MainCalc_GZF.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_MainCalc_GZF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_MainCalc_GZF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_MainCalc_GZF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MainCalc_GZF.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MainCalc_GZF.ForeColor = System.Drawing.Color.Black
        Me.Button_MainCalc_GZF.Image = My.Resources.Resources.calc_gzf_64x32
        Me.Button_MainCalc_GZF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_MainCalc_GZF.Location = New System.Drawing.Point(120, 6)
        Me.Button_MainCalc_GZF.Name = "Button_MainCalc_GZF"
        Me.Button_MainCalc_GZF.Size = New System.Drawing.Size(106, 56)
        Me.Button_MainCalc_GZF.TabIndex = 4
        Me.Button_MainCalc_GZF.TabStop = False
        Me.Button_MainCalc_GZF.Text = "_G. Zahlenfolge"
        Me.Button_MainCalc_GZF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MainCalc_GZF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_MainCalc_GZF.UseVisualStyleBackColor = False
        '
        'Button_MainCalc_GS
        '
        Me.Button_MainCalc_GS.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_MainCalc_GS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_MainCalc_GS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_MainCalc_GS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_MainCalc_GS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MainCalc_GS.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MainCalc_GS.ForeColor = System.Drawing.Color.Black
        Me.Button_MainCalc_GS.Image = My.Resources.Resources.calc_gs_64x32
        Me.Button_MainCalc_GS.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_MainCalc_GS.Location = New System.Drawing.Point(10, 6)
        Me.Button_MainCalc_GS.Name = "Button_MainCalc_GS"
        Me.Button_MainCalc_GS.Size = New System.Drawing.Size(106, 56)
        Me.Button_MainCalc_GS.TabIndex = 2
        Me.Button_MainCalc_GS.TabStop = False
        Me.Button_MainCalc_GS.Text = "_Gold. Schnitt"
        Me.Button_MainCalc_GS.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MainCalc_GS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_MainCalc_GS.UseVisualStyleBackColor = False
        '
        'Button_MainCalc_6
        '
        Me.Button_MainCalc_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_MainCalc_6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_MainCalc_6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_MainCalc_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_MainCalc_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MainCalc_6.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MainCalc_6.ForeColor = System.Drawing.Color.Black
        Me.Button_MainCalc_6.Image = My.Resources.Resources.calc_06_64x32
        Me.Button_MainCalc_6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_MainCalc_6.Location = New System.Drawing.Point(558, 6)
        Me.Button_MainCalc_6.Name = "Button_MainCalc_6"
        Me.Button_MainCalc_6.Size = New System.Drawing.Size(106, 56)
        Me.Button_MainCalc_6.TabIndex = 6
        Me.Button_MainCalc_6.TabStop = False
        Me.Button_MainCalc_6.Text = "Rasterfeld+Obj."
        Me.Button_MainCalc_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MainCalc_6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_MainCalc_6.UseVisualStyleBackColor = False
        '
        'Button_MainCalc_5
        '
        Me.Button_MainCalc_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_MainCalc_5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_MainCalc_5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_MainCalc_5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_MainCalc_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MainCalc_5.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MainCalc_5.ForeColor = System.Drawing.Color.Black
        Me.Button_MainCalc_5.Image = My.Resources.Resources.calc_05_64x32
        Me.Button_MainCalc_5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_MainCalc_5.Location = New System.Drawing.Point(448, 6)
        Me.Button_MainCalc_5.Name = "Button_MainCalc_5"
        Me.Button_MainCalc_5.Size = New System.Drawing.Size(106, 56)
        Me.Button_MainCalc_5.TabIndex = 5
        Me.Button_MainCalc_5.TabStop = False
        Me.Button_MainCalc_5.Text = "_Rasterfeld"
        Me.Button_MainCalc_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MainCalc_5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_MainCalc_5.UseVisualStyleBackColor = False
        '
        'Button_MainCalc_4
        '
        Me.Button_MainCalc_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_MainCalc_4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_MainCalc_4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_MainCalc_4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_MainCalc_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MainCalc_4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MainCalc_4.ForeColor = System.Drawing.Color.Black
        Me.Button_MainCalc_4.Image = My.Resources.Resources.calc_04_64x32
        Me.Button_MainCalc_4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_MainCalc_4.Location = New System.Drawing.Point(338, 6)
        Me.Button_MainCalc_4.Name = "Button_MainCalc_4"
        Me.Button_MainCalc_4.Size = New System.Drawing.Size(106, 56)
        Me.Button_MainCalc_4.TabIndex = 4
        Me.Button_MainCalc_4.TabStop = False
        Me.Button_MainCalc_4.Text = "_Rechteck+Obj."
        Me.Button_MainCalc_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MainCalc_4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_MainCalc_4.UseVisualStyleBackColor = False
        '
        'Button_MainCalc_3
        '
        Me.Button_MainCalc_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_MainCalc_3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_MainCalc_3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_MainCalc_3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_MainCalc_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MainCalc_3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MainCalc_3.ForeColor = System.Drawing.Color.Black
        Me.Button_MainCalc_3.Image = My.Resources.Resources.calc_03_64x32
        Me.Button_MainCalc_3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_MainCalc_3.Location = New System.Drawing.Point(228, 6)
        Me.Button_MainCalc_3.Name = "Button_MainCalc_3"
        Me.Button_MainCalc_3.Size = New System.Drawing.Size(106, 56)
        Me.Button_MainCalc_3.TabIndex = 3
        Me.Button_MainCalc_3.TabStop = False
        Me.Button_MainCalc_3.Text = "_Rechteck"
        Me.Button_MainCalc_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MainCalc_3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_MainCalc_3.UseVisualStyleBackColor = False
        '
        'Button_MainCalc_2
        '
        Me.Button_MainCalc_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_MainCalc_2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_MainCalc_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_MainCalc_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_MainCalc_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MainCalc_2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MainCalc_2.ForeColor = System.Drawing.Color.Black
        Me.Button_MainCalc_2.Image = My.Resources.Resources.calc_02_64x32
        Me.Button_MainCalc_2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_MainCalc_2.Location = New System.Drawing.Point(118, 6)
        Me.Button_MainCalc_2.Name = "Button_MainCalc_2"
        Me.Button_MainCalc_2.Size = New System.Drawing.Size(106, 56)
        Me.Button_MainCalc_2.TabIndex = 2
        Me.Button_MainCalc_2.TabStop = False
        Me.Button_MainCalc_2.Text = "_Linear+Obj."
        Me.Button_MainCalc_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MainCalc_2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_MainCalc_2.UseVisualStyleBackColor = False
        '
        'Button_MainCalc_1
        '
        Me.Button_MainCalc_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.Button_MainCalc_1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Button_MainCalc_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_MainCalc_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Button_MainCalc_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MainCalc_1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MainCalc_1.ForeColor = System.Drawing.Color.Black
        Me.Button_MainCalc_1.Image = My.Resources.Resources.calc_01_64x32
        Me.Button_MainCalc_1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_MainCalc_1.Location = New System.Drawing.Point(8, 6)
        Me.Button_MainCalc_1.Name = "Button_MainCalc_1"
        Me.Button_MainCalc_1.Size = New System.Drawing.Size(106, 56)
        Me.Button_MainCalc_1.TabIndex = 1
        Me.Button_MainCalc_1.TabStop = False
        Me.Button_MainCalc_1.Text = "_Linear"
        Me.Button_MainCalc_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MainCalc_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_MainCalc_1.UseVisualStyleBackColor = False
        '
        'RadioButton_Settings
        '
        Me.RadioButton_Settings.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Settings.AutoSize = True
        Me.RadioButton_Settings.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.RadioButton_Settings.FlatAppearance.BorderSize = 0
        Me.RadioButton_Settings.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.RadioButton_Settings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.RadioButton_Settings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.RadioButton_Settings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Settings.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Settings.ForeColor = System.Drawing.Color.White
        Me.RadioButton_Settings.Image = My.Resources.Resources.properties_16
        Me.RadioButton_Settings.Location = New System.Drawing.Point(200, 0)
        Me.RadioButton_Settings.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.RadioButton_Settings.Name = "RadioButton_Settings"
        Me.RadioButton_Settings.Size = New System.Drawing.Size(115, 24)
        Me.RadioButton_Settings.TabIndex = 3
        Me.RadioButton_Settings.Text = "_Einstellungen"
        Me.RadioButton_Settings.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Settings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadioButton_Settings.UseVisualStyleBackColor = False
        '
        'RadioButton_Help
        '
        Me.RadioButton_Help.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Help.AutoSize = True
        Me.RadioButton_Help.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.RadioButton_Help.FlatAppearance.BorderSize = 0
        Me.RadioButton_Help.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.RadioButton_Help.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.RadioButton_Help.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.RadioButton_Help.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Help.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Help.ForeColor = System.Drawing.Color.White
        Me.RadioButton_Help.Image = My.Resources.Resources.help_16
        Me.RadioButton_Help.Location = New System.Drawing.Point(350, 0)
        Me.RadioButton_Help.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.RadioButton_Help.Name = "RadioButton_Help"
        Me.RadioButton_Help.Size = New System.Drawing.Size(66, 24)
        Me.RadioButton_Help.TabIndex = 2
        Me.RadioButton_Help.Text = "_Hilfe"
        Me.RadioButton_Help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_Help.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadioButton_Help.UseVisualStyleBackColor = False
        '
        'RadioButton_MainCalc
        '
        Me.RadioButton_MainCalc.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_MainCalc.AutoSize = True
        Me.RadioButton_MainCalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.RadioButton_MainCalc.Checked = True
        Me.RadioButton_MainCalc.FlatAppearance.BorderSize = 0
        Me.RadioButton_MainCalc.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.RadioButton_MainCalc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.RadioButton_MainCalc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(88, Byte), Integer))
        Me.RadioButton_MainCalc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_MainCalc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_MainCalc.ForeColor = System.Drawing.Color.White
        Me.RadioButton_MainCalc.Image = My.Resources.Resources.project_16
        Me.RadioButton_MainCalc.Location = New System.Drawing.Point(6, 0)
        Me.RadioButton_MainCalc.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.RadioButton_MainCalc.Name = "RadioButton_MainCalc"
        Me.RadioButton_MainCalc.Size = New System.Drawing.Size(117, 24)
        Me.RadioButton_MainCalc.TabIndex = 0
        Me.RadioButton_MainCalc.TabStop = True
        Me.RadioButton_MainCalc.Text = "_Berechnungen"
        Me.RadioButton_MainCalc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton_MainCalc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadioButton_MainCalc.UseVisualStyleBackColor = False
        '
        'Panel_Icon
        '
        Me.Panel_Icon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Icon.BackgroundImage = My.Resources.Resources.logo_sytedex_48
        Me.Panel_Icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_Icon.Location = New System.Drawing.Point(3, 2)
        Me.Panel_Icon.Name = "Panel_Icon"
        Me.Panel_Icon.Size = New System.Drawing.Size(50, 50)
        Me.Panel_Icon.TabIndex = 4
        '
        'Label_W_End
        '
        Me.Label_W_End.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Label_W_End.ForeColor = System.Drawing.Color.DimGray
        Me.Label_W_End.Image = My.Resources.Resources.wend_16
        Me.Label_W_End.Location = New System.Drawing.Point(713, 0)
        Me.Label_W_End.Name = "Label_W_End"
        Me.Label_W_End.Padding = New System.Windows.Forms.Padding(5)
        Me.Label_W_End.Size = New System.Drawing.Size(44, 30)
        Me.Label_W_End.TabIndex = 3
        '
        'Label_W_Max
        '
        Me.Label_W_Max.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Label_W_Max.ForeColor = System.Drawing.Color.DimGray
        Me.Label_W_Max.Image = My.Resources.Resources.wmax_16
        Me.Label_W_Max.Location = New System.Drawing.Point(657, 0)
        Me.Label_W_Max.Name = "Label_W_Max"
        Me.Label_W_Max.Padding = New System.Windows.Forms.Padding(5)
        Me.Label_W_Max.Size = New System.Drawing.Size(44, 30)
        Me.Label_W_Max.TabIndex = 2
        '
        'Label_W_Min
        '
        Me.Label_W_Min.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Label_W_Min.ForeColor = System.Drawing.Color.DimGray
        Me.Label_W_Min.Image = My.Resources.Resources.wmin_16
        Me.Label_W_Min.Location = New System.Drawing.Point(612, 0)
        Me.Label_W_Min.Name = "Label_W_Min"
        Me.Label_W_Min.Padding = New System.Windows.Forms.Padding(5)
        Me.Label_W_Min.Size = New System.Drawing.Size(44, 30)
        Me.Label_W_Min.TabIndex = 1
        '
        'frm_sytedex_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(1263, 900)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel_SB)
        Me.Controls.Add(Me.Panel_Main)
        Me.Controls.Add(Me.Panel_TB_Help)
        Me.Controls.Add(Me.Panel_TB_Settings)
        Me.Controls.Add(Me.Panel_TB_MainCalc)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_sytedex_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel_Top.ResumeLayout(False)
        Me.Panel_Top.PerformLayout()
        Me.Panel_TB_Top.ResumeLayout(False)
        Me.Panel_TB_Top.PerformLayout()
        Me.Panel_TB_Help.ResumeLayout(False)
        Me.Panel_TB_Help_Sub4.ResumeLayout(False)
        Me.Panel_TB_Help_Sub3.ResumeLayout(False)
        Me.Panel_TB_Help_Sub2.ResumeLayout(False)
        Me.Panel_TB_Help_SubEnd.ResumeLayout(False)
        Me.Panel_TB_Help_Sub1.ResumeLayout(False)
        Me.Panel_TB_Settings.ResumeLayout(False)
        Me.Panel_TB_Settings_SubEnd.ResumeLayout(False)
        Me.Panel_TB_Settings_Sub1.ResumeLayout(False)
        Me.Panel_TB_MainCalc.ResumeLayout(False)
        Me.Panel_TB_MainCalc_Sub3.ResumeLayout(False)
        Me.Panel_TB_MainCalc_Sub2.ResumeLayout(False)
        Me.Panel_TB_MainCalc_SubEnd.ResumeLayout(False)
        Me.Panel_TB_MainCalc_Sub1.ResumeLayout(False)
        Me.Panel_Dec.ResumeLayout(False)
        Me.Panel_Main.ResumeLayout(False)
        Me.Panel_Result_GFX.ResumeLayout(False)
        Me.Panel_Result_GFX.PerformLayout()
        Me.Panel_Results.ResumeLayout(False)
        Me.Panel_Results.PerformLayout()
        CType(Me.DGV_Results, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Input.ResumeLayout(False)
        Me.Panel_Input.PerformLayout()
        Me.Panel_ButtonBar.ResumeLayout(False)
        Me.Panel_SB.ResumeLayout(False)
        Me.Panel_SB.PerformLayout()
        CType(Me.PictureBox_TrafficLight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Result_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Input8.ResumeLayout(False)
        Me.Panel_Input8.PerformLayout()
        Me.Panel_Input7.ResumeLayout(False)
        Me.Panel_Input7.PerformLayout()
        Me.Panel_Input6.ResumeLayout(False)
        Me.Panel_Input6.PerformLayout()
        Me.Panel_Input5.ResumeLayout(False)
        Me.Panel_Input5.PerformLayout()
        Me.Panel_Input4.ResumeLayout(False)
        Me.Panel_Input4.PerformLayout()
        Me.Panel_Input3.ResumeLayout(False)
        Me.Panel_Input3.PerformLayout()
        Me.Panel_Input2.ResumeLayout(False)
        Me.Panel_Input2.PerformLayout()
        Me.Panel_Input1.ResumeLayout(False)
        Me.Panel_Input1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
