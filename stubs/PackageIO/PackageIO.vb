' Stand-in for the PackageIO library, which no registry here serves: only the members that the
' editor calls. Reader and Writer read and write little-endian Int32 values at a byte offset of a
' file that must already exist. Each keeps its file open, shared with the other, and a write
' reaches the file at once.
Imports System.IO

Public Enum Endian
    Little
End Enum

Public Class Reader
    Private ReadOnly Input As BinaryReader

    Public Sub New(path As String, endian As Endian)
        Input = New BinaryReader(New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
    End Sub

    Public Property Position As Long
        Get
            Return Input.BaseStream.Position
        End Get
        Set(value As Long)
            Input.BaseStream.Position = value
        End Set
    End Property

    Public Function ReadInt32() As Integer
        Return Input.ReadInt32()
    End Function
End Class

Public Class Writer
    Private ReadOnly Output As BinaryWriter

    Public Sub New(path As String, endian As Endian)
        Output = New BinaryWriter(New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.ReadWrite))
    End Sub

    Public Property Position As Long
        Get
            Return Output.BaseStream.Position
        End Get
        Set(value As Long)
            Output.BaseStream.Position = value
        End Set
    End Property

    Public Sub WriteInt32(value As Integer)
        Output.Write(value)
        Output.Flush()
    End Sub
End Class
