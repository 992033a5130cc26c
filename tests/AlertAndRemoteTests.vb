' The e-mail alerts through the SMTP stand-in, and remote logging through the DB2
' stand-in on PostgreSQL.
Public Class AlertAndRemoteTests
    Implements IDisposable

    Private ReadOnly form As Global.MoistRoom3.Form1

    Public Sub New()
        ' Channel 1's humidity correction is zeroed before the form loads, because the expected
        ' readings below assume no correction on that channel.
        FreshSettings()
        Settings.H_Correction1 = 0
        MailToStandIn()
        form = LoadForm1()
        form.tFreq.Text = "0"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Opens a new connection on each call and returns the first column of the first row. The
    ''' credentials match the REMOTE settings that the DB2 test gives the form.
    ''' </summary>
    Private Shared Function Query(ByVal sql As String) As Object
        Using connection As New Npgsql.NpgsqlConnection("Host=localhost;Port=5432;Database=moistroom;Username=moistroom;Password=moistroom")
            connection.Open()
            Using command As New Npgsql.NpgsqlCommand(sql, connection)
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    <Fact>
    Public Sub OutOfRangeSendsOneMailPerChannel()
        SetBus("USB1 " & SensorA & " 27.5 99")
        form.bStart.PerformClick()
        Tick(form, 2)
        Dim sent As String = Mails()
        Assert.Contains("Subject: MOIST ROOM OUT OF RANGE", sent)
        ' 27.5 °C becomes 27.5 × 9/5 + 32 = 81.5 °F.
        Assert.Contains("Moist Room Channel 1 temperature is at 81.5 degrees", sent)
        Assert.Single(sent.Split({"MESSAGE FOLLOWS"}, StringSplitOptions.None).Skip(1))
    End Sub

    <Fact>
    Public Sub FailedSensorSendsOneErrorMailNamingTheBackup()
        Settings.SensorID1BU = SensorB
        ' Rescanning after the backup is named lets the form find its port. The bus then holds
        ' only the backup, so the primary's read fails and the error mail names the backup.
        form.bConnect.PerformClick()
        SetBus("USB1 " & SensorB & " 21.0 97")
        form.bStart.PerformClick()
        Tick(form, 1)
        Dim sent As String = Mails()
        Assert.Contains("Subject: MOIST ROOM SENSOR ERROR", sent)
        Assert.Contains("Channel 1 Backup Sensor has been activated.", sent)
        Assert.Single(sent.Split({"MESSAGE FOLLOWS"}, StringSplitOptions.None).Skip(1))
    End Sub

    <Fact>
    Public Sub RecordedReadingAddsTheAverageOfTheActiveChannelsToTheDB2Table()
        Settings.EmailActive = False
        Settings.REMOTE_ON = True
        Settings.REMOTE_DatabaseType = "DB2"
        Settings.REMOTE_DataSource = "localhost"
        Settings.REMOTE_Port = "5432"
        Settings.REMOTE_Database = "moistroom"
        Settings.REMOTE_UserID = "moistroom"
        Settings.REMOTE_Password = "moistroom"
        Settings.REMOTE_Room1 = 7
        Settings.Ch2Active = True
        Settings.SensorID2 = SensorC
        Settings.USB_Port2 = "USB2"
        SetBus("USB1 " & SensorA & " 20.5 60.4", "USB2 " & SensorC & " 22.0 64")
        ' The next id is read before Start, because Start records a reading at once.
        Dim nextId As Integer = CInt(Query("SELECT COALESCE(MAX(log_id), 0) + 1 FROM ixrivo.moist_room"))
        form.tFreq.Text = "15"
        form.bStart.PerformClick()
        Assert.Equal("Values successfully recorded on remote server.", form.LabelMessage1.Text)
        ' The row holds the average over both active channels. For this bus the log shows 68.9 and
        ' 71.6 °F, which average 70.25 and appear as 70.2, and 58.4 and 62 %RH, which average
        ' 60.2.
        Assert.Equal(Net.Dns.GetHostName() & "|7|70.2|60.2",
                     Query("SELECT from_pc || '|' || room_id1 || '|' || temp1 || '|' || humidity1 FROM ixrivo.moist_room WHERE log_id = " & nextId))
        Assert.Equal(nextId, CInt(Query("SELECT MAX(log_id) FROM ixrivo.moist_room")))
        form.bStop.PerformClick()
        ' With the remote port set to 1 the upload fails with Error Code 303. The local log still
        ' gains its second line, and the table's highest id does not move.
        Settings.REMOTE_Port = "1"
        form.bStart.PerformClick()
        Assert.StartsWith("Error Code 303", form.LabelMessage1.Text)
        Assert.Equal(2, LogLines().Length)
        Assert.Equal(nextId, CInt(Query("SELECT MAX(log_id) FROM ixrivo.moist_room")))
    End Sub
End Class
