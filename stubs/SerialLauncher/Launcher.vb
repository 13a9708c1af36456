' Stand-in for the part the Windows serial driver plays (stubs/): Mono never raises
' SerialPort.DataReceived. This launcher starts Speed.exe in-process through its entry point and,
' while a form's SerialPort field is open and bytes wait on it, raises DataReceived through
' Mono's internal OnDataReceived, on a worker thread as Windows does.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading

Public Module Launcher
    Private busy As Integer

    <STAThread>
    Sub Main(ByVal args() As String)
        Using poll As New Timer(AddressOf PollPorts, Nothing, 200, 100)
            Assembly.Load("Speed").EntryPoint.Invoke(Nothing, New Object() {args})
        End Using
    End Sub

    Private Sub PollPorts(ByVal state As Object)
        If Interlocked.Exchange(busy, 1) = 1 Then Return
        Try
            For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                For Each field As FieldInfo In form.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                    If field.FieldType Is GetType(SerialPort) Then
                        Dim port As SerialPort = CType(field.GetValue(form), SerialPort)
                        If port IsNot Nothing AndAlso port.IsOpen AndAlso port.BytesToRead > 0 Then DataReceived(port)
                    End If
                Next
            Next
        Catch ex As Exception
            ' A form or port closed meanwhile; the next poll looks again.
        Finally
            busy = 0
        End Try
    End Sub

    ''' <summary>Raises the port's DataReceived event, as the Windows serial driver does.</summary>
    Public Sub DataReceived(ByVal port As SerialPort)
        Dim create As ConstructorInfo = GetType(SerialDataReceivedEventArgs).GetConstructor(BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {GetType(SerialData)}, Nothing)
        Dim args As Object = create.Invoke(New Object() {SerialData.Chars})
        GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {GetType(SerialDataReceivedEventArgs)}, Nothing).Invoke(port, New Object() {args})
    End Sub
End Module
