' Tools > Utilities, View Settings, Help and About.
Public Class UtilitiesTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new instance of this class, so each test gets its own Form1, loaded after
    ''' its settings are reset.
    ''' </summary>
    Private ReadOnly form As Global.MoistRoom3.Form1

    ''' <summary>
    ''' The settings and the test bus are reset before Form1 loads, so the load reads sensor A on
    ''' channel 1 and relays on ttyUSB7 to 9. Draining the relay and SMTP logs afterwards clears
    ''' anything the load sent, so a test's Relay and Mails calls see only its own traffic.
    ''' </summary>
    Public Sub New()
        FreshSettings()
        form = LoadForm1()
        ClearRelays()
        Mails()
    End Sub

    ''' <summary>
    ''' Only the form is disposed; the next test's FreshSettings puts the stored settings back.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>Opens Tools > Utilities and works its modal window with use; OK on any message.</summary>
    Private Sub WithUtilities(ByVal use As Action(Of Global.MoistRoom3.frmUtilities))
        ' Dialogs must exist before the click, because PerformClick returns only once the modal
        ' Utilities window closes. Each use therefore ends with Button3 or Button4, or the test
        ' would hang. Any other modal window, such as a message box, is answered with OK.
        Using New Dialogs(Sub(d)
                              If TypeOf d Is Global.MoistRoom3.frmUtilities Then use(d) Else ClickButton(d, "OK")
                          End Sub)
            form.UtilitiesToolStripMenuItem.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ControllerCheckSendsAllOnAndAllOffOnTheChosenPort()
        ' Utilities is shown modeless here, so the test drives it directly, while message boxes
        ' are still answered with OK.
        Using messages As New Dialogs(Sub(d) ClickButton(d, "OK"))
            Using utilities As New Global.MoistRoom3.frmUtilities
                utilities.Show()
                utilities.ComboPorts1.SelectedItem = "/dev/ttyUSB8"
                utilities.Button1.PerformClick()
                ' Relay waits 200 ms and then empties ttyUSB8's log, so each assert sees only the
                ' command from the click before it.
                Assert.Equal("N0", Relay(8))
                utilities.Button2.PerformClick()
                Assert.Equal("F0", Relay(8))
                Assert.Single(messages.Seen)
                utilities.ComboPorts1.Text = "/dev/ttyUSB5"
                utilities.Button2.PerformClick()
                Assert.Equal(2, messages.Seen.Count)
            End Using
        End Using
        Assert.Equal("", Relay(7))
    End Sub

    <Fact>
    Public Sub SaveAndCloseKeepsCorrectionsMailRemoteAndUnitsAndTheLabelsFollow()
        ' Button3 saves and closes. Switching to Celsius is expected to relabel Form1's unit
        ' labels to C.
        WithUtilities(Sub(u)
                          u.c2tb.Text = "-1.5"
                          u.c3h.Text = "2"
                          u.chkEmail.Checked = True
                          u.mailServer.Text = "localhost"
                          u.CheckRemote.Checked = True
                          u.trServer.Text = "localhost"
                          u.trPort.Text = "5432"
                          u.RadioSQLServer.Checked = True
                          u.trRoom1.Text = "4"
                          u.rCelsius.Checked = True
                          u.Button3.PerformClick()
                      End Sub)
        ' Each text box is matched to the setting it feeds: c2tb to M_Correction2bu and c3h to
        ' H_Correction3.
        Assert.Equal({-1.5D, 2D}, {Settings.M_Correction2bu, Settings.H_Correction3})
        Assert.Equal({"localhost", "localhost", "5432", "SQLServer", "C"}, {Settings.EmailServer, Settings.REMOTE_DataSource, Settings.REMOTE_Port, Settings.REMOTE_DatabaseType, Settings.TempUnits})
        Assert.True(Settings.EmailActive And Settings.REMOTE_ON)
        Assert.Equal(4, Settings.REMOTE_Room1)
        Assert.Equal({"C", "C", "C", "C", "Temp. Control Range"}, {form.Label17.Text, form.Label3.Text, form.Label14.Text, form.Label60.Text, form.Label4.Text})
        ' Reload drops the in-memory values and reads the stored ones, so TempUnits still being C
        ' shows that the save was written.
        Settings.Reload()
        Assert.Equal("C", Settings.TempUnits)
    End Sub

    <Fact>
    Public Sub SaveWithACorrectionThatIsNotANumberSavesNothingAndStaysOpen()
        ' stillOpen is read inside the dialog, before Button4 closes it. M_Correction1 staying 0
        ' shows that the valid "2" was dropped along with the bad "-".
        Dim stillOpen As Boolean
        WithUtilities(Sub(u)
                          u.c1t.Text = "2"
                          u.c3hb.Text = "-"
                          u.Button3.PerformClick()
                          stillOpen = u.Visible
                          u.Button4.PerformClick()
                      End Sub)
        Assert.True(stillOpen)
        Assert.Equal(0D, Settings.M_Correction1)
    End Sub

    <Fact>
    Public Sub CancelKeepsTheSettingsAndTheUnitLabels()
        ' Button4 cancels, so the values from FreshSettings stay and the labels remain F.
        WithUtilities(Sub(u)
                          u.c1t.Text = "3"
                          u.trServer.Text = "elsewhere"
                          u.rCelsius.Checked = True
                          u.Button4.PerformClick()
                      End Sub)
        Assert.Equal(0D, Settings.M_Correction1)
        Assert.Equal({"", "F"}, {Settings.REMOTE_DataSource, Settings.TempUnits})
        Assert.Equal({"F", "F", "F"}, {form.Label17.Text, form.Label3.Text, form.Label60.Text})
    End Sub

    <Fact>
    Public Sub TestEmailReachesTheServerOrShowsTheError()
        ' The first send should succeed. After the destination is cleared, the second send should
        ' fail and the error should show in Label1.
        MailToStandIn()
        WithUtilities(Sub(u)
                          u.Button7.PerformClick()
                          Assert.Equal("Test email sent.", u.Label1.Text)
                          u.mailDestinationAddress.Text = ""
                          u.Button7.PerformClick()
                          Assert.StartsWith("Error: ", u.Label1.Text)
                          u.Button4.PerformClick()
                      End Sub)
        ' Splitting on "MESSAGE FOLLOWS" and skipping the first piece counts the messages printed,
        ' so Single means the failed send delivered nothing.
        Dim sent As String = Mails()
        Assert.Contains("Subject: MOIST ROOM TEST", sent)
        Assert.Single(sent.Split({"MESSAGE FOLLOWS"}, StringSplitOptions.None).Skip(1))
    End Sub

    <Fact>
    Public Sub ViewSettingsListsEachSettingWithItsValue()
        ' The settings window opens modeless; OpenForm runs DoEvents and takes the last open
        ' frmSettings.
        form.ViewSettingsToolStripMenuItem.PerformClick()
        Using view = OpenForm(Of Global.MoistRoom3.frmSettings)()
            Dim lines = view.ListSettings.Items.Cast(Of String).ToList()
            Assert.Contains("SensorID1 = " & SensorA, lines)
            Assert.Contains("TsetpointHIGH1 = 75", lines)
            ' One line per setting property is expected.
            Assert.Equal(Settings.Properties.Count, lines.Count)
        End Using
    End Sub

    <Fact>
    Public Sub HelpTreeLeadsToPagesThatExist()
        ' Mono's WebBrowser has no engine here, so the pages that frmHelp navigates to are checked
        ' where its App_Path puts them, by the names of the nodes that it matches.
        Dim pages As New Dictionary(Of String, String) From {{"Node0", "index"}, {"Node3", "software"}, {"Node1", "hardware"},
            {"Node5", "run"}, {"Node4", "initial"}, {"Node6", "options"}, {"Node7", "troubleshoot"}}
        ' A node name missing from pages throws while looking up its page, which fails the test.
        ' The sorted comparison then requires exactly these seven top-level nodes.
        form.MoistRoomHelpToolStripMenuItem.PerformClick()
        Using help = OpenForm(Of Global.MoistRoom3.frmHelp)()
            ' The program's folder ends in a separator, as App_Path expects; xunit's test domain leaves it off.
            Dim folder As String = help.App_Path().TrimEnd("/"c) & "/"
            Dim names As New List(Of String)
            For Each node As TreeNode In help.TreeView1.Nodes
                help.TreeView1.SelectedNode = node
                names.Add(node.Name)
                Assert.True(File.Exists(folder + "help\" + pages(node.Name) + ".html"), node.Text)
            Next
            Assert.Equal(pages.Keys.OrderBy(Function(k) k), names.OrderBy(Function(k) k))
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductAndItsVersion()
        form.AboutToolStripMenuItem.PerformClick()
        ' Using disposes the About box so it does not stay open into the next test.
        Using about = OpenForm(Of Global.MoistRoom3.AboutBox1)()
            Assert.Equal("Moist Room Controller", about.LabelProductName.Text)
            Assert.Equal("Version 3.0.2.0", about.LabelVersion.Text)
        End Using
    End Sub
End Class
