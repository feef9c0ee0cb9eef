' STAND-IN for the one member of System.Diagnostics.Process that fails under Debian's Mono 6.8:
' Start() of a document or URL (UseShellExecute). Mono finds xdg-open, then never runs it and
' throws "Cannot find the specified file". On Unix this hands the name to xdg-open itself, a file's
' Windows path (\ read through MONO_IOMAP) written with /.
Public Class Process
    Inherits System.Diagnostics.Process

    Public Overloads Function Start() As Boolean
        If Environment.OSVersion.Platform = PlatformID.Unix AndAlso StartInfo.UseShellExecute Then
            Dim nom As String = StartInfo.FileName
            If IO.File.Exists(nom) Then nom = nom.Replace("\", "/")
            StartInfo.Arguments = """" & nom & """"
            StartInfo.FileName = "xdg-open"
            StartInfo.UseShellExecute = False
        End If
        Return MyBase.Start()
    End Function
End Class
