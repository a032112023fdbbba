Imports System.IO
Imports System.Threading
Imports Strom.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, where My.Forms keeps their default instances.
''' </summary>
Friend NotInheritable Class App
    Private Shared Invoker As Control

    Shared Sub New()
        ' The UI thread must not touch App's shared fields while this type initializer waits for it.
        Dim ready As New ManualResetEvent(False)
        Dim control As New Control()
        Dim ui As New Thread(Sub()
                                 Dim handle As IntPtr = control.Handle
                                 ready.Set()
                                 System.Windows.Forms.Application.Run()
                             End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ready.WaitOne()
        Invoker = control
    End Sub

    Friend Shared Function Run(Of T)(action As Func(Of T)) As T
        Return CType(Invoker.Invoke(action), T)
    End Function

    Friend Shared Sub Run(action As Action)
        Invoker.Invoke(action)
    End Sub

    Friend Shared ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Starts the program anew as My.Application does: default settings, changed by setup, then Form1 shown.
    ''' Returns the status line as Form1's Load left it.
    ''' </summary>
    Friend Shared Function Start(Optional setup As Action(Of MySettings) = Nothing) As String
        Return Run(Function()
                       Forms.Form1 = Nothing
                       Forms.HistoryChart = Nothing
                       Forms.Konfiguration = Nothing
                       Forms.Help = Nothing
                       For Each setting As System.Configuration.SettingsProperty In MySettings.Default.Properties
                           Dim value As Object = ComponentModel.TypeDescriptor.GetConverter(setting.PropertyType).ConvertFromInvariantString(CStr(setting.DefaultValue))
                           ' Texts as a settings file gives them: an empty one is String.Empty, which Form1 compares with Is.
                           MySettings.Default(setting.Name) = If(TypeOf value Is String, String.Intern(CStr(value)), value)
                       Next
                       If setup IsNot Nothing Then setup(MySettings.Default)
                       Forms.Form1.Show()
                       Return Forms.Form1.txtStatus.Text
                   End Function)
    End Function

    Friend Shared Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do
            If Run(condition) Then Return True
            Thread.Sleep(50)
        Loop While Date.Now < deadline
        Return False
    End Function
End Class

''' <summary>
''' The device stand-in stubs/device/device.sh, sending the given values until disposed.
''' </summary>
Friend NotInheritable Class Device
    Implements IDisposable
    Friend Const Port As String = "/tmp/strom-port"
    Private Const DeviceEnd As String = "/tmp/strom-device"
    Private ReadOnly Script As Process

    Friend Sub New(ParamArray values() As String)
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))
        Script = Process.Start("bash", Path.Combine(root, "stubs/device/device.sh") & " " & String.Join(" ", values))
        Do Until File.Exists(Port) AndAlso File.Exists(DeviceEnd)
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Writes raw text to the device end of the port, beside the script's records.</summary>
    Friend Shared Sub Send(text As String)
        Using device As New FileStream(DeviceEnd, FileMode.Open, FileAccess.Write)
            Dim bytes() As Byte = System.Text.Encoding.ASCII.GetBytes(text)
            device.Write(bytes, 0, bytes.Length)
        End Using
    End Sub

    ''' <summary>Closes the program first: under Mono its reading throws once the port has vanished.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        App.Run(Sub() App.Forms.Form1 = Nothing)
        Process.Start("kill", Script.Id.ToString()).WaitForExit()
        Script.WaitForExit()
    End Sub
End Class
