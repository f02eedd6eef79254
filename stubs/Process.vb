' Stand-in for the Windows shell's opening of a document or address through
' System.Diagnostics.Process (ShellExecute), which Mono 6.8 cannot do: its fall-back to xdg-open
' never runs. It is compiled into the program where that shell is missing, and hands the file or
' address to xdg-open, as the shell hands it to the program associated with it. Only the members
' that the forms call are here.
Namespace Global.System.Diagnostics

    Public Class Process
        Public StartInfo As New ProcessStartInfo

        Public Shared Function Start(ByVal fileName As String) As Process
            Dim Novo As New Process
            Novo.StartInfo.FileName = fileName
            Novo.Start()
            Return Novo
        End Function

        ''' <summary>
        ''' Waits for xdg-open and fails, as the shell does, when it could not hand the file on.
        ''' xdg-open has no verbs, so a file to print is handed on as one to open. As in Mono, a
        ''' backslash in a path stands for a slash.
        ''' </summary>
        Public Function Start() As Boolean
            Dim XdgOpen As Object = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process").GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {New ProcessStartInfo("xdg-open", """" & StartInfo.FileName.Replace("\", "/") & """") With {.UseShellExecute = False}})
            XdgOpen.WaitForExit()
            If XdgOpen.ExitCode <> 0 Then Throw New ComponentModel.Win32Exception(2)
            Return True
        End Function
    End Class

End Namespace
