' Stand-in for System.IO.Ports.SerialPort, built into WD400 only where the build is not on Windows
' (see src/WD400.vbproj). Mono's own SerialPort does not implement DiscardNull and cannot open a
' pseudo-terminal. Here a serial device is a file in the current folder named as the port, such as
' the link COM3 that socat makes to a pseudo-terminal; a port with no such file throws on Open, as
' on Windows. Received bytes are read on a worker thread, which raises DataReceived, as the real
' port does. Only the members that WD400 calls are here.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
    End Class

    Public Class SerialPort
        Inherits Component

        Public Event DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)

        Public Property DiscardNull As Boolean
        Public Property DtrEnable As Boolean
        Public Property ReadTimeout As Integer
        Public Property WriteBufferSize As Integer

        Private name As String = "COM1"
        Private device As FileStream
        Private receiver As Thread
        Private ReadOnly received As New StringBuilder

        <StructLayout(LayoutKind.Sequential)>
        Private Structure PollFd
            Public Descriptor As Integer
            Public Events As Short
            Public ReturnedEvents As Short
        End Structure

        Private Const POLLIN As Short = 1

        <DllImport("libc", EntryPoint:="poll", SetLastError:=True)>
        Private Shared Function Poll(ByRef descriptor As PollFd, ByVal count As UIntPtr, ByVal timeout As Integer) As Integer
        End Function

        <DllImport("libc", EntryPoint:="read", SetLastError:=True)>
        Private Shared Function ReadBytes(ByVal descriptor As Integer, ByVal buffer As Byte(), ByVal count As UIntPtr) As IntPtr
        End Function

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>As on the real port, the name can be set only while the port is closed.</summary>
        Public Property PortName As String
            Get
                Return name
            End Get
            Set(ByVal value As String)
                If IsOpen Then Throw New InvalidOperationException("The port is already open.")
                name = value
            End Set
        End Property

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return device IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            device = New FileStream(PortName, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            receiver = New Thread(AddressOf Receive) With {.IsBackground = True}
            receiver.Start(device.SafeFileHandle.DangerousGetHandle().ToInt32())
        End Sub

        Public Sub Close()
            If Not IsOpen Then Return
            Dim closing As FileStream = device
            ' The worker sees Nothing within one poll and stops before the descriptor is closed.
            device = Nothing
            receiver.Join()
            closing.Dispose()
        End Sub

        Public Sub Write(ByVal text As String)
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
            device.Write(bytes, 0, bytes.Length)
            device.Flush()
        End Sub

        Public Function ReadExisting() As String
            SyncLock received
                Dim text As String = received.ToString()
                received.Clear()
                Return text
            End SyncLock
        End Function

        Public Sub DiscardInBuffer()
            SyncLock received
                received.Clear()
            End SyncLock
        End Sub

        Private Sub Receive(ByVal descriptor As Object)
            Dim waiting As New PollFd With {.Descriptor = CInt(descriptor), .Events = POLLIN}
            Dim buffer(4095) As Byte
            Do While IsOpen
                If Poll(waiting, New UIntPtr(1UI), 100) <= 0 Then Continue Do
                Dim count As Integer = ReadBytes(waiting.Descriptor, buffer, New UIntPtr(CUInt(buffer.Length))).ToInt32()
                If count <= 0 Then
                    ' Nothing to read: the other end of the line is gone for now.
                    Thread.Sleep(100)
                    Continue Do
                End If
                Dim text As String = Encoding.ASCII.GetString(buffer, 0, count)
                If DiscardNull Then text = text.Replace(ChrW(0), "")
                SyncLock received
                    received.Append(text)
                End SyncLock
                RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs())
            Loop
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
