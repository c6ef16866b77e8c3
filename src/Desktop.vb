''' <summary>
''' Hands a file or link to the desktop's opener. Debian's Mono finds xdg-open for a document or a
''' link but does not start it, and Process.Start throws; on Unix xdg-open is then started directly.
''' </summary>
Friend Module Desktop
    Function Open(ByVal target As String) As Process
        Try
            Return Process.Start(target)
        Catch ex As System.ComponentModel.Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix
            Return Process.Start("xdg-open", """" & target & """")
        End Try
    End Function
End Module
