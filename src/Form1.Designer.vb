Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListSensors = New System.Windows.Forms.ListBox
        Me.lblFile = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblCurrentTemp1 = New System.Windows.Forms.Label
        Me.lblCurrentHumidity1 = New System.Windows.Forms.Label
        Me.tLowerHeat1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ComboPorts1 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.tLowerMist1 = New System.Windows.Forms.TextBox
        Me.tUpperMist1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.LabelLastReading = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.tFreq = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.LabNextRead = New System.Windows.Forms.Label
        Me.tUpperCool1 = New System.Windows.Forms.TextBox
        Me.xSensor1 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MoistRoomHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.bConnect = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.bNewFile = New System.Windows.Forms.Button
        Me.bAppendFile = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PanelMistModeCycle1 = New System.Windows.Forms.Panel
        Me.tMistOFF1 = New System.Windows.Forms.TextBox
        Me.tMistON1 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.PanelMistModeSetpoint1 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.rMistModeSetpoint1 = New System.Windows.Forms.RadioButton
        Me.rMistModeCycle1 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.LabelBU1 = New System.Windows.Forms.Label
        Me.pbHeat1 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.pbCool1 = New System.Windows.Forms.PictureBox
        Me.pbMist1 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.LabelMessage1 = New System.Windows.Forms.TextBox
        Me.TabChannels = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.tMessage1 = New System.Windows.Forms.TextBox
        Me.ButtonChangeAssign1BU = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.ButtonChangeAssign1 = New System.Windows.Forms.Button
        Me.xSensor1bu = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.tMessage2 = New System.Windows.Forms.TextBox
        Me.ButtonChangeAssign2BU = New System.Windows.Forms.Button
        Me.xSensor2bu = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.ButtonChangeAssign2 = New System.Windows.Forms.Button
        Me.ComboPorts2 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.xSensor2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LabelBU2 = New System.Windows.Forms.Label
        Me.pbHeat2 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.lblCurrentTemp2 = New System.Windows.Forms.Label
        Me.lblCurrentHumidity2 = New System.Windows.Forms.Label
        Me.pbCool2 = New System.Windows.Forms.PictureBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.pbMist2 = New System.Windows.Forms.PictureBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rMistModeSetpoint2 = New System.Windows.Forms.RadioButton
        Me.rMistModeCycle2 = New System.Windows.Forms.RadioButton
        Me.PanelMistModeSetpoint2 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.tUpperMist2 = New System.Windows.Forms.TextBox
        Me.tLowerMist2 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.PanelMistModeCycle2 = New System.Windows.Forms.Panel
        Me.tMistOFF2 = New System.Windows.Forms.TextBox
        Me.tMistON2 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.tLowerHeat2 = New System.Windows.Forms.TextBox
        Me.tUpperCool2 = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.tMessage3 = New System.Windows.Forms.TextBox
        Me.ButtonChangeAssign3BU = New System.Windows.Forms.Button
        Me.xSensor3bu = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.ButtonChangeAssign3 = New System.Windows.Forms.Button
        Me.ComboPorts3 = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.xSensor3 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.LabelBU3 = New System.Windows.Forms.Label
        Me.pbHeat3 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.lblCurrentTemp3 = New System.Windows.Forms.Label
        Me.lblCurrentHumidity3 = New System.Windows.Forms.Label
        Me.pbCool3 = New System.Windows.Forms.PictureBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.pbMist3 = New System.Windows.Forms.PictureBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.rMistModeSetpoint3 = New System.Windows.Forms.RadioButton
        Me.rMistModeCycle3 = New System.Windows.Forms.RadioButton
        Me.PanelMistModeCycle3 = New System.Windows.Forms.Panel
        Me.tMistOFF3 = New System.Windows.Forms.TextBox
        Me.tMistON3 = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.PanelMistModeSetpoint3 = New System.Windows.Forms.Panel
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.tUpperMist3 = New System.Windows.Forms.TextBox
        Me.tLowerMist3 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.tLowerHeat3 = New System.Windows.Forms.TextBox
        Me.tUpperCool3 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.rad3channel = New System.Windows.Forms.RadioButton
        Me.rad2Channel = New System.Windows.Forms.RadioButton
        Me.rad1Channel = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.bStart = New System.Windows.Forms.Button
        Me.bStop = New System.Windows.Forms.Button
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PanelMistModeCycle1.SuspendLayout()
        Me.PanelMistModeSetpoint1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.pbHeat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCool1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMist1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.TabChannels.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.pbHeat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCool2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMist2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.PanelMistModeSetpoint2.SuspendLayout()
        Me.PanelMistModeCycle2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.pbHeat3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCool3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMist3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.PanelMistModeCycle3.SuspendLayout()
        Me.PanelMistModeSetpoint3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListSensors
        '
        Me.ListSensors.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListSensors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListSensors.FormattingEnabled = True
        Me.ListSensors.Location = New System.Drawing.Point(94, 36)
        Me.ListSensors.Name = "ListSensors"
        Me.ListSensors.Size = New System.Drawing.Size(211, 78)
        Me.ListSensors.TabIndex = 1
        '
        'lblFile
        '
        Me.lblFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.lblFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFile.ForeColor = System.Drawing.Color.Blue
        Me.lblFile.Location = New System.Drawing.Point(6, 37)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(307, 36)
        Me.lblFile.TabIndex = 11
        Me.lblFile.Text = ".."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'lblCurrentTemp1
        '
        Me.lblCurrentTemp1.AutoSize = True
        Me.lblCurrentTemp1.BackColor = System.Drawing.Color.White
        Me.lblCurrentTemp1.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentTemp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCurrentTemp1.Location = New System.Drawing.Point(40, 131)
        Me.lblCurrentTemp1.Name = "lblCurrentTemp1"
        Me.lblCurrentTemp1.Size = New System.Drawing.Size(39, 33)
        Me.lblCurrentTemp1.TabIndex = 13
        Me.lblCurrentTemp1.Text = "---"
        Me.lblCurrentTemp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentHumidity1
        '
        Me.lblCurrentHumidity1.AutoSize = True
        Me.lblCurrentHumidity1.BackColor = System.Drawing.Color.White
        Me.lblCurrentHumidity1.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentHumidity1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCurrentHumidity1.Location = New System.Drawing.Point(40, 44)
        Me.lblCurrentHumidity1.Name = "lblCurrentHumidity1"
        Me.lblCurrentHumidity1.Size = New System.Drawing.Size(39, 33)
        Me.lblCurrentHumidity1.TabIndex = 13
        Me.lblCurrentHumidity1.Text = "---"
        Me.lblCurrentHumidity1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tLowerHeat1
        '
        Me.tLowerHeat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tLowerHeat1.ForeColor = System.Drawing.Color.Blue
        Me.tLowerHeat1.Location = New System.Drawing.Point(89, 121)
        Me.tLowerHeat1.Name = "tLowerHeat1"
        Me.tLowerHeat1.Size = New System.Drawing.Size(35, 20)
        Me.tLowerHeat1.TabIndex = 16
        Me.tLowerHeat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(4, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Cool ON above:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(4, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Heat ON below:"
        '
        'ComboPorts1
        '
        Me.ComboPorts1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPorts1.ForeColor = System.Drawing.Color.Blue
        Me.ComboPorts1.FormattingEnabled = True
        Me.ComboPorts1.Location = New System.Drawing.Point(252, 83)
        Me.ComboPorts1.Name = "ComboPorts1"
        Me.ComboPorts1.Size = New System.Drawing.Size(74, 21)
        Me.ComboPorts1.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(9, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Mist ON below:"
        '
        'tLowerMist1
        '
        Me.tLowerMist1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tLowerMist1.ForeColor = System.Drawing.Color.Blue
        Me.tLowerMist1.Location = New System.Drawing.Point(88, 72)
        Me.tLowerMist1.Name = "tLowerMist1"
        Me.tLowerMist1.Size = New System.Drawing.Size(35, 20)
        Me.tLowerMist1.TabIndex = 25
        Me.tLowerMist1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tUpperMist1
        '
        Me.tUpperMist1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tUpperMist1.ForeColor = System.Drawing.Color.Blue
        Me.tUpperMist1.Location = New System.Drawing.Point(88, 3)
        Me.tUpperMist1.Name = "tUpperMist1"
        Me.tUpperMist1.Size = New System.Drawing.Size(35, 20)
        Me.tUpperMist1.TabIndex = 26
        Me.tUpperMist1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(3, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Mist OFF above:"
        '
        'LabelLastReading
        '
        Me.LabelLastReading.AutoSize = True
        Me.LabelLastReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLastReading.Location = New System.Drawing.Point(61, 9)
        Me.LabelLastReading.Name = "LabelLastReading"
        Me.LabelLastReading.Size = New System.Drawing.Size(16, 13)
        Me.LabelLastReading.TabIndex = 38
        Me.LabelLastReading.Text = "..."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(113, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 13)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Ch. 1 Controller Serial Port:"
        '
        'tFreq
        '
        Me.tFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tFreq.ForeColor = System.Drawing.Color.Blue
        Me.tFreq.Location = New System.Drawing.Point(470, 122)
        Me.tFreq.Name = "tFreq"
        Me.tFreq.Size = New System.Drawing.Size(48, 20)
        Me.tFreq.TabIndex = 41
        Me.tFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(334, 125)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(134, 13)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Recording Frequency, min:"
        '
        'LabNextRead
        '
        Me.LabNextRead.AutoSize = True
        Me.LabNextRead.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabNextRead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabNextRead.Location = New System.Drawing.Point(334, 9)
        Me.LabNextRead.Name = "LabNextRead"
        Me.LabNextRead.Size = New System.Drawing.Size(19, 15)
        Me.LabNextRead.TabIndex = 45
        Me.LabNextRead.Text = "..."
        '
        'tUpperCool1
        '
        Me.tUpperCool1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tUpperCool1.ForeColor = System.Drawing.Color.Blue
        Me.tUpperCool1.Location = New System.Drawing.Point(91, 52)
        Me.tUpperCool1.Name = "tUpperCool1"
        Me.tUpperCool1.Size = New System.Drawing.Size(35, 20)
        Me.tUpperCool1.TabIndex = 47
        Me.tUpperCool1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'xSensor1
        '
        Me.xSensor1.AutoSize = True
        Me.xSensor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSensor1.ForeColor = System.Drawing.Color.Blue
        Me.xSensor1.Location = New System.Drawing.Point(117, 27)
        Me.xSensor1.Name = "xSensor1"
        Me.xSensor1.Size = New System.Drawing.Size(105, 13)
        Me.xSensor1.TabIndex = 48
        Me.xSensor1.Text = "Sensor Not Selected"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(132, 142)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 13)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "F"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(118, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 54
        Me.Label18.Text = "%RH"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(123, 135)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 55
        Me.Label19.Text = "o"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Brown
        Me.Label16.Location = New System.Drawing.Point(127, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "o"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Brown
        Me.Label21.Location = New System.Drawing.Point(123, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 57
        Me.Label21.Text = "%RH"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Brown
        Me.Label20.Location = New System.Drawing.Point(135, 124)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 56
        Me.Label20.Text = "F"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Brown
        Me.Label22.Location = New System.Drawing.Point(123, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 13)
        Me.Label22.TabIndex = 57
        Me.Label22.Text = "%RH"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(663, 24)
        Me.MenuStrip1.TabIndex = 59
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.ViewSettingsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UtilitiesToolStripMenuItem.Text = "Utilities"
        '
        'ViewSettingsToolStripMenuItem
        '
        Me.ViewSettingsToolStripMenuItem.Name = "ViewSettingsToolStripMenuItem"
        Me.ViewSettingsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ViewSettingsToolStripMenuItem.Text = "View Settings"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoistRoomHelpToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'MoistRoomHelpToolStripMenuItem
        '
        Me.MoistRoomHelpToolStripMenuItem.Name = "MoistRoomHelpToolStripMenuItem"
        Me.MoistRoomHelpToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.MoistRoomHelpToolStripMenuItem.Text = "Moist Room Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ListSensors)
        Me.GroupBox1.Controls.Add(Me.bConnect)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(311, 127)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Attached Sensors"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 31)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "Select Sensor to assign:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bConnect
        '
        Me.bConnect.BackColor = System.Drawing.Color.Gainsboro
        Me.bConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bConnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bConnect.Image = My.Resources.Resources.utility
        Me.bConnect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bConnect.Location = New System.Drawing.Point(9, 35)
        Me.bConnect.Name = "bConnect"
        Me.bConnect.Size = New System.Drawing.Size(79, 23)
        Me.bConnect.TabIndex = 0
        Me.bConnect.Text = "Refresh"
        Me.bConnect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bConnect.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(94, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "Sensor ID"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(202, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Channel"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.lblFile)
        Me.GroupBox3.Controls.Add(Me.bNewFile)
        Me.GroupBox3.Controls.Add(Me.bAppendFile)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(331, 39)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(323, 77)
        Me.GroupBox3.TabIndex = 62
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Recording File"
        '
        'bNewFile
        '
        Me.bNewFile.BackColor = System.Drawing.Color.Gainsboro
        Me.bNewFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bNewFile.Image = My.Resources.Resources.open2
        Me.bNewFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bNewFile.Location = New System.Drawing.Point(138, 11)
        Me.bNewFile.Name = "bNewFile"
        Me.bNewFile.Size = New System.Drawing.Size(75, 23)
        Me.bNewFile.TabIndex = 10
        Me.bNewFile.Text = "New File"
        Me.bNewFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bNewFile.UseVisualStyleBackColor = False
        '
        'bAppendFile
        '
        Me.bAppendFile.BackColor = System.Drawing.Color.Gainsboro
        Me.bAppendFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAppendFile.Image = My.Resources.Resources.new3
        Me.bAppendFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bAppendFile.Location = New System.Drawing.Point(219, 11)
        Me.bAppendFile.Name = "bAppendFile"
        Me.bAppendFile.Size = New System.Drawing.Size(92, 23)
        Me.bAppendFile.TabIndex = 9
        Me.bAppendFile.Text = "Append File"
        Me.bAppendFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bAppendFile.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.PanelMistModeCycle1)
        Me.GroupBox4.Controls.Add(Me.PanelMistModeSetpoint1)
        Me.GroupBox4.Controls.Add(Me.rMistModeSetpoint1)
        Me.GroupBox4.Controls.Add(Me.rMistModeCycle1)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.tLowerHeat1)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.tUpperCool1)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(10, 105)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(319, 148)
        Me.GroupBox4.TabIndex = 63
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ch. 1 Control Ranges"
        '
        'PanelMistModeCycle1
        '
        Me.PanelMistModeCycle1.Controls.Add(Me.tMistOFF1)
        Me.PanelMistModeCycle1.Controls.Add(Me.tMistON1)
        Me.PanelMistModeCycle1.Controls.Add(Me.Label59)
        Me.PanelMistModeCycle1.Controls.Add(Me.Label74)
        Me.PanelMistModeCycle1.Controls.Add(Me.Label71)
        Me.PanelMistModeCycle1.Controls.Add(Me.Label40)
        Me.PanelMistModeCycle1.Location = New System.Drawing.Point(154, 49)
        Me.PanelMistModeCycle1.Name = "PanelMistModeCycle1"
        Me.PanelMistModeCycle1.Size = New System.Drawing.Size(155, 58)
        Me.PanelMistModeCycle1.TabIndex = 61
        '
        'tMistOFF1
        '
        Me.tMistOFF1.Location = New System.Drawing.Point(78, 26)
        Me.tMistOFF1.Name = "tMistOFF1"
        Me.tMistOFF1.Size = New System.Drawing.Size(39, 21)
        Me.tMistOFF1.TabIndex = 2
        '
        'tMistON1
        '
        Me.tMistON1.Location = New System.Drawing.Point(78, 0)
        Me.tMistON1.Name = "tMistON1"
        Me.tMistON1.Size = New System.Drawing.Size(39, 21)
        Me.tMistON1.TabIndex = 1
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(1, 29)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(75, 15)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "Mist OFF for:"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(123, 29)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(28, 15)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "min"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(123, 6)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(28, 15)
        Me.Label71.TabIndex = 0
        Me.Label71.Text = "min"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(2, 6)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(70, 15)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Mist ON for:"
        '
        'PanelMistModeSetpoint1
        '
        Me.PanelMistModeSetpoint1.Controls.Add(Me.Label13)
        Me.PanelMistModeSetpoint1.Controls.Add(Me.Label22)
        Me.PanelMistModeSetpoint1.Controls.Add(Me.Label21)
        Me.PanelMistModeSetpoint1.Controls.Add(Me.tUpperMist1)
        Me.PanelMistModeSetpoint1.Controls.Add(Me.tLowerMist1)
        Me.PanelMistModeSetpoint1.Controls.Add(Me.Label12)
        Me.PanelMistModeSetpoint1.Controls.Add(Me.Label11)
        Me.PanelMistModeSetpoint1.Location = New System.Drawing.Point(154, 49)
        Me.PanelMistModeSetpoint1.Name = "PanelMistModeSetpoint1"
        Me.PanelMistModeSetpoint1.Size = New System.Drawing.Size(157, 95)
        Me.PanelMistModeSetpoint1.TabIndex = 60
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Beige
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Image = My.Resources.Resources.range2
        Me.Label13.Location = New System.Drawing.Point(17, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(126, 24)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Humidity Control Range"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rMistModeSetpoint1
        '
        Me.rMistModeSetpoint1.AutoSize = True
        Me.rMistModeSetpoint1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rMistModeSetpoint1.Location = New System.Drawing.Point(165, 9)
        Me.rMistModeSetpoint1.Name = "rMistModeSetpoint1"
        Me.rMistModeSetpoint1.Size = New System.Drawing.Size(116, 19)
        Me.rMistModeSetpoint1.TabIndex = 59
        Me.rMistModeSetpoint1.TabStop = True
        Me.rMistModeSetpoint1.Text = "Set-point Misting"
        Me.rMistModeSetpoint1.UseVisualStyleBackColor = True
        '
        'rMistModeCycle1
        '
        Me.rMistModeCycle1.AutoSize = True
        Me.rMistModeCycle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rMistModeCycle1.Location = New System.Drawing.Point(165, 27)
        Me.rMistModeCycle1.Name = "rMistModeCycle1"
        Me.rMistModeCycle1.Size = New System.Drawing.Size(97, 19)
        Me.rMistModeCycle1.TabIndex = 58
        Me.rMistModeCycle1.TabStop = True
        Me.rMistModeCycle1.Text = "Cycle Misting"
        Me.rMistModeCycle1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(135, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "F"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Beige
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Image = My.Resources.Resources.range2
        Me.Label4.Location = New System.Drawing.Point(16, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 24)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Temp. Control Range"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Brown
        Me.Label1.Location = New System.Drawing.Point(127, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "o"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.LabelBU1)
        Me.GroupBox6.Controls.Add(Me.pbHeat1)
        Me.GroupBox6.Controls.Add(Me.PictureBox4)
        Me.GroupBox6.Controls.Add(Me.PictureBox5)
        Me.GroupBox6.Controls.Add(Me.lblCurrentTemp1)
        Me.GroupBox6.Controls.Add(Me.lblCurrentHumidity1)
        Me.GroupBox6.Controls.Add(Me.pbCool1)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.pbMist1)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.PictureBox3)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.Location = New System.Drawing.Point(335, 64)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(289, 189)
        Me.GroupBox6.TabIndex = 65
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Ch. 1 Moist Room State"
        '
        'LabelBU1
        '
        Me.LabelBU1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBU1.ForeColor = System.Drawing.Color.Red
        Me.LabelBU1.Location = New System.Drawing.Point(47, 90)
        Me.LabelBU1.Name = "LabelBU1"
        Me.LabelBU1.Size = New System.Drawing.Size(110, 33)
        Me.LabelBU1.TabIndex = 56
        Me.LabelBU1.Text = "BACKUP SENSOR ACTIVATED"
        Me.LabelBU1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbHeat1
        '
        Me.pbHeat1.BackColor = System.Drawing.Color.White
        Me.pbHeat1.Image = My.Resources.Resources.heating2
        Me.pbHeat1.Location = New System.Drawing.Point(167, 131)
        Me.pbHeat1.Name = "pbHeat1"
        Me.pbHeat1.Size = New System.Drawing.Size(106, 43)
        Me.pbHeat1.TabIndex = 30
        Me.pbHeat1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Image = My.Resources.Resources.Hum2
        Me.PictureBox4.Location = New System.Drawing.Point(15, 29)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(33, 58)
        Me.PictureBox4.TabIndex = 32
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.Image = My.Resources.Resources.temp3
        Me.PictureBox5.Location = New System.Drawing.Point(21, 114)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 60)
        Me.PictureBox5.TabIndex = 33
        Me.PictureBox5.TabStop = False
        '
        'pbCool1
        '
        Me.pbCool1.BackColor = System.Drawing.Color.White
        Me.pbCool1.Image = My.Resources.Resources.cooling2
        Me.pbCool1.Location = New System.Drawing.Point(167, 82)
        Me.pbCool1.Name = "pbCool1"
        Me.pbCool1.Size = New System.Drawing.Size(106, 43)
        Me.pbCool1.TabIndex = 34
        Me.pbCool1.TabStop = False
        '
        'pbMist1
        '
        Me.pbMist1.BackColor = System.Drawing.Color.White
        Me.pbMist1.Image = My.Resources.Resources.misting2
        Me.pbMist1.Location = New System.Drawing.Point(167, 29)
        Me.pbMist1.Name = "pbMist1"
        Me.pbMist1.Size = New System.Drawing.Size(106, 43)
        Me.pbMist1.TabIndex = 35
        Me.pbMist1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Location = New System.Drawing.Point(8, 20)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(271, 161)
        Me.PictureBox3.TabIndex = 31
        Me.PictureBox3.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.LabelMessage1)
        Me.GroupBox7.Controls.Add(Me.LabNextRead)
        Me.GroupBox7.Controls.Add(Me.LabelLastReading)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(14, 475)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(640, 53)
        Me.GroupBox7.TabIndex = 66
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Status"
        '
        'LabelMessage1
        '
        Me.LabelMessage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.LabelMessage1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LabelMessage1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMessage1.Location = New System.Drawing.Point(65, 31)
        Me.LabelMessage1.Name = "LabelMessage1"
        Me.LabelMessage1.Size = New System.Drawing.Size(567, 14)
        Me.LabelMessage1.TabIndex = 46
        '
        'TabChannels
        '
        Me.TabChannels.Controls.Add(Me.TabPage1)
        Me.TabChannels.Controls.Add(Me.TabPage2)
        Me.TabChannels.Controls.Add(Me.TabPage3)
        Me.TabChannels.Location = New System.Drawing.Point(12, 185)
        Me.TabChannels.Name = "TabChannels"
        Me.TabChannels.SelectedIndex = 0
        Me.TabChannels.Size = New System.Drawing.Size(642, 286)
        Me.TabChannels.TabIndex = 67
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.tMessage1)
        Me.TabPage1.Controls.Add(Me.ButtonChangeAssign1BU)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.ButtonChangeAssign1)
        Me.TabPage1.Controls.Add(Me.ComboPorts1)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.xSensor1bu)
        Me.TabPage1.Controls.Add(Me.xSensor1)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(634, 260)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Channel 1"
        '
        'tMessage1
        '
        Me.tMessage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tMessage1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tMessage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tMessage1.ForeColor = System.Drawing.Color.Maroon
        Me.tMessage1.Location = New System.Drawing.Point(335, 23)
        Me.tMessage1.Multiline = True
        Me.tMessage1.Name = "tMessage1"
        Me.tMessage1.Size = New System.Drawing.Size(289, 40)
        Me.tMessage1.TabIndex = 70
        '
        'ButtonChangeAssign1BU
        '
        Me.ButtonChangeAssign1BU.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonChangeAssign1BU.Location = New System.Drawing.Point(10, 52)
        Me.ButtonChangeAssign1BU.Name = "ButtonChangeAssign1BU"
        Me.ButtonChangeAssign1BU.Size = New System.Drawing.Size(106, 20)
        Me.ButtonChangeAssign1BU.TabIndex = 69
        Me.ButtonChangeAssign1BU.Text = "Backup Sensor >>"
        Me.ButtonChangeAssign1BU.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(632, 18)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "CHANNEL 1"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonChangeAssign1
        '
        Me.ButtonChangeAssign1.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonChangeAssign1.Location = New System.Drawing.Point(10, 21)
        Me.ButtonChangeAssign1.Name = "ButtonChangeAssign1"
        Me.ButtonChangeAssign1.Size = New System.Drawing.Size(106, 20)
        Me.ButtonChangeAssign1.TabIndex = 67
        Me.ButtonChangeAssign1.Text = "Ch. 1 Sensor >>"
        Me.ButtonChangeAssign1.UseVisualStyleBackColor = False
        '
        'xSensor1bu
        '
        Me.xSensor1bu.AutoSize = True
        Me.xSensor1bu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSensor1bu.ForeColor = System.Drawing.Color.Blue
        Me.xSensor1bu.Location = New System.Drawing.Point(117, 57)
        Me.xSensor1bu.Name = "xSensor1bu"
        Me.xSensor1bu.Size = New System.Drawing.Size(33, 13)
        Me.xSensor1bu.TabIndex = 48
        Me.xSensor1bu.Text = "None"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.tMessage2)
        Me.TabPage2.Controls.Add(Me.ButtonChangeAssign2BU)
        Me.TabPage2.Controls.Add(Me.xSensor2bu)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.ButtonChangeAssign2)
        Me.TabPage2.Controls.Add(Me.ComboPorts2)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.xSensor2)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(634, 260)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Channel 2"
        '
        'tMessage2
        '
        Me.tMessage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tMessage2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tMessage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tMessage2.ForeColor = System.Drawing.Color.Maroon
        Me.tMessage2.Location = New System.Drawing.Point(335, 23)
        Me.tMessage2.Multiline = True
        Me.tMessage2.Name = "tMessage2"
        Me.tMessage2.Size = New System.Drawing.Size(289, 40)
        Me.tMessage2.TabIndex = 79
        '
        'ButtonChangeAssign2BU
        '
        Me.ButtonChangeAssign2BU.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonChangeAssign2BU.Location = New System.Drawing.Point(10, 52)
        Me.ButtonChangeAssign2BU.Name = "ButtonChangeAssign2BU"
        Me.ButtonChangeAssign2BU.Size = New System.Drawing.Size(106, 20)
        Me.ButtonChangeAssign2BU.TabIndex = 78
        Me.ButtonChangeAssign2BU.Text = "Backup Sensor >>"
        Me.ButtonChangeAssign2BU.UseVisualStyleBackColor = False
        '
        'xSensor2bu
        '
        Me.xSensor2bu.AutoSize = True
        Me.xSensor2bu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSensor2bu.ForeColor = System.Drawing.Color.Blue
        Me.xSensor2bu.Location = New System.Drawing.Point(117, 57)
        Me.xSensor2bu.Name = "xSensor2bu"
        Me.xSensor2bu.Size = New System.Drawing.Size(33, 13)
        Me.xSensor2bu.TabIndex = 76
        Me.xSensor2bu.Text = "None"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(632, 18)
        Me.Label24.TabIndex = 75
        Me.Label24.Text = "CHANNEL 2"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonChangeAssign2
        '
        Me.ButtonChangeAssign2.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonChangeAssign2.Location = New System.Drawing.Point(10, 21)
        Me.ButtonChangeAssign2.Name = "ButtonChangeAssign2"
        Me.ButtonChangeAssign2.Size = New System.Drawing.Size(106, 20)
        Me.ButtonChangeAssign2.TabIndex = 74
        Me.ButtonChangeAssign2.Text = "Ch. 2 Sensor >>"
        Me.ButtonChangeAssign2.UseVisualStyleBackColor = False
        '
        'ComboPorts2
        '
        Me.ComboPorts2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPorts2.ForeColor = System.Drawing.Color.Blue
        Me.ComboPorts2.FormattingEnabled = True
        Me.ComboPorts2.Location = New System.Drawing.Point(252, 83)
        Me.ComboPorts2.Name = "ComboPorts2"
        Me.ComboPorts2.Size = New System.Drawing.Size(74, 21)
        Me.ComboPorts2.TabIndex = 67
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(113, 86)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(133, 13)
        Me.Label23.TabIndex = 68
        Me.Label23.Text = "Ch. 2 Controller Serial Port:"
        '
        'xSensor2
        '
        Me.xSensor2.AutoSize = True
        Me.xSensor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSensor2.ForeColor = System.Drawing.Color.Blue
        Me.xSensor2.Location = New System.Drawing.Point(117, 27)
        Me.xSensor2.Name = "xSensor2"
        Me.xSensor2.Size = New System.Drawing.Size(105, 13)
        Me.xSensor2.TabIndex = 69
        Me.xSensor2.Text = "Sensor Not Selected"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.LabelBU2)
        Me.GroupBox2.Controls.Add(Me.pbHeat2)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.PictureBox6)
        Me.GroupBox2.Controls.Add(Me.lblCurrentTemp2)
        Me.GroupBox2.Controls.Add(Me.lblCurrentHumidity2)
        Me.GroupBox2.Controls.Add(Me.pbCool2)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.pbMist2)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.PictureBox9)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(335, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(289, 189)
        Me.GroupBox2.TabIndex = 72
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ch. 2 Moist Room State"
        '
        'LabelBU2
        '
        Me.LabelBU2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBU2.ForeColor = System.Drawing.Color.Red
        Me.LabelBU2.Location = New System.Drawing.Point(47, 90)
        Me.LabelBU2.Name = "LabelBU2"
        Me.LabelBU2.Size = New System.Drawing.Size(110, 33)
        Me.LabelBU2.TabIndex = 57
        Me.LabelBU2.Text = "BACKUP SENSOR ACTIVATED"
        Me.LabelBU2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelBU2.Visible = False
        '
        'pbHeat2
        '
        Me.pbHeat2.BackColor = System.Drawing.Color.White
        Me.pbHeat2.Image = My.Resources.Resources.heating2
        Me.pbHeat2.Location = New System.Drawing.Point(167, 131)
        Me.pbHeat2.Name = "pbHeat2"
        Me.pbHeat2.Size = New System.Drawing.Size(106, 43)
        Me.pbHeat2.TabIndex = 30
        Me.pbHeat2.TabStop = False
        Me.pbHeat2.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = My.Resources.Resources.Hum2
        Me.PictureBox2.Location = New System.Drawing.Point(15, 29)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(33, 58)
        Me.PictureBox2.TabIndex = 32
        Me.PictureBox2.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.Image = My.Resources.Resources.temp3
        Me.PictureBox6.Location = New System.Drawing.Point(21, 114)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(20, 60)
        Me.PictureBox6.TabIndex = 33
        Me.PictureBox6.TabStop = False
        '
        'lblCurrentTemp2
        '
        Me.lblCurrentTemp2.AutoSize = True
        Me.lblCurrentTemp2.BackColor = System.Drawing.Color.White
        Me.lblCurrentTemp2.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentTemp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCurrentTemp2.Location = New System.Drawing.Point(40, 131)
        Me.lblCurrentTemp2.Name = "lblCurrentTemp2"
        Me.lblCurrentTemp2.Size = New System.Drawing.Size(39, 33)
        Me.lblCurrentTemp2.TabIndex = 13
        Me.lblCurrentTemp2.Text = "---"
        Me.lblCurrentTemp2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentHumidity2
        '
        Me.lblCurrentHumidity2.AutoSize = True
        Me.lblCurrentHumidity2.BackColor = System.Drawing.Color.White
        Me.lblCurrentHumidity2.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentHumidity2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCurrentHumidity2.Location = New System.Drawing.Point(40, 44)
        Me.lblCurrentHumidity2.Name = "lblCurrentHumidity2"
        Me.lblCurrentHumidity2.Size = New System.Drawing.Size(39, 33)
        Me.lblCurrentHumidity2.TabIndex = 13
        Me.lblCurrentHumidity2.Text = "---"
        Me.lblCurrentHumidity2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbCool2
        '
        Me.pbCool2.BackColor = System.Drawing.Color.White
        Me.pbCool2.Image = My.Resources.Resources.cooling2
        Me.pbCool2.Location = New System.Drawing.Point(167, 82)
        Me.pbCool2.Name = "pbCool2"
        Me.pbCool2.Size = New System.Drawing.Size(106, 43)
        Me.pbCool2.TabIndex = 34
        Me.pbCool2.TabStop = False
        Me.pbCool2.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(132, 142)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 13)
        Me.Label27.TabIndex = 53
        Me.Label27.Text = "F"
        '
        'pbMist2
        '
        Me.pbMist2.BackColor = System.Drawing.Color.White
        Me.pbMist2.Image = My.Resources.Resources.misting2
        Me.pbMist2.Location = New System.Drawing.Point(167, 29)
        Me.pbMist2.Name = "pbMist2"
        Me.pbMist2.Size = New System.Drawing.Size(106, 43)
        Me.pbMist2.TabIndex = 35
        Me.pbMist2.TabStop = False
        Me.pbMist2.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(123, 135)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(14, 13)
        Me.Label28.TabIndex = 55
        Me.Label28.Text = "o"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(118, 55)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 13)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "%RH"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.White
        Me.PictureBox9.Location = New System.Drawing.Point(8, 20)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(271, 161)
        Me.PictureBox9.TabIndex = 31
        Me.PictureBox9.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.rMistModeSetpoint2)
        Me.GroupBox5.Controls.Add(Me.rMistModeCycle2)
        Me.GroupBox5.Controls.Add(Me.PanelMistModeSetpoint2)
        Me.GroupBox5.Controls.Add(Me.PanelMistModeCycle2)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.tLowerHeat2)
        Me.GroupBox5.Controls.Add(Me.tUpperCool2)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(10, 105)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(319, 148)
        Me.GroupBox5.TabIndex = 71
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ch. 2 Control Ranges"
        '
        'rMistModeSetpoint2
        '
        Me.rMistModeSetpoint2.AutoSize = True
        Me.rMistModeSetpoint2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rMistModeSetpoint2.Location = New System.Drawing.Point(165, 9)
        Me.rMistModeSetpoint2.Name = "rMistModeSetpoint2"
        Me.rMistModeSetpoint2.Size = New System.Drawing.Size(116, 19)
        Me.rMistModeSetpoint2.TabIndex = 65
        Me.rMistModeSetpoint2.TabStop = True
        Me.rMistModeSetpoint2.Text = "Set-point Misting"
        Me.rMistModeSetpoint2.UseVisualStyleBackColor = True
        '
        'rMistModeCycle2
        '
        Me.rMistModeCycle2.AutoSize = True
        Me.rMistModeCycle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rMistModeCycle2.Location = New System.Drawing.Point(165, 27)
        Me.rMistModeCycle2.Name = "rMistModeCycle2"
        Me.rMistModeCycle2.Size = New System.Drawing.Size(97, 19)
        Me.rMistModeCycle2.TabIndex = 64
        Me.rMistModeCycle2.TabStop = True
        Me.rMistModeCycle2.Text = "Cycle Misting"
        Me.rMistModeCycle2.UseVisualStyleBackColor = True
        '
        'PanelMistModeSetpoint2
        '
        Me.PanelMistModeSetpoint2.Controls.Add(Me.Label35)
        Me.PanelMistModeSetpoint2.Controls.Add(Me.Label39)
        Me.PanelMistModeSetpoint2.Controls.Add(Me.Label38)
        Me.PanelMistModeSetpoint2.Controls.Add(Me.tUpperMist2)
        Me.PanelMistModeSetpoint2.Controls.Add(Me.tLowerMist2)
        Me.PanelMistModeSetpoint2.Controls.Add(Me.Label33)
        Me.PanelMistModeSetpoint2.Controls.Add(Me.Label32)
        Me.PanelMistModeSetpoint2.Location = New System.Drawing.Point(154, 49)
        Me.PanelMistModeSetpoint2.Name = "PanelMistModeSetpoint2"
        Me.PanelMistModeSetpoint2.Size = New System.Drawing.Size(157, 95)
        Me.PanelMistModeSetpoint2.TabIndex = 63
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Beige
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Image = My.Resources.Resources.range2
        Me.Label35.Location = New System.Drawing.Point(17, 35)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(126, 24)
        Me.Label35.TabIndex = 43
        Me.Label35.Text = "Humidity Control Range"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Brown
        Me.Label39.Location = New System.Drawing.Point(123, 75)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(31, 13)
        Me.Label39.TabIndex = 57
        Me.Label39.Text = "%RH"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Brown
        Me.Label38.Location = New System.Drawing.Point(123, 6)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(31, 13)
        Me.Label38.TabIndex = 57
        Me.Label38.Text = "%RH"
        '
        'tUpperMist2
        '
        Me.tUpperMist2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tUpperMist2.ForeColor = System.Drawing.Color.Blue
        Me.tUpperMist2.Location = New System.Drawing.Point(88, 3)
        Me.tUpperMist2.Name = "tUpperMist2"
        Me.tUpperMist2.Size = New System.Drawing.Size(35, 20)
        Me.tUpperMist2.TabIndex = 26
        Me.tUpperMist2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tLowerMist2
        '
        Me.tLowerMist2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tLowerMist2.ForeColor = System.Drawing.Color.Blue
        Me.tLowerMist2.Location = New System.Drawing.Point(88, 72)
        Me.tLowerMist2.Name = "tLowerMist2"
        Me.tLowerMist2.Size = New System.Drawing.Size(35, 20)
        Me.tLowerMist2.TabIndex = 25
        Me.tLowerMist2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(3, 6)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(85, 13)
        Me.Label33.TabIndex = 24
        Me.Label33.Text = "Mist OFF above:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(9, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(79, 13)
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "Mist ON below:"
        '
        'PanelMistModeCycle2
        '
        Me.PanelMistModeCycle2.Controls.Add(Me.tMistOFF2)
        Me.PanelMistModeCycle2.Controls.Add(Me.tMistON2)
        Me.PanelMistModeCycle2.Controls.Add(Me.Label75)
        Me.PanelMistModeCycle2.Controls.Add(Me.Label76)
        Me.PanelMistModeCycle2.Controls.Add(Me.Label77)
        Me.PanelMistModeCycle2.Controls.Add(Me.Label78)
        Me.PanelMistModeCycle2.Location = New System.Drawing.Point(154, 49)
        Me.PanelMistModeCycle2.Name = "PanelMistModeCycle2"
        Me.PanelMistModeCycle2.Size = New System.Drawing.Size(155, 58)
        Me.PanelMistModeCycle2.TabIndex = 62
        '
        'tMistOFF2
        '
        Me.tMistOFF2.Location = New System.Drawing.Point(78, 26)
        Me.tMistOFF2.Name = "tMistOFF2"
        Me.tMistOFF2.Size = New System.Drawing.Size(39, 21)
        Me.tMistOFF2.TabIndex = 2
        '
        'tMistON2
        '
        Me.tMistON2.Location = New System.Drawing.Point(78, 0)
        Me.tMistON2.Name = "tMistON2"
        Me.tMistON2.Size = New System.Drawing.Size(39, 21)
        Me.tMistON2.TabIndex = 1
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(1, 29)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(75, 15)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "Mist OFF for:"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(123, 29)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(28, 15)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "min"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(123, 6)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(28, 15)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "min"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(2, 6)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(70, 15)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Mist ON for:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Brown
        Me.Label36.Location = New System.Drawing.Point(135, 124)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 61
        Me.Label36.Text = "F"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Brown
        Me.Label37.Location = New System.Drawing.Point(127, 117)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "o"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Brown
        Me.Label14.Location = New System.Drawing.Point(135, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = "F"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Brown
        Me.Label26.Location = New System.Drawing.Point(127, 42)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 58
        Me.Label26.Text = "o"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(4, 55)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 13)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "Cool ON above:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(4, 124)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(83, 13)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = "Heat ON below:"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Beige
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Image = My.Resources.Resources.range2
        Me.Label34.Location = New System.Drawing.Point(16, 84)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(126, 24)
        Me.Label34.TabIndex = 43
        Me.Label34.Text = "Temp. Control Range"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tLowerHeat2
        '
        Me.tLowerHeat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tLowerHeat2.ForeColor = System.Drawing.Color.Blue
        Me.tLowerHeat2.Location = New System.Drawing.Point(89, 121)
        Me.tLowerHeat2.Name = "tLowerHeat2"
        Me.tLowerHeat2.Size = New System.Drawing.Size(35, 20)
        Me.tLowerHeat2.TabIndex = 16
        Me.tLowerHeat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tUpperCool2
        '
        Me.tUpperCool2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tUpperCool2.ForeColor = System.Drawing.Color.Blue
        Me.tUpperCool2.Location = New System.Drawing.Point(91, 52)
        Me.tUpperCool2.Name = "tUpperCool2"
        Me.tUpperCool2.Size = New System.Drawing.Size(35, 20)
        Me.tUpperCool2.TabIndex = 47
        Me.tUpperCool2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.tMessage3)
        Me.TabPage3.Controls.Add(Me.ButtonChangeAssign3BU)
        Me.TabPage3.Controls.Add(Me.xSensor3bu)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.ButtonChangeAssign3)
        Me.TabPage3.Controls.Add(Me.ComboPorts3)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.xSensor3)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(634, 260)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Channel 3"
        '
        'tMessage3
        '
        Me.tMessage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tMessage3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tMessage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tMessage3.ForeColor = System.Drawing.Color.Maroon
        Me.tMessage3.Location = New System.Drawing.Point(335, 23)
        Me.tMessage3.Multiline = True
        Me.tMessage3.Name = "tMessage3"
        Me.tMessage3.Size = New System.Drawing.Size(289, 40)
        Me.tMessage3.TabIndex = 79
        '
        'ButtonChangeAssign3BU
        '
        Me.ButtonChangeAssign3BU.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonChangeAssign3BU.Location = New System.Drawing.Point(10, 52)
        Me.ButtonChangeAssign3BU.Name = "ButtonChangeAssign3BU"
        Me.ButtonChangeAssign3BU.Size = New System.Drawing.Size(106, 20)
        Me.ButtonChangeAssign3BU.TabIndex = 78
        Me.ButtonChangeAssign3BU.Text = "Backup Sensor >>"
        Me.ButtonChangeAssign3BU.UseVisualStyleBackColor = False
        '
        'xSensor3bu
        '
        Me.xSensor3bu.AutoSize = True
        Me.xSensor3bu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSensor3bu.ForeColor = System.Drawing.Color.Blue
        Me.xSensor3bu.Location = New System.Drawing.Point(117, 57)
        Me.xSensor3bu.Name = "xSensor3bu"
        Me.xSensor3bu.Size = New System.Drawing.Size(33, 13)
        Me.xSensor3bu.TabIndex = 76
        Me.xSensor3bu.Text = "None"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(632, 18)
        Me.Label25.TabIndex = 75
        Me.Label25.Text = "CHANNEL 3"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonChangeAssign3
        '
        Me.ButtonChangeAssign3.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonChangeAssign3.Location = New System.Drawing.Point(10, 21)
        Me.ButtonChangeAssign3.Name = "ButtonChangeAssign3"
        Me.ButtonChangeAssign3.Size = New System.Drawing.Size(106, 20)
        Me.ButtonChangeAssign3.TabIndex = 74
        Me.ButtonChangeAssign3.Text = "Ch. 3 Sensor >>"
        Me.ButtonChangeAssign3.UseVisualStyleBackColor = False
        '
        'ComboPorts3
        '
        Me.ComboPorts3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPorts3.ForeColor = System.Drawing.Color.Blue
        Me.ComboPorts3.FormattingEnabled = True
        Me.ComboPorts3.Location = New System.Drawing.Point(252, 83)
        Me.ComboPorts3.Name = "ComboPorts3"
        Me.ComboPorts3.Size = New System.Drawing.Size(74, 21)
        Me.ComboPorts3.TabIndex = 67
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(113, 86)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(133, 13)
        Me.Label42.TabIndex = 68
        Me.Label42.Text = "Ch. 3 Controller Serial Port:"
        '
        'xSensor3
        '
        Me.xSensor3.AutoSize = True
        Me.xSensor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSensor3.ForeColor = System.Drawing.Color.Blue
        Me.xSensor3.Location = New System.Drawing.Point(117, 27)
        Me.xSensor3.Name = "xSensor3"
        Me.xSensor3.Size = New System.Drawing.Size(105, 13)
        Me.xSensor3.TabIndex = 69
        Me.xSensor3.Text = "Sensor Not Selected"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.LabelBU3)
        Me.GroupBox8.Controls.Add(Me.pbHeat3)
        Me.GroupBox8.Controls.Add(Me.PictureBox17)
        Me.GroupBox8.Controls.Add(Me.PictureBox18)
        Me.GroupBox8.Controls.Add(Me.lblCurrentTemp3)
        Me.GroupBox8.Controls.Add(Me.lblCurrentHumidity3)
        Me.GroupBox8.Controls.Add(Me.pbCool3)
        Me.GroupBox8.Controls.Add(Me.Label61)
        Me.GroupBox8.Controls.Add(Me.pbMist3)
        Me.GroupBox8.Controls.Add(Me.Label62)
        Me.GroupBox8.Controls.Add(Me.Label63)
        Me.GroupBox8.Controls.Add(Me.PictureBox21)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(335, 64)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(289, 189)
        Me.GroupBox8.TabIndex = 72
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Ch. 3 Moist Room State"
        '
        'LabelBU3
        '
        Me.LabelBU3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBU3.ForeColor = System.Drawing.Color.Red
        Me.LabelBU3.Location = New System.Drawing.Point(47, 90)
        Me.LabelBU3.Name = "LabelBU3"
        Me.LabelBU3.Size = New System.Drawing.Size(110, 33)
        Me.LabelBU3.TabIndex = 58
        Me.LabelBU3.Text = "BACKUP SENSOR ACTIVATED"
        Me.LabelBU3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelBU3.Visible = False
        '
        'pbHeat3
        '
        Me.pbHeat3.BackColor = System.Drawing.Color.White
        Me.pbHeat3.Image = My.Resources.Resources.heating2
        Me.pbHeat3.Location = New System.Drawing.Point(167, 131)
        Me.pbHeat3.Name = "pbHeat3"
        Me.pbHeat3.Size = New System.Drawing.Size(106, 43)
        Me.pbHeat3.TabIndex = 30
        Me.pbHeat3.TabStop = False
        Me.pbHeat3.Visible = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.White
        Me.PictureBox17.Image = My.Resources.Resources.Hum2
        Me.PictureBox17.Location = New System.Drawing.Point(15, 29)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(33, 58)
        Me.PictureBox17.TabIndex = 32
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.White
        Me.PictureBox18.Image = My.Resources.Resources.temp3
        Me.PictureBox18.Location = New System.Drawing.Point(21, 114)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(20, 60)
        Me.PictureBox18.TabIndex = 33
        Me.PictureBox18.TabStop = False
        '
        'lblCurrentTemp3
        '
        Me.lblCurrentTemp3.AutoSize = True
        Me.lblCurrentTemp3.BackColor = System.Drawing.Color.White
        Me.lblCurrentTemp3.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentTemp3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCurrentTemp3.Location = New System.Drawing.Point(40, 131)
        Me.lblCurrentTemp3.Name = "lblCurrentTemp3"
        Me.lblCurrentTemp3.Size = New System.Drawing.Size(39, 33)
        Me.lblCurrentTemp3.TabIndex = 13
        Me.lblCurrentTemp3.Text = "---"
        Me.lblCurrentTemp3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentHumidity3
        '
        Me.lblCurrentHumidity3.AutoSize = True
        Me.lblCurrentHumidity3.BackColor = System.Drawing.Color.White
        Me.lblCurrentHumidity3.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentHumidity3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCurrentHumidity3.Location = New System.Drawing.Point(40, 44)
        Me.lblCurrentHumidity3.Name = "lblCurrentHumidity3"
        Me.lblCurrentHumidity3.Size = New System.Drawing.Size(39, 33)
        Me.lblCurrentHumidity3.TabIndex = 13
        Me.lblCurrentHumidity3.Text = "---"
        Me.lblCurrentHumidity3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbCool3
        '
        Me.pbCool3.BackColor = System.Drawing.Color.White
        Me.pbCool3.Image = My.Resources.Resources.cooling2
        Me.pbCool3.Location = New System.Drawing.Point(167, 82)
        Me.pbCool3.Name = "pbCool3"
        Me.pbCool3.Size = New System.Drawing.Size(106, 43)
        Me.pbCool3.TabIndex = 34
        Me.pbCool3.TabStop = False
        Me.pbCool3.Visible = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.White
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(132, 142)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(14, 13)
        Me.Label61.TabIndex = 53
        Me.Label61.Text = "F"
        '
        'pbMist3
        '
        Me.pbMist3.BackColor = System.Drawing.Color.White
        Me.pbMist3.Image = My.Resources.Resources.misting2
        Me.pbMist3.Location = New System.Drawing.Point(167, 29)
        Me.pbMist3.Name = "pbMist3"
        Me.pbMist3.Size = New System.Drawing.Size(106, 43)
        Me.pbMist3.TabIndex = 35
        Me.pbMist3.TabStop = False
        Me.pbMist3.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.White
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(123, 135)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(14, 13)
        Me.Label62.TabIndex = 55
        Me.Label62.Text = "o"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.White
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(118, 55)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(34, 13)
        Me.Label63.TabIndex = 54
        Me.Label63.Text = "%RH"
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.Color.White
        Me.PictureBox21.Location = New System.Drawing.Point(8, 20)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(271, 161)
        Me.PictureBox21.TabIndex = 31
        Me.PictureBox21.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.rMistModeSetpoint3)
        Me.GroupBox9.Controls.Add(Me.rMistModeCycle3)
        Me.GroupBox9.Controls.Add(Me.PanelMistModeCycle3)
        Me.GroupBox9.Controls.Add(Me.PanelMistModeSetpoint3)
        Me.GroupBox9.Controls.Add(Me.Label60)
        Me.GroupBox9.Controls.Add(Me.Label70)
        Me.GroupBox9.Controls.Add(Me.Label41)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.Label65)
        Me.GroupBox9.Controls.Add(Me.Label68)
        Me.GroupBox9.Controls.Add(Me.tLowerHeat3)
        Me.GroupBox9.Controls.Add(Me.tUpperCool3)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox9.Location = New System.Drawing.Point(10, 105)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(319, 148)
        Me.GroupBox9.TabIndex = 71
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Ch. 3 Control Ranges"
        '
        'rMistModeSetpoint3
        '
        Me.rMistModeSetpoint3.AutoSize = True
        Me.rMistModeSetpoint3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rMistModeSetpoint3.Location = New System.Drawing.Point(165, 9)
        Me.rMistModeSetpoint3.Name = "rMistModeSetpoint3"
        Me.rMistModeSetpoint3.Size = New System.Drawing.Size(116, 19)
        Me.rMistModeSetpoint3.TabIndex = 65
        Me.rMistModeSetpoint3.TabStop = True
        Me.rMistModeSetpoint3.Text = "Set-point Misting"
        Me.rMistModeSetpoint3.UseVisualStyleBackColor = True
        '
        'rMistModeCycle3
        '
        Me.rMistModeCycle3.AutoSize = True
        Me.rMistModeCycle3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rMistModeCycle3.Location = New System.Drawing.Point(165, 27)
        Me.rMistModeCycle3.Name = "rMistModeCycle3"
        Me.rMistModeCycle3.Size = New System.Drawing.Size(97, 19)
        Me.rMistModeCycle3.TabIndex = 64
        Me.rMistModeCycle3.TabStop = True
        Me.rMistModeCycle3.Text = "Cycle Misting"
        Me.rMistModeCycle3.UseVisualStyleBackColor = True
        '
        'PanelMistModeCycle3
        '
        Me.PanelMistModeCycle3.Controls.Add(Me.tMistOFF3)
        Me.PanelMistModeCycle3.Controls.Add(Me.tMistON3)
        Me.PanelMistModeCycle3.Controls.Add(Me.Label79)
        Me.PanelMistModeCycle3.Controls.Add(Me.Label80)
        Me.PanelMistModeCycle3.Controls.Add(Me.Label81)
        Me.PanelMistModeCycle3.Controls.Add(Me.Label82)
        Me.PanelMistModeCycle3.Location = New System.Drawing.Point(154, 49)
        Me.PanelMistModeCycle3.Name = "PanelMistModeCycle3"
        Me.PanelMistModeCycle3.Size = New System.Drawing.Size(155, 58)
        Me.PanelMistModeCycle3.TabIndex = 63
        '
        'tMistOFF3
        '
        Me.tMistOFF3.Location = New System.Drawing.Point(78, 26)
        Me.tMistOFF3.Name = "tMistOFF3"
        Me.tMistOFF3.Size = New System.Drawing.Size(39, 21)
        Me.tMistOFF3.TabIndex = 2
        '
        'tMistON3
        '
        Me.tMistON3.Location = New System.Drawing.Point(78, 0)
        Me.tMistON3.Name = "tMistON3"
        Me.tMistON3.Size = New System.Drawing.Size(39, 21)
        Me.tMistON3.TabIndex = 1
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(1, 29)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(75, 15)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Mist OFF for:"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(123, 29)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(28, 15)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "min"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(123, 6)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(28, 15)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "min"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(2, 6)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(70, 15)
        Me.Label82.TabIndex = 0
        Me.Label82.Text = "Mist ON for:"
        '
        'PanelMistModeSetpoint3
        '
        Me.PanelMistModeSetpoint3.Controls.Add(Me.Label67)
        Me.PanelMistModeSetpoint3.Controls.Add(Me.Label73)
        Me.PanelMistModeSetpoint3.Controls.Add(Me.Label72)
        Me.PanelMistModeSetpoint3.Controls.Add(Me.tUpperMist3)
        Me.PanelMistModeSetpoint3.Controls.Add(Me.tLowerMist3)
        Me.PanelMistModeSetpoint3.Controls.Add(Me.Label69)
        Me.PanelMistModeSetpoint3.Controls.Add(Me.Label66)
        Me.PanelMistModeSetpoint3.Location = New System.Drawing.Point(154, 49)
        Me.PanelMistModeSetpoint3.Name = "PanelMistModeSetpoint3"
        Me.PanelMistModeSetpoint3.Size = New System.Drawing.Size(157, 95)
        Me.PanelMistModeSetpoint3.TabIndex = 62
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(3, 6)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(85, 13)
        Me.Label67.TabIndex = 24
        Me.Label67.Text = "Mist OFF above:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Brown
        Me.Label73.Location = New System.Drawing.Point(123, 75)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(31, 13)
        Me.Label73.TabIndex = 57
        Me.Label73.Text = "%RH"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Brown
        Me.Label72.Location = New System.Drawing.Point(123, 6)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(31, 13)
        Me.Label72.TabIndex = 57
        Me.Label72.Text = "%RH"
        '
        'tUpperMist3
        '
        Me.tUpperMist3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tUpperMist3.ForeColor = System.Drawing.Color.Blue
        Me.tUpperMist3.Location = New System.Drawing.Point(88, 3)
        Me.tUpperMist3.Name = "tUpperMist3"
        Me.tUpperMist3.Size = New System.Drawing.Size(35, 20)
        Me.tUpperMist3.TabIndex = 26
        Me.tUpperMist3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tLowerMist3
        '
        Me.tLowerMist3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tLowerMist3.ForeColor = System.Drawing.Color.Blue
        Me.tLowerMist3.Location = New System.Drawing.Point(88, 72)
        Me.tLowerMist3.Name = "tLowerMist3"
        Me.tLowerMist3.Size = New System.Drawing.Size(35, 20)
        Me.tLowerMist3.TabIndex = 25
        Me.tLowerMist3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Beige
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Image = My.Resources.Resources.range2
        Me.Label69.Location = New System.Drawing.Point(17, 35)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(126, 24)
        Me.Label69.TabIndex = 43
        Me.Label69.Text = "Humidity Control Range"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(9, 75)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(79, 13)
        Me.Label66.TabIndex = 24
        Me.Label66.Text = "Mist ON below:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Brown
        Me.Label60.Location = New System.Drawing.Point(135, 124)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(13, 13)
        Me.Label60.TabIndex = 61
        Me.Label60.Text = "F"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Brown
        Me.Label70.Location = New System.Drawing.Point(127, 117)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(13, 13)
        Me.Label70.TabIndex = 60
        Me.Label70.Text = "o"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Brown
        Me.Label41.Location = New System.Drawing.Point(135, 56)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 59
        Me.Label41.Text = "F"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Brown
        Me.Label43.Location = New System.Drawing.Point(127, 42)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 58
        Me.Label43.Text = "o"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(4, 55)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(83, 13)
        Me.Label64.TabIndex = 19
        Me.Label64.Text = "Cool ON above:"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(4, 124)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(83, 13)
        Me.Label65.TabIndex = 19
        Me.Label65.Text = "Heat ON below:"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Beige
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Image = My.Resources.Resources.range2
        Me.Label68.Location = New System.Drawing.Point(16, 84)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(126, 24)
        Me.Label68.TabIndex = 43
        Me.Label68.Text = "Temp. Control Range"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tLowerHeat3
        '
        Me.tLowerHeat3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tLowerHeat3.ForeColor = System.Drawing.Color.Blue
        Me.tLowerHeat3.Location = New System.Drawing.Point(89, 121)
        Me.tLowerHeat3.Name = "tLowerHeat3"
        Me.tLowerHeat3.Size = New System.Drawing.Size(35, 20)
        Me.tLowerHeat3.TabIndex = 16
        Me.tLowerHeat3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tUpperCool3
        '
        Me.tUpperCool3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tUpperCool3.ForeColor = System.Drawing.Color.Blue
        Me.tUpperCool3.Location = New System.Drawing.Point(91, 52)
        Me.tUpperCool3.Name = "tUpperCool3"
        Me.tUpperCool3.Size = New System.Drawing.Size(35, 20)
        Me.tUpperCool3.TabIndex = 47
        Me.tUpperCool3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(41, 145)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(39, 33)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "---"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(41, 58)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(39, 33)
        Me.Label45.TabIndex = 13
        Me.Label45.Text = "---"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(133, 156)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(14, 13)
        Me.Label46.TabIndex = 53
        Me.Label46.Text = "F"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.White
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(124, 149)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 13)
        Me.Label47.TabIndex = 55
        Me.Label47.Text = "o"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.White
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(119, 69)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(34, 13)
        Me.Label48.TabIndex = 54
        Me.Label48.Text = "%RH"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(9, 34)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(83, 13)
        Me.Label49.TabIndex = 19
        Me.Label49.Text = "Cool ON above:"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(9, 103)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(83, 13)
        Me.Label50.TabIndex = 19
        Me.Label50.Text = "Heat ON below:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(171, 103)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(79, 13)
        Me.Label51.TabIndex = 24
        Me.Label51.Text = "Mist ON below:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(165, 34)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(85, 13)
        Me.Label52.TabIndex = 24
        Me.Label52.Text = "Mist OFF above:"
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Blue
        Me.TextBox11.Location = New System.Drawing.Point(94, 100)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(35, 20)
        Me.TextBox11.TabIndex = 16
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Blue
        Me.TextBox12.Location = New System.Drawing.Point(96, 31)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(35, 20)
        Me.TextBox12.TabIndex = 47
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Brown
        Me.Label55.Location = New System.Drawing.Point(131, 34)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(31, 13)
        Me.Label55.TabIndex = 56
        Me.Label55.Text = "degF"
        '
        'TextBox13
        '
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.Blue
        Me.TextBox13.Location = New System.Drawing.Point(250, 100)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(35, 20)
        Me.TextBox13.TabIndex = 25
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Brown
        Me.Label56.Location = New System.Drawing.Point(131, 103)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(31, 13)
        Me.Label56.TabIndex = 56
        Me.Label56.Text = "degF"
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.Blue
        Me.TextBox14.Location = New System.Drawing.Point(250, 31)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(35, 20)
        Me.TextBox14.TabIndex = 26
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Brown
        Me.Label57.Location = New System.Drawing.Point(285, 34)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(31, 13)
        Me.Label57.TabIndex = 57
        Me.Label57.Text = "%RH"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Brown
        Me.Label58.Location = New System.Drawing.Point(285, 103)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(31, 13)
        Me.Label58.TabIndex = 57
        Me.Label58.Text = "%RH"
        '
        'rad3channel
        '
        Me.rad3channel.AutoSize = True
        Me.rad3channel.Location = New System.Drawing.Point(180, 6)
        Me.rad3channel.Name = "rad3channel"
        Me.rad3channel.Size = New System.Drawing.Size(73, 17)
        Me.rad3channel.TabIndex = 2
        Me.rad3channel.TabStop = True
        Me.rad3channel.Text = "3 Channel"
        Me.rad3channel.UseVisualStyleBackColor = True
        '
        'rad2Channel
        '
        Me.rad2Channel.AutoSize = True
        Me.rad2Channel.Location = New System.Drawing.Point(98, 6)
        Me.rad2Channel.Name = "rad2Channel"
        Me.rad2Channel.Size = New System.Drawing.Size(73, 17)
        Me.rad2Channel.TabIndex = 1
        Me.rad2Channel.TabStop = True
        Me.rad2Channel.Text = "2 Channel"
        Me.rad2Channel.UseVisualStyleBackColor = True
        '
        'rad1Channel
        '
        Me.rad1Channel.AutoSize = True
        Me.rad1Channel.Location = New System.Drawing.Point(13, 6)
        Me.rad1Channel.Name = "rad1Channel"
        Me.rad1Channel.Size = New System.Drawing.Size(73, 17)
        Me.rad1Channel.TabIndex = 0
        Me.rad1Channel.TabStop = True
        Me.rad1Channel.Text = "1 Channel"
        Me.rad1Channel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rad3channel)
        Me.Panel1.Controls.Add(Me.rad1Channel)
        Me.Panel1.Controls.Add(Me.rad2Channel)
        Me.Panel1.Location = New System.Drawing.Point(401, 178)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(255, 27)
        Me.Panel1.TabIndex = 68
        '
        'bStart
        '
        Me.bStart.BackColor = System.Drawing.Color.Gainsboro
        Me.bStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bStart.Image = My.Resources.Resources.check2
        Me.bStart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bStart.Location = New System.Drawing.Point(545, 120)
        Me.bStart.Name = "bStart"
        Me.bStart.Size = New System.Drawing.Size(107, 23)
        Me.bStart.TabIndex = 12
        Me.bStart.Text = "Start Recording"
        Me.bStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bStart.UseVisualStyleBackColor = False
        '
        'bStop
        '
        Me.bStop.BackColor = System.Drawing.Color.Gainsboro
        Me.bStop.Enabled = False
        Me.bStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bStop.Image = My.Resources.Resources.check3
        Me.bStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bStop.Location = New System.Drawing.Point(545, 147)
        Me.bStop.Name = "bStop"
        Me.bStop.Size = New System.Drawing.Size(107, 23)
        Me.bStop.TabIndex = 46
        Me.bStop.Text = "Stop Recording"
        Me.bStop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bStop.UseVisualStyleBackColor = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.White
        Me.PictureBox10.Image = My.Resources.Resources.heating2
        Me.PictureBox10.Location = New System.Drawing.Point(168, 145)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(106, 43)
        Me.PictureBox10.TabIndex = 30
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Visible = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.White
        Me.PictureBox11.Image = My.Resources.Resources.Hum2
        Me.PictureBox11.Location = New System.Drawing.Point(16, 43)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(33, 58)
        Me.PictureBox11.TabIndex = 32
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.White
        Me.PictureBox12.Image = My.Resources.Resources.temp3
        Me.PictureBox12.Location = New System.Drawing.Point(22, 128)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(20, 60)
        Me.PictureBox12.TabIndex = 33
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.White
        Me.PictureBox13.Image = My.Resources.Resources.cooling2
        Me.PictureBox13.Location = New System.Drawing.Point(168, 96)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(106, 43)
        Me.PictureBox13.TabIndex = 34
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Visible = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.White
        Me.PictureBox14.Image = My.Resources.Resources.misting2
        Me.PictureBox14.Location = New System.Drawing.Point(168, 43)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(106, 43)
        Me.PictureBox14.TabIndex = 35
        Me.PictureBox14.TabStop = False
        Me.PictureBox14.Visible = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.White
        Me.PictureBox15.Location = New System.Drawing.Point(9, 34)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(271, 161)
        Me.PictureBox15.TabIndex = 31
        Me.PictureBox15.TabStop = False
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Beige
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Image = My.Resources.Resources.range2
        Me.Label53.Location = New System.Drawing.Point(21, 63)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(126, 24)
        Me.Label53.TabIndex = 43
        Me.Label53.Text = "Temp. Control Range"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Beige
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Image = My.Resources.Resources.range2
        Me.Label54.Location = New System.Drawing.Point(179, 63)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(126, 24)
        Me.Label54.TabIndex = 43
        Me.Label54.Text = "Humidity Control Range"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(663, 535)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.bStart)
        Me.Controls.Add(Me.TabChannels)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.bStop)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tFreq)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Moist Room Controller 3.0.2"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PanelMistModeCycle1.ResumeLayout(False)
        Me.PanelMistModeCycle1.PerformLayout()
        Me.PanelMistModeSetpoint1.ResumeLayout(False)
        Me.PanelMistModeSetpoint1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.pbHeat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCool1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMist1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabChannels.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.pbHeat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCool2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMist2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.PanelMistModeSetpoint2.ResumeLayout(False)
        Me.PanelMistModeSetpoint2.PerformLayout()
        Me.PanelMistModeCycle2.ResumeLayout(False)
        Me.PanelMistModeCycle2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.pbHeat3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCool3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMist3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.PanelMistModeCycle3.ResumeLayout(False)
        Me.PanelMistModeCycle3.PerformLayout()
        Me.PanelMistModeSetpoint3.ResumeLayout(False)
        Me.PanelMistModeSetpoint3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
