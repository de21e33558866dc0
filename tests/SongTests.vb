Imports System.IO
Imports System.Runtime.Serialization
Imports Jingo.Data
Imports Xunit

Public Class SongTests
    <Fact>
    Public Sub LabelAndName()
        Dim song = New Song(2, "Queen", "Bohemian Rhapsody", "queen.mp3")
        Assert.Equal("Queen: Bohemian Rhapsody", song.ToLabelString())
        Assert.Equal("Bohemian Rhapsody - Queen", song.ToNameString())
    End Sub

    <Theory>
    <InlineData(0, "01")>
    <InlineData(99, "100")>
    Public Sub IdString(id As Integer, expected As String)
        ' The cases show the id string as one more than the id, padded to two digits: 0 gives 01,
        ' 99 gives 100.
        Assert.Equal(expected, New Song With {.Id = id}.ToIdString())
    End Sub

    <Fact>
    Public Sub ListEntry()
        Dim song = New Song(2, "Queen", "Bohemian Rhapsody", "queen.mp3")
        ' The entry ends with the id formatted as in ToIdString, so id 2 gives :03.
        Assert.Equal("Bohemian Rhapsody  -  Queen  :03", song.ToString())
    End Sub

    <Fact>
    Public Sub ModeRoundTrip()
        Dim serializer = New DataContractSerializer(GetType(Mode))
        Dim stream = New MemoryStream()
        serializer.WriteObject(stream, Mode.Expired)
        ' WriteObject leaves the stream at its end, so it is rewound before ReadObject can read
        ' the value back.
        stream.Position = 0
        Assert.Equal(Mode.Expired, serializer.ReadObject(stream))
    End Sub
End Class
