Public Class LinkManager

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Opens the specified link in external process.
    ''' </summary>
    ''' <param name="link">The link.</param>
    Public Shared Sub GoToLink(ByVal link As String)
        Dim lProc As New Process
        lProc.StartInfo.Verb = "open"
        lProc.StartInfo.FileName = link
        lProc.StartInfo.CreateNoWindow = True
        ' Any failure to start, such as a bad link, is silently ignored.
        Try
            lProc.Start()
        Catch
        End Try
    End Sub

End Class
