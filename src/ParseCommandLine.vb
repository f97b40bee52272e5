''' <summary>
''' Reads "--Name value" pairs from a command line. A "--Name" with no value after it, such as
''' "--help", gives Name with an empty value. Keys keep their case.
''' </summary>
Module ParseCommandLine

    ''' <summary>
    ''' Given Nothing, parses the program's own command line without the program path.
    ''' </summary>
    Public Function ParseDefaultArgs(args As String()) As Dictionary(Of String, String)
        If args Is Nothing Then args = Environment.GetCommandLineArgs().Skip(1).ToArray()
        Dim options As New Dictionary(Of String, String)
        For i = 0 To args.Length - 1
            If args(i).StartsWith("--") Then
                Dim value As String = ""
                If i + 1 < args.Length AndAlso Not args(i + 1).StartsWith("--") Then
                    value = args(i + 1)
                End If
                options(args(i).Substring(2)) = value
            End If
        Next
        Return options
    End Function
End Module
