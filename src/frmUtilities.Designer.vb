<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtilities
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUtilities))
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboPorts1 = New System.Windows.Forms.ComboBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.c3hb = New System.Windows.Forms.TextBox
        Me.c2hb = New System.Windows.Forms.TextBox
        Me.c1hb = New System.Windows.Forms.TextBox
        Me.c3tb = New System.Windows.Forms.TextBox
        Me.c2tb = New System.Windows.Forms.TextBox
        Me.c1tb = New System.Windows.Forms.TextBox
        Me.c3h = New System.Windows.Forms.TextBox
        Me.c2h = New System.Windows.Forms.TextBox
        Me.c3t = New System.Windows.Forms.TextBox
        Me.c1h = New System.Windows.Forms.TextBox
        Me.c2t = New System.Windows.Forms.TextBox
        Me.c1t = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkEmail = New System.Windows.Forms.CheckBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.mailDestinationAddress = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.mailAddress = New System.Windows.Forms.TextBox
        Me.mailPassword = New System.Windows.Forms.TextBox
        Me.mailServer = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.trPort = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.RadioDB2 = New System.Windows.Forms.RadioButton
        Me.RadioSQLServer = New System.Windows.Forms.RadioButton
        Me.trUserid = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.trPassword = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.trRoom1 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.trDatabase = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.trServer = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CheckRemote = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rFahrenheit = New System.Windows.Forms.RadioButton
        Me.rCelsius = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(48, 61)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(165, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Switch Controller Channels ON"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboPorts1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(265, 130)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Check Contol Channels (send)"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(48, 97)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(165, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Switch Controller Channels OFF"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Controller Serial Port:"
        '
        'ComboPorts1
        '
        Me.ComboPorts1.FormattingEnabled = True
        Me.ComboPorts1.Location = New System.Drawing.Point(136, 28)
        Me.ComboPorts1.Name = "ComboPorts1"
        Me.ComboPorts1.Size = New System.Drawing.Size(77, 21)
        Me.ComboPorts1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.c3hb)
        Me.GroupBox2.Controls.Add(Me.c2hb)
        Me.GroupBox2.Controls.Add(Me.c1hb)
        Me.GroupBox2.Controls.Add(Me.c3tb)
        Me.GroupBox2.Controls.Add(Me.c2tb)
        Me.GroupBox2.Controls.Add(Me.c1tb)
        Me.GroupBox2.Controls.Add(Me.c3h)
        Me.GroupBox2.Controls.Add(Me.c2h)
        Me.GroupBox2.Controls.Add(Me.c3t)
        Me.GroupBox2.Controls.Add(Me.c1h)
        Me.GroupBox2.Controls.Add(Me.c2t)
        Me.GroupBox2.Controls.Add(Me.c1t)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 206)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 285)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Correction Factors, Add (-Subtract)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(21, 254)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(173, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Ch. 3 Backup Humidity Adjustment:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(21, 170)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(173, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Ch. 2 Backup Humidity Adjustment:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(21, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(173, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Ch. 1 Backup Humidity Adjustment:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(31, 233)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(163, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Ch. 3 Backup Temp. Adjustment:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(31, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(163, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Ch. 2 Backup Temp. Adjustment:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(163, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Ch. 1 Backup Temp. Adjustment:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(61, 212)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(133, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Ch. 3 Humidity Adjustment:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(61, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Ch. 2 Humidity Adjustment:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(61, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Ch. 1 Humidity Adjustment:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(71, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(123, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Ch. 3 Temp. Adjustment:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(71, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(123, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Ch. 2 Temp. Adjustment:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(71, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Ch. 1 Temp. Adjustment:"
        '
        'c3hb
        '
        Me.c3hb.Location = New System.Drawing.Point(200, 252)
        Me.c3hb.Name = "c3hb"
        Me.c3hb.Size = New System.Drawing.Size(46, 20)
        Me.c3hb.TabIndex = 0
        Me.c3hb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c2hb
        '
        Me.c2hb.Location = New System.Drawing.Point(200, 168)
        Me.c2hb.Name = "c2hb"
        Me.c2hb.Size = New System.Drawing.Size(46, 20)
        Me.c2hb.TabIndex = 0
        Me.c2hb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c1hb
        '
        Me.c1hb.Location = New System.Drawing.Point(200, 84)
        Me.c1hb.Name = "c1hb"
        Me.c1hb.Size = New System.Drawing.Size(46, 20)
        Me.c1hb.TabIndex = 0
        Me.c1hb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c3tb
        '
        Me.c3tb.Location = New System.Drawing.Point(200, 231)
        Me.c3tb.Name = "c3tb"
        Me.c3tb.Size = New System.Drawing.Size(46, 20)
        Me.c3tb.TabIndex = 0
        Me.c3tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c2tb
        '
        Me.c2tb.Location = New System.Drawing.Point(200, 147)
        Me.c2tb.Name = "c2tb"
        Me.c2tb.Size = New System.Drawing.Size(46, 20)
        Me.c2tb.TabIndex = 0
        Me.c2tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c1tb
        '
        Me.c1tb.Location = New System.Drawing.Point(200, 63)
        Me.c1tb.Name = "c1tb"
        Me.c1tb.Size = New System.Drawing.Size(46, 20)
        Me.c1tb.TabIndex = 0
        Me.c1tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c3h
        '
        Me.c3h.Location = New System.Drawing.Point(200, 210)
        Me.c3h.Name = "c3h"
        Me.c3h.Size = New System.Drawing.Size(46, 20)
        Me.c3h.TabIndex = 0
        Me.c3h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c2h
        '
        Me.c2h.Location = New System.Drawing.Point(200, 126)
        Me.c2h.Name = "c2h"
        Me.c2h.Size = New System.Drawing.Size(46, 20)
        Me.c2h.TabIndex = 0
        Me.c2h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c3t
        '
        Me.c3t.Location = New System.Drawing.Point(200, 189)
        Me.c3t.Name = "c3t"
        Me.c3t.Size = New System.Drawing.Size(46, 20)
        Me.c3t.TabIndex = 0
        Me.c3t.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c1h
        '
        Me.c1h.Location = New System.Drawing.Point(200, 42)
        Me.c1h.Name = "c1h"
        Me.c1h.Size = New System.Drawing.Size(46, 20)
        Me.c1h.TabIndex = 0
        Me.c1h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c2t
        '
        Me.c2t.Location = New System.Drawing.Point(200, 105)
        Me.c2t.Name = "c2t"
        Me.c2t.Size = New System.Drawing.Size(46, 20)
        Me.c2t.TabIndex = 0
        Me.c2t.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'c1t
        '
        Me.c1t.Location = New System.Drawing.Point(200, 21)
        Me.c1t.Name = "c1t"
        Me.c1t.Size = New System.Drawing.Size(46, 20)
        Me.c1t.TabIndex = 0
        Me.c1t.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(364, 468)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(115, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Save and Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(509, 468)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkEmail)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.mailDestinationAddress)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.mailAddress)
        Me.GroupBox3.Controls.Add(Me.mailPassword)
        Me.GroupBox3.Controls.Add(Me.mailServer)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Location = New System.Drawing.Point(294, 26)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(290, 167)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Email Notification (Sensor failure or out-of-range reading)"
        '
        'chkEmail
        '
        Me.chkEmail.AutoSize = True
        Me.chkEmail.Location = New System.Drawing.Point(169, 16)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(65, 17)
        Me.chkEmail.TabIndex = 56
        Me.chkEmail.Text = "Activate"
        Me.chkEmail.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(194, 138)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 55
        Me.Button7.Text = "Test Email"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'mailDestinationAddress
        '
        Me.mailDestinationAddress.Location = New System.Drawing.Point(169, 110)
        Me.mailDestinationAddress.Name = "mailDestinationAddress"
        Me.mailDestinationAddress.Size = New System.Drawing.Size(100, 20)
        Me.mailDestinationAddress.TabIndex = 54
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "Sender Email Password:"
        '
        'mailAddress
        '
        Me.mailAddress.Location = New System.Drawing.Point(169, 35)
        Me.mailAddress.Name = "mailAddress"
        Me.mailAddress.Size = New System.Drawing.Size(100, 20)
        Me.mailAddress.TabIndex = 47
        '
        'mailPassword
        '
        Me.mailPassword.Location = New System.Drawing.Point(169, 60)
        Me.mailPassword.Name = "mailPassword"
        Me.mailPassword.Size = New System.Drawing.Size(100, 20)
        Me.mailPassword.TabIndex = 48
        '
        'mailServer
        '
        Me.mailServer.Location = New System.Drawing.Point(169, 85)
        Me.mailServer.Name = "mailServer"
        Me.mailServer.Size = New System.Drawing.Size(100, 20)
        Me.mailServer.TabIndex = 49
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(47, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 13)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "Sender Email Address:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(26, 113)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(132, 13)
        Me.Label23.TabIndex = 51
        Me.Label23.Text = "Destination Email Address:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 13)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "Email Outgoing (SMTP) Server:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.trPort)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.RadioDB2)
        Me.GroupBox4.Controls.Add(Me.RadioSQLServer)
        Me.GroupBox4.Controls.Add(Me.trUserid)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.trPassword)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.trRoom1)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.trDatabase)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.trServer)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.CheckRemote)
        Me.GroupBox4.Location = New System.Drawing.Point(294, 206)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(290, 187)
        Me.GroupBox4.TabIndex = 62
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Remote Logging"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(87, 163)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(182, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "[Logs Average of all active channels]"
        '
        'trPort
        '
        Me.trPort.Location = New System.Drawing.Point(234, 42)
        Me.trPort.Name = "trPort"
        Me.trPort.Size = New System.Drawing.Size(35, 20)
        Me.trPort.TabIndex = 6
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(202, 45)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 13)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Port"
        '
        'RadioDB2
        '
        Me.RadioDB2.AutoSize = True
        Me.RadioDB2.Location = New System.Drawing.Point(230, 19)
        Me.RadioDB2.Name = "RadioDB2"
        Me.RadioDB2.Size = New System.Drawing.Size(46, 17)
        Me.RadioDB2.TabIndex = 4
        Me.RadioDB2.TabStop = True
        Me.RadioDB2.Text = "DB2"
        Me.RadioDB2.UseVisualStyleBackColor = True
        '
        'RadioSQLServer
        '
        Me.RadioSQLServer.AutoSize = True
        Me.RadioSQLServer.Location = New System.Drawing.Point(148, 19)
        Me.RadioSQLServer.Name = "RadioSQLServer"
        Me.RadioSQLServer.Size = New System.Drawing.Size(80, 17)
        Me.RadioSQLServer.TabIndex = 3
        Me.RadioSQLServer.TabStop = True
        Me.RadioSQLServer.Text = "SQL Server"
        Me.RadioSQLServer.UseVisualStyleBackColor = True
        '
        'trUserid
        '
        Me.trUserid.Location = New System.Drawing.Point(105, 88)
        Me.trUserid.Name = "trUserid"
        Me.trUserid.Size = New System.Drawing.Size(164, 20)
        Me.trUserid.TabIndex = 2
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(53, 91)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "User ID:"
        '
        'trPassword
        '
        Me.trPassword.Location = New System.Drawing.Point(105, 111)
        Me.trPassword.Name = "trPassword"
        Me.trPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.trPassword.Size = New System.Drawing.Size(164, 20)
        Me.trPassword.TabIndex = 2
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(43, 114)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Password:"
        '
        'trRoom1
        '
        Me.trRoom1.Location = New System.Drawing.Point(223, 133)
        Me.trRoom1.Name = "trRoom1"
        Me.trRoom1.Size = New System.Drawing.Size(46, 20)
        Me.trRoom1.TabIndex = 2
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(112, 136)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(105, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Location ID Number:"
        '
        'trDatabase
        '
        Me.trDatabase.Location = New System.Drawing.Point(105, 65)
        Me.trDatabase.Name = "trDatabase"
        Me.trDatabase.Size = New System.Drawing.Size(165, 20)
        Me.trDatabase.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 68)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Database Name:"
        '
        'trServer
        '
        Me.trServer.Location = New System.Drawing.Point(105, 42)
        Me.trServer.Name = "trServer"
        Me.trServer.Size = New System.Drawing.Size(89, 20)
        Me.trServer.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(45, 45)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Server IP:"
        '
        'CheckRemote
        '
        Me.CheckRemote.AutoSize = True
        Me.CheckRemote.Location = New System.Drawing.Point(6, 19)
        Me.CheckRemote.Name = "CheckRemote"
        Me.CheckRemote.Size = New System.Drawing.Size(140, 17)
        Me.CheckRemote.TabIndex = 0
        Me.CheckRemote.Text = "Enable Remote Logging"
        Me.CheckRemote.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Temp Units:"
        '
        'rFahrenheit
        '
        Me.rFahrenheit.AutoSize = True
        Me.rFahrenheit.Checked = True
        Me.rFahrenheit.Location = New System.Drawing.Point(86, 26)
        Me.rFahrenheit.Name = "rFahrenheit"
        Me.rFahrenheit.Size = New System.Drawing.Size(75, 17)
        Me.rFahrenheit.TabIndex = 64
        Me.rFahrenheit.TabStop = True
        Me.rFahrenheit.Text = "Fahrenheit"
        Me.rFahrenheit.UseVisualStyleBackColor = True
        '
        'rCelsius
        '
        Me.rCelsius.AutoSize = True
        Me.rCelsius.Location = New System.Drawing.Point(168, 26)
        Me.rCelsius.Name = "rCelsius"
        Me.rCelsius.Size = New System.Drawing.Size(58, 17)
        Me.rCelsius.TabIndex = 65
        Me.rCelsius.Text = "Celsius"
        Me.rCelsius.UseVisualStyleBackColor = True
        '
        'frmUtilities
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 506)
        Me.Controls.Add(Me.rCelsius)
        Me.Controls.Add(Me.rFahrenheit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUtilities"
        Me.Text = "Utilities"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboPorts1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents c3hb As System.Windows.Forms.TextBox
    Friend WithEvents c2hb As System.Windows.Forms.TextBox
    Friend WithEvents c1hb As System.Windows.Forms.TextBox
    Friend WithEvents c3tb As System.Windows.Forms.TextBox
    Friend WithEvents c2tb As System.Windows.Forms.TextBox
    Friend WithEvents c1tb As System.Windows.Forms.TextBox
    Friend WithEvents c3h As System.Windows.Forms.TextBox
    Friend WithEvents c2h As System.Windows.Forms.TextBox
    Friend WithEvents c3t As System.Windows.Forms.TextBox
    Friend WithEvents c1h As System.Windows.Forms.TextBox
    Friend WithEvents c2t As System.Windows.Forms.TextBox
    Friend WithEvents c1t As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents mailDestinationAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mailAddress As System.Windows.Forms.TextBox
    Friend WithEvents mailPassword As System.Windows.Forms.TextBox
    Friend WithEvents mailServer As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkEmail As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents trPort As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents RadioDB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSQLServer As System.Windows.Forms.RadioButton
    Friend WithEvents trUserid As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents trPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents trRoom1 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents trDatabase As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents trServer As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CheckRemote As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rFahrenheit As System.Windows.Forms.RadioButton
    Friend WithEvents rCelsius As System.Windows.Forms.RadioButton
End Class
