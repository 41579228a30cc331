' Stand-in for Windows' WMI (System.Management), which Mono leaves unimplemented: only the class
' Win32_NetworkAdapterConfiguration, with IPEnabled and MacAddress, read from this machine's own adapters.
Imports System.Net.NetworkInformation

Namespace System.Management

    Public Class ManagementClass
        Implements IDisposable
        Private ReadOnly path As String

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        ' One instance for each network adapter; Windows does not list the loopback as one.
        Public Function GetInstances() As ManagementObjectCollection
            If path <> "Win32_NetworkAdapterConfiguration" Then Throw New NotSupportedException(path)
            Dim adapters As New List(Of ManagementObject)
            For Each adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If adapter.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then adapters.Add(New ManagementObject(adapter))
            Next
            Return New ManagementObjectCollection(adapters)
        End Function

        ' Nothing to release: no handle is held between calls.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits ObjectModel.ReadOnlyCollection(Of ManagementObject)
        Implements IDisposable

        Friend Sub New(ByVal instances As IList(Of ManagementObject))
            MyBase.New(instances)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly adapter As NetworkInterface

        Friend Sub New(ByVal adapter As NetworkInterface)
            Me.adapter = adapter
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Select Case propertyName
                    Case "IPEnabled"
                        Return adapter.OperationalStatus = OperationalStatus.Up AndAlso adapter.GetIPProperties().UnicastAddresses.Count > 0
                    Case "MacAddress"
                        ' As Windows writes it: 02:FC:00:00:00:01
                        Dim bytes() As Byte = adapter.GetPhysicalAddress().GetAddressBytes()
                        If bytes.Length = 0 Then Return Nothing
                        Return String.Join(":", Array.ConvertAll(bytes, Function(b) b.ToString("X2")))
                    Case Else
                        Throw New NotSupportedException(propertyName)
                End Select
            End Get
        End Property
    End Class
End Namespace
