' Stand-in for the 1-Wire API for .NET (a DS9490 USB adapter with DS1923 sensors) and for the
' java.util.Enumeration of its J# run-time. It holds only the members that MoistRoom3 calls.
' The bus is a plain text file named by the environment variable ONEWIRE_BUS: one device a line,
' "port address temperature humidity", e.g. "USB1 7B0000001A2B3C41 21.5 55". The address has 16
' hex digits with the family code last; °C and %RH. Blank lines and lines starting with # are
' skipped. Without the file no device answers.

Namespace java.util
    Public Class Enumeration
        Private ReadOnly items As Object()
        Private position As Integer

        Public Sub New(ByVal elements As IEnumerable(Of Object))
            items = New List(Of Object)(elements).ToArray()
        End Sub

        Public Function hasMoreElements() As Boolean
            Return position < items.Length
        End Function

        Public Function nextElement() As Object
            If position >= items.Length Then Throw New InvalidOperationException("No more elements.")
            position += 1
            Return items(position - 1)
        End Function
    End Class
End Namespace

Namespace com.dalsemi.onewire
    Public Class OneWireException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OneWireAccessProvider
        Public Shared Function enumerateAllAdapters() As java.util.Enumeration
            Return New java.util.Enumeration({New adapter.DSPortAdapter(Nothing)})
        End Function

        Public Shared Function getAdapter(ByVal adapterName As String, ByVal portName As String) As adapter.DSPortAdapter
            Dim bus As New adapter.DSPortAdapter(Nothing)
            If adapterName <> bus.getAdapterName() Then Throw New OneWireException("No adapter " & adapterName)
            If Not adapter.DSPortAdapter.ReadBus().Exists(Function(d) d(0) = portName) Then Throw New OneWireException("No adapter on port " & portName)
            Return New adapter.DSPortAdapter(portName)
        End Function
    End Class
End Namespace

Namespace com.dalsemi.onewire.adapter
    Public Class DSPortAdapter
        Public ReadOnly SPEED_REGULAR As Integer = 0
        Private ReadOnly port As String

        Friend Sub New(ByVal portName As String)
            port = portName
        End Sub

        ' Each line of the bus file split into port, address, temperature and humidity.
        Friend Shared Function ReadBus() As List(Of String())
            Dim devices As New List(Of String())
            Dim path As String = Environment.GetEnvironmentVariable("ONEWIRE_BUS")
            If String.IsNullOrEmpty(path) OrElse Not IO.File.Exists(path) Then Return devices
            For Each line As String In IO.File.ReadAllLines(path)
                Dim fields As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If fields.Length = 4 AndAlso Not fields(0).StartsWith("#") Then devices.Add(fields)
            Next
            Return devices
        End Function

        Public Function getAdapterName() As String
            Return "{DS9490}"
        End Function

        Public Function getPortName() As String
            Return port
        End Function

        Public Function getPortNames() As java.util.Enumeration
            Dim ports As New List(Of Object)
            For Each device As String() In ReadBus()
                If Not ports.Contains(device(0)) Then ports.Add(device(0))
            Next
            Return New java.util.Enumeration(ports)
        End Function

        Public Function getAllDeviceContainers() As java.util.Enumeration
            Dim containers As New List(Of Object)
            For Each device As String() In ReadBus()
                If device(0) = port Then containers.Add(getDeviceContainer(device(1)))
            Next
            Return New java.util.Enumeration(containers)
        End Function

        Public Function getDeviceContainer(ByVal address As String) As container.OneWireContainer
            If address.ToUpperInvariant().EndsWith("41") Then Return New container.OneWireContainer41(port, address)
            Return New container.OneWireContainer(port, address)
        End Function

        Public Function beginExclusive(ByVal blocking As Boolean) As Boolean
            Return True
        End Function

        Public Sub setSpeed(ByVal speed As Integer)
        End Sub

        Public Sub endExclusive()
        End Sub

        Public Sub freePort()
        End Sub
    End Class
End Namespace

Namespace com.dalsemi.onewire.container
    Public Interface ClockContainer
    End Interface

    Public Class OneWireContainer
        Protected ReadOnly port As String
        Protected ReadOnly address As String

        Friend Sub New(ByVal portName As String, ByVal deviceAddress As String)
            port = portName
            address = deviceAddress
        End Sub

        Public Function getAddressAsString() As String
            Return address
        End Function
    End Class

    Public Class OneWireSensor
        Inherits OneWireContainer

        ' The latest temperature (°C) and humidity (%RH) that readDevice found on the bus.
        Protected temperature, humidity As Double

        Friend Sub New(ByVal portName As String, ByVal deviceAddress As String)
            MyBase.New(portName, deviceAddress)
        End Sub

        ' Reads the bus file again; a device that is no longer on its port throws, as a real read does.
        Public Function readDevice() As SByte()
            Dim device As String() = adapter.DSPortAdapter.ReadBus().Find(Function(d) d(0) = port AndAlso d(1) = address)
            If device Is Nothing Then Throw New OneWireException("Device " & address & " not found on " & port)
            temperature = Double.Parse(device(2), Globalization.CultureInfo.InvariantCulture)
            humidity = Double.Parse(device(3), Globalization.CultureInfo.InvariantCulture)
            Return New SByte(32) {}
        End Function
    End Class

    Public Class OneWireContainer41
        Inherits OneWireSensor
        Implements ClockContainer

        Friend Sub New(ByVal portName As String, ByVal deviceAddress As String)
            MyBase.New(portName, deviceAddress)
        End Sub

        Public Sub doTemperatureConvert(ByVal state As SByte())
        End Sub

        Public Function getTemperature(ByVal state As SByte()) As Double
            Return temperature
        End Function

        Public Function getHumidity(ByVal state As SByte()) As Double
            Return humidity
        End Function
    End Class
End Namespace
