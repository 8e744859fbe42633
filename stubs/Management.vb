' Stand-in for WMI (System.Management), whose Mono version throws NotImplementedException. The
' program asks one class, Win32_NetworkConnection (genfunctions.filltreenetwork); it is answered from
' the network file systems this machine has mounted, as DriveInfo reports them (DriveType.Network):
' Name and LocalName are the mount point, the path by which the share is reached here, and
' ProviderName its file system. Other classes are not answered.
Namespace Global.System.Management

    ''' <summary>One object of a class: its properties by name.</summary>
    Public Class ManagementObject
        Private ReadOnly properties As Collections.Generic.Dictionary(Of String, Object)

        Friend Sub New(ByVal values As Collections.Generic.Dictionary(Of String, Object))
            properties = values
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits Collections.ObjectModel.ReadOnlyCollection(Of ManagementObject)

        Friend Sub New(ByVal items As Collections.Generic.IList(Of ManagementObject))
            MyBase.New(items)
        End Sub
    End Class

    ''' <summary>Runs a query "SELECT * FROM class".</summary>
    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly className As String

        Public Sub New(ByVal queryString As String)
            Dim from As Integer = queryString.IndexOf(" FROM ", StringComparison.OrdinalIgnoreCase)
            className = If(from < 0, "", queryString.Substring(from + 6).Trim())
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            If Not String.Equals(className, "Win32_NetworkConnection", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("Class " & className & " is not answered on this machine.")
            End If
            Dim found As New Collections.Generic.List(Of ManagementObject)
            For Each drive As IO.DriveInfo In IO.DriveInfo.GetDrives()
                If drive.DriveType = IO.DriveType.Network AndAlso drive.IsReady Then
                    found.Add(New ManagementObject(New Collections.Generic.Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
                        {"Name", drive.Name}, {"LocalName", drive.Name}, {"ProviderName", drive.DriveFormat}}))
                End If
            Next
            Return New ManagementObjectCollection(found)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
