' Loads saved sensor corrections, email notification settings, remote database settings and
' temperature units from My.Settings into the form's controls, and writes them back when the save
' button is used. It also tests the controller over a serial port by sending a short on or off
' command, and sends a test email over SMTP. The port list is filled on load, and both serial
' handlers reconfigure and reopen the same SerialPort1 on every click, closing it after the write.
' The email checkbox changes EmailActive in the settings object as soon as it is toggled, even if
' the form is then cancelled.
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Mail

Public Class frmUtilities

    ''' <summary>
    ''' Shared, so other code can read it through the class name without an instance of this form;
    ''' it holds the same letter that the save writes to My.Settings.TempUnits.
    ''' </summary>
    Public Shared SavedTempUnits As String

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        'Button1 - Switch Controller Channels ON
        Try
            ' A SerialPort cannot have its PortName changed while open, so closing first lets the
            ' same object be reconfigured for whatever port is now selected.
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If

            With SerialPort1
                ' The name comes from the combo box text, so with no ports listed it is empty and
                ' Open fails, which is shown as an error message.
                .PortName = ComboPorts1.Text
                .BaudRate = 9600
                .Parity = Parity.None
                .DataBits = 8
                .StopBits = StopBits.One
            End With

            ' If Open or Write fails, the error is shown in place of the prompt below.
            SerialPort1.Open()

            ' The command is ended with a carriage return, and the port is closed right after so
            ' the off button can reopen it.
            SerialPort1.Write("N0" & vbCr)
            SerialPort1.Close()

            ' The prompt appears only after the port is closed, so the port is free while the user
            ' checks the unit.
            MessageBox.Show("Check the Controller Unit. All lights should be illuminated. Then select the [Turn Controller Channels OFF] button")


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub frmUtilities_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'load fields and list all available COM ports
        'list all ports

        For i As Integer = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            ' Each name from the system's serial port list is added in the order it is returned.
            ComboPorts1.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next

        ' The first port is preselected only when at least one exists; otherwise the box stays
        ' empty.
        If ComboPorts1.Items.Count > 0 Then
            ComboPorts1.SelectedItem = ComboPorts1.Items(0)
        End If

        ' The decimals are shown with the current culture's format, and the save parses them back
        ' with CDec under the same culture, so the text round-trips.
        c1t.Text = My.Settings.M_Correction1.ToString
        c1tb.Text = My.Settings.M_Correction1bu.ToString
        c1h.Text = My.Settings.H_Correction1.ToString
        c1hb.Text = My.Settings.H_Correction1bu.ToString
        c2t.Text = My.Settings.M_Correction2.ToString
        c2tb.Text = My.Settings.M_Correction2bu.ToString
        c2h.Text = My.Settings.H_Correction2.ToString
        c2hb.Text = My.Settings.H_Correction2bu.ToString
        c3t.Text = My.Settings.M_Correction3.ToString
        c3tb.Text = My.Settings.M_Correction3bu.ToString
        c3h.Text = My.Settings.H_Correction3.ToString
        c3hb.Text = My.Settings.H_Correction3bu.ToString

        If My.Settings.EmailActive Then
            chkEmail.Checked = True
        Else
            chkEmail.Checked = False
        End If
        mailAddress.Text = My.Settings.EmailAddress
        mailPassword.Text = My.Settings.EmailPassword
        mailServer.Text = My.Settings.EmailServer
        mailDestinationAddress.Text = My.Settings.EmailDestinationAddress


        If My.Settings.REMOTE_ON Then
            CheckRemote.Checked = True
        Else
            CheckRemote.Checked = False
        End If

        trServer.Text = My.Settings.REMOTE_DataSource
        trDatabase.Text = My.Settings.REMOTE_Database
        trUserid.Text = My.Settings.REMOTE_UserID
        trPassword.Text = My.Settings.REMOTE_Password
        trPort.Text = My.Settings.REMOTE_Port
        trRoom1.Text = My.Settings.REMOTE_Room1

        ' Any value other than "SQLServer", including an empty one, selects the DB2 option.
        If My.Settings.REMOTE_DatabaseType = "SQLServer" Then
            RadioSQLServer.Checked = True
        Else
            RadioDB2.Checked = True
        End If

        ' Any value other than "F" selects Celsius.
        If My.Settings.TempUnits = "F" Then
            rFahrenheit.Checked = True
        Else
            rCelsius.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Sends the off command the same way as Button1_Click, with no confirmation message. A failure
    ''' is shown.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Try
            If SerialPort1.IsOpen Then
                SerialPort1.Close()

            End If


            With SerialPort1
                .PortName = ComboPorts1.Text
                .BaudRate = 9600
                .Parity = Parity.None
                .DataBits = 8
                .StopBits = StopBits.One
            End With


            SerialPort1.Open()

            SerialPort1.Write("F0" & vbCr)

            SerialPort1.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        'CANCEL
        Me.Close()
    End Sub

    Private Sub c1t_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c1t.KeyPress
        ' Digits, a point, a minus and backspace are let through and every other key is swallowed.
        ' Pasting skips this filter, and several points or minus signs can still be typed, so the
        ' save checks the text again.
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c1tb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c1tb.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c1h_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c1h.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c1hb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c1hb.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c2t_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c2t.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c2tb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c2tb.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c2h_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c2h.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c2hb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c2hb.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c3t_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c3t.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c3tb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c3tb.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c3h_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c3h.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    Private Sub c3hb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles c3hb.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Or (e.KeyChar = ControlChars.Back))
    End Sub

    ''' <summary>
    ''' A correction that is not a number (empty, a lone "-" or ".", or more than one sign or point)
    ''' is reported before any setting changes, and the form stays open.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        'Button3 : SAVE AND CLOSE

        For Each box As TextBox In {c1t, c1tb, c1h, c1hb, c2t, c2tb, c2h, c2hb, c3t, c3tb, c3h, c3hb}
            ' Every box is checked before any assignment, so each CDec below reads text that has
            ' passed IsNumeric.
            If Not IsNumeric(box.Text) Then
                MessageBox.Show("Corrections must be numeric.")
                Exit Sub
            End If
        Next

        ' CDec uses the current culture, so "-1.5" becomes -1.5 where the point is the decimal
        ' separator.
        My.Settings.M_Correction1 = CDec(c1t.Text)
        My.Settings.M_Correction1bu = CDec(c1tb.Text)
        My.Settings.H_Correction1 = CDec(c1h.Text)
        My.Settings.H_Correction1bu = CDec(c1hb.Text)
        My.Settings.M_Correction2 = CDec(c2t.Text)
        My.Settings.M_Correction2bu = CDec(c2tb.Text)
        My.Settings.H_Correction2 = CDec(c2h.Text)
        My.Settings.H_Correction2bu = CDec(c2hb.Text)
        My.Settings.M_Correction3 = CDec(c3t.Text)
        My.Settings.M_Correction3bu = CDec(c3tb.Text)
        My.Settings.H_Correction3 = CDec(c3h.Text)
        My.Settings.H_Correction3bu = CDec(c3hb.Text)

        ' When email is unchecked only the flag is cleared; the address, password, server and
        ' destination keep their earlier saved values.
        If chkEmail.Checked Then
            My.Settings.EmailActive = True
            My.Settings.EmailAddress = mailAddress.Text
            My.Settings.EmailPassword = mailPassword.Text
            My.Settings.EmailServer = mailServer.Text
            My.Settings.EmailDestinationAddress = mailDestinationAddress.Text
        Else
            My.Settings.EmailActive = False
        End If

        ' When remote is unchecked only REMOTE_ON is cleared; the other remote values, including
        ' the database type and room, stay as they were.
        If CheckRemote.Checked Then
            My.Settings.REMOTE_ON = True
            My.Settings.REMOTE_DataSource = trServer.Text
            My.Settings.REMOTE_Database = trDatabase.Text
            My.Settings.REMOTE_UserID = trUserid.Text
            My.Settings.REMOTE_Password = trPassword.Text
            My.Settings.REMOTE_Port = trPort.Text

            If RadioSQLServer.Checked Then
                My.Settings.REMOTE_DatabaseType = "SQLServer"
            Else
                ' Whenever the SQL Server option is not checked, the type is stored as "DB2".
                My.Settings.REMOTE_DatabaseType = "DB2"
            End If

            My.Settings.REMOTE_Room1 = trRoom1.Text
        Else
            My.Settings.REMOTE_ON = False
        End If
        If rFahrenheit.Checked Then
            My.Settings.TempUnits = "F"
            ' SavedTempUnits is set only here. Until a save in this session, it stays Nothing.
            SavedTempUnits = "F"
        Else
            My.Settings.TempUnits = "C"
            SavedTempUnits = "C"
        End If

        ' Save runs only after every value above has been assigned.
        My.Settings.Save()

        ' The form closes only on this path; the numeric check above leaves it open.
        Me.Close()

    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        ' Send fails on a blank or malformed address, a refused login, a server without STARTTLS or
        ' an unreachable server.
        ' The error text is shown in Label1.
        Try
            ' Values are read from the text boxes, not from My.Settings, so unsaved edits can be
            ' tested before saving.
            Dim strFromEmail As String = mailAddress.Text

            Dim strServer As String = mailServer.Text


            Dim strPassword As String = mailPassword.Text

            Dim objMessage As New MailMessage

            Dim strToEmail As String

            objMessage.From = New MailAddress(strFromEmail)

            strToEmail = mailDestinationAddress.Text

            objMessage.To.Add(New MailAddress(strToEmail))

            objMessage.Subject = "MOIST ROOM TEST"

            objMessage.Body = "Test message from Moist Room Controller [Notification]. Notification Email is working properly."

            ' Port 25 is fixed, and the login goes over STARTTLS only. The sender address doubles as
            ' the login user name.
            Dim objSmtp As New SmtpClient(strServer, 25)
            ' With EnableSsl set, the client asks the server to switch to TLS before the
            ' credentials are sent.
            objSmtp.EnableSsl = True

            Dim objCredential As New NetworkCredential(strFromEmail, strPassword)

            objSmtp.Credentials = objCredential

            objSmtp.Send(objMessage)

            ' The label and message box are reached only when Send returns without an exception.
            Label1.Text = "Test email sent."

            MessageBox.Show("Test email sent.")
        Catch ex As Exception
            ' Unlike the serial buttons, a failure here shows no message box; the text is left in
            ' Label1.
            Label1.Text = "Error: " & ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Writes the flag into the settings object at once. Setting Checked during load also raises
    ''' this event, rewriting the value just read. The save later sets the same flag from the
    ''' checkbox again.
    ''' </summary>
    Private Sub chkEmail_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkEmail.CheckedChanged
        If chkEmail.Checked Then
            My.Settings.EmailActive = True
        Else
            My.Settings.EmailActive = False
        End If
    End Sub

End Class
