Public Class frmSensorSelect
    ''' <summary>
    ''' Shared, so the caller sets the sensor before showing this form and reads the assignment
    ''' after it closes.
    ''' </summary>
    Public Shared SelectedSensorAddress, SelectedSensorPort, SelectedSensorAssignment As String, SelectedSensorIndex As Integer

    Private Sub frmSensorSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = SelectedSensorAddress
        Label2.Text = SelectedSensorPort
        ListBox1.SelectedItem = SelectedSensorAssignment
    End Sub

    ''' <summary>
    ''' Stores the sensor and port in the settings slot that an assignment text names, e.g.
    ''' "Ch. 2 backup" gives SensorID2BU and USB_Port2BU. Not Assigned names no slot.
    ''' </summary>
    Private Shared Sub StoreSlot(ByVal assignment As String, ByVal sensor As String, ByVal port As String)
        If assignment = "Not Assigned" Then Exit Sub
        Dim slot As String = assignment.Replace("Channel ", "").Replace("Ch. ", "").Replace(" backup", "BU")
        My.Settings("SensorID" & slot) = sensor
        My.Settings("USB_Port" & slot) = port
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim assignment As String = CStr(ListBox1.SelectedItem)
        ' Settings change only when another assignment is picked.
        If assignment IsNot Nothing AndAlso assignment <> SelectedSensorAssignment Then
            'Delete the old sensor assignment, then set the new one
            StoreSlot(SelectedSensorAssignment, "", "")
            StoreSlot(assignment, SelectedSensorAddress, SelectedSensorPort)
            SelectedSensorAssignment = assignment
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Close this form if the user clicks button 2
        Me.Close()
    End Sub
End Class
