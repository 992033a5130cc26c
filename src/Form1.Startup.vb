' Restores the form's saved state when it opens, then offers Help and Exit menu items. On load, a
' scan of the 1-Wire USB adapters runs first and finds clock devices. The scan rebuilds the sensor
' lists in My.Settings, matches each device address against the six saved sensor IDs, stores the
' USB port of each match in the USB_Port settings, and lists every device in ListSensors. The load
' handler then copies the settings into the setpoint, serial port, sensor, frequency, channel,
' mist and unit controls. If recording was active at the last save, it restarts recording through
' the Start button's handler.
Option Explicit On
Imports com.dalsemi.onewire
Imports com.dalsemi.onewire.adapter
Imports com.dalsemi.onewire.container
Imports System.IO.Ports
Imports IBM.Data.DB2

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Startup"
    ''' <summary>
    ''' Steps run in a fixed order: scan, setpoints, serial ports, sensor IDs, frequency, channel
    ''' count, mist modes, backup flags, recording restart, then the temperature unit labels.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An exception in any step lands in the Catch, which shows it, and skips all the steps
        ' after it. This includes resuming recording.
        Try
            ' The scan runs first. It refills ListSensors and sets the USB_Port settings from the
            ' sensors found now. A scan that fails is shown, and the start goes on without it.
            Try
                Scan_Ports_Adapters_Sensors()
            Catch ex As Exception
                ' A later failure in the outer Try writes to the same label and replaces this
                ' message.
                LabelMessage1.Text = ex.Message
            End Try

            'Grab sensor IDs and setpoint values from settings and fill in their associated boxes
            lblFile.Text = My.Settings.Filepath
            tUpperCool1.Text = My.Settings.TsetpointHIGH1
            tLowerHeat1.Text = My.Settings.TsetpointLOW1
            tUpperMist1.Text = My.Settings.HsetpointHIGH1
            tLowerMist1.Text = My.Settings.HsetpointLOW1
            tUpperCool2.Text = My.Settings.TsetpointHIGH2
            tLowerHeat2.Text = My.Settings.TsetpointLOW2
            tUpperMist2.Text = My.Settings.HsetpointHIGH2
            tLowerMist2.Text = My.Settings.HsetpointLOW2
            tUpperCool3.Text = My.Settings.TsetpointHIGH3
            tLowerHeat3.Text = My.Settings.TsetpointLOW3
            tUpperMist3.Text = My.Settings.HsetpointHIGH3
            tLowerMist3.Text = My.Settings.HsetpointLOW3

            'Find what ports are availible to the computer to supply the values for the drop-down boxes for the serial ports
            Dim savedPort1Found As Boolean = False
            Dim savedPort2Found As Boolean = False
            Dim savedPort3Found As Boolean = False
            Dim i As Integer
            ' Each of the three combo boxes gets every serial port name, in the order
            ' SerialPortNames gives them. A box's flag becomes true if its saved name matches any
            ' entry. For example, a saved "COM3" with ports COM1 and COM3 sets the flag.
            For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
                ComboPorts1.Items.Add(My.Computer.Ports.SerialPortNames.Item(i))
                If My.Settings.SerialPort1 = My.Computer.Ports.SerialPortNames.Item(i) Then
                    savedPort1Found = True
                End If
            Next i
            For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
                ComboPorts2.Items.Add(My.Computer.Ports.SerialPortNames.Item(i))
                If My.Settings.SerialPort2 = My.Computer.Ports.SerialPortNames.Item(i) Then
                    savedPort2Found = True
                End If
            Next i
            For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
                ComboPorts3.Items.Add(My.Computer.Ports.SerialPortNames.Item(i))
                If My.Settings.SerialPort3 = My.Computer.Ports.SerialPortNames.Item(i) Then
                    savedPort3Found = True
                End If
            Next i
            ' A box is given a selection only when its saved name is in the list just added.
            ' Otherwise it is left with no selected item.
            If savedPort1Found = True Then
                ComboPorts1.SelectedItem = My.Settings.SerialPort1
            Else
                'Turn background of the box khaki if the value from My.Settings isn't in the list of availible serial ports
                ComboPorts1.BackColor = Color.Khaki
            End If

            If savedPort2Found = True Then
                ComboPorts2.SelectedItem = My.Settings.SerialPort2
            Else
                'Turn background of the box khaki if the value from My.Settings isn't in the list of availible serial ports
                ComboPorts2.BackColor = Color.Khaki
            End If

            If savedPort3Found = True Then
                ComboPorts3.SelectedItem = My.Settings.SerialPort3
            Else
                'Turn background of the box khaki if the value from My.Settings isn't in the list of availible serial ports
                ComboPorts3.BackColor = Color.Khaki
            End If

            ' An empty saved ID is shown as "None", so these boxes are never blank. The scan has
            ' already compared addresses against the raw settings, not against this text.
            If My.Settings.SensorID1 = "" Then
                xSensor1.Text = "None"
            Else
                xSensor1.Text = My.Settings.SensorID1
            End If
            If My.Settings.SensorID2 = "" Then
                xSensor2.Text = "None"
            Else
                xSensor2.Text = My.Settings.SensorID2
            End If
            If My.Settings.SensorID3 = "" Then
                xSensor3.Text = "None"
            Else
                xSensor3.Text = My.Settings.SensorID3
            End If

            If My.Settings.SensorID1BU = "" Then
                xSensor1bu.Text = "None"
            Else
                xSensor1bu.Text = My.Settings.SensorID1BU
            End If
            If My.Settings.SensorID2BU = "" Then
                xSensor2bu.Text = "None"
            Else
                xSensor2bu.Text = My.Settings.SensorID2BU
            End If
            If My.Settings.SensorID3BU = "" Then
                xSensor3bu.Text = "None"
            Else
                xSensor3bu.Text = My.Settings.SensorID3BU
            End If

            ' RecordingFreq is turned into text for the box.
            tFreq.Text = CStr(My.Settings.RecordingFreq)

            ' Ch3Active wins over Ch2Active. If both are true, three channels are selected. If
            ' neither is true, one channel is selected.
            If My.Settings.Ch3Active = True Then
                rad3channel.Checked = True
            ElseIf My.Settings.Ch2Active = True Then
                rad2Channel.Checked = True
            Else
                rad1Channel.Checked = True
            End If

            ' Only the exact value "Cycle" picks cycle mode. Any other value, empty included,
            ' shows setpoint mode. Each radio pair and each panel pair are always set opposite to
            ' each other.
            If My.Settings.MistMode1 = "Cycle" Then
                rMistModeCycle1.Checked = True
                rMistModeSetpoint1.Checked = False
                PanelMistModeCycle1.Visible = True
                PanelMistModeSetpoint1.Visible = False
            Else
                rMistModeCycle1.Checked = False
                rMistModeSetpoint1.Checked = True
                PanelMistModeCycle1.Visible = False
                PanelMistModeSetpoint1.Visible = True
            End If
            If My.Settings.MistMode2 = "Cycle" Then
                rMistModeCycle2.Checked = True
                rMistModeSetpoint2.Checked = False
                PanelMistModeCycle2.Visible = True
                PanelMistModeSetpoint2.Visible = False
            Else
                rMistModeCycle2.Checked = False
                rMistModeSetpoint2.Checked = True
                PanelMistModeCycle2.Visible = False
                PanelMistModeSetpoint2.Visible = True
            End If
            If My.Settings.MistMode3 = "Cycle" Then
                rMistModeCycle3.Checked = True
                rMistModeSetpoint3.Checked = False
                PanelMistModeCycle3.Visible = True
                PanelMistModeSetpoint3.Visible = False
            Else
                rMistModeCycle3.Checked = False
                rMistModeSetpoint3.Checked = True
                PanelMistModeCycle3.Visible = False
                PanelMistModeSetpoint3.Visible = True
            End If

            ' The mist on and off times are turned into text with CType.
            tMistON1.Text = CType(My.Settings.MistONv1, String)
            tMistON2.Text = CType(My.Settings.MistONv2, String)
            tMistON3.Text = CType(My.Settings.MistONv3, String)

            tMistOFF1.Text = CType(My.Settings.MistOFFv1, String)
            tMistOFF2.Text = CType(My.Settings.MistOFFv2, String)
            tMistOFF3.Text = CType(My.Settings.MistOFFv3, String)

            'Reset the backup sensor flags at startup
            My.Settings.BackupSensor1Activated = False
            My.Settings.BackupSensor2Activated = False
            My.Settings.BackupSensor3Activated = False

            ' The buttons are set as if recording is running, and then bStart_Click is called
            ' directly with no sender or event args. This comes after the other saved values are
            ' in their boxes and the backup flags are cleared.
            If My.Settings.RecordingActive = True Then
                bStart.Enabled = False
                bStop.Enabled = True
                bStart_Click(Nothing, Nothing)
            Else
                bStart.Enabled = True
                bStop.Enabled = False
            End If

            ' Only the exact value "F" shows Fahrenheit. Any other value puts "C" on all nine unit
            ' labels.
            If My.Settings.TempUnits = "F" Then
                Label17.Text = "F"
                Label27.Text = "F"
                Label61.Text = "F"

                Label3.Text = "F"
                Label14.Text = "F"
                Label41.Text = "F"

                Label20.Text = "F"
                Label36.Text = "F"
                Label60.Text = "F"
            Else
                Label17.Text = "C"
                Label27.Text = "C"
                Label61.Text = "C"

                Label3.Text = "C"
                Label14.Text = "C"
                Label41.Text = "C"

                Label20.Text = "C"
                Label36.Text = "C"
                Label60.Text = "C"
            End If


        Catch ex As Exception
            LabelMessage1.Text = ex.Message
        End Try
    End Sub
    'For checking and filling the sensor list box
    Private Sub Scan_Ports_Adapters_Sensors()
        ' Clearing these first means each scan starts from nothing, so a device that is not found
        ' now drops out of the lists. A USB_Port setting changes only when its sensor is found
        ' below, so a missing sensor keeps its old port.
        My.Settings.SensorArray.Clear()
        My.Settings.SensorAndPortArray.Clear()
        ListSensors.Items.Clear()

        ' Every adapter type is enumerated, but only those named "{DS9490}" are searched, across
        ' each of their ports.
        Dim OWenumAdapters As java.util.Enumeration = OneWireAccessProvider.enumerateAllAdapters
        Dim OWcurAdapter As DSPortAdapter
        Dim owCurPort As String
        Dim OWenumPorts As java.util.Enumeration
        While OWenumAdapters.hasMoreElements()
            OWcurAdapter = CType(OWenumAdapters.nextElement(), DSPortAdapter)
            If OWcurAdapter.getAdapterName = "{DS9490}" Then
                OWenumPorts = OWcurAdapter.getPortNames
                While OWenumPorts.hasMoreElements
                    owCurPort = CStr(OWenumPorts.nextElement())
                    Try
                        ' The adapter for this port is kept in the form-level adapter field. Of
                        ' all the devices on it, only ClockContainer ones are recorded.
                        adapter = OneWireAccessProvider.getAdapter("{DS9490}", owCurPort)
                        Dim OWenum As java.util.Enumeration = adapter.getAllDeviceContainers
                        Dim OWcontainer As OneWireContainer
                        While OWenum.hasMoreElements
                            OWcontainer = CType(OWenum.nextElement(), OneWireContainer)
                            If TypeOf OWcontainer Is ClockContainer Then
                                Dim addr As String = OWcontainer.getAddressAsString
                                ' For example, address A on port USB1 gives "A [USB1]".
                                Dim addrandport As String = addr & " [" & adapter.getPortName & "]"
                                Dim redundant As Boolean = False
                                Dim i As Integer
                                ' Duplicates are checked by address alone. A device seen on two
                                ' ports is recorded only with the first port found.
                                For i = 0 To My.Settings.SensorArray.Count - 1
                                    If addr = My.Settings.SensorArray(i) Then
                                        redundant = True
                                    End If
                                Next
                                If redundant = False Then
                                    My.Settings.SensorAndPortArray.Add(addrandport)
                                    My.Settings.SensorArray.Add(addr)
                                End If
                            End If
                        End While
                        ' The port is freed through both the enumerated adapter and the one just
                        ' opened. An exception anywhere in this port's block skips the rest of
                        ' that port, and the scan goes on with the next port.
                        Call OWcurAdapter.freePort()
                        Call adapter.freePort()
                    Catch ex As Exception
                    End Try
                End While
            End If
        End While

        Dim iter As Integer
        For iter = 0 To My.Settings.SensorAndPortArray.Count - 1
            Dim curvalue As String
            Dim curvaluewithoutport As String
            Dim curvaluejustport As String
            Dim channelcode As String
            curvalue = My.Settings.SensorAndPortArray(iter)
            ' The text is cut one character before "[" to drop the space. For "A [USB1]", "[" is
            ' at index 2, so the length is 1 and the result is "A".
            curvaluewithoutport = curvalue.Substring(0, curvalue.IndexOf("[") - 1)
            ' The port runs from "USB" to just before the closing "]". For "A [USB1]" (length 8),
            ' "USB" is at index 3, so the length is 8 - 3 - 1 = 4, giving "USB1".
            curvaluejustport = curvalue.Substring(curvalue.IndexOf("USB"), curvalue.Length - curvalue.IndexOf("USB") - 1)
            channelcode = "Not Assigned"
            ' The first match wins, in the order 1, 2, 3, 1 backup, 2 backup, 3 backup. An address
            ' saved as both SensorID1 and SensorID1BU is labeled Channel 1, and USB_Port1BU is
            ' left unchanged. An address with no match is shown as "Not Assigned".
            If curvaluewithoutport = My.Settings.SensorID1 Then
                channelcode = "Channel 1"
                My.Settings.USB_Port1 = curvaluejustport
            ElseIf curvaluewithoutport = My.Settings.SensorID2 Then
                channelcode = "Channel 2"
                My.Settings.USB_Port2 = curvaluejustport
            ElseIf curvaluewithoutport = My.Settings.SensorID3 Then
                channelcode = "Channel 3"
                My.Settings.USB_Port3 = curvaluejustport
            ElseIf curvaluewithoutport = My.Settings.SensorID1BU Then
                channelcode = "Ch. 1 backup"
                My.Settings.USB_Port1BU = curvaluejustport
            ElseIf curvaluewithoutport = My.Settings.SensorID2BU Then
                channelcode = "Ch. 2 backup"
                My.Settings.USB_Port2BU = curvaluejustport
            ElseIf curvaluewithoutport = My.Settings.SensorID3BU Then
                channelcode = "Ch. 3 backup"
                My.Settings.USB_Port3BU = curvaluejustport
            End If
            ' Each entry pairs the address with its role, for example "A Channel 1".
            ListSensors.Items.Add(curvaluewithoutport & " " & channelcode)
        Next
    End Sub
#End Region


#Region "Menu Bar"
    ''' <summary>
    ''' Each click creates and shows a new help window without blocking this form, so several can be
    ''' open at once.
    ''' </summary>
    Private Sub MoistRoomHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoistRoomHelpToolStripMenuItem.Click
        'MoistRoom Help will be activated when this menu item is clicked
        Dim frmHelp As New frmHelp
        frmHelp.Show()
    End Sub

    'Closes the form when this menu item is clicked
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing this form goes through its normal close handling.
        Me.Close()
    End Sub

#End Region


End Class
