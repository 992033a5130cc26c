''' <summary>
''' Lets the user choose which listed sensor a channel or backup channel uses, and stores that
''' choice in My.Settings. The caller sets the shared ChannelComingFrom and PreviousAssignedSensor
''' fields before showing the form. Load then fills the list from the settings arrays and shows each
''' entry's current channel. Picking an item parses it into NewAssignedSensor and NewAssignedUSB.
''' Button1 writes the choice to the six channel slots and raises SensorChanged, which the caller
''' can read after the form closes.
''' </summary>
Public Class frmChannelSelect
    ''' <summary>
    ''' These are shared so they outlive the form instance; SensorChanged is only ever set to True
    ''' here, never reset.
    ''' </summary>
    Public Shared ChannelComingFrom, PreviousAssignedSensor, NewAssignedSensor, NewAssignedUSB As String, SensorChanged As Boolean
    Private Sub frmChannelSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SensorLocation As String
        Dim AssignedItemIndex As Integer = -1

        Me.Text = ChannelComingFrom
        ' This seeds the pending choice with the current one, so pressing Button1 without picking
        ' anything finds no difference and writes nothing.
        NewAssignedSensor = PreviousAssignedSensor

        ' The index found in SensorArray is later used as a ListBox index, which assumes
        ' SensorArray and SensorAndPortArray list the same sensors in the same order.
        For i = 0 To My.Settings.SensorArray.Count - 1
            If My.Settings.SensorArray(i) = PreviousAssignedSensor Then
                AssignedItemIndex = i 'This will write over a duplicate assignment though
            End If
        Next i

        For i = 0 To My.Settings.SensorAndPortArray.Count - 1
            SensorLocation = "Not Assigned"
            For j = 0 To My.Settings.SensorArray.Count - 1
                ' The tests run in a fixed order, so a sensor ID stored in several slots shows the
                ' first matching label.
                If My.Settings.SensorArray(i) = My.Settings.SensorID1 Then
                    SensorLocation = "Channel 1"
                ElseIf My.Settings.SensorArray(i) = My.Settings.SensorID2 Then
                    SensorLocation = "Channel 2"
                ElseIf My.Settings.SensorArray(i) = My.Settings.SensorID3 Then
                    SensorLocation = "Channel 3"
                ElseIf My.Settings.SensorArray(i) = My.Settings.SensorID1BU Then
                    SensorLocation = "Ch. 1 backup"
                ElseIf My.Settings.SensorArray(i) = My.Settings.SensorID2BU Then
                    SensorLocation = "Ch. 2 backup"
                ElseIf My.Settings.SensorArray(i) = My.Settings.SensorID3BU Then
                    SensorLocation = "Ch. 3 backup"
                End If
            Next j
            ' The selection handler parses this text back: the sensor ID runs up to the first
            ' space, and the USB part runs from "USB" up to "]".
            ListBox1.Items.Add(My.Settings.SensorAndPortArray(i) & " " & SensorLocation)
        Next i
        ' This is added last as an extra entry, so the user can clear the channel; selecting it
        ' yields "none" and an empty port.
        ListBox1.Items.Add("Not Assigned")

        ' Setting SelectedIndex or SelectedItem here raises SelectedIndexChanged, which overwrites
        ' NewAssignedSensor and NewAssignedUSB from the chosen item.
        If PreviousAssignedSensor = "" Then
            ListBox1.SelectedItem = "Not Assigned"
        ElseIf AssignedItemIndex = -1 Then
            Label2.Visible = True 'Assigned sensor not attached
        Else
            ListBox1.SelectedIndex = AssignedItemIndex
        End If

        Label1.Text = ChannelComingFrom
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sensorID As String
        If Not NewAssignedSensor = PreviousAssignedSensor Then
            ' The chosen sensor is first removed from the first slot that already holds it,
            ' checking channels 1 to 3 and then the backups, so it is not left on two channels.
            SensorChanged = True

            'Delete the old sensor assignment...
            If NewAssignedSensor = My.Settings.SensorID1 Then
                My.Settings.SensorID1 = ""
                My.Settings.USB_Port1 = ""
            ElseIf NewAssignedSensor = My.Settings.SensorID2 Then
                My.Settings.SensorID2 = ""
                My.Settings.USB_Port2 = ""
            ElseIf NewAssignedSensor = My.Settings.SensorID3 Then
                My.Settings.SensorID3 = ""
                My.Settings.USB_Port3 = ""
            ElseIf NewAssignedSensor = My.Settings.SensorID1BU Then
                My.Settings.SensorID1BU = ""
                My.Settings.USB_Port1BU = ""
            ElseIf NewAssignedSensor = My.Settings.SensorID2BU Then
                My.Settings.SensorID2BU = ""
                My.Settings.USB_Port2BU = ""
            ElseIf NewAssignedSensor = My.Settings.SensorID3BU Then
                My.Settings.SensorID3BU = ""
                My.Settings.USB_Port3BU = ""
            End If

            'Sets the New Assigned Sensor
            If NewAssignedSensor = "none" Then
                ' "none" comes from the "Not Assigned" entry and clears the channel's sensor ID,
                ' while its port is already empty.
                sensorID = ""
            Else
                sensorID = NewAssignedSensor
            End If

            ' ChannelComingFrom must exactly match one of these six labels; any other text writes
            ' no slot, but SensorChanged stays True.
            If ChannelComingFrom = "Channel 1" Then
                My.Settings.SensorID1 = sensorID
                My.Settings.USB_Port1 = NewAssignedUSB
            ElseIf ChannelComingFrom = "Channel 2" Then
                My.Settings.SensorID2 = sensorID
                My.Settings.USB_Port2 = NewAssignedUSB
            ElseIf ChannelComingFrom = "Channel 3" Then
                My.Settings.SensorID3 = sensorID
                My.Settings.USB_Port3 = NewAssignedUSB
            ElseIf ChannelComingFrom = "Ch. 1 backup" Then
                My.Settings.SensorID1BU = sensorID
                My.Settings.USB_Port1BU = NewAssignedUSB
            ElseIf ChannelComingFrom = "Ch. 2 backup" Then
                My.Settings.SensorID2BU = sensorID
                My.Settings.USB_Port2BU = NewAssignedUSB
            ElseIf ChannelComingFrom = "Ch. 3 backup" Then
                My.Settings.SensorID3BU = sensorID
                My.Settings.USB_Port3BU = NewAssignedUSB
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing here writes nothing to My.Settings and leaves SensorChanged unchanged.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Close this form if the user clicks button 2
        Me.Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim str As String
        Dim IndexLoc, NextIndexLoc As Integer
        If ListBox1.SelectedItem = "Not Assigned" Then
            NewAssignedSensor = "none"
            NewAssignedUSB = ""
        Else
            str = ListBox1.SelectedItem
            ' Parsing example: the item "A12 [USB4] Channel 2" gives sensor "A12"; "USB" is at 5
            ' and "]" at 9, so the port is Substring(5, 4) = "USB4". If the text has no space, no
            ' "USB" or no "]", Substring throws ArgumentOutOfRangeException.
            NewAssignedSensor = str.Substring(0, str.IndexOf(" "))
            IndexLoc = str.IndexOf("USB")
            NextIndexLoc = str.IndexOf("]")
            NewAssignedUSB = str.Substring(IndexLoc, NextIndexLoc - IndexLoc)
        End If
    End Sub
End Class
