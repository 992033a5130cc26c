' Polls the 1-Wire temperature and humidity sensors for channels 2 and 3, shows each reading, and
' switches that channel's cooling, heating and misting outputs against its setpoint boxes. Each
' getReading method opens the DS9490 adapter on the given port with exclusive access and reads one
' OneWireContainer41. It then releases the port before applying corrections, unit conversion and
' the control bands. When the read itself fails and a backup sensor ID is set, the method hands
' over to the matching _BU method, which repeats the same steps with the backup's corrections.
' Alert emails are limited by per-channel flags (emailRangeSent2/3, emailSensorSent2/3) that this
' code sets but never clears.
Imports com.dalsemi.onewire

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Channel 2"


    ''' <summary>
    ''' Polls channel 2. Each call starts on the primary sensor and clears the backup flag, label
    ''' and message. An exception before the sensor is read counts as a sensor failure; a later one,
    ''' such as a non-numeric setpoint box, leaves the reading and switches nothing on this pass.
    ''' Always returns "".
    ''' </summary>
    Private Function getReading2(ByVal querySensor As String, ByVal queryPort As String)
        LabelBU2.Visible = False
        tMessage2.Text = ""
        My.Settings.BackupSensor2Activated = False
        ' Decides the Catch path: False means the adapter may still be held and the primary sensor
        ' counts as failed; True means only the control or alert code threw.
        Dim sensorRead As Boolean ' True once the sensor is read and the adapter released

        Try
            ' Decimal = Nothing gives 0, not a null value.
            Dim temperatureReading As Decimal = Nothing
            Dim humidityReading As Decimal = Nothing
            Dim decUpperCool As Decimal
            Dim decLowerTemp As Decimal
            Dim decUpperTemp As Decimal
            Dim decLowerHeat As Decimal
            Dim decLowerMist As Decimal
            Dim currentState() As SByte
            Dim owc As com.dalsemi.onewire.container.OneWireContainer41

            ' Port must be exclusive while the device is read. On success it is ended and freed
            ' below, and on a failed read the Catch ends and frees it.
            adapter = OneWireAccessProvider.getAdapter("{DS9490}", queryPort)
            ' Passing True makes the call wait for the port instead of failing at once.
            adapter.beginExclusive(True)
            adapter.setSpeed(adapter.SPEED_REGULAR)
            'find the device you wish to examine...
            owc = adapter.getDeviceContainer(querySensor)
            ' readDevice returns the device's state block; the convert call works on that block
            ' and the getters read out of it, so the order read, convert, get must stay.
            currentState = owc.readDevice()
            owc.doTemperatureConvert(currentState)
            ' The correction is added before the Fahrenheit step, so it is in the sensor's own
            ' Celsius units: a 20.0 reading with a correction of 0.5 gives 20.5, then 68.9 °F.
            temperatureReading = owc.getTemperature(currentState) + My.Settings.M_Correction2
            If My.Settings.TempUnits = "F" Then
                ' Decimal times the Double 1.8 yields a Double, converted back to Decimal on
                ' assignment.
                temperatureReading = ((temperatureReading * 1.8) + 32)
            End If

            ' A fixed 2 is subtracted on top of the configurable correction: a raw 55.0 with a
            ' correction of 1.5 shows 54.5.
            humidityReading = owc.getHumidity(currentState) - 2 + My.Settings.H_Correction2
            ' Any value above 99.9, such as 99.95 or 103, becomes exactly 100, while 99.9 itself
            ' is kept.
            If humidityReading > 99.9 Then
                humidityReading = 100
            End If

            ' Released before any UI or setpoint work, so a bad setpoint box later cannot leave
            ' the port held.
            adapter.endExclusive()
            adapter.freePort()
            sensorRead = True
            ' Decimal.Round defaults to banker's rounding: 21.25 shows as 21.2 and 21.35 as 21.4.
            ' Only the labels are rounded; the control checks below use the unrounded reading.
            lblCurrentTemp2.Text = Decimal.Round(temperatureReading, 1).ToString
            lblCurrentHumidity2.Text = Decimal.Round(humidityReading, 1).ToString


            ' Converting a non-numeric setpoint box throws here, after sensorRead is True, so the
            ' Catch only reports the message. The minus and plus lines rely on implicit
            ' string-to-number conversion.
            decUpperCool = CDec(tUpperCool2.Text)
            decUpperTemp = tUpperCool2.Text - 1
            decLowerHeat = tLowerHeat2.Text + 1
            decLowerTemp = CDec(tLowerHeat2.Text)

            ' Four bands with a hold zone: with upper 75 and lower 65, 75 or more turns cooling on
            ' and heat off; above 74 and below 75 only turns heat off; above 65 and below 66 only
            ' turns cooling off; 65 or less turns heat on and cooling off. From 66 to 74 inclusive
            ' nothing is switched, so outputs keep their last state.
            If temperatureReading >= decUpperCool Then
                TurnCoolON2()        'Turn On AC
                TurnHeatOFF2()       'Turn Off Heat
            ElseIf temperatureReading < decUpperCool And temperatureReading > decUpperTemp Then
                TurnHeatOFF2()
            ElseIf temperatureReading < decLowerHeat And temperatureReading > decLowerTemp Then
                TurnCoolOFF2()
            ElseIf temperatureReading <= decLowerTemp Then
                TurnHeatON2()
                TurnCoolOFF2()       'Turn Off AC
            End If

            ' Misting is driven only in setpoint mode; between the lower and upper mist values it
            ' holds its state. Outside this mode decLowerMist stays 0.
            If rMistModeSetpoint2.Checked = True Then
                Dim decUpperMist As Decimal = CDec(tUpperMist2.Text)
                decLowerMist = CDec(tLowerMist2.Text)

                If humidityReading < decLowerMist Then
                    TurnMistOn2()
                ElseIf humidityReading > decUpperMist Then
                    TurnMistOff2()
                End If
            End If

            'Moist Room Out of Range Email Alert

            If My.Settings.EmailActive AndAlso emailRangeSent2 = False Then
                ' emailRangeSent2 is shared with getReading2_BU, so the limit applies per channel
                ' whichever sensor is read.
                Dim email As Boolean = False
                Dim EmailString As String = ""

                ' Alerts need a margin of more than 5 beyond a setpoint: with upper 75, a reading
                ' of 80 does not alert but 80.1 does. Only one temperature message is built, and
                ' the humidity text is appended to it.
                If (temperatureReading > (decUpperCool + 5)) Then                                                                             'TEMP HIGH
                    email = True
                    EmailString = "Moist Room Channel 2 temperature is at " & temperatureReading.ToString & " degrees (Upper Setpoint is " & tUpperCool2.Text & " degrees. "
                ElseIf (temperatureReading < (decLowerTemp - 5)) Then                                                                        'TEMP LOW
                    email = True
                    EmailString = "Moist Room Channel 2 temperature is at " & temperatureReading.ToString & " degrees (Lower Setpoint is " & tLowerHeat2.Text & " degrees. "
                End If

                ' Only low humidity alerts, and only in setpoint mode. That is the same check that
                ' assigned decLowerMist above.
                If (rMistModeSetpoint2.Checked = True) Then
                    If (humidityReading < (decLowerMist - 5)) Then                                                                '% HUMIDITY LOW
                        email = True
                        EmailString = EmailString + "Moist Room Channel 2 humidity is at " & humidityReading.ToString & "% (Lower Setpoint is " & tLowerMist2.Text & "%. "
                    End If
                End If

                ' Sent as one email, then flagged so later passes skip the whole alert block.
                If email = True Then
                    ExecuteEmail(EmailString, "MOIST ROOM OUT OF RANGE")
                    emailRangeSent2 = True
                End If
            End If

            ' The function has no As clause, so it returns Object; every path here returns "", so
            ' callers get no status from the result.
            Return ""
        Catch ex As Exception
            ' A throw after the read, such as bad setpoint text or a throw from a switch or email
            ' call, keeps the shown reading and skips the backup; the adapter was already freed.
            If sensorRead Then
                tMessage2.Text = "2a3 " + ex.Message
                Return ""
            End If
            ' Reached only when the read failed, so the port may still be exclusive and is
            ' released before any backup is tried.
            adapter.endExclusive()
            adapter.freePort()

            ' A non-empty backup ID is what enables failover. The failure email is limited by
            ' emailSensorSent2, which only this Catch sets and this code never clears.
            If My.Settings.SensorID2BU <> "" Then  'backup sensor is active
                If My.Settings.EmailActive Then
                    If emailSensorSent2 = False Then
                        ExecuteEmail("Channel 2 Sensor has stopped functioning. Channel 2 Backup Sensor has been activated.", "MOIST ROOM SENSOR ERROR")
                        emailSensorSent2 = True
                    End If
                End If

                ' Set before the backup call, so the flag is on even if the backup read fails too.
                My.Settings.BackupSensor2Activated = True
                ' getReading2_BU handles a failed backup read itself by showing err.bu; its return
                ' value is ignored.
                getReading2_BU(My.Settings.SensorID2BU, My.Settings.USB_Port2BU)
            Else                                   'backup sensor is not active, therefore set variables in error
                If My.Settings.EmailActive Then
                    If emailSensorSent2 = False Then
                        ExecuteEmail("Channel 2 Sensor has stopped functioning.", "MOIST ROOM SENSOR ERROR")
                        emailSensorSent2 = True
                    End If
                End If
                ' "err" marks a failed primary with no backup, distinct from "err.bu" for a failed
                ' backup.
                lblCurrentTemp2.Text = "err"
                lblCurrentHumidity2.Text = "err"
                tMessage2.Text = "2a3 " + ex.Message
            End If
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Reads the channel 2 backup sensor and applies the same control and alert steps as
    ''' getReading2. It does not reset LabelBU2 or the backup flag and has no further fallback, so a
    ''' failed read only shows err.bu and the message.
    ''' </summary>
    Private Function getReading2_BU(ByVal querySensor As String, ByVal queryPort As String)
        Dim sensorRead As Boolean ' True once the sensor is read and the adapter released
        Try
            Dim temperatureReading As Decimal
            Dim humidityReading As Decimal
            Dim decUpperCool As Decimal
            Dim decLowerTemp As Decimal
            Dim decUpperTemp As Decimal
            Dim decLowerHeat As Decimal
            Dim decLowerMist As Decimal
            Dim owc As com.dalsemi.onewire.container.OneWireContainer41
            Dim currentState() As SByte

            adapter = OneWireAccessProvider.getAdapter("{DS9490}", queryPort)
            adapter.beginExclusive(True)
            adapter.setSpeed(adapter.SPEED_REGULAR)
            'find the device you wish to examine...
            owc = adapter.getDeviceContainer(querySensor)
            currentState = owc.readDevice()
            owc.doTemperatureConvert(currentState)

            ' Uses the backup's own corrections, M_Correction2bu and H_Correction2bu, so each
            ' physical sensor keeps a separate calibration.
            temperatureReading = owc.getTemperature(currentState) + My.Settings.M_Correction2bu
            If My.Settings.TempUnits = "F" Then
                temperatureReading = ((temperatureReading * 1.8) + 32)
            End If

            ' Same fixed 2 subtraction and 100 cap as the primary reading.
            humidityReading = owc.getHumidity(currentState) - 2 + My.Settings.H_Correction2bu
            If humidityReading > 99.9 Then
                humidityReading = 100
            End If

            adapter.endExclusive()
            adapter.freePort()
            sensorRead = True
            lblCurrentTemp2.Text = Decimal.Round(temperatureReading, 1).ToString
            lblCurrentHumidity2.Text = Decimal.Round(humidityReading, 1).ToString

            ' Shown only after a successful backup read; getReading2 hides it again at the start
            ' of its next call.
            LabelBU2.Visible = True
            tMessage2.Text = "Backup sensor will revert when recording is stopped or program is closed."

            ' Same bands, mist rule and alert margins as getReading2, so a change to one copy must
            ' be mirrored in the other.
            decUpperCool = CDec(tUpperCool2.Text)
            decUpperTemp = tUpperCool2.Text - 1
            decLowerHeat = tLowerHeat2.Text + 1
            decLowerTemp = CDec(tLowerHeat2.Text)

            If temperatureReading >= decUpperCool Then
                TurnCoolON2()        'Turn On AC
                TurnHeatOFF2()       'Turn Off Heat
            ElseIf temperatureReading < decUpperCool And temperatureReading > decUpperTemp Then
                TurnHeatOFF2()
            ElseIf temperatureReading < decLowerHeat And temperatureReading > decLowerTemp Then
                TurnCoolOFF2()
            ElseIf temperatureReading <= decLowerTemp Then
                TurnHeatON2()
                TurnCoolOFF2()       'Turn Off AC
            End If

            If rMistModeSetpoint2.Checked = True Then
                Dim decUpperMist As Decimal = CDec(tUpperMist2.Text)
                decLowerMist = CDec(tLowerMist2.Text)

                If humidityReading < decLowerMist Then
                    TurnMistOn2()
                ElseIf humidityReading > decUpperMist Then
                    TurnMistOff2()
                End If
            End If

            'Moist Room Out of Range Email Alert

            If My.Settings.EmailActive AndAlso emailRangeSent2 = False Then
                ' Shares emailRangeSent2 with the primary path, so an alert already sent from
                ' either path suppresses this one.
                Dim email As Boolean = False
                Dim EmailString As String = ""

                If (temperatureReading > (decUpperCool + 5)) Then                                                                             'TEMP HIGH
                    email = True
                    EmailString = "Moist Room Channel 2 temperature is at " & temperatureReading.ToString & " degrees (Upper Setpoint is " & tUpperCool2.Text & " degrees. "
                ElseIf (temperatureReading < (decLowerTemp - 5)) Then                                                                        'TEMP LOW
                    email = True
                    EmailString = "Moist Room Channel 2 temperature is at " & temperatureReading.ToString & " degrees (Lower Setpoint is " & tLowerHeat2.Text & " degrees. "
                End If

                If (rMistModeSetpoint2.Checked = True) Then
                    If (humidityReading < (decLowerMist - 5)) Then                                                                '% HUMIDITY LOW
                        email = True
                        EmailString = EmailString + "Moist Room Channel 2 humidity is at " & humidityReading.ToString & "% (Lower Setpoint is " & tLowerMist2.Text & "%. "
                    End If
                End If

                If email = True Then
                    ExecuteEmail(EmailString, "MOIST ROOM OUT OF RANGE")
                    emailRangeSent2 = True
                End If
            End If


            Return ""
        Catch ex As Exception
            ' The "2a3b" prefix tells a backup-path message from the primary's "2a3".
            If sensorRead Then
                tMessage2.Text = "2a3b " + ex.Message
                Return ""
            End If
            ' Only a failed backup read reaches here, so the port may still be exclusive.
            adapter.endExclusive()
            adapter.freePort()

            lblCurrentTemp2.Text = "err.bu"
            lblCurrentHumidity2.Text = "err.bu"
            tMessage2.Text = "2a3b " + ex.Message

            Return ""
        End Try
    End Function

#End Region

#Region "Channel 3"


    ''' <summary>
    ''' Channel 3 twin of getReading2: same adapter steps, bands and alerts, with channel 3 settings
    ''' and controls and "3" as the message prefix. On a failed read it hands over to getReading3_BU
    ''' when SensorID3BU is set.
    ''' </summary>
    Private Function getReading3(ByVal querySensor As String, ByVal queryPort As String)
        ' Clearing these each call means the primary sensor is tried again on every pass, even
        ' after a failover.
        LabelBU3.Visible = False
        tMessage3.Text = ""
        My.Settings.BackupSensor3Activated = False
        Dim sensorRead As Boolean ' True once the sensor is read and the adapter released

        Try
            Dim temperatureReading As Decimal = Nothing
            Dim humidityReading As Decimal = Nothing
            Dim decUpperCool As Decimal
            Dim decLowerTemp As Decimal
            Dim decUpperTemp As Decimal
            Dim decLowerHeat As Decimal
            Dim decLowerMist As Decimal
            Dim currentState() As SByte
            Dim owc As com.dalsemi.onewire.container.OneWireContainer41

            ' Port must be exclusive while the device is read. On a failed read the Catch ends and
            ' frees it.
            adapter = OneWireAccessProvider.getAdapter("{DS9490}", queryPort)
            adapter.beginExclusive(True)
            adapter.setSpeed(adapter.SPEED_REGULAR)
            'find the device you wish to examine...
            owc = adapter.getDeviceContainer(querySensor)
            currentState = owc.readDevice()
            owc.doTemperatureConvert(currentState)
            ' M_Correction3 and H_Correction3 are channel 3's own calibration values, added before
            ' the Fahrenheit step as in channel 2.
            temperatureReading = owc.getTemperature(currentState) + My.Settings.M_Correction3
            If My.Settings.TempUnits = "F" Then
                temperatureReading = ((temperatureReading * 1.8) + 32)
            End If

            humidityReading = owc.getHumidity(currentState) - 2 + My.Settings.H_Correction3
            If humidityReading > 99.9 Then
                humidityReading = 100
            End If

            ' Released before setpoint parsing, as in channel 2, so a bad setpoint box cannot
            ' leave the port held.
            adapter.endExclusive()
            adapter.freePort()
            sensorRead = True
            lblCurrentTemp3.Text = Decimal.Round(temperatureReading, 1).ToString
            lblCurrentHumidity3.Text = Decimal.Round(humidityReading, 1).ToString


            ' A non-numeric setpoint box throws here and lands in the Catch with sensorRead True.
            decUpperCool = CDec(tUpperCool3.Text)
            decUpperTemp = tUpperCool3.Text - 1
            decLowerHeat = tLowerHeat3.Text + 1
            decLowerTemp = CDec(tLowerHeat3.Text)

            ' Same hold-zone bands as channel 2: between lower+1 and upper-1 inclusive nothing is
            ' switched.
            If temperatureReading >= decUpperCool Then
                TurnCoolON3()        'Turn On AC
                TurnHeatOFF3()       'Turn Off Heat
            ElseIf temperatureReading < decUpperCool And temperatureReading > decUpperTemp Then
                TurnHeatOFF3()
            ElseIf temperatureReading < decLowerHeat And temperatureReading > decLowerTemp Then
                TurnCoolOFF3()
            ElseIf temperatureReading <= decLowerTemp Then
                TurnHeatON3()
                TurnCoolOFF3()       'Turn Off AC
            End If

            If rMistModeSetpoint3.Checked = True Then
                Dim decUpperMist As Decimal = CDec(tUpperMist3.Text)
                decLowerMist = CDec(tLowerMist3.Text)

                If humidityReading < decLowerMist Then
                    TurnMistOn3()
                ElseIf humidityReading > decUpperMist Then
                    TurnMistOff3()
                End If
            End If

            'Moist Room Out of Range Email Alert

            If My.Settings.EmailActive AndAlso emailRangeSent3 = False Then
                ' emailRangeSent3 limits channel 3 to a single range alert, and this code never
                ' sets it back to False.
                Dim email As Boolean = False
                Dim EmailString As String = ""

                If (temperatureReading > (decUpperCool + 5)) Then                                                                              'TEMP HIGH
                    email = True
                    EmailString = "Moist Room Channel 3 temperature is at " & temperatureReading.ToString & " degrees (Upper Setpoint is " & tUpperCool3.Text & " degrees. "
                ElseIf (temperatureReading < (decLowerTemp - 5)) Then                                                                               'TEMP LOW
                    email = True
                    EmailString = "Moist Room Channel 3 temperature is at " & temperatureReading.ToString & " degrees (Lower Setpoint is " & tLowerHeat3.Text & " degrees. "
                End If

                If (rMistModeSetpoint3.Checked = True) Then
                    If (humidityReading < (decLowerMist - 5)) Then                                                                '% HUMIDITY LOW
                        email = True
                        EmailString = EmailString + "Moist Room Channel 3 humidity is at " & humidityReading.ToString & "% (Lower Setpoint is " & tLowerMist3.Text & "%. "
                    End If
                End If

                If email = True Then
                    ExecuteEmail(EmailString, "MOIST ROOM OUT OF RANGE")
                    emailRangeSent3 = True
                End If
            End If

            Return ""
        Catch ex As Exception
            ' A failure after the read keeps the shown reading and skips failover.
            If sensorRead Then
                tMessage3.Text = "3 " + ex.Message
                Return ""
            End If
            ' Reached only when the read failed, so the port is released before any backup is
            ' tried.
            adapter.endExclusive()
            adapter.freePort()

            ' Failover depends only on SensorID3BU being non-empty; emailSensorSent3 limits the
            ' failure email to one.
            If My.Settings.SensorID3BU <> "" Then  'backup sensor is active
                If My.Settings.EmailActive Then
                    If emailSensorSent3 = False Then
                        ExecuteEmail("Channel 3 Sensor has stopped functioning. Channel 3 Backup Sensor has been activated.", "MOIST ROOM SENSOR ERROR")
                        emailSensorSent3 = True
                    End If
                End If

                ' Set before the backup is tried; getReading3 clears it again at its next call.
                My.Settings.BackupSensor3Activated = True
                getReading3_BU(My.Settings.SensorID3BU, My.Settings.USB_Port3BU)
            Else                                   'backup sensor is not active, therefore set variables in error
                If My.Settings.EmailActive Then
                    If emailSensorSent3 = False Then
                        ExecuteEmail("Channel 3 Sensor has stopped functioning.", "MOIST ROOM SENSOR ERROR")
                        emailSensorSent3 = True
                    End If
                End If

                ' With no backup configured, both labels show err and the message shows the
                ' exception text.
                lblCurrentTemp3.Text = "err"
                lblCurrentHumidity3.Text = "err"
                tMessage3.Text = "3 " + ex.Message
            End If
            Return ""
        End Try
    End Function

#End Region


End Class
