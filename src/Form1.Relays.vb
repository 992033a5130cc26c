' Reads a humidity-and-temperature sensor on the 1-Wire bus for channel 3's backup sensor and
' drives channel 3's heat, cool and mist relays from the readings. It can also send one
' out-of-range email. Each relay is switched by a short text command sent over the shared
' SerialPort1 object, which is pointed at the channel's own COM port for every command. The
' heat-on and cool-on routines turn the opposite relay off, so heat and cool are not left on
' together. The rest of the file switches every relay off when the form closes, checks channel 1's
' setpoint boxes as they are typed and left, and passes the selected sensor's port to
' AssignChannel.
Imports com.dalsemi.onewire
Imports com.dalsemi.onewire.container
Imports com.dalsemi.onewire.adapter
Imports com.dalsemi.onewire.container.OneWireContainer41
Imports com.dalsemi.onewire.container.OneWireSensor
Imports System.Text.RegularExpressions


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '****************** BACKUP SENSOR READING *****************************************
    Private Function getReading3_BU(ByVal querySensor As String, ByVal queryPort As String)
        ' All readings and setpoints are Decimal. The relay bands below compare these values
        ' directly, so they must all be in the same unit.
        Dim decCurrentTemp As Decimal
        Dim decCurrentHumi As Decimal
        Dim decLowerTemp As Decimal
        Dim decUpperCool As Decimal
        Dim decLowerHeat As Decimal
        Dim decUpperTemp As Decimal
        Dim decLowerMist As Decimal
        ' The catch block tests this flag, so an error raised after the adapter has been freed
        ' does not release it a second time.
        Dim sensorRead As Boolean ' True once the sensor is read and the adapter released


        Try
            Dim owc As OneWireContainer41

            ' The adapter is the form-level field, so the catch block can end exclusive use and
            ' free the port on the same object even when the read fails.
            adapter = OneWireAccessProvider.getAdapter("{DS9490}", queryPort)

            ' Passing True makes beginExclusive wait until this code owns the adapter. No other
            ' 1-Wire traffic can come between the read and the convert.
            adapter.beginExclusive(True)
            adapter.setSpeed(adapter.SPEED_REGULAR)

            ' The device is looked up by the address string passed in as querySensor. It is not
            ' searched for on the bus.
            owc = adapter.getDeviceContainer(querySensor)

            Dim state As SByte()

            ' readDevice returns the raw state block. The convert then updates that same block,
            ' and getTemperature and getHumidity both read from it, so the order of these calls
            ' matters.
            state = owc.readDevice()
            owc.doTemperatureConvert(state)
            ' The correction is added in Celsius, before any Fahrenheit conversion. A correction
            ' of 1 therefore moves a Fahrenheit reading by 1.8 degrees.
            decCurrentTemp = owc.getTemperature(state) + My.Settings.M_Correction3bu
            'NEW TEMP CAPTURE AS OF 30 DEC 2011

            'CONVERT TO FAHRENHEIT IF NECESSARY
            If My.Settings.TempUnits = "F" Then
                ' For example, 25.0 C becomes 25.0 × 1.8 + 32 = 77.0 F.
                decCurrentTemp = decCurrentTemp * 1.8 + 32
            End If

            ' A fixed 2 points are taken off before the user correction is added. Any result above
            ' 99.9 is shown as 100: 99.95 becomes 100, while 99.9 itself stays.
            decCurrentHumi = owc.getHumidity(state) - 2 + My.Settings.H_Correction3bu
            If decCurrentHumi > 99.9 Then
                decCurrentHumi = 100
            End If

            ' The adapter is released before any UI or serial work. A slow relay command therefore
            ' does not hold the 1-Wire port.
            adapter.endExclusive()
            adapter.freePort()
            sensorRead = True

            ' Rounding is applied only to the labels. The unrounded values drive the relays and
            ' appear in email text.
            lblCurrentTemp3.Text = Decimal.Round(decCurrentTemp, 1).ToString
            lblCurrentHumidity3.Text = Decimal.Round(decCurrentHumi, 1).ToString
            LabelBU3.Visible = True
            tMessage3.Text = "Backup sensor will revert when recording is stopped or program is closed."

            ' The text boxes are converted to Decimal implicitly. Non-numeric text throws here,
            ' after sensorRead is already True, so the catch only shows the message and no relay
            ' is switched.
            decUpperCool = tUpperCool3.Text '78
            ' With an upper setpoint of 78 and a lower setpoint of 71, the bands are ≥78 (cool),
            ' 77–78 (heat off), 71–72 (cool off) and ≤71 (heat). Readings from 72 to 77 change
            ' nothing, so the relays stay as they were.
            decUpperTemp = tUpperCool3.Text - 1
            decLowerHeat = tLowerHeat3.Text + 1
            decLowerTemp = tLowerHeat3.Text



            'TURN COOLER ON, HEAT OFF
            If decCurrentTemp >= decUpperCool Then
                ' TurnCoolON3 already sends the heat-off command itself, so heat-off goes out a
                ' second time here.
                TurnCoolON3()
                TurnHeatOFF3()

            ElseIf decCurrentTemp < decUpperCool And decCurrentTemp > decUpperTemp Then
                ' Just under the cooling setpoint, only heat is forced off. The cooler keeps
                ' running if it was on, and it stops only when the reading falls to the lower
                ' band.
                TurnHeatOFF3()

            ElseIf decCurrentTemp < decLowerHeat And decCurrentTemp > decLowerTemp Then
                ' Just above the heating setpoint, only cool is forced off. Heat keeps running
                ' until the reading climbs into the upper bands.
                TurnCoolOFF3()

            ElseIf decCurrentTemp <= decLowerTemp Then
                ' TurnHeatON3 also sends the cool-off command internally.
                TurnHeatON3()
                TurnCoolOFF3()
            End If

            'TURN MISTER ON/OFF

            If rMistModeSetpoint3.Checked = True Then
                ' The mist setpoints are read only in setpoint mode. decLowerMist otherwise stays
                ' 0, and the humidity alert below is gated on the same check.
                Dim decUpperMist As Decimal = tUpperMist3.Text
                decLowerMist = tLowerMist3.Text

                ' Between the two mist setpoints nothing is sent, which gives the mister its own
                ' dead band.
                If decCurrentHumi < decLowerMist Then
                    TurnMistOn3()
                ElseIf decCurrentHumi > decUpperMist Then
                    TurnMistOff3()
                End If

            End If

            ' Once emailRangeSent3 is True, this method sends no further alert for channel 3 until
            ' something else clears the flag.
            If My.Settings.EmailActive = True Then
                If emailRangeSent3 = False Then
                    Dim sendEmail As Boolean = False
                    Dim messageToSend As String = ""

                    ' Alerts fire only 5 degrees past a setpoint. With an upper setpoint of 78
                    ' that means above 83; with a lower setpoint of 71 it means below 66. The
                    ' equal-to cases do not alert.
                    If decCurrentTemp > decUpperCool + 5 Then
                        sendEmail = True
                        messageToSend = "Moist Room Channel 3 temperature is at " & decCurrentTemp.ToString & " degrees " & _
                        "(Upper Setpoint is " & tUpperCool3.Text & " degrees. "

                        'SEND EMAIL
                    ElseIf decCurrentTemp < decLowerTemp - 5 Then
                        sendEmail = True
                        messageToSend = "Moist Room Channel 3 temperature is at " & decCurrentTemp.ToString & " degrees " & _
                                "(Lower Setpoint is " & tLowerHeat3.Text & " degrees. "
                    End If

                    ' The humidity text is appended after any temperature text, so one email can
                    ' report both. For example, a lower mist setpoint of 96 alerts below 91.
                    If rMistModeSetpoint3.Checked = True Then
                        If decCurrentHumi < decLowerMist - 5 Then
                            sendEmail = True
                            messageToSend = messageToSend & "Moist Room Channel 3 humidity is at " & decCurrentHumi.ToString & "% " & _
                        "(Lower Setpoint is " & tLowerMist3.Text & "%. "
                            'SEND EMAIL
                        End If
                    End If

                    ' The flag is set only when an email was actually requested. Readings inside
                    ' the margins leave it False, so later readings are still checked.
                    If sendEmail = True Then
                        ExecuteEmail(messageToSend, "MOIST ROOM OUT OF RANGE")
                        emailRangeSent3 = True
                    End If
                End If
            End If

            ' Every path returns an empty string. The function has no declared type, so callers
            ' get an Object.
            Return ""


        Catch ex As Exception
            ' The adapter was already freed here, so only the error text is shown and the labels
            ' keep the values just written.
            If sensorRead Then
                tMessage3.Text = "3b " & ex.Message
                Return ""
            End If
            ' When the read fails, the adapter is released and the labels show err.bu. The relays
            ' keep whatever state they had.
            adapter.endExclusive()
            adapter.freePort()
            ' The relays are not touched on a failed read, so they keep whatever state they had.
            lblCurrentTemp3.Text = "err.bu"
            lblCurrentHumidity3.Text = "err.bu"
            tMessage3.Text = "3b " & ex.Message

            Return ""
        End Try

    End Function

    '****************************** SERIAL PORT ACTIONS CHANNEL 1 *****************************
    Private Sub TurnHeatON1()
        ' One SerialPort1 object serves all three channels. It is closed first because its
        ' PortName cannot be changed while it is open.
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                ' The COM port comes from the channel's combo box text each time, so changing the
                ' selection takes effect on the next command without reopening anything.
                .PortName = ComboPorts1.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            ' Commands are N (on) or F (off) followed by 1 for heat, 2 for cool or 3 for mist,
            ' ending with CR LF. Each command opens and closes the port.
            SerialPort1.Write("N1" & vbCrLf)
            SerialPort1.Close()
            ' Heat on is followed by cool off on the same channel. TurnCoolOFF1 catches its own
            ' errors, so pbHeat1 is still shown even if that second command fails.
            TurnCoolOFF1()
            ' If the open or write above throws, the catch skips this line, so the picture box
            ' keeps showing the previous state.
            pbHeat1.Visible = True

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 1 *****************************
    Private Sub TurnHeatOFF1()
        ' Same open-write-close cycle as heat on, with the F1 command. It turns off nothing else.
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts1.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("F1" & vbCrLf)
            SerialPort1.Close()
            pbHeat1.Visible = False

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 1 *****************************
    Private Sub TurnCoolON1()
        ' Cool on sends N2 and then calls TurnHeatOFF1. It is the mirror of TurnHeatON1, and
        ' neither off routine calls back into an on routine.
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts1.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("N2" & vbCrLf)
            SerialPort1.Close()
            TurnHeatOFF1()
            pbCool1.Visible = True

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 1 *****************************
    Private Sub TurnCoolOFF1()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts1.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("F2" & vbCrLf)
            SerialPort1.Close()
            pbCool1.Visible = False

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 1 *****************************
    Private Sub TurnMistOn1()
        ' The mister has no interlock with heat or cool. Only its own picture box changes.
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts1.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("N3" & vbCrLf)
            SerialPort1.Close()
            pbMist1.Visible = True

        Catch ex As Exception

        End Try
    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 1 *****************************
    Private Sub TurnMistOff1()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts1.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("F3" & vbCrLf)
            SerialPort1.Close()
            pbMist1.Visible = False

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 2 *****************************
    Private Sub TurnHeatON2()
        ' Channel 2 uses the same SerialPort1 and the same command letters, told apart only by the
        ' port name in ComboPorts2.
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts2.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("N1" & vbCrLf)
            SerialPort1.Close()
            TurnCoolOFF2()
            pbHeat2.Visible = True

        Catch ex As Exception

        End Try
    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 2 *****************************
    Private Sub TurnHeatOFF2()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts2.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("F1" & vbCrLf)
            SerialPort1.Close()
            pbHeat2.Visible = False

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 2 *****************************
    Private Sub TurnCoolON2()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts2.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("N2" & vbCrLf)
            SerialPort1.Close()
            TurnHeatOFF2()
            pbCool2.Visible = True

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 2 *****************************
    Private Sub TurnCoolOFF2()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts2.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("F2" & vbCrLf)
            SerialPort1.Close()
            pbCool2.Visible = False

        Catch ex As Exception

        End Try
    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 2 *****************************
    Private Sub TurnMistOn2()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts2.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("N3" & vbCrLf)
            SerialPort1.Close()
            pbMist2.Visible = True

        Catch ex As Exception

        End Try
    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 2 *****************************
    Private Sub TurnMistOff2()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts2.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("F3" & vbCrLf)
            SerialPort1.Close()
            pbMist2.Visible = False

        Catch ex As Exception

        End Try
    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 3 *****************************
    Private Sub TurnHeatON3()
        ' Channel 3 follows the same pattern on ComboPorts3. These are the routines getReading3_BU
        ' calls.
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts3.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("N1" & vbCrLf)
            SerialPort1.Close()
            TurnCoolOFF3()
            pbHeat3.Visible = True

        Catch ex As Exception

        End Try
    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 3 *****************************
    Private Sub TurnHeatOFF3()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts3.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("F1" & vbCrLf)
            SerialPort1.Close()
            pbHeat3.Visible = False

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 3 *****************************
    Private Sub TurnCoolON3()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts3.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("N2" & vbCrLf)
            SerialPort1.Close()
            TurnHeatOFF3()
            pbCool3.Visible = True

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 3 *****************************
    Private Sub TurnCoolOFF3()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts3.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("F2" & vbCrLf)
            SerialPort1.Close()
            pbCool3.Visible = False

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 3 *****************************
    Private Sub TurnMistOn3()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts3.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("N3" & vbCrLf)
            SerialPort1.Close()
            pbMist3.Visible = True

        Catch ex As Exception

        End Try

    End Sub

    '****************************** SERIAL PORT ACTIONS CHANNEL 3 *****************************
    Private Sub TurnMistOff3()
        Try
            If SerialPort1.IsOpen = True Then SerialPort1.Close()

            With SerialPort1
                .PortName = ComboPorts3.Text
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
            End With

            SerialPort1.Open()
            SerialPort1.Write("F3" & vbCrLf)
            SerialPort1.Close()
            pbMist3.Visible = False

        Catch ex As Exception

        End Try

    End Sub

    '****************************************** FORM CLOSING ***************************
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ''MAKE SURE EVERYTHING IS OFF:
        TurnHeatOFF1()
        ' Each off call opens and closes the port on its own and swallows its own errors. A
        ' missing or busy port on one channel does not stop the others from being switched off.
        TurnCoolOFF1()
        TurnMistOff1()
        TurnHeatOFF2()
        TurnCoolOFF2()
        TurnMistOff2()
        TurnHeatOFF3()
        TurnCoolOFF3()
        TurnMistOff3()

        ' The backup-sensor flags for all three channels are cleared at closing, which matches the
        ' message shown when the backup sensor takes over.
        My.Settings.BackupSensor1Activated = False
        My.Settings.BackupSensor2Activated = False
        My.Settings.BackupSensor3Activated = False
    End Sub

    '************************************* TEXT BOX TEXT CHECKING *******************************
    Private Sub tLowerHeat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tLowerHeat1.KeyPress
        ' Only digits, the decimal point and Backspace get through. A minus sign cannot be typed,
        ' and more than one point can, so the Leave handlers still check with IsNumeric.
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = ControlChars.Back)
    End Sub

    Private Sub tUpperMist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tUpperMist1.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = ControlChars.Back)
    End Sub

    Private Sub tLowerMist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tLowerMist1.KeyPress
        e.Handled = Not (IsNumeric(e.KeyChar) Or e.KeyChar = "." Or e.KeyChar = ControlChars.Back)
    End Sub

    '********************************** TEXT BOX LOST FOCUS CHECKING ****************************
    Private Sub tLowerHeat_Leave(sender As Object, e As System.EventArgs) Handles tLowerHeat1.Leave
        ' The low setpoint must be more than 3 below the high one. With a high of 78, 75 is
        ' rejected (75 ≥ 75) but 74.9 is accepted.
        If IsNumeric(tLowerHeat1.Text) Then
            ' tUpperCool1 must already hold a number. CDec on non-numeric text would throw from
            ' this handler.
            Dim d As Decimal = CDec(tUpperCool1.Text)
            Dim d2 As Decimal = CDec(tLowerHeat1.Text)
            If d2 >= d - 3 Then
                MessageBox.Show("Temp. Low Setpoint must be at least 3 degrees below High Setpoint")
                ' Both rejection paths reset the box to 71 rather than to the old value.
                tLowerHeat1.Text = "71"
            End If
        Else
            MessageBox.Show("Temp. Low Setpoint must be numeric.")
            tLowerHeat1.Text = "71"
        End If

    End Sub

    Private Sub tUpperMist_Leave(sender As Object, e As System.EventArgs) Handles tUpperMist1.Leave
        ' The mist-off value must be strictly greater than mist-on. With mist-on at 96, an entry
        ' of 96 is rejected and reset to 99.
        If IsNumeric(tUpperMist1.Text) Then

            Dim d As Decimal = CDec(tUpperMist1.Text)
            Dim d2 As Decimal = CDec(tLowerMist1.Text)
            If d <= d2 Then
                MessageBox.Show("[Turn Misting OFF] must be above [Turn Misting ON]")
                tUpperMist1.Text = "99"
            End If
        Else
            MessageBox.Show("[Turn Misting OFF] value must be numeric.")
            tUpperMist1.Text = "99"
        End If

    End Sub

    Private Sub tLowerMist_Leave(sender As Object, e As System.EventArgs) Handles tLowerMist1.Leave
        ' This mirrors the upper check from the other side: a mist-on value equal to or above
        ' mist-off resets to 96.
        If IsNumeric(tLowerMist1.Text) Then

            Dim d As Decimal = CDec(tUpperMist1.Text)
            Dim d2 As Decimal = CDec(tLowerMist1.Text)
            If d <= d2 Then
                MessageBox.Show("[Turn Misting ON] must be below [Turn Misting OFF]")
                tLowerMist1.Text = "96"
            End If
        Else
            MessageBox.Show("[Turn Misting ON] value must be numeric.")
            tLowerMist1.Text = "96"
        End If

    End Sub

    '******************************* LIST - SET UP CHANNELS *****************************************
    Private Sub ListSensors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSensors.SelectedIndexChanged
        Dim tempSensor As String
        Dim tempPort As String
        Dim tempReference As String


        ' While trigger is True, selection changes are ignored and no channel is assigned.
        If trigger = True Then
        Else
            If ListSensors.SelectedIndex > -1 Then
                Dim value As String = CStr(ListSensors.SelectedItem)
                ' List items are read as "<sensor> <nickname>", split at the first space. An item
                ' with no space makes IndexOf return -1, and Substring then throws.
                tempSensor = value.Substring(0, value.IndexOf(" "))

                tempPort = ""

                For index As Integer = 0 To My.Settings.SensorAndPortArray.Count - 1
                    Dim sensorAndPortArrayItem As String = My.Settings.SensorAndPortArray(index)
                    Dim entrySensor As String
                    ' Each stored entry holds the sensor ID, one separator character and a
                    ' bracketed port. For an entry like "S1 [USB1]", the ID is "S1"; the character
                    ' just before "[" is dropped.
                    entrySensor = sensorAndPortArrayItem.Substring(0, sensorAndPortArrayItem.IndexOf("[") - 1)
                    If entrySensor = tempSensor Then
                        ' The port runs from "USB" up to but not including "]", so "S1 [USB1]"
                        ' gives "USB1". A later matching entry overwrites an earlier one, and with
                        ' no match the port stays empty.
                        tempPort = sensorAndPortArrayItem.Substring(sensorAndPortArrayItem.IndexOf("USB"), sensorAndPortArrayItem.IndexOf("]") - sensorAndPortArrayItem.IndexOf("USB"))
                    End If
                Next

                'GET NICKNAME
                tempReference = value.Substring(value.IndexOf(" ") + 1, value.Length - (value.IndexOf(" ") + 1))

                ' The list index, the sensor ID, the nickname (everything after the first space),
                ' the port and the full item text are all handed to AssignChannel.
                AssignChannel(ListSensors.SelectedIndex, tempSensor, tempReference, tempPort, value)

            End If
        End If

    End Sub

End Class
