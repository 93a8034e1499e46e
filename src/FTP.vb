''' <summary>
''' Uploads one local file to an FTP server by building a URL from host, port, folder and remote
''' name, writing the file's bytes to the request stream, and returning True, or False after showing
''' the error.
''' </summary>
Module FTP
    Public Function Upload(ByVal strHost As String, ByVal strFolder As String,
          ByVal strUser As String, ByVal strPwd As String, ByVal Port As Integer,
          ByVal Timeout As Integer, ByVal strFileLocale As String,
          ByVal strFileServer As String) As Boolean
        Try
            ' Set up the request.
            Dim ftpRequest As System.Net.FtpWebRequest =
              DirectCast(System.Net.WebRequest.Create(
              strHost & ":" & Port & "/" & strFolder & "/" & strFileServer),
              System.Net.FtpWebRequest)
            ftpRequest.Credentials =
                        New System.Net.NetworkCredential(strUser, strPwd)
            ftpRequest.Method = System.Net.WebRequestMethods.Ftp.UploadFile
            ' FtpWebRequest.Timeout is in milliseconds.
            ftpRequest.Timeout = Timeout

            ' Copy the file to the stream.
            ' Note the appending of "/" before the file name
            Dim fileContents As Byte() = IO.File.ReadAllBytes(strFileLocale)
            Dim requestStream As IO.Stream = ftpRequest.GetRequestStream()
            requestStream.Write(fileContents, 0, fileContents.Length)
            requestStream.Close()
            requestStream.Dispose()

            Upload = True
        Catch
            ' Any failure, such as a missing local file, rejected login or timeout, ends up here.
            MsgBox(Err.Description)
            Upload = False
        End Try
    End Function

End Module
