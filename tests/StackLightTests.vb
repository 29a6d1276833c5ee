Imports System.Net
Imports System.Net.Sockets
Imports System.Xml.Linq

''' <summary>
''' The controller is a listener on 127.0.0.1 that the test opens; each packet arrives as one line.
''' </summary>
Public Class StackLightTests
    Inherits StationTest

    ''' <summary>
    ''' Port 0 lets the system choose a free port; Port reads back the chosen one.
    ''' </summary>
    Private ReadOnly m_controller As New TcpListener(IPAddress.Loopback, 0)

    Public Sub New()
        m_controller.Start()
    End Sub

    Private ReadOnly Property Port As Integer
        Get
            Return CType(m_controller.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>
    ''' Reads count packets and gives each as index, state, on time, off time and count.
    ''' </summary>
    Private Function Packets(count As Integer) As String()
        ' Reads all count packets from the first accepted connection. If nothing arrives, the 5000
        ' ms timeout ends the wait instead of hanging.
        Dim client = m_controller.AcceptTcpClient()
        client.ReceiveTimeout = 5000
        Dim reader As New IO.StreamReader(client.GetStream())
        Return Enumerable.Range(0, count).Select(
            Function(i)
                ' Splitting into at most three parts keeps any spaces inside the XML payload in
                ' the third part.
                Dim parts = reader.ReadLine().Split({" "c}, 3)
                Assert.Equal({"ioSetOutput", "1"}, parts.Take(2))
                ' Joins the element values in XML order: Index, State, OnTime, OffTime and Count,
                ' giving for example "2,Blink,500,500,5".
                Return String.Join(",", XElement.Parse(parts(2)).Elements().Select(Function(e) e.Value))
            End Function).ToArray()
    End Function

    <Fact>
    Public Sub StartupBlinksRedAndSwitchesAmberAndGreenOff()
        Dim light As New G400_IO("127.0.0.1", Port)
        light.LED_Startup()
        Assert.Equal({"2,Blink,500,500,5", "1,Off,0,0,0", "0,Off,0,0,0"}, Packets(3))
    End Sub

    <Fact>
    Public Sub OnOffSwitchesTheOutputOnThenOff()
        Dim light As New G400_IO("127.0.0.1", Port)
        light.LED_OnOff(3, "on")
        ' "on" and "OFF" must both work, so the state text is matched whatever its case.
        light.LED_OnOff(3, "OFF")
        Assert.Equal({"3,On,0,0,0", "3,Off,0,0,0"}, Packets(2))
    End Sub

    <Fact>
    Public Sub FlashSendsTheCallersTimingAndCount()
        Dim light As New G400_IO("127.0.0.1", Port)
        light.Flash_Off(3, 100, 200, 4)
        Assert.Equal({"3,Flash,100,200,4"}, Packets(1))
    End Sub

    <Fact>
    Public Sub UnreachableControllerIsLoggedAndTheStationGoesOn()
        RenleTro.Logger.AppLogger.Add(New RenleTro.Logger.FileLogger(RenleTro.Logger.LogLevel.DefaultLevel))
        ' The port is kept and the listener stopped, so the connection is refused. The call must
        ' not throw, and IOControl logs the address and port.
        Dim closedPort = Port
        m_controller.Stop()
        Dim light As New G400_IO("127.0.0.1", closedPort)
        light.LED_Running()
        Assert.Contains("127.0.0.1:" & closedPort, IO.File.ReadAllText(LogFile))
    End Sub

    <Fact>
    Public Sub SignOffStartShowsStartupAndSwitchesTheLightOffAtExit()
        App.Configuration.G400IPAddress = "127.0.0.1"
        App.Configuration.G400IPPort = Port
        App.Configuration.UserG400 = True
        App.Configuration.Write()
        Start({"/signoff"}, Sub(dialog) Assert.IsType(Of FrmSignOff)(dialog))
        ' The first three packets are the startup pattern, and the last three switch outputs 1, 2
        ' and 0 off when the start ends.
        Assert.Equal({"2,Blink,500,500,5", "1,Off,0,0,0", "0,Off,0,0,0", "1,Off,0,0,0", "2,Off,0,0,0", "0,Off,0,0,0"}, Packets(6))
    End Sub

    Public Overrides Sub Dispose()
        ' Stops the listener even when the test fails, freeing the port.
        m_controller.Stop()
        MyBase.Dispose()
    End Sub
End Class
