''' <summary>
''' Sends a file to a printer as it is (raw: label languages such as DPL go to the printer
''' untouched), through the machine's print spooler.
''' </summary>
Public Class RawPrinterHelper

    ''' <summary>
    ''' Queues the file on the named printer with `lp -d printer -o raw file`. Returns True once
    ''' the spooler has accepted the job; a refusal (unknown printer, missing file) throws with the
    ''' spooler's message. The program's paths are Windows paths, so a backslash in the file name
    ''' separates folders, as on Windows.
    ''' </summary>
    Public Shared Function SendFileToPrinter(szPrinterName As String, szFileName As String) As Boolean
        Dim Info As New ProcessStartInfo("lp", String.Format("-d {0} -o raw {1}", Quote(szPrinterName), Quote(szFileName.Replace("\"c, IO.Path.DirectorySeparatorChar))))
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Info.RedirectStandardError = True
        Using Lp As Process = Process.Start(Info)
            Dim Output As String = Lp.StandardOutput.ReadToEnd()
            Dim Errors As String = Lp.StandardError.ReadToEnd()
            Lp.WaitForExit()
            If Lp.ExitCode <> 0 Then
                Throw New InvalidOperationException(If(Errors.Trim() <> "", Errors.Trim(), Output.Trim()))
            End If
        End Using
        Return True
    End Function

    Private Shared Function Quote(Arg As String) As String
        Return """" & Arg.Replace("""", "\""") & """"
    End Function

End Class
