' Stand-in for the PackageIO library, which no registry here serves: only the members that the
' editor calls. Reader and Writer read and write little-endian Int32 values at a byte offset of a
' file that must already exist. Each keeps its file open, shared with the other, until Close, and
' a write reaches the file at once.
Imports System.IO

Public Enum Endian
    Little
End Enum

''' <summary>
''' An open file whose Position is the byte offset of the next read or write.
''' </summary>
Public MustInherit Class OffsetFile
    Protected ReadOnly Data As FileStream

    Protected Sub New(path As String, access As FileAccess)
        Data = New FileStream(path, FileMode.Open, access, FileShare.ReadWrite)
    End Sub

    Public Property Position As Long
        Get
            Return Data.Position
        End Get
        Set(value As Long)
            Data.Position = value
        End Set
    End Property

    Public Sub Close()
        Data.Close()
    End Sub
End Class

Public Class Reader
    Inherits OffsetFile

    Public Sub New(path As String, endian As Endian)
        MyBase.New(path, FileAccess.Read)
    End Sub

    Public Function ReadInt32() As Integer
        Return New BinaryReader(Data).ReadInt32()
    End Function
End Class

Public Class Writer
    Inherits OffsetFile

    Public Sub New(path As String, endian As Endian)
        MyBase.New(path, FileAccess.Write)
    End Sub

    Public Sub WriteInt32(value As Integer)
        Dim output As New BinaryWriter(Data)
        output.Write(value)
        output.Flush()
    End Sub
End Class
