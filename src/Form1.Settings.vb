' Handles the settings side of the main form: setpoints, port choices, recording frequency and
' mist timings are written into My.Settings as the user edits them, and the channel-count radio
' buttons hide or restore the channel tabs. The sensor-to-channel mapping lives in ListSensors as
' lines made of an address, a space and an assignment label. AssignChannel and AssignSensor
' rewrite those lines after a modal dialog returns its choice through shared fields on
' frmSensorSelect or frmChannelSelect, and both hold trigger True while they rewrite. ExecuteEmail
' and RecordOnRemoteServer read their connection details from My.Settings and report failure only
' through LabelMessage1.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Mail
Imports IBM.Data.DB2
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Starts from one ListSensors row (sindex, sline) whose current label is sassignment and lets
    ''' the user pick a new label in frmSensorSelect. It then moves that label onto this row and
    ''' strips it from whichever row held it before. Example: row "A1 Not Assigned" picked as
    ''' "Channel 2" becomes "A1 Channel 2" and xSensor2 shows A1. The row that read "B2 Channel 2"
    ''' becomes "B2 Not Assigned".
    ''' </summary>
    Private Sub AssignChannel(ByVal sindex As Integer, ByVal saddress As String, ByVal sassignment As String, ByVal sport As String, ByVal sline As String)
        Dim i As Integer
        ' Each of the six indices stays -1 when no row carries that label. A matching row found
        ' later in the loop overwrites an earlier one, so only the last holder is recorded.
        Dim pC1index As Integer = -1 ' these track existing "channel 1 assignments"
        Dim pC2index As Integer = -1
        Dim pC3index As Integer = -1
        Dim pC1Bindex As Integer = -1 ' these track existing "channel 1 backup assignments"
        Dim pC2Bindex As Integer = -1
        Dim pC3Bindex As Integer = -1
        Dim datstr As String
        ' The scan runs before the dialog opens, so it records the holders as they stood when the
        ' user chose. The outer check below requires the new label to differ from sassignment, so
        ' the holder index found for the new label is never sindex itself.
        For i = 0 To ListSensors.Items.Count - 1 'this "for" loop is searching for any sensors currently assigned to ch.1-3
            datstr = ListSensors.Items(i)
            If datstr.IndexOf("Channel 1") > -1 Then
                pC1index = i
            ElseIf datstr.IndexOf("Channel 2") > -1 Then
                pC2index = i
            ElseIf datstr.IndexOf("Channel 3") > -1 Then
                pC3index = i
            ElseIf datstr.IndexOf("Ch. 1 backup") > -1 Then
                pC1Bindex = i
            ElseIf datstr.IndexOf("Ch. 2 backup") > -1 Then
                pC2Bindex = i
            ElseIf datstr.IndexOf("Ch. 3 backup") > -1 Then
                pC3Bindex = i
            End If
        Next
        Dim NewFrm As New frmSensorSelect
        ' Change the starting position so that it appears in the center of the parent form.
        NewFrm.StartPosition = FormStartPosition.CenterParent
        ' These are shared fields on the type, not members of NewFrm. They act as the dialog's
        ' input and, once ShowDialog returns, as its output, so they must be set before
        ' ShowDialog.
        MoistRoom3.frmSensorSelect.SelectedSensorAddress = saddress
        MoistRoom3.frmSensorSelect.SelectedSensorPort = sport
        MoistRoom3.frmSensorSelect.SelectedSensorAssignment = sassignment
        MoistRoom3.frmSensorSelect.SelectedSensorIndex = sindex
        NewFrm.ShowDialog(Me)
        ' NewFrm is modal form, program must wait for that form to close before continuing here
        If MoistRoom3.frmSensorSelect.SelectedSensorAssignment <> sassignment Then
            ' something changed, update listsensors
            If sassignment = "Channel 1" Then xSensor1.Text = "None" ' reset text boxes, since no longer assiged 
            If sassignment = "Channel 2" Then xSensor2.Text = "None"
            If sassignment = "Channel 3" Then xSensor3.Text = "None"
            If sassignment = "Ch. 1 backup" Then xSensor1bu.Text = "None"
            If sassignment = "Ch. 2 backup" Then xSensor2bu.Text = "None"
            If sassignment = "Ch. 3 backup" Then xSensor3bu.Text = "None"
            ' trigger stays True across the rewrite of row sindex, the text boxes and the previous
            ' holder's row, and is lowered only after all of them.
            trigger = True
            ' Replace swaps every occurrence of the old label in the line, e.g. "A1 Channel 1"
            ' becomes "A1 Ch. 2 backup". The box for the old label was reset to "None" just above,
            ' so a sensor moved off a channel leaves that channel empty until it is reassigned.
            ListSensors.Items.Item(sindex) = sline.Replace(sassignment, MoistRoom3.frmSensorSelect.SelectedSensorAssignment)
            If MoistRoom3.frmSensorSelect.SelectedSensorAssignment = "Channel 1" Then ' found a sensor with a channel1 assignment
                xSensor1.Text = MoistRoom3.frmSensorSelect.SelectedSensorAddress  ' update text box
                ' Clearing the previous holder after row sindex has been rewritten leaves a single
                ' row with "Channel 1". Each branch below repeats this pattern for its own label.
                If pC1index > -1 Then ' if a sensor with a channel1 assignment exisits, change it to "not assigned"
                    datstr = ListSensors.Items(pC1index)
                    ListSensors.Items(pC1index) = datstr.Replace("Channel 1", "Not Assigned")
                End If
            ElseIf MoistRoom3.frmSensorSelect.SelectedSensorAssignment = "Channel 2" Then 'found a sensor with a channel2 assignment
                xSensor2.Text = MoistRoom3.frmSensorSelect.SelectedSensorAddress
                If pC2index > -1 Then ' if a sensor with a channel2 assignment exisits, change it to "not assigned"
                    datstr = ListSensors.Items(pC2index)
                    ListSensors.Items(pC2index) = datstr.Replace("Channel 2", "Not Assigned")
                End If
            ElseIf MoistRoom3.frmSensorSelect.SelectedSensorAssignment = "Channel 3" Then 'found a sensor with a channel3 assignment
                xSensor3.Text = MoistRoom3.frmSensorSelect.SelectedSensorAddress
                If pC3index > -1 Then ' if a sensor with a channel3 assignment exisits, change it to "not assigned"
                    datstr = ListSensors.Items(pC3index)
                    ListSensors.Items(pC3index) = datstr.Replace("Channel 3", "Not Assigned")
                End If
            ElseIf MoistRoom3.frmSensorSelect.SelectedSensorAssignment = "Ch. 1 backup" Then 'found a sensor with a channel1backupassignment
                xSensor1bu.Text = MoistRoom3.frmSensorSelect.SelectedSensorAddress
                If pC1Bindex > -1 Then ' if a sensor with a channel1backupassignment exisits, change it to "not assigned"
                    datstr = ListSensors.Items(pC1Bindex)
                    ListSensors.Items(pC1Bindex) = datstr.Replace("Ch. 1 backup", "Not Assigned")
                End If
            ElseIf MoistRoom3.frmSensorSelect.SelectedSensorAssignment = "Ch. 2 backup" Then 'found a sensor with a channel2backupassignment
                xSensor2bu.Text = MoistRoom3.frmSensorSelect.SelectedSensorAddress
                If pC2Bindex > -1 Then ' if a sensor with a channel2backupassignment exisits, change it to "not assigned"
                    datstr = ListSensors.Items(pC2Bindex)
                    ListSensors.Items(pC2Bindex) = datstr.Replace("Ch. 2 backup", "Not Assigned")
                End If

            ElseIf MoistRoom3.frmSensorSelect.SelectedSensorAssignment = "Ch. 3 backup" Then 'found a sensor with a channel3backupassignment
                xSensor3bu.Text = MoistRoom3.frmSensorSelect.SelectedSensorAddress
                If pC3Bindex > -1 Then ' if a sensor with a channel3backupassignment exisits, change it to "not assigned"
                    datstr = ListSensors.Items(pC3Bindex)
                    ListSensors.Items(pC3Bindex) = datstr.Replace("Ch. 3 backup", "Not Assigned")
                End If
            End If
            trigger = False
        End If
    End Sub

    ''' <summary>
    ''' Each setpoint box saves on every change that still reads as a number: typing 7 and then 2
    ''' stores 7 and then 72. Text that is not a number, such as an empty box or a lone period,
    ''' keeps the last stored value.
    ''' </summary>
    Private Sub tLowerHeat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLowerHeat1.TextChanged
        If IsNumeric(tLowerHeat1.Text) Then My.Settings.TsetpointLOW1 = CDec(tLowerHeat1.Text)
    End Sub

    Private Sub tUpperMist_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tUpperMist1.TextChanged
        If IsNumeric(tUpperMist1.Text) Then My.Settings.HsetpointHIGH1 = CDec(tUpperMist1.Text)
    End Sub

    Private Sub tLowerMist_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLowerMist1.TextChanged
        If IsNumeric(tLowerMist1.Text) Then My.Settings.HsetpointLOW1 = CDec(tLowerMist1.Text)
    End Sub

    Private Sub tUpperCool2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tUpperCool2.TextChanged
        If IsNumeric(tUpperCool2.Text) Then My.Settings.TsetpointHIGH2 = CDec(tUpperCool2.Text)
    End Sub

    Private Sub tLowerHeat2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLowerHeat2.TextChanged
        If IsNumeric(tLowerHeat2.Text) Then My.Settings.TsetpointLOW2 = CDec(tLowerHeat2.Text)
    End Sub

    Private Sub tUpperMist2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tUpperMist2.TextChanged
        If IsNumeric(tUpperMist2.Text) Then My.Settings.HsetpointHIGH2 = CDec(tUpperMist2.Text)
    End Sub

    Private Sub tLowerMist2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLowerMist2.TextChanged
        If IsNumeric(tLowerMist2.Text) Then My.Settings.HsetpointLOW2 = CDec(tLowerMist2.Text)
    End Sub

    Private Sub tUpperCool3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tUpperCool3.TextChanged
        If IsNumeric(tUpperCool3.Text) Then My.Settings.TsetpointHIGH3 = CDec(tUpperCool3.Text)
    End Sub

    Private Sub tLowerHeat3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLowerHeat3.TextChanged
        If IsNumeric(tLowerHeat3.Text) Then My.Settings.TsetpointLOW3 = CDec(tLowerHeat3.Text)
    End Sub

    Private Sub tUpperMist3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tUpperMist3.TextChanged
        If IsNumeric(tUpperMist3.Text) Then My.Settings.HsetpointHIGH3 = CDec(tUpperMist3.Text)
    End Sub

    Private Sub tLowerMist3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLowerMist3.TextChanged
        If IsNumeric(tLowerMist3.Text) Then My.Settings.HsetpointLOW3 = CDec(tLowerMist3.Text)
    End Sub

    Private Sub tFreq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tFreq.KeyPress
        ' Digits, backspace and period get through; any other key is dropped.
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = ControlChars.Back Or e.KeyChar = "."c)
    End Sub

    ''' <summary>
    ''' CInt rounds rather than truncates, and halves go to the even neighbour: "15.4" stores 15,
    ''' "15.5" stores 16 and "14.5" stores 14.
    ''' </summary>
    Private Sub tFreq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tFreq.TextChanged
        If IsNumeric(tFreq.Text) Then My.Settings.RecordingFreq = CInt(tFreq.Text)
    End Sub

    ''' <summary>
    ''' Setting the text back to "15" raises TextChanged, so RecordingFreq is stored as 15 as well.
    ''' </summary>
    Private Sub tFreq_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tFreq.Leave
        If IsNumeric(tFreq.Text) = False Then
            MessageBox.Show("Frequency must be numeric.")
            tFreq.Text = "15"
        End If
    End Sub

    ''' <summary>
    ''' A period is accepted here, unlike in the mist-time boxes, so decimals such as 74.5 can be
    ''' typed. A second period also passes the key filter, but IsNumeric in TextChanged then keeps
    ''' the text from being stored.
    ''' </summary>
    Private Sub tUpperCool_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tUpperCool1.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = ControlChars.Back)
    End Sub

    Private Sub tUpperCool_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tUpperCool1.TextChanged
        If IsNumeric(tUpperCool1.Text) Then My.Settings.TsetpointHIGH1 = CDec(tUpperCool1.Text)
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the box. Either reset to "75" raises TextChanged, so TsetpointHIGH1
    ''' is stored as 75 too.
    ''' </summary>
    Private Sub tUpperCool_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tUpperCool1.Leave
        If IsNumeric(tUpperCool1.Text) = True Then
            Dim uc, hl As Decimal
            uc = CDec(tUpperCool1.Text)
            If IsNumeric(tLowerHeat1.Text) Then hl = CDec(tLowerHeat1.Text)
            ' The high setpoint must be more than 3 above the low one: with a low of 70, 73 is
            ' rejected and 73.1 is accepted. A low box that is not a number is not compared; its
            ' own Leave check resets it.
            If IsNumeric(tLowerHeat1.Text) AndAlso uc <= hl + 3 Then
                MessageBox.Show("Temp. Hig???h Setpoint must be at least 3 degrees above Low Setpoint")
                tUpperCool1.Text = "75"
            End If
        Else
            MessageBox.Show("Temp. High Setpoint must be numeric.")
            tUpperCool1.Text = "75"
        End If
    End Sub

    ''' <summary>
    ''' SelectedItem is stored as the port text. It is Nothing when the selection is cleared to
    ''' index -1.
    ''' </summary>
    Private Sub ComboPorts1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboPorts1.SelectedIndexChanged
        My.Settings.SerialPort1 = ComboPorts1.SelectedItem
    End Sub

    Private Sub ComboPorts2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboPorts2.SelectedIndexChanged
        My.Settings.SerialPort2 = ComboPorts2.SelectedItem
    End Sub

    Private Sub ComboPorts3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboPorts3.SelectedIndexChanged
        My.Settings.SerialPort3 = ComboPorts3.SelectedItem
    End Sub
    ''' <summary>
    ''' Works from the channel side: channel is one of the six labels, and AssignedSensor is the
    ''' address currently stored for it. Once frmChannelSelect reports a change, the old sensor's
    ''' row gives up the label and the chosen sensor's row takes it in place of whatever it held.
    ''' Example: with rows "A1 Channel 1" and "B2 Not Assigned", choosing B2 gives "A1 Not Assigned"
    ''' and "B2 Channel 1", and xSensor1 shows B2.
    ''' </summary>
    Private Sub AssignSensor(ByVal channel As String, ByVal AssignedSensor As String)
        Dim NewFrm As New frmChannelSelect
        Dim i, newsensor As Integer
        NewFrm.StartPosition = FormStartPosition.CenterParent
        ' As in AssignChannel, shared fields on the type carry data into and out of the dialog
        ' instance. They are set before ShowDialog, and SensorChanged and NewAssignedSensor are
        ' read after it.
        frmChannelSelect.ChannelComingFrom = channel
        frmChannelSelect.PreviousAssignedSensor = AssignedSensor
        NewFrm.ShowDialog(Me)
        If frmChannelSelect.SensorChanged Then
            Dim oldsensorindex As Integer = -1
            Dim oldassignment = ""
            For i = 0 To ListSensors.Items.Count - 1
                Dim Sline As String = ListSensors.Items(i)
                ' Each row must hold a space after the address. Without one, IndexOf returns -1
                ' and Substring(0, -1) throws.
                Dim assignstart As Integer = Sline.IndexOf(" ") 'assignments start after sensor address
                Dim SAddress As String = Sline.Substring(0, assignstart)

                Dim sLength As Integer = Sline.Length

                If SAddress = frmChannelSelect.NewAssignedSensor Then ' ok this is the new sensor we want to assign
                    newsensor = i
                    ' oldassignment is everything after the first space, e.g. "Ch. 2 backup" for
                    ' "B2 Ch. 2 backup", and it is later replaced as a whole by channel.
                    oldassignment = Sline.Substring(assignstart + 1, sLength - (assignstart + 1))
                ElseIf SAddress = AssignedSensor Then ' found our old sensor 
                    oldsensorindex = i
                End If
            Next
            trigger = True
            ' When the old and new addresses are the same, the loop's first branch claims that
            ' row, so oldsensorindex stays -1 and the row keeps its label.
            If oldsensorindex > -1 Then ListSensors.Items(oldsensorindex) = ListSensors.Items(oldsensorindex).ToString.Replace(channel, "Not Assigned") ' change "Channel 1" to "Not Assigned"
            ' The dialog signals unassignment with lowercase "none". In that case only the old row
            ' is cleared, and the channel's box shows "None".
            If frmChannelSelect.NewAssignedSensor <> "none" Then
                ListSensors.Items(newsensor) = ListSensors.Items(newsensor).ToString.Replace(oldassignment, channel) ' assign new channel
                If channel = "Channel 1" Then
                    xSensor1.Text = frmChannelSelect.NewAssignedSensor
                ElseIf channel = "Channel 2" Then
                    xSensor2.Text = frmChannelSelect.NewAssignedSensor
                ElseIf channel = "Channel 3" Then
                    xSensor3.Text = frmChannelSelect.NewAssignedSensor
                ElseIf channel = "Ch. 1 backup" Then
                    xSensor1bu.Text = frmChannelSelect.NewAssignedSensor
                ElseIf channel = "Ch. 2 backup" Then
                    xSensor2bu.Text = frmChannelSelect.NewAssignedSensor
                ElseIf channel = "Ch. 3 backup" Then
                    xSensor3bu.Text = frmChannelSelect.NewAssignedSensor
                End If
            Else ' if new sensor was set to "none", assume we want to unassign this sensor from the channel
                If channel = "Channel 1" Then
                    xSensor1.Text = "None"
                ElseIf channel = "Channel 2" Then
                    xSensor2.Text = "None"
                ElseIf channel = "Channel 3" Then
                    xSensor3.Text = "None"
                ElseIf channel = "Ch. 1 backup" Then
                    xSensor1bu.Text = "None"
                ElseIf channel = "Ch. 2 backup" Then
                    xSensor2bu.Text = "None"
                ElseIf channel = "Ch. 3 backup" Then
                    xSensor3bu.Text = "None"
                End If

            End If
            trigger = False
        End If
    End Sub

    Private Sub bConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bConnect.Click
        Scan_Ports_Adapters_Sensors()
    End Sub

    ''' <summary>
    ''' The label passed here must match the text in ListSensors rows exactly, because AssignSensor
    ''' finds and replaces it by plain string matching.
    ''' </summary>
    Private Sub ButtonChangeAssign2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeAssign2.Click
        AssignSensor("Channel 2", My.Settings.SensorID2)

    End Sub

    Private Sub ButtonChangeAssign3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeAssign3.Click
        AssignSensor("Channel 3", My.Settings.SensorID3)

    End Sub

    ''' <summary>
    ''' Show is modeless, so the settings window stays open beside the form, and each click opens a
    ''' new instance.
    ''' </summary>
    Private Sub ViewSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewSettingsToolStripMenuItem.Click
        Dim settingsform As New frmSettings
        settingsform.Show()
    End Sub

    ''' <summary>
    ''' While all three are shown, the tab pages sit at indices 0, 1 and 2 for channels 1 to 3.
    ''' tabPage2Save and tabPage3Save each hold a removed page and are Nothing while that page is
    ''' shown, which tells each handler what to take out or put back.
    ''' </summary>
    Private Sub rad1Channel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad1Channel.CheckedChanged
        If rad1Channel.Checked Then
            ' Ch2Active and Ch3Active decide which channel readings RecordOnRemoteServer includes
            ' in its average.
            My.Settings.Ch2Active = False
            My.Settings.Ch3Active = False
            ' Channel 3's page goes first so that index 1 still points at channel 2. From three
            ' tabs, removing index 2 and then index 1 leaves only channel 1. Removing index 1
            ' first would leave two tabs, and TabPages(2) would then be out of range.
            If tabPage3Save Is Nothing Then
                tabPage3Save = TabChannels.TabPages(2)
                TabChannels.TabPages.Remove(tabPage3Save)
            End If

            ' No Nothing check is needed here: rad2Channel and rad3channel both restore channel
            ' 2's page, so coming from either mode, index 1 holds it.
            tabPage2Save = TabChannels.TabPages(1)
            TabChannels.TabPages.Remove(tabPage2Save)
        End If
    End Sub

    Private Sub rad2Channel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad2Channel.CheckedChanged
        If rad2Channel.Checked Then
            My.Settings.Ch2Active = True
            My.Settings.Ch3Active = False
            ' Coming from three channels, this removes channel 3's page. Coming from one channel,
            ' that page is already saved, and only channel 2's page returns, at index 1.
            If tabPage3Save Is Nothing Then
                tabPage3Save = TabChannels.TabPages(2)
                TabChannels.TabPages.Remove(tabPage3Save)
            End If
            If tabPage2Save IsNot Nothing Then
                TabChannels.TabPages.Insert(1, tabPage2Save)
                tabPage2Save = Nothing
            End If
        End If
    End Sub

    Private Sub rad3channel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rad3channel.CheckedChanged
        If rad3channel.Checked Then
            My.Settings.Ch2Active = True
            My.Settings.Ch3Active = True
            ' Channel 2's page is restored first so that index 2 exists for channel 3. From a
            ' single tab, inserting at index 2 directly would be out of range.
            If tabPage2Save IsNot Nothing Then
                TabChannels.TabPages.Insert(1, tabPage2Save)
                tabPage2Save = Nothing
            End If
            If tabPage3Save IsNot Nothing Then
                TabChannels.TabPages.Insert(2, tabPage3Save)
                tabPage3Save = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends one plain message from the configured sender to one recipient over SMTP port 25 with
    ''' STARTTLS, logging in with the sender address and the stored password. Any failure, including
    ''' an empty or malformed address or a server without STARTTLS, only sets the message label.
    ''' </summary>
    Private Sub ExecuteEmail(ByVal EmailMessage As String, ByVal Subject As String)
        ' EmailFrom serves as both the From address and the login name for the SMTP credentials.
        Try
            Dim EmailFrom As String
            Dim EmailSMTP As String
            EmailFrom = My.Settings.EmailAddress
            EmailSMTP = My.Settings.EmailServer
            Dim EmailPassword As String = My.Settings.EmailPassword

            'Declare instance of new message
            Dim MyEmailMessage As System.Net.Mail.MailMessage
            MyEmailMessage = New System.Net.Mail.MailMessage

            'set Sender of the message
            MyEmailMessage.From = New MailAddress(EmailFrom)

            'Set Message Recipient
            MyEmailMessage.[To].Add(New MailAddress(My.Settings.EmailDestinationAddress))

            'Set Message Subject
            MyEmailMessage.Subject = Subject

            'Set Message Body
            MyEmailMessage.Body = EmailMessage

            Dim mySmtpClient As System.Net.Mail.SmtpClient
            Dim basicAuth As Net.NetworkCredential


            mySmtpClient = New System.Net.Mail.SmtpClient(EmailSMTP, 25)
            mySmtpClient.EnableSsl = True
            basicAuth = New Net.NetworkCredential(EmailFrom, EmailPassword)
            mySmtpClient.Credentials = basicAuth
            mySmtpClient.Send(MyEmailMessage)
        Catch ex As Exception
            ' The label is overwritten, not appended to, so this replaces any earlier message.
            LabelMessage1.Text = "Email error"
            Exit Sub
        End Try
    End Sub

    Private Sub ButtonChangeAssign1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeAssign1.Click
        AssignSensor("Channel 1", My.Settings.SensorID1)

    End Sub

    Private Sub ButtonChangeAssign1BU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeAssign1BU.Click
        AssignSensor("Ch. 1 backup", My.Settings.SensorID1BU)
    End Sub

    Private Sub ButtonChangeAssign2BU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeAssign2BU.Click
        AssignSensor("Ch. 2 backup", My.Settings.SensorID2BU)
    End Sub

    Private Sub ButtonChangeAssign3BU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeAssign3BU.Click
        AssignSensor("Ch. 3 backup", My.Settings.SensorID3BU)
    End Sub

    ''' <summary>
    ''' Averages temperature and humidity over the active channels and inserts one row with those
    ''' averages under REMOTE_Room1. The row goes to SQL Server, or to DB2 for any other
    ''' REMOTE_DatabaseType value. Any failure, including a reading label that is not a number,
    ''' shows in LabelMessage1 as Error Code 303 with the exception text.
    ''' </summary>
    Private Sub RecordOnRemoteServer()
        Dim host As String, channel1, channel2, channel3 As Decimal
        Dim channelH1, channelH2, channelH3 As Decimal
        Dim ds, db, uID, pwd, port As String
        Dim avgT, avgH As Decimal
        Dim k As Integer
        Try
            ds = My.Settings.REMOTE_DataSource
            db = My.Settings.REMOTE_Database
            uID = My.Settings.REMOTE_UserID
            pwd = My.Settings.REMOTE_Password
            host = Net.Dns.GetHostName()
            port = My.Settings.REMOTE_Port
            channel2 = 0
            channelH2 = 0
            channel3 = 0
            channelH3 = 0
            ' Channel 1 always counts, and k rises to 2 or 3 as Ch2Active and Ch3Active add
            ' channels. Inactive channels add 0 to the sums and are not counted in k.
            k = 1 ' keeping track of number of channels being used
            channel1 = CDec(lblCurrentTemp1.Text)
            channelH1 = CDec(lblCurrentHumidity1.Text)
            If My.Settings.Ch2Active = True Then
                channel2 = CDec(lblCurrentTemp2.Text)
                channelH2 = CDec(lblCurrentHumidity2.Text)
                k = k + 1
            End If
            If My.Settings.Ch3Active = True Then
                channel3 = CDec(lblCurrentTemp3.Text)
                channelH3 = CDec(lblCurrentHumidity3.Text)
                k = k + 1
            End If

            'round average temps to 1 decimal place
            avgT = Math.Round((channel1 + channel2 + channel3) / k, 1)
            ' Example with channels 1 and 2 active: temperatures 20.0 and 22.5 give (20.0 + 22.5 +
            ' 0) / 2 = 21.25. Math.Round to one place turns that into 21.2, because halves round
            ' to even.
            avgH = Math.Round((channelH1 + channelH2 + channelH3) / k, 1)

            'send data to MS SQL server
            If My.Settings.REMOTE_DatabaseType = "SQLServer" Then
                ' SQL Server accepts "server, port" in Data Source, so ds and port are joined with
                ' a comma here, while the DB2 string below uses server:port.
                Dim connectionString As String = "Data Source=" & ds & ", " & port & ";Initial Catalog=" & db & ";Persist Security Info=True;" & _
                "User ID=" & uID & ";Password=" & pwd & ""
                ' Only the first room's columns get values, and the second and third are written
                ' as NULL, so each row holds one averaged reading.
                Dim sql As String = "INSERT INTO ROOM_LOG (ROOM_ID, LOGTIME, TEMP, HUMIDITY, SOURCE, ROOM_ID2, TEMP2, HUMIDITY2, ROOM_ID3, TEMP3, HUMIDITY3) VALUES " & _
                    "(@room, @logtime, @temp, @humidity, @source, NULL, NULL, NULL, NULL, NULL, NULL)"
                ' Using closes the connection even when Open or ExecuteNonQuery throws, before
                ' control reaches the Catch.
                Using myConnection As New SqlConnection(connectionString)
                    Dim myCommand As New SqlCommand(sql, myConnection)
                    myCommand.Parameters.AddWithValue("@room", My.Settings.REMOTE_Room1)
                    ' The time goes in as a date and time value, while the DB2 branch uses a fixed
                    ' timestamp pattern.
                    myCommand.Parameters.AddWithValue("@logtime", DateTime.Now)
                    myCommand.Parameters.AddWithValue("@temp", avgT)
                    myCommand.Parameters.AddWithValue("@humidity", avgH)
                    myCommand.Parameters.AddWithValue("@source", host)
                    myConnection.Open()
                    myCommand.ExecuteNonQuery()
                    myConnection.Close()
                End Using
            Else
                'send data to DB2 server
                Dim connectionString As String = "Database=" & db & ";User ID=" & uID & ";Password=" & pwd & ";Server=" & ds & ":" & port & ""
                ' LOG_ID is computed inside the insert as the table's highest LOG_ID plus one, and
                ' COALESCE gives 1 to the first row in an empty table. ROOM_ID2 and ROOM_ID3 are
                ' written as 0 here rather than NULL.
                Dim sql = "INSERT INTO IXRIVO.MOIST_ROOM (LOG_ID, FROM_PC, LOGTIME, ROOM_ID1, TEMP1, HUMIDITY1, ROOM_ID2, TEMP2, HUMIDITY2, ROOM_ID3, TEMP3, HUMIDITY3) VALUES " & _
                    "((SELECT COALESCE (MAX(LOG_ID), 0) + 1 FROM IXRIVO.MOIST_ROOM), ?, ?, ?, ?, ?, 0, NULL, NULL, 0, NULL, NULL)"
                Using myConnection As New DB2Connection(connectionString)
                    Dim myCommand As New DB2Command(sql, myConnection)
                    ' The ? markers are positional. These parameters must therefore be added in
                    ' the column order FROM_PC, LOGTIME, ROOM_ID1, TEMP1, HUMIDITY1.
                    myCommand.Parameters.Add(New DB2Parameter("FROM_PC", host))
                    ' The time is sent as text in the DB2 timestamp layout:
                    ' year-month-day-hour.minute.second with six fractional digits.
                    myCommand.Parameters.Add(New DB2Parameter("LOGTIME", Format(DateTime.Now, "yyyy-MM-dd-HH.mm.ss.ffffff")))
                    myCommand.Parameters.Add(New DB2Parameter("ROOM_ID1", My.Settings.REMOTE_Room1))
                    myCommand.Parameters.Add(New DB2Parameter("TEMP1", avgT))
                    myCommand.Parameters.Add(New DB2Parameter("HUMIDITY1", avgH))
                    myConnection.Open()
                    myCommand.ExecuteNonQuery()
                    myConnection.Close()
                End Using
            End If

            ' The text is appended with &=, so earlier text in the label stays and no separator is
            ' added.
            LabelMessage1.Text &= "Values successfully recorded on remote server."
        Catch ex As Exception
            LabelMessage1.Text = "Error Code 303: " & ex.Message
            Exit Sub
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim newabout As New AboutBox1
        newabout.Show()
    End Sub

    ''' <summary>
    ''' Checking either button of a pair fires both handlers, one with Checked True and one with
    ''' False. Both set the same panels, so the visible panel does not depend on which handler runs
    ''' first.
    ''' </summary>
    Private Sub rMistModeSetpoint1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rMistModeSetpoint1.CheckedChanged
        If rMistModeSetpoint1.Checked Then
            My.Settings.MistMode1 = "Setpoint"
            PanelMistModeSetpoint1.Visible = True
            PanelMistModeCycle1.Visible = False
        Else
            My.Settings.MistMode1 = "Cycle"
            PanelMistModeSetpoint1.Visible = False
            PanelMistModeCycle1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Its Else only swaps panels. MistMode1 becomes "Setpoint" through rMistModeSetpoint1's
    ''' handler when that button is checked.
    ''' </summary>
    Private Sub rMistModeCycle1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rMistModeCycle1.CheckedChanged
        If rMistModeCycle1.Checked Then
            My.Settings.MistMode1 = "Cycle"
            PanelMistModeSetpoint1.Visible = False
            PanelMistModeCycle1.Visible = True
        Else
            PanelMistModeSetpoint1.Visible = True
            PanelMistModeCycle1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' For channels 2 and 3, both buttons of the pair write the mode, so MistMode2 ends with the
    ''' same value whichever handler runs last.
    ''' </summary>
    Private Sub rMistModeCycle2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rMistModeCycle2.CheckedChanged
        If rMistModeCycle2.Checked Then
            My.Settings.MistMode2 = "Cycle"
            PanelMistModeSetpoint2.Visible = False
            PanelMistModeCycle2.Visible = True
        Else
            My.Settings.MistMode2 = "Setpoint"
            PanelMistModeSetpoint2.Visible = True
            PanelMistModeCycle2.Visible = False
        End If
    End Sub

    Private Sub rMistModeSetpoint2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rMistModeSetpoint2.CheckedChanged
        If rMistModeSetpoint2.Checked Then
            My.Settings.MistMode2 = "Setpoint"
            PanelMistModeSetpoint2.Visible = True
            PanelMistModeCycle2.Visible = False
        Else
            My.Settings.MistMode2 = "Cycle"
            PanelMistModeSetpoint2.Visible = False
            PanelMistModeCycle2.Visible = True
        End If
    End Sub

    Private Sub rMistModeSetpoint3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rMistModeSetpoint3.CheckedChanged
        If rMistModeSetpoint3.Checked Then
            My.Settings.MistMode3 = "Setpoint"
            PanelMistModeSetpoint3.Visible = True
            PanelMistModeCycle3.Visible = False
        Else
            My.Settings.MistMode3 = "Cycle"
            PanelMistModeSetpoint3.Visible = False
            PanelMistModeCycle3.Visible = True
        End If
    End Sub

    Private Sub rMistModeCycle3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rMistModeCycle3.CheckedChanged
        If rMistModeCycle3.Checked Then
            My.Settings.MistMode3 = "Cycle"
            PanelMistModeSetpoint3.Visible = False
            PanelMistModeCycle3.Visible = True
        Else
            My.Settings.MistMode3 = "Setpoint"
            PanelMistModeSetpoint3.Visible = True
            PanelMistModeCycle3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only empty text is skipped, and clearing the box keeps the stored value. The key filter lets
    ''' through only digits and backspace, so typed text is a whole number such as 30. A number past
    ''' Integer range, such as 9999999999, makes CInt throw OverflowException.
    ''' </summary>
    Private Sub tMistON1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMistON1.TextChanged
        If tMistON1.Text <> "" Then My.Settings.MistONv1 = CInt(tMistON1.Text)
    End Sub

    Private Sub tMistOFF1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMistOFF1.TextChanged
        If tMistOFF1.Text <> "" Then My.Settings.MistOFFv1 = CInt(tMistOFF1.Text)
    End Sub

    Private Sub tMistON2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMistON2.TextChanged
        If tMistON2.Text <> "" Then My.Settings.MistONv2 = CInt(tMistON2.Text)
    End Sub

    Private Sub tMistOFF2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMistOFF2.TextChanged
        If tMistOFF2.Text <> "" Then My.Settings.MistOFFv2 = CInt(tMistOFF2.Text)
    End Sub

    Private Sub tMistON3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMistON3.TextChanged
        If tMistON3.Text <> "" Then My.Settings.MistONv3 = CInt(tMistON3.Text)
    End Sub

    Private Sub tMistOFF3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tMistOFF3.TextChanged
        If tMistOFF3.Text <> "" Then My.Settings.MistOFFv3 = CInt(tMistOFF3.Text)
    End Sub

    ''' <summary>
    ''' No period is allowed, unlike in the setpoint and frequency boxes, which matches the Integer
    ''' settings these boxes feed through CInt.
    ''' </summary>
    Private Sub tMistON1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tMistON1.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = ControlChars.Back)
    End Sub

    Private Sub tMistOFF1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tMistOFF1.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = ControlChars.Back)
    End Sub

    Private Sub tMistON2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tMistON2.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = ControlChars.Back)
    End Sub

    Private Sub tMistOFF2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tMistOFF2.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = ControlChars.Back)
    End Sub

    Private Sub tMistON3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tMistON3.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = ControlChars.Back)
    End Sub

End Class
