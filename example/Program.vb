Imports Jingo.Data

Module Program
    Sub Main(args As String())
        ' Arguments pair up and each pair's index becomes the id; integer division drops an odd
        ' trailing argument.
        For i = 0 To args.Length \ 2 - 1
            Dim song = New Song(i, args(2 * i), args(2 * i + 1), Nothing)
            Console.WriteLine(String.Format("{0} | {1} | {2} | {3}", song.ToIdString(), song.ToLabelString(), song.ToNameString(), song))
        Next
    End Sub
End Module
