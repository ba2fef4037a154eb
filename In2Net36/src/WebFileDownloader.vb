Imports System.IO
Imports System.Net

''' <summary>
''' Downloads a file over HTTP on the calling thread and reports the size, the progress, the end
''' and any failure through its events, as frmDLMain shows them.
''' </summary>
Public Class WebFileDownloader

    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)
    Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)
    Public Event FileDownloadComplete()
    Public Event FileDownloadFailed(ByVal ex As Exception)

    ''' <summary>
    ''' Raises FileDownloadComplete only after the file is written; an error of its handlers is the
    ''' caller's, not a failed download.
    ''' </summary>
    Public Sub DownloadFileWithProgress(ByVal URL As String, ByVal Location As String)
        Try
            Using response As WebResponse = WebRequest.Create(URL).GetResponse()
                RaiseEvent FileDownloadSizeObtained(response.ContentLength)
                Using input As Stream = response.GetResponseStream(), output As New FileStream(Location, FileMode.Create)
                    Dim buffer(8191) As Byte
                    Dim total As Long = 0
                    Dim count As Integer = input.Read(buffer, 0, buffer.Length)
                    While count > 0
                        output.Write(buffer, 0, count)
                        total += count
                        RaiseEvent AmountDownloadedChanged(total)
                        count = input.Read(buffer, 0, buffer.Length)
                    End While
                End Using
            End Using
        Catch ex As Exception
            RaiseEvent FileDownloadFailed(ex)
            Return
        End Try
        RaiseEvent FileDownloadComplete()
    End Sub

    ''' <summary>
    ''' Gives a size in bytes as a readable text, e.g. 1536 as "1.50 KB".
    ''' </summary>
    Public Shared Function FormatFileSize(ByVal Size As Long) As String
        Dim units() As String = {"bytes", "KB", "MB", "GB", "TB"}
        Dim value As Double = Size
        Dim unit As Integer = 0
        While value >= 1024 AndAlso unit < units.Length - 1
            value /= 1024
            unit += 1
        End While
        If unit = 0 Then Return Size & " bytes"
        Return value.ToString("0.00") & " " & units(unit)
    End Function
End Class
