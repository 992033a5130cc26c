' Runs a recording session for up to three moist-room channels. The Start button takes an
' immediate reading, then a form timer counts down to each next reading while stepping the cyclic
' mist outputs. Each reading goes through getReading1 and its channel 2 and 3 counterparts, which
' read a sensor through the onewire adapter on a configured port, switch heat, cool and mist
' outputs against the setpoint boxes, and may send alert mail; a failed primary read falls back to
' getReading1_BU. RecordReading then appends one comma-separated line to the file chosen with the
' New or Append buttons, whose path is kept in My.Settings.Filepath. The countdown, mist counters,
' adapter and mail-sent flags are form fields shared across these handlers.
Imports com.dalsemi.onewire
Imports com.dalsemi.onewire.adapter
Imports com.dalsemi.onewire.container
Imports System.IO
Imports System.IO.StringWriter
Imports System.Net.Mail
Imports System.Threading
Imports System.Data.OleDb
Imports IBM.Data.DB2

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub UtilitiesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UtilitiesToolStripMenuItem.Click

        Dim Utilities As frmUtilities = New frmUtilities()
        ' ShowDialog blocks until the utilities dialog closes, so the unit labels below are set
        ' from TempUnits as it stands afterwards; any value other than "F" shows C.
        Utilities.ShowDialog(Me)

        If My.Settings.TempUnits = "F" Then
            Me.Label17.Text = "F"
            Me.Label27.Text = "F"
            Me.Label61.Text = "F"
            Me.Label3.Text = "F"
            Me.Label14.Text = "F"
            Me.Label41.Text = "F"
            Me.Label20.Text = "F"
            Me.Label36.Text = "F"
            Me.Label60.Text = "F"
        Else
            Me.Label17.Text = "C"
            Me.Label27.Text = "C"
            Me.Label61.Text = "C"
            Me.Label3.Text = "C"
            Me.Label14.Text = "C"
            Me.Label41.Text = "C"
            Me.Label20.Text = "C"
            Me.Label36.Text = "C"
            Me.Label60.Text = "C"
        End If
    End Sub 'END UtilitiesToolStripMenuItem_Click

    Private Sub bNewFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bNewFile.Click

        Try
            Me.SaveFileDialog1.Filter = "Text (*.txt)|*.txt|Doc (*.doc)|*.doc|Comma delimited (*.csv)|*.csv|Excel (*.xls)|*.xls|All files (*.*)|*.*"
            Dim result As DialogResult = Me.SaveFileDialog1.ShowDialog()

            ' A cancelled dialog or an empty name leaves the current file, setting and label
            ' unchanged.
            If result = DialogResult.OK AndAlso Me.SaveFileDialog1.FileName <> "" Then
                ' FileOpen in Output mode creates the file, or empties an existing one, and it is
                ' closed at once; only the path is kept, and RecordReading reopens it for each
                ' line.
                FileOpen(1, Me.SaveFileDialog1.FileName, OpenMode.Output)
                My.Settings.Filepath = Me.SaveFileDialog1.FileName
                Me.lblFile.Text = Me.SaveFileDialog1.FileName
                FileClose(1)
            End If

        Catch ex As Exception
            ' Errors here replace the message label text, while the Append handler adds to it.
            LabelMessage1.Text = "EC2: " & ex.Message
        End Try

    End Sub 'END bNewFile

    Private Sub bAppendFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAppendFile.Click
        Try
            Me.OpenFileDialog1.Filter = "Text (*.txt)|*.txt|Doc (*.doc)|*.doc|Comma delimited (*.csv)|*.csv|Excel (*.xls)|*.xls|All files (*.*)|*.*"
            ' The reader only checks that the file can be opened: if its constructor throws, the
            ' outer Catch reports EC3 and the previous path stays in settings. The contents are
            ' not read here, and later lines are appended after them.
            If Me.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            'open the text file here
            Dim objReader As StreamReader = New StreamReader(Me.OpenFileDialog1.FileName)

            Try
                My.Settings.Filepath = Me.OpenFileDialog1.FileName
                Me.lblFile.Text = Me.OpenFileDialog1.FileName
            Catch
            Finally
                objReader.Close()
            End Try

        Catch ex As Exception
            LabelMessage1.Text += "EC3: " & ex.Message
        End Try

    End Sub 'END BAPPENDFILE

    Private Sub bStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bStart.Click
        ' The New and Append handlers set lblFile together with My.Settings.Filepath, which
        ' RecordReading writes to, so an empty label means no file was picked.
        If Me.lblFile.Text = "" Then
            MessageBox.Show("A file must be selected before recording can start.")
            Exit Sub
        End If

        ' The sensor list stays locked for the whole session; bStop unlocks it.
        ListSensors.Enabled = False

        'check sensor status
        getReading1(My.Settings.SensorID1, My.Settings.USB_Port1)
        ' Channel 1 is always read; channels 2 and 3 only when their settings mark them active.
        ' Timer1_Tick repeats this same sequence.
        If My.Settings.Ch2Active = True Then
            getReading2(My.Settings.SensorID2, My.Settings.USB_Port2)
        End If
        If My.Settings.Ch3Active = True Then
            getReading3(My.Settings.SensorID3, My.Settings.USB_Port3)
        End If
        'add to text file
        RecordReading()
        ' tFreq is in minutes and each tick removes one from the countdown, so 5 minutes gives
        ' 300.
        countDown = CDbl(tFreq.Text) * 60
        'turn on ch1 mist?
        If My.Settings.MistMode1 = "Cycle" Then
            ' Cycle mode starts in its ON phase with the counter at 0; the direct Timer1_Tick call
            ' below then advances it once. Here the mode comes from the MistMode setting, while
            ' the tick checks the radio buttons.
            MistCountDown1 = 0
            MistOn1 = True
            TurnMistOn1()
        End If
        'turn on ch2 mist?
        If My.Settings.Ch2Active AndAlso My.Settings.MistMode2 = "Cycle" Then
            MistCountDown2 = 0
            MistOn2 = True
            TurnMistOn2()
        End If
        'turn on ch3 mist?
        If My.Settings.Ch3Active AndAlso My.Settings.MistMode3 = "Cycle" Then
            MistCountDown3 = 0
            MistOn3 = True
            TurnMistOn3()
        End If

        ' Calling the tick handler directly updates the countdown label and mist cycles at once
        ' instead of after a full timer interval; countDown was just set above zero, so it counts
        ' down rather than reading again.
        Call Timer1_Tick(Nothing, Nothing)
        Timer1.Enabled = True
        My.Settings.RecordingActive = True

        Me.bStart.Enabled = False
        Me.bStop.Enabled = True
    End Sub 'END bStart

    ''' <summary>
    ''' One tick of a room's mist cycle. The counter restarts at 0 and the switch happens on the tick
    ''' that finds it at the limit. With an ON time of 2, mist stays on for 121 ticks.
    ''' </summary>
    Private Sub CycleMist(ByRef mistOn As Boolean, ByRef mistCountDown As Integer, ByVal onMinutes As TextBox, ByVal offMinutes As TextBox, ByVal turnOn As Action, ByVal turnOff As Action)
        If mistOn Then
            ' The ON and OFF limits are re-read from the text boxes on every tick, so an edited
            ' time applies to the phase already running; ByRef lets each channel pass its own
            ' state fields.
            If mistCountDown >= CDbl(onMinutes.Text) * 60 Then
                mistOn = False
                mistCountDown = 0
                turnOff()
            Else
                mistCountDown += 1
            End If
        Else
            If mistCountDown >= CDbl(offMinutes.Text) * 60 Then
                mistOn = True
                mistCountDown = 0
                turnOn()
            Else
                mistCountDown += 1
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim minutes As Integer
        Dim seconds As Integer

        Try

            'turn on and off ch1 mist?
            If rMistModeCycle1.Checked Then CycleMist(MistOn1, MistCountDown1, tMistON1, tMistOFF1, AddressOf TurnMistOn1, AddressOf TurnMistOff1)
            'turn on and off ch2 mist?
            If My.Settings.Ch2Active AndAlso rMistModeCycle2.Checked Then CycleMist(MistOn2, MistCountDown2, tMistON2, tMistOFF2, AddressOf TurnMistOn2, AddressOf TurnMistOff2)
            'turn on and off ch3 mist?
            If My.Settings.Ch3Active AndAlso rMistModeCycle3.Checked Then CycleMist(MistOn3, MistCountDown3, tMistON3, tMistOFF3, AddressOf TurnMistOn3, AddressOf TurnMistOff3)

            'ready to take a reading?
            If countDown = 0 Then
                'check sensor status
                getReading1(My.Settings.SensorID1, My.Settings.USB_Port1)
                ' Channels 2 and 3 also need their Active setting, as in bStart.
                If My.Settings.Ch2Active = True Then
                    getReading2(My.Settings.SensorID2, My.Settings.USB_Port2)
                End If
                If My.Settings.Ch3Active = True Then
                    getReading3(My.Settings.SensorID3, My.Settings.USB_Port3)
                End If
                'record data to file
                RecordReading()
                ' The zero tick itself does not decrement, so readings are tFreq * 60 + 1 ticks
                ' apart, e.g. 301 ticks for 5 minutes.
                countDown = CDbl(tFreq.Text) * 60
            Else
                ' Example: countDown 125 gives minutes = Floor(125 / 60) = 2 and seconds = 125 -
                ' 120 = 5, shown as 2 minutes 5 seconds; at 45 the minutes part is dropped.
                minutes = Math.Floor(countDown / 60)
                seconds = countDown - (minutes * 60)
                If minutes > 0 Then
                    LabNextRead.Text = "Next reading in: " & minutes.ToString & " minutes " & seconds.ToString & " seconds"
                Else
                    LabNextRead.Text = "Next reading in: " & seconds.ToString & " seconds"
                End If

                ' The decrement follows the display, so the label shows values down to 1 second;
                ' the tick that finds 0 takes a reading instead.
                countDown = countDown - 1
            End If

        Catch ex As Exception
            ' Any exception, such as a non-numeric tFreq or mist time box, shows a message box and
            ' leaves the timer running.
            MessageBox.Show("vv1" & ex.Message)
        End Try

    End Sub 'END Timer1.Tick
    ''' <summary>
    ''' Builds one line per reading from the values the getReading methods already put into the
    ''' current temperature and humidity labels.
    ''' </summary>
    Private Sub RecordReading()
        Dim textBU As String
        textBU = ""
        Dim textCh2 As String
        textCh2 = ""
        Dim MyTime As DateTime = DateTime.Now

        ' Each backup flag set by a getReading fallback adds a trailing marker column, so a line
        ' read with the channel 1 backup ends in ", Ch.1 B.U. Sensor".
        If My.Settings.BackupSensor1Activated = True Then
            textBU = textBU & ", Ch.1 B.U. Sensor"
        End If
        If My.Settings.BackupSensor2Activated = True Then
            textBU = textBU & ", Ch.2 B.U. Sensor"
        End If
        If My.Settings.BackupSensor3Activated = True Then
            textBU = textBU & ", Ch.3 B.U. Sensor"
        End If

        ' "M/dd/yyyy" gives an unpadded month and a two-digit day; "h:mm tt" gives a 12-hour time
        ' with AM or PM.
        LabelLastReading.Text = "Last Reading: " & Format(MyTime, "M/dd/yyyy") & ", " & Format(MyTime, "h:mm tt")
        textCh2 = ""

        ' An active channel 3 writes both the channel 2 and 3 pairs even if Ch2Active is off;
        ' channel 2 alone writes only its pair. Label texts such as "err" are written as they are.
        If My.Settings.Ch3Active = True Then
            textCh2 = ", " & Me.lblCurrentTemp2.Text & ", " & Me.lblCurrentHumidity2.Text & ", " & Me.lblCurrentTemp3.Text & ", " & Me.lblCurrentHumidity3.Text
        ElseIf My.Settings.Ch2Active = True Then
            textCh2 = ", " & Me.lblCurrentTemp2.Text & ", " & Me.lblCurrentHumidity2.Text
        End If

        Try
            ' True opens the file in append mode and creates it if missing; Close flushes each
            ' line before the next reading.
            Dim objWriter As New System.IO.StreamWriter(My.Settings.Filepath, True)
            objWriter.WriteLine(Format(MyTime, "M/dd/yyyy") & ", " & Format(MyTime, "h:mm tt") & ", " & Me.lblCurrentTemp1.Text & ", " & Me.lblCurrentHumidity1.Text & textCh2 & textBU)
            objWriter.Close()

            ' The remote copy is attempted only after the local line is written; a failure in
            ' either shows the vv2 message.
            If My.Settings.REMOTE_ON Then
                RecordOnRemoteServer()
            End If

        Catch ex As Exception
            MessageBox.Show("vv2" & ex.Message)
        End Try
    End Sub 'END RecordReading

    Private Sub bStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bStop.Click

        ' Backup flags are cleared so the next session's lines carry no backup markers until a
        ' fallback happens again.
        My.Settings.BackupSensor1Activated = False
        My.Settings.BackupSensor2Activated = False
        My.Settings.BackupSensor3Activated = False

        ListSensors.Enabled = True
        Timer1.Enabled = False
        My.Settings.RecordingActive = False
        Me.bStart.Enabled = True
        Me.bStop.Enabled = False

        'turn all off here
        TurnHeatOFF1()
        TurnCoolOFF1()
        TurnMistOff1()
        TurnHeatOFF2()
        TurnCoolOFF2()
        TurnMistOff2()
        TurnHeatOFF3()
        TurnCoolOFF3()
        TurnMistOff3()

        Me.lblCurrentHumidity1.Text = ""
        Me.lblCurrentHumidity2.Text = ""
        Me.lblCurrentHumidity3.Text = ""
        Me.lblCurrentTemp1.Text = ""
        Me.lblCurrentTemp2.Text = ""
        Me.lblCurrentTemp3.Text = ""

    End Sub 'END bStop.Click

    ''' <summary>
    ''' Reads the channel 1 primary sensor, shows its values, switches channel 1 heat, cool and
    ''' mist, and may send a range alert; every path returns an empty string.
    ''' </summary>
    Private Function getReading1(ByVal querySensor As String, ByVal queryPort As String)
        LabelBU1.Visible = False
        tMessage1.Text = ""

        ' Cleared on every call, so the primary sensor is tried again each reading and the flag is
        ' set only when this reading falls back.
        My.Settings.BackupSensor1Activated = False
        Dim sensorRead As Boolean ' True once the sensor is read and the adapter released

        Try

            Dim decCurrentTemp As Decimal
            Dim decCurrentHumi As Decimal
            decCurrentTemp = 0.0
            decCurrentHumi = 0.0
            Dim state As SByte()

            ' The adapter field is shared with the backup method; beginExclusive(True) waits for
            ' exclusive use of the port, and endExclusive plus freePort must follow so the next
            ' read can open it.
            adapter = OneWireAccessProvider.getAdapter("{DS9490}", queryPort)

            With adapter
                .beginExclusive(True)
                .setSpeed(adapter.SPEED_REGULAR)
            End With

            ' A failed cast or device read throws before sensorRead is set, which takes the
            ' fallback path in the Catch.
            Dim owc As OneWireContainer41 = CType(adapter.getDeviceContainer(querySensor), OneWireContainer41)

            state = owc.readDevice

            ' The conversion updates the state buffer, and temperature and humidity are both
            ' decoded from that same buffer.
            owc.doTemperatureConvert(state)
            ' The correction is added before unit conversion, so it is in Celsius: 20 plus 0.5
            ' gives 20.5, then 20.5 * 1.8 + 32 = 68.9 F.
            decCurrentTemp = owc.getTemperature(state) + My.Settings.M_Correction1

            If My.Settings.TempUnits = "F" Then
                decCurrentTemp = (decCurrentTemp * 1.8) + 32
            End If

            ' Humidity has 2 subtracted before the correction; anything above 99.9 is shown as
            ' 100, e.g. 103 - 2 = 101 becomes 100, while 101.5 - 2 = 99.5 is kept.
            decCurrentHumi = owc.getHumidity(state) - 2 + My.Settings.H_Correction1

            If decCurrentHumi > 99.9 Then
                decCurrentHumi = 100
            End If

            ' The port is released before labels and outputs are touched, and sensorRead marks
            ' that point for the Catch.
            adapter.endExclusive()
            adapter.freePort()
            sensorRead = True
            lblCurrentTemp1.Text = Decimal.Round(decCurrentTemp, 1).ToString
            lblCurrentHumidity1.Text = Decimal.Round(decCurrentHumi, 1).ToString

            '*************TEMP CONTROL*************
            Dim decUpperCool As Decimal
            Dim decUpperTemp As Decimal
            Dim decLowerHeat As Decimal
            Dim decLowerTemp As Decimal

            ' With upper 75 and lower 65, decUpperTemp is 74 and decLowerHeat 66. At 75 or above
            ' cool goes on and heat off; above 74 only heat goes off; from 66 to 74 inclusive
            ' nothing switches and outputs keep their state; below 66 only cool goes off; at 65 or
            ' below heat goes on and cool off. Setpoints are compared in the displayed unit.
            decUpperCool = CDec(tUpperCool1.Text)
            decUpperTemp = CDbl(tUpperCool1.Text) - 1
            decLowerHeat = CDbl(tLowerHeat1.Text) + 1
            decLowerTemp = CDec(tLowerHeat1.Text)

            If decCurrentTemp >= decUpperCool Then
                TurnCoolON1()
                TurnHeatOFF1()
            ElseIf decCurrentTemp < decUpperCool And decCurrentTemp > decUpperTemp Then
                TurnHeatOFF1()
            ElseIf decCurrentTemp < decLowerHeat And decCurrentTemp > decLowerTemp Then
                TurnCoolOFF1()
            ElseIf decCurrentTemp <= decLowerTemp Then
                TurnHeatON1()
                TurnCoolOFF1()
            End If

            '*************Humidity CONTROL*************
            Dim decUpperMist As Decimal
            Dim decLowerMist As Decimal

            ' Setpoint mode gives a band: below the lower box mist goes on, above the upper box
            ' off, and in between it is left as it is. In cycle mode Timer1_Tick drives the mist
            ' instead.
            If rMistModeSetpoint1.Checked Then
                decUpperMist = CDec(tUpperMist1.Text)
                decLowerMist = CDec(tLowerMist1.Text)
                If decCurrentHumi < decLowerMist Then
                    TurnMistOn1()
                ElseIf decCurrentHumi > decUpperMist Then
                    TurnMistOff1()
                End If
            End If

            'send e-mail here?
            If My.Settings.EmailActive Then
                ' emailRangeSent1 stops a lasting excursion from mailing on every reading; this
                ' method sets it but never clears it.
                If emailRangeSent1 = False Then
                    Dim outOfRange As Boolean = False
                    Dim outOfRangeText As String = ""

                    ' Alerts need a 5-degree margin, e.g. upper 75 alerts above 80 and lower 65
                    ' below 60. Only one temperature message is built, and a humidity message is
                    ' appended to it.
                    If decCurrentTemp > decUpperCool + 5 Then
                        outOfRange = True
                        outOfRangeText = "Moist Room Channel 1 temperature is at " & decCurrentTemp.ToString & " degrees (Upper Setpoint is " & tUpperCool1.Text & " degrees. "
                    ElseIf decCurrentTemp < decLowerTemp - 5 Then
                        outOfRange = True
                        outOfRangeText = "Moist Room Channel 1 temperature is at " & decCurrentTemp.ToString & " degrees (Lower Setpoint is " & tLowerHeat1.Text & " degrees. "
                    End If

                    'humidity
                    If rMistModeSetpoint1.Checked AndAlso decCurrentHumi < decLowerMist - 5 Then
                        outOfRange = True
                        outOfRangeText = outOfRangeText & "Moist Room Channel 1 humidity is at " & decCurrentHumi.ToString & "% (Lower Setpoint is " & tLowerMist1.Text & "%. "
                    End If

                    If outOfRange = True Then
                        ExecuteEmail(outOfRangeText, "MOIST ROOM OUT OF RANGE")
                        emailRangeSent1 = True
                    End If
                End If
            End If

            Return ""
        Catch ex As Exception
            ' A failure after the read, such as a setpoint box that is not a number, is no sensor
            ' failure: the reading stands and no relay is switched on this pass.
            If sensorRead Then
                tMessage1.Text = "2a2 " & ex.Message
                Return ""
            End If
            ' Only failures before the release get this far, so the port is released here for the
            ' next open.
            adapter.endExclusive()
            adapter.freePort()
            ' With a backup ID, the backup sensor is read within this same reading and the flag
            ' makes RecordReading mark the line; without one the channel shows err.
            If My.Settings.SensorID1BU <> "" Then

                If My.Settings.EmailActive Then
                    ' emailSensorSent1 limits the failure mail to one, and this method never
                    ' clears it.
                    If emailSensorSent1 = False Then
                        ExecuteEmail("Channel 1 Sensor has stopped functioning. Channel 1 Backup Sensor has been activated.", "MOIST ROOM SENSOR ERROR")
                        emailSensorSent1 = True
                    End If
                End If

                My.Settings.BackupSensor1Activated = True
                getReading1_BU(My.Settings.SensorID1BU, My.Settings.USB_Port1BU)

            Else
                If My.Settings.EmailActive Then
                    If emailSensorSent1 = False Then
                        ExecuteEmail("Channel 1 Sensor has stopped functioning.", "MOIST ROOM SENSOR ERROR")
                        emailSensorSent1 = True
                    End If
                End If

                lblCurrentTemp1.Text = "err"
                lblCurrentHumidity1.Text = "err"
                tMessage1.Text = "2a2 " & ex.Message
            End If
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Repeats the read, control and alert steps of getReading1 against the backup ID, port and bu
    ''' corrections, writing to the same channel 1 labels and outputs. There is no further fallback:
    ''' a failed backup read shows err.bu.
    ''' </summary>
    Private Function getReading1_BU(ByVal querySensor As String, ByVal queryPort As String)
        Dim sensorRead As Boolean ' True once the sensor is read and the adapter released

        Try
            Dim decCurrentTemp As Decimal
            Dim decCurrentHumi As Decimal
            decCurrentTemp = 0.0
            decCurrentHumi = 0.0
            Dim state As SByte()

            adapter = OneWireAccessProvider.getAdapter("{DS9490}", queryPort)

            With adapter
                .beginExclusive(True)
                .setSpeed(adapter.SPEED_REGULAR)
            End With

            Dim owc As OneWireContainer41 = CType(adapter.getDeviceContainer(querySensor), OneWireContainer41)

            state = owc.readDevice

            owc.doTemperatureConvert(state)
            ' The backup sensor's own offset, applied before any Fahrenheit conversion as in the
            ' primary path.
            decCurrentTemp = owc.getTemperature(state) + My.Settings.M_Correction1bu

            If My.Settings.TempUnits = "F" Then
                decCurrentTemp = (decCurrentTemp * 1.8) + 32
            End If

            decCurrentHumi = owc.getHumidity(state) - 2 + My.Settings.H_Correction1bu

            If decCurrentHumi > 99.9 Then
                decCurrentHumi = 100
            End If

            adapter.endExclusive()
            adapter.freePort()
            sensorRead = True
            lblCurrentTemp1.Text = Decimal.Round(decCurrentTemp, 1).ToString
            lblCurrentHumidity1.Text = Decimal.Round(decCurrentHumi, 1).ToString
            ' LabelBU1 is hidden again by the next getReading1 call, which tries the primary
            ' first.
            LabelBU1.Visible = True
            tMessage1.Text = "Backup sensor will revert when recording is stopped or program is closed."

            '*************TEMP CONTROL*************
            Dim decUpperCool As Decimal
            Dim decUpperTemp As Decimal
            Dim decLowerHeat As Decimal
            Dim decLowerTemp As Decimal

            decUpperCool = CDec(tUpperCool1.Text)
            decUpperTemp = CDbl(tUpperCool1.Text) - 1
            decLowerHeat = CDbl(tLowerHeat1.Text) + 1
            decLowerTemp = CDec(tLowerHeat1.Text)

            If decCurrentTemp >= decUpperCool Then
                TurnCoolON1()
                TurnHeatOFF1()
            ElseIf decCurrentTemp < decUpperCool And decCurrentTemp > decUpperTemp Then
                TurnHeatOFF1()
            ElseIf decCurrentTemp < decLowerHeat And decCurrentTemp > decLowerTemp Then
                TurnCoolOFF1()
            ElseIf decCurrentTemp <= decLowerTemp Then
                TurnHeatON1()
                TurnCoolOFF1()
            End If

            '*************Humidity CONTROL*************
            Dim decUpperMist As Decimal
            Dim decLowerMist As Decimal

            If rMistModeSetpoint1.Checked Then
                decUpperMist = CDec(tUpperMist1.Text)
                decLowerMist = CDec(tLowerMist1.Text)
                If decCurrentHumi < decLowerMist Then
                    TurnMistOn1()
                ElseIf decCurrentHumi > decUpperMist Then
                    TurnMistOff1()
                End If
            End If

            'send e-mail here?
            If My.Settings.EmailActive Then
                If emailRangeSent1 = False Then
                    Dim outOfRange As Boolean = False
                    Dim outOfRangeText As String = ""

                    If decCurrentTemp > decUpperCool + 5 Then
                        outOfRange = True
                        outOfRangeText = "Moist Room Channel 1 temperature is at " & decCurrentTemp.ToString & " degrees (Upper Setpoint is " & tUpperCool1.Text & " degrees. "
                    ElseIf decCurrentTemp < decLowerTemp - 5 Then
                        outOfRange = True
                        outOfRangeText = "Moist Room Channel 1 temperature is at " & decCurrentTemp.ToString & " degrees (Lower Setpoint is " & tLowerHeat1.Text & " degrees. "
                    End If

                    'humidity
                    If rMistModeSetpoint1.Checked AndAlso decCurrentHumi < decLowerMist - 5 Then
                        outOfRange = True
                        outOfRangeText = outOfRangeText & "Moist Room Channel 1 humidity is at " & decCurrentHumi.ToString & "% (Lower Setpoint is " & tLowerMist1.Text & "%. "
                    End If

                    If outOfRange = True Then
                        ExecuteEmail(outOfRangeText, "MOIST ROOM OUT OF RANGE")
                        emailRangeSent1 = True
                    End If
                End If
            End If

            Return ""
        Catch ex As Exception
            ' BackupSensor1Activated was set by the caller before this call and stays set whether
            ' or not this read succeeds, so RecordReading still marks the line.
            If sensorRead Then
                tMessage1.Text = "2a2b " & ex.Message
                Return ""
            End If
            adapter.endExclusive()
            adapter.freePort()

            lblCurrentTemp1.Text = "err.bu"
            lblCurrentHumidity1.Text = "err.bu"

            tMessage1.Text = "2a2b " & ex.Message
            Return ""
        End Try
    End Function
End Class
