' Defines a song record with display formatters, and a Mode enumeration whose members are marked
' for serialization.
Imports System.Runtime.Serialization

Public Class Song
    Public Property Id As Integer
    Public Property Artist As String
    Public Property Title As String
    Public Property File As String

    Public Sub New()

    End Sub
    Public Sub New(id As Integer, artist As String, title As String, file As String)
        Me.Id = id
        Me.Artist = artist
        Me.Title = title
        Me.File = file
    End Sub

    Public Function ToLabelString() As String
        Return String.Format("{0}: {1}", Artist, Title)
    End Function

    Public Function ToNameString() As String
        Return String.Format("{0} - {1}", Title, Artist)
    End Function

    Public Function ToIdString() As String
        ' Shows Id as one-based and padded to two digits: Id 4 gives "05", while Id 120 gives
        ' "121".
        Return String.Format("{0:00}", Id + 1)
    End Function

    Public Overrides Function ToString() As String
        ' The format indexes reorder the arguments, so Title and Artist come first and the
        ' one-based Id comes last, as in "Title  -  Artist  :05".
        Return String.Format("{1}  -  {2}  :{0:00}", Id + 1, Title, Artist)
    End Function
End Class
Public Enum Mode
    <EnumMember>Test
    <EnumMember>Demo
    <EnumMember>Active
    <EnumMember>Expired
End Enum
