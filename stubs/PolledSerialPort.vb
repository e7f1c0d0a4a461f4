' Stand-in for one member of System.IO.Ports.SerialPort, DataReceived, which Mono never raises on Linux.
' Under Mono this port polls BytesToRead on a timer and raises DataReceived through Mono's internal
' OnDataReceived; elsewhere it is a plain SerialPort.
Imports System.IO.Ports
Imports System.Reflection

Public Class PolledSerialPort
    Inherits SerialPort

    Private WithEvents Poll As Windows.Forms.Timer

    Public Sub New(container As ComponentModel.IContainer)
        MyBase.New(container)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Poll = New Windows.Forms.Timer With {.Interval = 20, .Enabled = True}
        End If
    End Sub

    Private Sub Poll_Tick(sender As Object, e As EventArgs) Handles Poll.Tick
        If IsOpen AndAlso BytesToRead > 0 Then
            Dim args = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {SerialData.Chars}, Nothing)
            GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing).Invoke(Me, {args})
        End If
    End Sub
End Class
