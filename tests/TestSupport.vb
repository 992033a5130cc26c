' What the tests share: the program's settings, its main form as the program loads it, the
' stand-ins' files and the modal dialogs that a click opens.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestSupport
    Friend ReadOnly Property Settings As Global.MoistRoom3.My.MySettings
        Get
            Return Global.MoistRoom3.My.MySettings.Default
        End Get
    End Property

    Friend ReadOnly StandIns As String = If(Environment.GetEnvironmentVariable("STANDINS_DIR"), "/tmp/moistroom-standins")
    Friend ReadOnly BusFile As String = Path.Combine(StandIns, "test-bus.txt")

    ' Sensors on the test bus: two on USB1, one on USB2 and a device that is not a DS1923.
    Friend Const SensorA As String = "110000000000AA41"
    Friend Const SensorB As String = "220000000000BB41"
    Friend Const SensorC As String = "330000000000CC41"
    Friend Const OtherDevice As String = "440000000000DD28"

    ''' <summary>Writes the bus file: one "port address °C %RH" line a device.</summary>
    Friend Sub SetBus(ParamArray devices As String())
        File.WriteAllLines(BusFile, devices)
    End Sub

    ''' <summary>
    ''' Default settings, the test bus with sensors A to C, A on channel 1 and the relay stand-in's
    ''' ttyUSB7 to 9 for channels 1 to 3.
    ''' </summary>
    Friend Sub FreshSettings()
        Environment.SetEnvironmentVariable("ONEWIRE_BUS", BusFile)
        SetBus("USB1 " & SensorA & " 20.0 60", "USB1 " & SensorB & " 21.0 62", "USB2 " & SensorC & " 22.0 64", "USB2 " & OtherDevice & " 0 0")
        ' Under Mono, Reset puts back the defaults only of the values that the settings provider has
        ' loaded, and the first read of a setting loads them; before it, what an earlier run stored stays.
        Dim loaded As Object = Settings("RecordingActive")
        Settings.Reset()
        Settings.SensorID1 = SensorA
        Settings.SerialPort1 = "/dev/ttyUSB7"
        Settings.SerialPort2 = "/dev/ttyUSB8"
        Settings.SerialPort3 = "/dev/ttyUSB9"
        Settings.Filepath = Path.Combine(StandIns, "test-log.txt")
        File.WriteAllText(Settings.Filepath, "")
        Global.MoistRoom3.frmUtilities.SavedTempUnits = Nothing
    End Sub

    ''' <summary>Form1 created, shown and loaded as the program does.</summary>
    Friend Function LoadForm1() As Global.MoistRoom3.Form1
        Dim form As New Global.MoistRoom3.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Runs a private handler of a form, as its control or timer does.</summary>
    Friend Sub Raise(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>What a stand-in has written to its log in the stand-ins' folder since the last call.</summary>
    Friend Function TakeLog(ByVal name As String) As String
        Dim log As String = Path.Combine(StandIns, name)
        If Not File.Exists(log) Then Return ""
        Dim text As String = File.ReadAllText(log)
        File.WriteAllText(log, "")
        Return text
    End Function

    ''' <summary>What the relay controller stand-in on /dev/ttyUSBn has received since the last call.</summary>
    Friend Function Relay(ByVal n As Integer) As String
        Threading.Thread.Sleep(200)
        Return TakeLog("ttyUSB" & n & ".log").Replace(vbCrLf, " ").Replace(vbCr, " ").Trim()
    End Function

    ''' <summary>Clears what the relay stand-ins have received.</summary>
    Friend Sub ClearRelays()
        For n As Integer = 7 To 9
            Relay(n)
        Next
    End Sub

    ''' <summary>
    ''' Answers each modal dialog that opens while it lives (a form, a message box or a file
    ''' dialog's window) by calling answer with it, once.
    ''' </summary>
    Friend Class Dialogs
        Implements IDisposable
        Private ReadOnly timer As New Timer With {.Interval = 100}
        Private ReadOnly answered As New List(Of Form)
        Friend ReadOnly Seen As New List(Of String)
        Private failure As Exception

        Friend Sub New(ByVal answer As Action(Of Form))
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f) Then
                            answered.Add(f)
                            Seen.Add(f.Text)
                            ' Answered after this tick, so that a dialog that the answer opens is seen too.
                            f.BeginInvoke(New MethodInvoker(
                                Sub()
                                    Try
                                        answer(f)
                                    Catch ex As Exception
                                        ' The dialog is closed so that the test goes on, and fails in Dispose.
                                        failure = ex
                                        f.Close()
                                    End Try
                                End Sub))
                        End If
                    Next
                End Sub
            timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
            If failure IsNot Nothing Then Throw New Exception(failure.ToString())
        End Sub
    End Class

    ''' <summary>Clicks the button whose text holds caption on a dialog, wherever it lies.</summary>
    Friend Sub ClickButton(ByVal dialog As Control, ByVal caption As String)
        For Each c As Control In dialog.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "").Contains(caption) Then
                CType(c, Button).PerformClick()
                Exit Sub
            End If
            ClickButton(c, caption)
        Next
    End Sub

    ''' <summary>The messages that the SMTP stand-in has printed since the last call.</summary>
    Friend Function Mails() As String
        Threading.Thread.Sleep(300)
        Return TakeLog("smtp.log")
    End Function

    ''' <summary>Mail settings that point at the SMTP stand-in.</summary>
    Friend Sub MailToStandIn()
        Settings.EmailActive = True
        Settings.EmailServer = "localhost"
        Settings.EmailAddress = "room@localhost"
        Settings.EmailPassword = "secret"
        Settings.EmailDestinationAddress = "keeper@localhost"
        Mails()
    End Sub

    ''' <summary>Types one key into a box through its KeyPress handler; True when it was swallowed.</summary>
    Friend Function KeySwallowed(ByVal target As Object, ByVal handler As String, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        Raise(target, handler, e)
        Return e.Handled
    End Function

    ''' <summary>n ticks of Form1's one-second timer.</summary>
    Friend Sub Tick(ByVal form As Global.MoistRoom3.Form1, ByVal n As Integer)
        For i As Integer = 1 To n
            Raise(form, "Timer1_Tick")
        Next
    End Sub

    ''' <summary>The lines of the log file that recording writes.</summary>
    Friend Function LogLines() As String()
        Return File.ReadAllLines(Settings.Filepath)
    End Function

    ''' <summary>The open form of a type, such as one that a menu item shows.</summary>
    Friend Function OpenForm(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T).Last()
    End Function

    ''' <summary>
    ''' Runs the program as its users start it (My.Application: splash, then Form1) on a thread of
    ''' its own, calls whileShown with Form1 once it shows, and returns when the program has ended.
    ''' </summary>
    Friend Sub RunProgram(ByVal whileShown As Action(Of Global.MoistRoom3.Form1))
        Dim failure As Exception = Nothing
        ' A new process of the program ties its settings to its own My.Application, whose shutdown
        ' saves them; here the program gets a thread, and so a My.Application, of its own.
        GetType(Global.MoistRoom3.My.MySettings).GetField("addedHandler", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, False)
        Dim program As New Threading.Thread(
            Sub()
                Dim done As Boolean = False
                AddHandler Application.Idle,
                    Sub()
                        Dim main = Application.OpenForms.OfType(Of Global.MoistRoom3.Form1).FirstOrDefault()
                        If done OrElse main Is Nothing OrElse Not main.Visible Then Return
                        done = True
                        Try
                            whileShown(main)
                        Catch ex As Exception
                            failure = ex
                            main.Close()
                        End Try
                    End Sub
                Global.MoistRoom3.My.MyProject.Application.Run(New String() {})
            End Sub)
        program.SetApartmentState(Threading.ApartmentState.STA)
        program.Start()
        Assert.True(program.Join(60000), "the program did not end")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub
End Module
