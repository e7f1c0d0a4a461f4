' Stand-in for one member of System.IO.Ports.SerialPort, DataReceived, which Mono never raises on Linux.
' Under Mono this port polls BytesToRead on a timer and raises DataReceived through Mono's internal
' OnDataReceived; elsewhere it is a plain SerialPort.
Imports System.IO.Ports
Imports System.Reflection

Public Class PolledSerialPort
    Inherits SerialPort

    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly Raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", Hidden, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
    Private Shared ReadOnly CharsArrived As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), Hidden, Nothing, {SerialData.Chars}, Nothing)
    Private WithEvents Poll As Windows.Forms.Timer

    Public Sub New(container As ComponentModel.IContainer)
        MyBase.New(container)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            Poll = New Windows.Forms.Timer With {.Interval = 20, .Enabled = True}
        End If
    End Sub

    Private Sub Poll_Tick(sender As Object, e As EventArgs) Handles Poll.Tick
        If IsOpen AndAlso BytesToRead > 0 Then
            Raise.Invoke(Me, {CharsArrived})
        End If
    End Sub
End Class
