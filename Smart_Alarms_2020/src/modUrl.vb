''' <summary>
''' Downloads a URL's body as a string through one shared client, returning the error message on
''' failure.
''' </summary>
Module modUrl
    Private ReadOnly client1 As New Net.Http.HttpClient
    Friend Async Function goto_Url(url As String) As Task(Of String)
        Try
            Dim response = Await client1.GetStringAsync(url)
            Return (response.ToString)
        Catch ex As Exception
            ' Bad URLs, network errors and error status codes come back as text, not exceptions.
            Return ex.Message
        End Try
    End Function
End Module
