Imports System.Configuration
Imports System.Diagnostics
Imports System.IO
Imports System.Threading
Imports WagoModbusNet

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The stand-in controller from stubs/, run on 127.0.0.1:502 (the program's port) with a state
''' file of the tests' own, shared by the tests of the "Station" collection.
''' </summary>
Public Class Controller
    Implements IDisposable

    Public Const Inputs As String = "1 0 0 0 0 1 1 1 1 0 0"
    Private ReadOnly StateFile As String = Path.GetTempFileName()
    Private ReadOnly Stand As Process

    Public Sub New()
        SetState(Inputs)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WagoController.exe")
        Stand = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & StateFile & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Stand.BeginOutputReadLine()
        Dim master As New ModbusMasterTcp()
        WaitFor(Function() master.Connect("127.0.0.1").Value = 0)
        master.Disconnect()
    End Sub

    ''' <summary>Writes the controller's inputs whole, so the stand-in never reads half a file.</summary>
    Public Sub SetState(inputs As String, Optional faultCode As Integer = 0, Optional temperature As Integer = 0)
        Dim b As IEnumerable(Of Integer) = Enumerable.Range(0, 60).Select(Function(i) 1000 + 10 * i)
        Dim r As IEnumerable(Of Integer) = Enumerable.Range(0, 60).Select(Function(i) 2000 + 10 * i)
        File.WriteAllText(StateFile & ".new", "coil 12295 " & inputs & vbLf & "register 12290 " & faultCode & vbLf &
            "register 12291 " & String.Join(" ", b) & vbLf & "register 12351 " & String.Join(" ", r) & vbLf &
            "register 12411 " & temperature & " 0" & vbLf)
        File.Replace(StateFile & ".new", StateFile, Nothing)
    End Sub

    ''' <summary>Reads back, as the program's library does, the coils 12288.. that it wrote.</summary>
    Public Function Outputs() As Boolean()
        Dim master As New ModbusMasterTcp()
        Dim data(6) As Boolean
        master.Connect("127.0.0.1")
        Assert.Equal(0, master.ReadCoils(0, 12288, 7, data).Value)
        master.Disconnect()
        Return data
    End Function

    Public Function DelayTime() As UShort
        Dim master As New ModbusMasterTcp()
        Dim data(0) As UShort
        master.Connect("127.0.0.1")
        Assert.Equal(0, master.ReadHoldingRegisters(0, 12413, 1, data).Value)
        master.Disconnect()
        Return data(0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Stand.Kill()
        Stand.WaitForExit()
        File.Delete(StateFile)
    End Sub
End Class

<CollectionDefinition("Station")>
Public Class StationCollection
    Implements ICollectionFixture(Of Controller)
End Class

Public Module Station
    ''' <summary>Opens Main as My.Application does; its Load starts the poll timer.</summary>
    Public Function Open() As Main
        ' Mono's settings provider reads an exe's own config only, so the test's config is handed on.
        Dim settings As ClientSettingsSection = ConfigurationManager.GetSection("applicationSettings/WaypointWeighStation.My.MySettings")
        Global.WaypointWeighStation.My.MySettings.Default("WagoIP") = settings.Settings.Get("WagoIP").Value.ValueXml.InnerText
        ' The program must only ever reach this machine.
        Assert.Equal("127.0.0.1", Global.WaypointWeighStation.My.MySettings.Default.WagoIP)
        Dim form As New Main()
        form.Show()
        Return form
    End Function

    ''' <summary>Runs the form's message loop, and so its poll timer, until condition holds.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline As DateTime = DateTime.Now.AddSeconds(15)
        Do Until condition()
            Assert.True(DateTime.Now < deadline, "timed out")
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub
End Module
