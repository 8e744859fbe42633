' Stand-in for Shell32 ("Microsoft Shell Controls and Automation", COM), which this machine does
' not have: Shell.Application hands out folders whose items' details are read from the file system.
' Mono cannot activate COM classes, so the program makes Shell.Application with CreateObject, below.

''' <summary>
''' VB's CreateObject, first looking in the program for a class with that ProgId or full name (such
''' as the stand-in Shell32.Shell for "Shell.Application"); any other name goes to VB's own.
''' </summary>
Public Module ComObjects
    Public Function CreateObject(ByVal ProgId As String, Optional ByVal ServerName As String = "") As Object
        For Each t As System.Type In GetType(ComObjects).Assembly.GetTypes()
            Dim id As System.Runtime.InteropServices.ProgIdAttribute = CType(Attribute.GetCustomAttribute(t, GetType(System.Runtime.InteropServices.ProgIdAttribute)), System.Runtime.InteropServices.ProgIdAttribute)
            If String.Equals(t.FullName, ProgId, StringComparison.OrdinalIgnoreCase) OrElse
               (id IsNot Nothing AndAlso String.Equals(id.Value, ProgId, StringComparison.OrdinalIgnoreCase)) Then Return Activator.CreateInstance(t)
        Next
        Return Interaction.CreateObject(ProgId, ServerName)
    End Function
End Module

Namespace Global.Shell32

    <System.Runtime.InteropServices.ProgId("Shell.Application")>
    Public Class Shell
        Public Function [NameSpace](ByVal dir As Object) As Folder
            If TypeOf dir Is String AndAlso System.IO.Directory.Exists(CStr(dir)) Then Return New Folder(CStr(dir))
            Return Nothing
        End Function
    End Class

    Public Class FolderItem2
        Public ReadOnly Info As System.IO.FileInfo
        Public Sub New(ByVal file As System.IO.FileInfo)
            Info = file
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return Info.Name
            End Get
        End Property
        Public ReadOnly Property Path As String
            Get
                Return Info.FullName
            End Get
        End Property
    End Class

    Public Class Folder
        Private ReadOnly dir As String
        Public Sub New(ByVal path As String)
            dir = path
        End Sub

        Public Function Items() As System.Collections.Generic.List(Of FolderItem2)
            Dim list As New System.Collections.Generic.List(Of FolderItem2)
            For Each f As String In System.IO.Directory.GetFiles(dir)
                list.Add(New FolderItem2(New System.IO.FileInfo(f)))
            Next
            Return list
        End Function

        ' Columns as the shell numbers them: 0 name, 1 size, 2 type, 3 modified, 4 created,
        ' 5 accessed, 6 attributes, 9 perceived type; of the media columns, 27 length and 28 bit rate
        ' of a WAVE file, from its header. Tags (artist, album...) are not read, so those are empty.
        Public Function GetDetailsOf(ByVal item As FolderItem2, ByVal column As Integer) As String
            If item Is Nothing Then Return ""
            Dim fi As System.IO.FileInfo = item.Info
            Dim seconds As Double, bitRate As Integer
            If column = 9 OrElse column = 27 OrElse column = 28 Then
                If Not WMPLib.WMPMedia.ReadWave(fi.FullName, seconds, bitRate) Then Return ""
            End If
            Select Case column
                Case 0 : Return fi.Name
                Case 1 : Return Math.Max(1, CLng(Math.Ceiling(fi.Length / 1024))).ToString & " KB"
                Case 2 : Return fi.Extension.TrimStart("."c).ToUpper & " File"
                Case 3 : Return fi.LastWriteTime.ToString("g")
                Case 4 : Return fi.CreationTime.ToString("g")
                Case 5 : Return fi.LastAccessTime.ToString("g")
                Case 6 : Return If(fi.IsReadOnly, "R", "A")
                Case 9 : Return "Audio"
                Case 27 : Return TimeSpan.FromSeconds(Math.Round(seconds)).ToString()
                Case 28 : Return (bitRate \ 1000).ToString & "kbps"
                Case Else : Return ""
            End Select
        End Function
    End Class

End Namespace
