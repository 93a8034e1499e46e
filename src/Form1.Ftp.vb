' Two button handlers read JSON-like text files through the JSon module's Parse and TrovaValore.
' The upload handler first shows the DatiFTP dialog. It then reads the FTP connection values from
' ftpconnection.txt in the user's application data folder, lets the user pick text files, and
' passes each file to FTP.Upload. The other handler loads the values of one chosen file into the
' master configuration text boxes. Both handlers reuse OpenFileDialog1, the fileread reader field
' and the module-wide key arrays, which every Parse call replaces.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub cmdUpload_Click(sender As Object, e As EventArgs) Handles cmdUpload.Click

        Dim DirectoryFtpServer As String
        Dim DialogoFTP As New DatiFTP
        DialogoFTP.ShowDialog()
        DialogoFTP.Dispose()

        Dim leggoFTP As String
        Dim StrServer, strUser, strPwd, strFileConfig As String
        Dim strFileLocale() As String
        Dim intPort, intTimeout As Integer
        'leggo il file di configurazione
        strFileConfig = Application.UserAppDataPath & "\ftpconnection.txt"
        ' If the file is missing, the connection values stay unset and the uploads still run with
        ' them. If it cannot be read, the error is shown and nothing is uploaded.
        If My.Computer.FileSystem.FileExists(strFileConfig) = True Then
            Try

                fileread = My.Computer.FileSystem.OpenTextFileReader(strFileConfig)
                leggoFTP = fileread.ReadToEnd
                fileread.Close()

                JSon.Parse(leggoFTP)
                StrServer = JSon.TrovaValore("ftpserver")
                strUser = JSon.TrovaValore("ftpuser")
                strPwd = JSon.TrovaValore("ftppassword")
                ' TrovaValore returns text, and it is converted to Integer here. A missing key
                ' gives an empty string, which fails to convert and ends up in the Catch below.
                intTimeout = JSon.TrovaValore("ftptimeout")
                intPort = JSon.TrovaValore("ftpport")
                DirectoryFtpServer = JSon.TrovaValore("ftpfolder")
            Catch ex As Exception
                MsgBox(Err.Description)
                Exit Sub
            End Try
        End If

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = SaveFileDialog1.InitialDirectory
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "Text Files (*.txt) | *.txt"
        ' Cancelling clears txtFileRadio and ends the handler before any upload starts.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            txtFileRadio.Text = ""
            OpenFileDialog1.Dispose()
            Exit Sub
        End If

        Dim i As Integer
        For i = 0 To _
              OpenFileDialog1.FileNames.Count - 1
            ' The array grows by one slot for each chosen file, so three files leave indexes 0 to
            ' 2.
            ReDim Preserve strFileLocale(i)
            strFileLocale(i) = OpenFileDialog1.FileNames(i)
        Next
        OpenFileDialog1.Dispose()
        Application.DoEvents()

        For i = 0 To strFileLocale.Count - 1
            ' Each file is uploaded under its own name in lower case, so C:\Data\Log01.TXT becomes
            ' log01.txt. A failed upload is reported and the loop carries on, so the completion
            ' message below still appears after failures.
            If Not FTP.Upload(StrServer, DirectoryFtpServer, strUser, strPwd, intPort,
                  intTimeout, strFileLocale(i), LCase(Path.GetFileName(strFileLocale(i)))) Then
                MsgBox("Uploading of " & Path.GetFileName(strFileLocale(i)) & " was not successful.", , "Error")
            End If
        Next


        MsgBox("Upload completed.")

    End Sub

    Private Sub cmdConfigurazioneMasterLeggi_Click(sender As Object, e As EventArgs) Handles cmdConfigurazioneMasterLeggi.Click
        'carica una configurazione dal file selezionato

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = SaveFileDialog1.InitialDirectory
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "Text Files (*.txt) | *.txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            txtFileRadio.Text = ""
            OpenFileDialog1.Dispose()
            Exit Sub
        End If

        txtFileRadio.Text = OpenFileDialog1.FileName

        fileread = My.Computer.FileSystem.OpenTextFileReader(txtFileRadio.Text)
        Dim leggo As String
        leggo = fileread.ReadToEnd
        fileread.Close()

        ' Parse replaces the key arrays, so any key that is absent from this file sets its text
        ' box to an empty string.
        JSon.Parse(leggo)
        txtMasterFTPServer.Text = JSon.TrovaValore("host")
        txtMasterFTPUser.Text = JSon.TrovaValore("user")
        txtMasterFTPPasswrd.Text = JSon.TrovaValore("password")
        txtMasterFTPPort.Text = JSon.TrovaValore("port")
        txtMasterIPServer.Text = JSon.TrovaValore("host_ip")
        txtMasterIPUser.Text = JSon.TrovaValore("user_ip")
        txtMasterIPPassword.Text = JSon.TrovaValore("password_ip")
        txtMasterIPPort.Text = JSon.TrovaValore("port_ip")
        txtMasterIPFolder.Text = JSon.TrovaValore("folder_ip")
        txtMasterID.Text = JSon.TrovaValore("name")
        txtMasterDataStart.Text = JSon.TrovaValore("data_start")

    End Sub

    Private Sub pnRadio_Paint(sender As Object, e As PaintEventArgs) Handles pnRadio.Paint

    End Sub
End Class
