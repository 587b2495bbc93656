Imports System.Net

''' <summary>
''' Downloads one file of the update list. Form1 starts Down on a thread of its own and reads the
''' progress fields from its timer.
''' </summary>
Public Class DownFile
    Public Url As String = ""
    Public File As String = ""
    Public xc_zkb As Long = 0       '文件总字节数
    Public xc_xzkb As Long = 0      '已下载字节数
    Public xc_xzl As Integer = 0    '下载百分比

    Public Sub Down()
        Try
            Dim request As WebRequest = WebRequest.Create(Url)
            Using response As WebResponse = request.GetResponse()
                xc_zkb = response.ContentLength
                Using stream As IO.Stream = response.GetResponseStream(), fs As New IO.FileStream(File, IO.FileMode.Create)
                    Dim buffer(8191) As Byte
                    Dim n As Integer = stream.Read(buffer, 0, buffer.Length)
                    Do While n > 0
                        fs.Write(buffer, 0, n)
                        xc_xzkb += n
                        xc_xzl = CInt(xc_xzkb * 100 \ Math.Max(xc_zkb, 1))
                        n = stream.Read(buffer, 0, buffer.Length)
                    Loop
                End Using
            End Using
        Catch ex As Exception
            ' A failed download counts its bytes as done, so the timer stops; xc_xzl below 100
            ' then reports the failure.
            If xc_zkb <= 0 Then xc_zkb = 1
            xc_xzkb = xc_zkb
        End Try
    End Sub
End Class
