' Stand-in for the weather station's Windows driver DLL and for the station itself, neither of which
' can be had here. The station is a plain text file whose path the environment variable
' VANTAGEPRO_STATION gives, one Name=value line each: SerialNumber, InsideTemp, OutsideTemp,
' InsideHumidity, OutsideHumidity.
Public Class VantageProDll

    Const StandInVersion As Single = 1.0!
    Private Shared ReadOnly readingNames() As String = {"InsideTemp", "OutsideTemp", "InsideHumidity", "OutsideHumidity"}
    Private Shared portOpen As Boolean
    Private Shared readTimeout, writeTimeout As Integer
    Private Shared insideTemp, outsideTemp As Single
    Private Shared insideHumidity, outsideHumidity As Short

    Private Shared Function ReadStation() As Dictionary(Of String, String)
        Dim station As New Dictionary(Of String, String)
        Dim path As String = Environment.GetEnvironmentVariable("VANTAGEPRO_STATION")
        If String.IsNullOrEmpty(path) OrElse Not IO.File.Exists(path) Then Return station
        For Each line As String In IO.File.ReadAllLines(path)
            Dim parts() As String = line.Split(New Char() {"="c}, 2)
            If parts.Length = 2 Then station(parts(0).Trim()) = parts(1).Trim()
        Next
        Return station
    End Function

    Private Shared Function HoldsReadings(ByVal station As Dictionary(Of String, String)) As Boolean
        Return Array.TrueForAll(readingNames, AddressOf station.ContainsKey)
    End Function

    Public Shared Function GetDllVersion_V() As Single
        Return StandInVersion
    End Function

    Public Shared Function GetUSBDevSerialNumber_V() As UInt32
        Dim station As Dictionary(Of String, String) = ReadStation()
        If Not station.ContainsKey("SerialNumber") Then Return 0
        Return UInt32.Parse(station("SerialNumber"))
    End Function

    Public Shared Function OpenUSBPort_V(ByVal serialNumber As UInt32) As Short
        If serialNumber = 0 OrElse serialNumber <> GetUSBDevSerialNumber_V() Then Return -1
        portOpen = True
        Return 0
    End Function

    Public Shared Sub CloseUSBPort_V()
        portOpen = False
    End Sub

    Public Shared Function InitStation_V() As Short
        If portOpen AndAlso HoldsReadings(ReadStation()) Then Return 0
        Return -101
    End Function

    ''' <summary>
    ''' Only stores the two timeouts: no method of this stub reads them again, so the values change
    ''' nothing about opening the port or loading readings here.
    ''' </summary>
    Public Shared Sub SetCommTimeoutVal_V(ByVal readTimeoutValue As Integer, ByVal writeTimeoutValue As Integer)
        readTimeout = readTimeoutValue
        writeTimeout = writeTimeoutValue
    End Sub

    Public Shared Sub LoadCurrentVantageData_V()
        Dim station As Dictionary(Of String, String) = ReadStation()
        If Not HoldsReadings(station) Then Return
        Dim invariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        insideTemp = Single.Parse(station("InsideTemp"), invariant)
        outsideTemp = Single.Parse(station("OutsideTemp"), invariant)
        insideHumidity = Short.Parse(station("InsideHumidity"), invariant)
        outsideHumidity = Short.Parse(station("OutsideHumidity"), invariant)
    End Sub

    Public Shared Function GetInsideTemp_V() As Single
        Return insideTemp
    End Function

    Public Shared Function GetOutsideTemp_V() As Single
        Return outsideTemp
    End Function

    Public Shared Function GetInsideHumidity_V() As Short
        Return insideHumidity
    End Function

    Public Shared Function GetOutsideHumidity_V() As Short
        Return outsideHumidity
    End Function
End Class
