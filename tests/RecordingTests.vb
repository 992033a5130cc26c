' The sensor scan, the log file, recording, the relays and the backup sensors.
Public Class RecordingTests
    Implements IDisposable

    Private ReadOnly form As Global.MoistRoom3.Form1

    Public Sub New()
        FreshSettings()
        Settings.H_Correction1 = 0
        form = LoadForm1()
        ' Relays are cleared after the form loads, so Relay(n) shows only what the test itself
        ' switches.
        ClearRelays()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    <Fact>
    Public Sub RescanListsEachDS1923OnceWithItsChannelAndLeavesOtherDevicesOut()
        Settings.SensorID2BU = SensorC
        ' SensorA appears on both USB1 and USB2 but may be listed only once. OtherDevice must be
        ' left out, since the stub builds a OneWireContainer41 only for addresses ending in 41.
        SetBus("USB1 " & SensorA & " 20 50", "USB2 " & SensorA & " 20 50", "USB2 " & SensorC & " 20 50", "USB2 " & OtherDevice & " 20 50")
        form.bConnect.PerformClick()
        Assert.Equal({SensorA & " Channel 1", SensorC & " Ch. 2 backup"}, form.ListSensors.Items.Cast(Of String))
        ' The backup's port setting comes from the port where the scan found it.
        Assert.Equal("USB2", Settings.USB_Port2BU)
    End Sub

    <Fact>
    Public Sub NewFileEmptiesTheChosenFileAndAppendFileKeepsIt()
        Dim chosen As String = Path.Combine(StandIns, "chosen.txt")
        File.WriteAllText(chosen, "old line" & vbCrLf)
        ' Mono's file dialog: the name goes into its box, then Save or Open; OK to replace the file.
        Using New Dialogs(Sub(d)
                              ' Only the file dialog has an editable combo box. A dialog without
                              ' one is the replace confirmation, which is answered with OK.
                              Dim name = d.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                              If name Is Nothing Then
                                  ClickButton(d, "OK")
                              Else
                                  name.Text = chosen
                                  ClickButton(d, If(d.Text.Contains("Open"), "Open", "Save"))
                              End If
                          End Sub)
            form.bNewFile.PerformClick()
            Assert.Equal(chosen, form.lblFile.Text)
            ' New File empties the chosen file.
            Assert.Equal("", File.ReadAllText(chosen))
            ' This Start writes the first line. The next line is then added by hand, before Append
            ' File takes the same file over.
            form.bStart.PerformClick()
            form.bStop.PerformClick()
            File.AppendAllText(chosen, "kept line" & vbCrLf)
            form.bAppendFile.PerformClick()
        End Using
        Assert.Equal(chosen, Settings.Filepath)
        form.bStart.PerformClick()
        Dim lines As String() = File.ReadAllLines(chosen)
        ' The three lines are the first Start's reading, the hand-added "kept line" and the
        ' reading from this Start, so Append File did not empty the file.
        Assert.Equal(3, lines.Length)
        Assert.Equal("kept line", lines(1))
    End Sub

    <Fact>
    Public Sub CancelledFileDialogLeavesTheFileAsItWas()
        Using New Dialogs(Sub(d) ClickButton(d, "Cancel"))
            form.bNewFile.PerformClick()
            form.bAppendFile.PerformClick()
        End Using
        ' A cancelled dialog leaves the label showing the saved file path.
        Assert.Equal(Settings.Filepath, form.lblFile.Text)
    End Sub

    <Fact>
    Public Sub RecordingWritesALineNowAndEveryPeriodWithTheCountdown()
        Settings.Ch2Active = True
        Settings.SensorID2 = SensorC
        Settings.USB_Port2 = "USB2"
        SetBus("USB1 " & SensorA & " 20.5 60.4", "USB2 " & SensorC & " 22.0 64")
        form.tFreq.Text = "1"
        form.bStart.PerformClick()
        ' A 1-minute frequency begins its countdown at 60 seconds, right after the immediate first
        ' reading.
        Assert.Equal("Next reading in: 1 minutes 0 seconds", form.LabNextRead.Text)
        Tick(form, 59)
        Assert.Equal("Next reading in: 1 seconds", form.LabNextRead.Text)
        ' After 59 one-second ticks one second remains and only the first line exists. The 60th
        ' tick writes the second line.
        Assert.Single(LogLines())
        Tick(form, 1)
        Dim lines As String() = LogLines()
        Assert.Equal(2, lines.Length)
        ' The channels read 20.5 °C (68.9 °F) at 60.4 and 22.0 °C (71.6 °F) at 64. The log shows
        ' humidity as 58.4 and 62.
        Assert.EndsWith(", 68.9, 58.4, 71.6, 62", lines(1))
        Assert.Equal(DateTime.Now.ToString("M/dd/yyyy"), lines(1).Split(","c)(0))
    End Sub

    <Fact>
    Public Sub ReadingsAreCorrectedInFahrenheitOrCelsiusAndHumidityClampedAt100()
        ' The temperature correction is added in °C: 20.0 + 0.5 = 20.5 °C, which is 68.9 °F.
        ' Humidity 104 + 1 is capped at 100.
        Settings.M_Correction1 = 0.5D
        Settings.H_Correction1 = 1
        SetBus("USB1 " & SensorA & " 20.0 104")
        form.bStart.PerformClick()
        ' The unit change lands mid-recording, so the first line stays in °F and the line from the
        ' restart is in °C.
        Settings.TempUnits = "C"
        form.bStop.PerformClick()
        form.bStart.PerformClick()
        Dim lines As String() = LogLines()
        Assert.EndsWith(", 68.9, 100", lines(0))
        Assert.EndsWith(", 20.5, 100", lines(1))
    End Sub

    <Fact>
    Public Sub TemperatureBandsSwitchHeatAndCoolWithTheirIndicators()
        form.tFreq.Text = "0"
        SetBus("USB1 " & SensorA & " 22.8 99.5")
        form.bStart.PerformClick()
        ' 22.8 °C (73.04 °F) lies between the heat and cool bands, so no relay switches.
        Assert.Equal("", Relay(7))
        SetBus("USB1 " & SensorA & " 24.0 99.5")
        ' 24.0 °C is 75.2 °F and switches cooling. 21.5 °C (70.7 °F) later switches heating, and
        ' each indicator hides the other.
        Tick(form, 1)
        Assert.Equal("N2 F1 F1", Relay(7))
        Assert.True(form.pbCool1.Visible)
        Assert.False(form.pbHeat1.Visible)
        SetBus("USB1 " & SensorA & " 21.5 99.5")
        Tick(form, 1)
        Assert.Equal("N1 F2 F2", Relay(7))
        Assert.True(form.pbHeat1.Visible)
        Assert.False(form.pbCool1.Visible)
    End Sub

    <Fact>
    Public Sub SetpointMistingGoesOnBelowTheLowerAndOffAboveTheUpper()
        form.tFreq.Text = "0"
        SetBus("USB1 " & SensorA & " 22.8 90")
        form.bStart.PerformClick()
        ' 90 %RH turns misting on, 98 changes nothing and 102 turns it off.
        Assert.Equal("N3 N3", Relay(7))
        Assert.True(form.pbMist1.Visible)
        SetBus("USB1 " & SensorA & " 22.8 98")
        Tick(form, 1)
        Assert.Equal("", Relay(7))
        SetBus("USB1 " & SensorA & " 22.8 102")
        Tick(form, 1)
        Assert.Equal("F3", Relay(7))
        Assert.False(form.pbMist1.Visible)
    End Sub

    <Fact>
    Public Sub CycleMistingSwitchesEachActiveChannelByItsMinutes()
        SetBus("USB1 " & SensorA & " 22.8 97.5", "USB2 " & SensorC & " 22.8 97.5")
        form.rad3channel.Checked = True
        form.rMistModeCycle1.Checked = True
        form.rMistModeCycle2.Checked = True
        form.rMistModeCycle3.Checked = True
        form.tMistON1.Text = "1"
        form.tMistOFF1.Text = "2"
        form.tMistON2.Text = "2"
        form.tMistOFF2.Text = "1"
        form.tMistON3.Text = "1"
        form.tMistOFF3.Text = "1"
        form.bStart.PerformClick()
        ' Clearing after Start keeps only the switching done by the ticks. Relays 7, 8 and 9
        ' belong to channels 1, 2 and 3.
        ClearRelays()
        ' At 60 s, channel 1 (on 1 min) and channel 3 (on 1 min) go off, while channel 2 (on 2
        ' min) is still on.
        Tick(form, 60)
        Assert.Equal("F3", Relay(7))
        Assert.Equal("", Relay(8))
        Assert.Equal("F3", Relay(9))
        ' At 121 s, channel 2 goes off (it ended its 2 minutes at 120 s), channel 3 is on again
        ' after 1 minute off, and channel 1 is inside its 2-minute off.
        Tick(form, 61)
        Assert.Equal("", Relay(7))
        Assert.Equal("F3", Relay(8))
        Assert.Equal("N3", Relay(9))
        ' At 181 s, channel 1 turns on again after its 2 minutes off.
        Tick(form, 60)
        Assert.Equal("N3", Relay(7))
    End Sub

    <Fact>
    Public Sub InactiveChannelsDoNotCycleTheirMist()
        form.rad3channel.Checked = True
        form.rMistModeCycle2.Checked = True
        form.rMistModeCycle3.Checked = True
        form.tMistON2.Text = "1"
        form.tMistON3.Text = "1"
        ' Going back to one channel makes channels 2 and 3 inactive, so after 70 s their relays
        ' are untouched despite the 1-minute cycles.
        form.rad1Channel.Checked = True
        form.bStart.PerformClick()
        Tick(form, 70)
        Assert.Equal("", Relay(8))
        Assert.Equal("", Relay(9))
    End Sub

    <Fact>
    Public Sub FailedPrimaryFallsBackToItsBackupOrGivesErr()
        Settings.SensorID1BU = SensorB
        form.bConnect.PerformClick()
        SetBus("USB1 " & SensorB & " 21.0 62")
        form.bStart.PerformClick()
        ' Only the backup is on the bus: 21.0 °C is 69.8 °F, and the line names the backup.
        Assert.EndsWith(", 69.8, 60, Ch.1 B.U. Sensor", LogLines()(0))
        Assert.True(form.LabelBU1.Visible)
        Assert.StartsWith("Backup sensor will revert", form.tMessage1.Text)
        form.bStop.PerformClick()
        ' Without a backup, a failed primary gives err in both fields and hides the backup label.
        Settings.SensorID1BU = ""
        form.bStart.PerformClick()
        Assert.EndsWith(", err, err", LogLines()(1))
        Assert.False(form.LabelBU1.Visible)
    End Sub

    <Fact>
    Public Sub ASetpointThatIsNotANumberIsNoSensorFailure()
        Settings.SensorID1BU = SensorB
        form.bConnect.PerformClick()
        SetBus("USB1 " & SensorA & " 21.0 62", "USB1 " & SensorB & " 25.0 70")
        ' An empty upper cool setpoint must not count as a read failure. The first line therefore
        ' has the primary's reading and no backup note.
        form.tUpperCool1.Text = ""
        form.bStart.PerformClick()
        Assert.EndsWith(", 69.8, 60", LogLines()(0))
        SetBus("USB1 " & SensorB & " 25.0 70")
        form.bStop.PerformClick()
        form.bStart.PerformClick()
        ' Once the primary leaves the bus the backup takes over: 25.0 °C is 77 °F.
        Assert.EndsWith(", 77, 68, Ch.1 B.U. Sensor", LogLines()(1))
    End Sub

    <Fact>
    Public Sub FailedBackupOfChannelThreeGivesErrBuAndItsNoticeGoesToChannelThree()
        Settings.Ch3Active = True
        Settings.SensorID3 = SensorC
        Settings.SensorID3BU = SensorB
        form.bConnect.PerformClick()
        SetBus("USB1 " & SensorA & " 21.0 62", "USB1 " & SensorB & " 21.0 62")
        form.bStart.PerformClick()
        ' Channel 3's primary is not on the bus, so its backup reads. Inactive channel 2 shows
        ' ---, and the notice goes to channel 3's box, not to LabelMessage1.
        Assert.EndsWith(", 69.8, 60, ---, ---, 69.8, 60, Ch.3 B.U. Sensor", LogLines()(0))
        Assert.StartsWith("Backup sensor will revert", form.tMessage3.Text)
        Assert.Equal("", form.LabelMessage1.Text)
        SetBus("USB1 " & SensorA & " 21.0 62")
        form.bStop.PerformClick()
        form.bStart.PerformClick()
        ' When the backup is gone too, channel 3 shows err.bu.
        Assert.EndsWith(", err.bu, err.bu, Ch.3 B.U. Sensor", LogLines()(1))
    End Sub

    <Fact>
    Public Sub StopTurnsEveryRelayOffAndClearsTheReadings()
        form.bStart.PerformClick()
        ClearRelays()
        form.bStop.PerformClick()
        ' Stop gives every channel relay the same F1 F2 F3 sequence and leaves Start enabled
        ' again.
        Assert.Equal("F1 F2 F3", Relay(7))
        Assert.Equal("F1 F2 F3", Relay(8))
        Assert.Equal("F1 F2 F3", Relay(9))
        Assert.Equal("", form.lblCurrentTemp1.Text)
        Assert.False(Settings.RecordingActive)
        Assert.True(form.bStart.Enabled)
    End Sub
End Class
