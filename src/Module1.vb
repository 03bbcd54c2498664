Module Module1
    Public strProgramDataFolder As String

    ''' <summary>
    ''' Ends the whole program at once, without raising FormClosing again. (End can hang in
    ''' Mono's shutdown when it runs after an unhandled exception; killing the process cannot.)
    ''' </summary>
    Public Sub KillApp()
        Diagnostics.Process.GetCurrentProcess().Kill()
    End Sub

    ''' <summary>
    ''' Writes strData as it is, appending when blnAppend is True and replacing the file otherwise.
    ''' </summary>
    Public Sub WriteToFile(strFileName As String, blnAppend As Boolean, strData As String)
        Using sw As New IO.StreamWriter(strFileName, blnAppend)
            sw.Write(strData)
        End Using
    End Sub
End Module
