' The program started as its users start it, and left through File > Exit.
Public Class StartTests
    <Fact>
    Public Sub StartShowsSavedSettingsScanAndPortsAndResumesRecording()
        FreshSettings()
        Settings.TsetpointHIGH1 = 80
        Settings.HsetpointLOW1 = 90
        Settings.RecordingFreq = 5
        Settings.SensorID2 = SensorC
        Settings.Ch2Active = True
        Settings.SerialPort2 = "/dev/ttyUSB5"
        Settings.RecordingActive = True
        ' Saved settings are what the started program loads, including RecordingActive.
        Settings.Save()
        Dim shown As String = ""
        RunProgram(
            Sub(form)
                ' The displayed values are collected inside the running program, before File >
                ' Exit closes it.
                shown = String.Join("|", form.tUpperCool1.Text, form.tLowerMist1.Text, form.tFreq.Text, form.xSensor1.Text, form.xSensor2.Text,
                                    form.xSensor1bu.Text, form.rad2Channel.Checked, form.TabChannels.TabPages.Count, form.ComboPorts1.Text,
                                    form.ComboPorts2.BackColor = Drawing.Color.Khaki, form.bStart.Enabled, form.Timer1.Enabled,
                                    String.Join(",", form.ListSensors.Items.Cast(Of String)))
                form.ExitToolStripMenuItem.PerformClick()
            End Sub)
        ' Saved ttyUSB5 is not listed, so channel 2's box is Khaki. Because recording resumes,
        ' Start is disabled and the timer runs.
        Assert.Equal("80|90|5|" & SensorA & "|" & SensorC & "|None|True|2|/dev/ttyUSB7|True|False|True|" &
                     SensorA & " Channel 1," & SensorB & " Not Assigned," & SensorC & " Channel 2", shown)
        ' The resumed recording writes one line at start.
        Assert.Single(LogLines())
    End Sub

    <Fact>
    Public Sub StartWithAFailedSensorScanStillShowsTheSavedSettings()
        FreshSettings()
        Settings.TsetpointHIGH1 = 80
        ' Only PORT1 is on the bus, so the scan fails. The form still shows the saved setpoint
        ' along with a message.
        SetBus("PORT1 " & SensorA & " 20.0 60")
        Using form = LoadForm1()
            Assert.Equal("80", form.tUpperCool1.Text)
            Assert.NotEqual("", form.LabelMessage1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExitTurnsEveryRelayOffClearsBackupFlagsAndKeepsSettings()
        FreshSettings()
        Settings.Save()
        ClearRelays()
        RunProgram(
            Sub(form)
                form.tUpperCool1.Text = "82"
                form.tMistON1.Text = "4"
                ' The backup flag is set just before Exit, which must clear it while saving the
                ' typed values.
                Settings.BackupSensor1Activated = True
                form.ExitToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Equal("F1 F2 F3", Relay(7))
        Assert.Equal("F1 F2 F3", Relay(8))
        Assert.Equal("F1 F2 F3", Relay(9))
        ' Reloading reads the saved store, which shows that Exit saved the setpoint and mist
        ' minutes.
        Settings.Reload()
        Assert.Equal(82D, Settings.TsetpointHIGH1)
        Assert.Equal(4, Settings.MistONv1)
        Assert.False(Settings.BackupSensor1Activated)
    End Sub
End Class
