' The setpoints, frequency, channels, mist modes, ports and sensor assignments,
' kept in the settings for the next start.
Public Class SettingsTests
    Implements IDisposable

    Private ReadOnly form As Global.MoistRoom3.Form1
    ''' <summary>
    ''' Texts of the message boxes seen during Leave checks, counted by
    ''' LeaveChecksResetRejectedValues.
    ''' </summary>
    Private ReadOnly messages As New List(Of String)

    Public Sub New()
        FreshSettings()
        ' A channel-2 sensor is set so the list starts with SensorA on channel 1, SensorB
        ' unassigned and SensorC on channel 2.
        Settings.SensorID2 = SensorC
        form = LoadForm1()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>Runs a Leave check, answering its message box with OK.</summary>
    Private Sub Leave(ByVal handler As String)
        Using d As New Dialogs(Sub(f) ClickButton(f, "OK"))
            ' Raises the named Leave handler directly. Any message box it opens is closed with OK.
            Raise(form, handler)
            messages.AddRange(d.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub SetpointBoxesTakeDigitsAndPointOnlyAndKeepTheirValues()
        ' Letters and minus are swallowed and digits pass. A point passes in setpoint boxes but
        ' not in the mist-minute boxes.
        Assert.True(KeySwallowed(form, "tUpperCool_KeyPress", "a"c))
        Assert.True(KeySwallowed(form, "tFreq_KeyPress", "-"c))
        Assert.False(KeySwallowed(form, "tLowerHeat_KeyPress", "7"c))
        Assert.False(KeySwallowed(form, "tUpperMist_KeyPress", "."c))
        Assert.True(KeySwallowed(form, "tMistOFF3_KeyPress", "."c))
        form.tUpperCool1.Text = "80"
        form.tLowerHeat1.Text = "70"
        form.tUpperMist1.Text = "98"
        form.tLowerMist1.Text = "93"
        form.tFreq.Text = "10"
        ' Typed values reach the settings right away, before any Leave check runs.
        Assert.Equal({80D, 70D, 98D, 93D}, {Settings.TsetpointHIGH1, Settings.TsetpointLOW1, Settings.HsetpointHIGH1, Settings.HsetpointLOW1})
        Assert.Equal(10, Settings.RecordingFreq)
    End Sub

    <Fact>
    Public Sub SetpointsOfChannelsTwoAndThreeAreKept()
        form.tUpperCool2.Text = "81"
        form.tLowerHeat2.Text = "72"
        form.tUpperMist2.Text = "97"
        form.tLowerMist2.Text = "91"
        form.tUpperCool3.Text = "83"
        form.tLowerHeat3.Text = "74"
        form.tUpperMist3.Text = "95"
        form.tLowerMist3.Text = "92"
        Assert.Equal({81D, 72D, 97D, 91D}, {Settings.TsetpointHIGH2, Settings.TsetpointLOW2, Settings.HsetpointHIGH2, Settings.HsetpointLOW2})
        Assert.Equal({83D, 74D, 95D, 92D}, {Settings.TsetpointHIGH3, Settings.TsetpointLOW3, Settings.HsetpointHIGH3, Settings.HsetpointLOW3})
    End Sub

    <Fact>
    Public Sub LeaveChecksResetRejectedValues()
        form.tUpperCool1.Text = "73"
        Leave("tUpperCool_Leave")
        ' 73 is rejected and reset to 75.
        Assert.Equal("75", form.tUpperCool1.Text)
        Assert.Equal(75D, Settings.TsetpointHIGH1)
        form.tFreq.Text = "x"
        Leave("tFreq_Leave")
        ' A frequency that is not a number goes back to 15.
        Assert.Equal("15", form.tFreq.Text)
        form.tUpperMist1.Text = "95"
        Leave("tUpperMist_Leave")
        Assert.Equal("99", form.tUpperMist1.Text)
        form.tLowerMist1.Text = "99"
        Leave("tLowerMist_Leave")
        Assert.Equal("96", form.tLowerMist1.Text)
        form.tUpperCool1.Text = "76"
        form.tLowerHeat1.Text = "73.5"
        ' With the upper at 76, a lower heat of 73.5 (2.5 below it) is reset to 71, and the upper
        ' is left as it was. That gives five messages.
        Leave("tLowerHeat_Leave")
        Assert.Equal("71", form.tLowerHeat1.Text)
        Assert.Equal("76", form.tUpperCool1.Text)
        Assert.Equal(5, messages.Count)
        form.tLowerHeat1.Text = "72.5"
        ' 72.5, 3.5 below the upper, stands without a message.
        Leave("tLowerHeat_Leave")
        Assert.Equal("72.5", form.tLowerHeat1.Text)
        Assert.Equal(5, messages.Count)
        form.tLowerHeat1.Text = ""
        form.tUpperCool1.Text = "80"
        ' When the lower heat box is empty, an upper of 80 is kept.
        Leave("tUpperCool_Leave")
        Assert.Equal("80", form.tUpperCool1.Text)
    End Sub

    <Fact>
    Public Sub ChannelButtonsShowTheirTabsAndSetChannelsActive()
        form.rad3channel.Checked = True
        Assert.Equal(3, form.TabChannels.TabPages.Count)
        ' Two and three channels also set the matching channels active. One channel clears both
        ' flags.
        Assert.True(Settings.Ch2Active And Settings.Ch3Active)
        form.rad1Channel.Checked = True
        Assert.Equal(1, form.TabChannels.TabPages.Count)
        Assert.False(Settings.Ch2Active Or Settings.Ch3Active)
        form.rad2Channel.Checked = True
        Assert.Equal(2, form.TabChannels.TabPages.Count)
        Assert.True(Settings.Ch2Active)
        Assert.False(Settings.Ch3Active)
    End Sub

    <Fact>
    Public Sub MistModeSwapsPanelsAndKeepsModeAndMinutes()
        form.rad3channel.Checked = True
        form.TabChannels.SelectedIndex = 1
        form.rMistModeCycle2.Checked = True
        Assert.True(form.PanelMistModeCycle2.Visible)
        Assert.False(form.PanelMistModeSetpoint2.Visible)
        form.tMistON2.Text = "7"
        form.tMistOFF2.Text = "9"
        ' Channel 1 goes to Cycle and back to Setpoint, so only the last choice is kept.
        form.rMistModeCycle1.Checked = True
        form.rMistModeSetpoint1.Checked = True
        form.rMistModeCycle3.Checked = True
        Assert.Equal({"Setpoint", "Cycle", "Cycle"}, {Settings.MistMode1, Settings.MistMode2, Settings.MistMode3})
        Assert.Equal({7, 9}, {Settings.MistONv2, Settings.MistOFFv2})
    End Sub

    <Fact>
    Public Sub ChosenPortIsKeptAndAGoneSavedPortShowsKhaki()
        ' ttyUSB9 can be selected, so it is among the listed ports. The choice is saved at once.
        form.ComboPorts2.SelectedItem = "/dev/ttyUSB9"
        Assert.Equal("/dev/ttyUSB9", Settings.SerialPort2)
        Assert.NotEqual(Drawing.Color.Khaki, form.ComboPorts3.BackColor)
        Settings.SerialPort3 = "/dev/ttyUSB5"
        ' A second form loads the saved ports. Saved ttyUSB5 is not in its list, so that box turns
        ' Khaki.
        Using second = LoadForm1()
            Assert.Equal(Drawing.Color.Khaki, second.ComboPorts3.BackColor)
            Assert.Equal("/dev/ttyUSB9", second.ComboPorts2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChannelSensorButtonAssignsTheChosenSensorOrNone()
        Using New Dialogs(Sub(d)
                              Dim list = CType(d, Global.MoistRoom3.frmChannelSelect).ListBox1
                              ' In the channel dialog, SensorB is chosen for channel 2. Its port,
                              ' USB1, comes from the scan, and SensorC becomes Not Assigned.
                              list.SelectedIndex = list.FindString(SensorB)
                              ClickButton(d, "Save")
                          End Sub)
            form.rad2Channel.Checked = True
            form.TabChannels.SelectedIndex = 1
            form.ButtonChangeAssign2.PerformClick()
        End Using
        Assert.Equal({SensorA & " Channel 1", SensorB & " Channel 2", SensorC & " Not Assigned"}, form.ListSensors.Items.Cast(Of String))
        Assert.Equal(SensorB, form.xSensor2.Text)
        Assert.Equal({SensorB, "USB1"}, {Settings.SensorID2, Settings.USB_Port2})
        Using New Dialogs(Sub(d)
                              ' Choosing Not Assigned for channel 1 clears its sensor ID and shows
                              ' None.
                              CType(d, Global.MoistRoom3.frmChannelSelect).ListBox1.SelectedItem = "Not Assigned"
                              ClickButton(d, "Save")
                          End Sub)
            form.TabChannels.SelectedIndex = 0
            form.ButtonChangeAssign1.PerformClick()
        End Using
        Assert.Equal(SensorA & " Not Assigned", form.ListSensors.Items(0))
        Assert.Equal("None", form.xSensor1.Text)
        Assert.Equal("", Settings.SensorID1)
    End Sub

    <Fact>
    Public Sub ClickingAListedSensorMovesTheChosenChannelToIt()
        Using New Dialogs(Sub(d)
                              Dim sensorSelect = CType(d, Global.MoistRoom3.frmSensorSelect)
                              ' The sensor dialog opens on SensorB's current role. Moving it to
                              ' Channel 2 replaces SensorC there.
                              Assert.Equal("Not Assigned", sensorSelect.ListBox1.SelectedItem)
                              sensorSelect.ListBox1.SelectedItem = "Channel 2"
                              ClickButton(d, "Save")
                          End Sub)
            form.ListSensors.SelectedIndex = 1
        End Using
        Assert.Equal({SensorA & " Channel 1", SensorB & " Channel 2", SensorC & " Not Assigned"}, form.ListSensors.Items.Cast(Of String))
        Assert.Equal(SensorB, form.xSensor2.Text)
        Assert.Equal({SensorB, "USB1"}, {Settings.SensorID2, Settings.USB_Port2})
        Using New Dialogs(Sub(d)
                              ' Making SensorA channel 3's backup takes it off channel 1, and the
                              ' backup port comes from SensorA's USB1.
                              CType(d, Global.MoistRoom3.frmSensorSelect).ListBox1.SelectedItem = "Ch. 3 backup"
                              ClickButton(d, "Save")
                          End Sub)
            form.ListSensors.SelectedIndex = 0
        End Using
        Assert.Equal({"", SensorA, "USB1"}, {Settings.SensorID1, Settings.SensorID3BU, Settings.USB_Port3BU})
        Assert.Equal("None", form.xSensor1.Text)
    End Sub

    <Fact>
    Public Sub CancelInTheSensorDialogChangesNothing()
        Using New Dialogs(Sub(d)
                              ' A choice followed by Cancel leaves the list, the settings and the
                              ' shown sensor unchanged.
                              CType(d, Global.MoistRoom3.frmSensorSelect).ListBox1.SelectedItem = "Channel 1"
                              ClickButton(d, "Cancel")
                          End Sub)
            form.ListSensors.SelectedIndex = 2
        End Using
        Assert.Equal({SensorA & " Channel 1", SensorB & " Not Assigned", SensorC & " Channel 2"}, form.ListSensors.Items.Cast(Of String))
        Assert.Equal({SensorA, SensorC}, {Settings.SensorID1, Settings.SensorID2})
        Assert.Equal(SensorA, form.xSensor1.Text)
    End Sub
End Class
