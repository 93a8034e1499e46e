Imports System.IO
Imports WD400.Tests.Desktop

''' <summary>The start of the program and the Master panel's files and FTP upload.</summary>
<Collection("Desktop")>
Public Class MasterTests

    <Fact>
    Public Sub StartShowsTheConnectionPanelAndTheSavedPort()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Restart()
                 Assert.True(InFront(form.PnConnessione))
                 ' Eight port buttons, COM01 to COM08, compared in sorted order.
                 Assert.Equal({"COM01", "COM02", "COM03", "COM04", "COM05", "COM06", "COM07", "COM08"},
                              form.GroupBox1.Controls.OfType(Of RadioButton)().Select(Function(r) r.Text).OrderBy(Function(t) t))
                 ' Saving "3" by hand must make the next start select COM03, the same format that
                 ' connecting writes.
                 File.WriteAllText(Path.Combine(Application.UserAppDataPath, "COM.txt"), "3")
                 form = Restart()
                 Assert.Equal("COM03", form.GroupBox1.Controls.OfType(Of RadioButton)().Single(Function(r) r.Checked).Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub MasterComesForwardAndEnablesConnection()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Program()
                 Press(form.cmdFileConfigurazione)
                 Assert.True(InFront(form.pnFileConfigurazione))
                 ' The Master panel's Connection button brings the connection panel back in front.
                 Press(form.cmdConnessione)
                 Assert.True(InFront(form.PnConnessione))
             End Sub)
    End Sub

    Private Shared Sub FillGateway(ByVal form As Global.WD400.Form1)
        ' Fills all eleven gateway fields with non-blank values, so the file can be written.
        form.txtMasterID.Text = "GW7"
        form.txtMasterDataStart.Text = "16/12/2026"
        form.txtMasterFTPServer.Text = "ftp.gateway.test"
        form.txtMasterFTPUser.Text = "gwuser"
        form.txtMasterFTPPasswrd.Text = "gwpass"
        form.txtMasterFTPPort.Text = "21"
        form.txtMasterIPServer.Text = "ip.gateway.test"
        form.txtMasterIPUser.Text = "ipuser"
        form.txtMasterIPPassword.Text = "ippass"
        form.txtMasterIPPort.Text = "8080"
        form.txtMasterIPFolder.Text = "/data"
    End Sub

    Private Shared Function GatewayFields(ByVal form As Global.WD400.Form1) As String()
        ' Same eleven fields, in the order FillGateway fills them.
        Return {form.txtMasterID.Text, form.txtMasterDataStart.Text, form.txtMasterFTPServer.Text, form.txtMasterFTPUser.Text,
                form.txtMasterFTPPasswrd.Text, form.txtMasterFTPPort.Text, form.txtMasterIPServer.Text, form.txtMasterIPUser.Text,
                form.txtMasterIPPassword.Text, form.txtMasterIPPort.Text, form.txtMasterIPFolder.Text}
    End Function

    Private Shared Function WriteFtpServerFile(ByVal form As Global.WD400.Form1) As String
        Dim target As String = Saved("ftpserver.txt")
        Press(form.cmdFileConfigurazione)
        FillGateway(form)
        ' The save dialog is answered with a new path; then the preview is confirmed and its
        ' message box is answered with OK.
        Press(form.cmdConfigurazioneMasterScrivi, Choose(target))
        Press(form.cmdOKTestoFile, Reply(DialogResult.OK))
        Return target
    End Function

    <Fact>
    Public Sub WriteFtpServerFileComposesConfirmsCancelsAndRefusesAnEmptyField()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Program()
                 Dim target As String = WriteFtpServerFile(form)
                 Assert.Equal({"File saved."}, Messages)
                 Dim written As String = File.ReadAllText(target)
                 ' The written file must carry each value under its key. The FTP server, for
                 ' example, is saved as "host".
                 For Each pair As String In {"""host"": ""ftp.gateway.test""", """port_ip"": ""8080""", """folder_ip"": ""/data""", """data_start"": ""16/12/2026"""}
                     Assert.Contains(pair, written)
                 Next

                 Dim cancelled As String = Saved("ftpserver.txt")
                 ' The preview already holds the composed text after a path is chosen.
                 Press(form.cmdConfigurazioneMasterScrivi, Choose(cancelled))
                 Assert.Contains("""name"": ""GW7""", form.txtTestoFile.Text)
                 Press(form.cmdAnnullaTestoFile)
                 ' Cancelling the preview leaves the chosen file existing but empty; ReadAllText
                 ' would throw if it were missing.
                 Assert.Equal("", File.ReadAllText(cancelled))

                 ' A field holding only a space counts as empty.
                 form.txtMasterIPUser.Text = " "
                 Refuses(form.cmdConfigurazioneMasterScrivi, "Please specify every parameter for Gateway Master.")
             End Sub)
    End Sub

    <Fact>
    Public Sub OpenFtpServerFileFillsEveryGatewayField()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Program()
                 Dim target As String = WriteFtpServerFile(form)
                 Dim expected As String() = GatewayFields(form)
                 ' Five of the eleven fields are cleared; the rest still hold their values, so
                 ' opening the file must refill at least these five.
                 For Each field As TextBox In {form.txtMasterID, form.txtMasterDataStart, form.txtMasterFTPServer, form.txtMasterFTPPort, form.txtMasterIPFolder}
                     field.Clear()
                 Next
                 Press(form.cmdConfigurazioneMasterLeggi, Choose(target))
                 Assert.Equal(expected, GatewayFields(form))
             End Sub)
    End Sub

    <Fact>
    Public Sub WriteApnFileWritesTheTrimmedApnOrAsksForOne()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Program()
                 Press(form.cmdFileConfigurazione)
                 Dim target As String = Saved("apn.txt")
                 ' The spaces around the APN must not reach the file.
                 form.txtMasterAPN.Text = "  internet.sim.test  "
                 Press(form.cmdAPN, Choose(target))
                 Press(form.cmdOKTestoFile, Reply(DialogResult.OK))
                 Assert.Equal("internet.sim.test", File.ReadAllText(target).Trim())

                 form.txtMasterAPN.Text = ""
                 Refuses(form.cmdAPN, "Insert an APN for your SIM.")
             End Sub)
    End Sub

    <Fact>
    Public Sub WriteRadioListJoinsTheChosenRadioFilesAndReleasesACancelledList()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Program()
                 Press(form.cmdFileConfigurazione)
                 Dim first As String = Saved("a.rd"), second As String = Saved("b.rd"), target As String = Saved("radiolist.txt")
                 File.WriteAllText(first, """00-11"" : {""nome"": ""A""}")
                 File.WriteAllText(second, """00-22"" : {""nome"": ""B""}")
                 Dim cancelled As String = Saved("radiolist.txt")
                 ' The answers follow the dialogs in order: a message box, the save dialog for the
                 ' list, another message box, then the open dialog for radio files, which is
                 ' cancelled.
                 Press(form.cmdScegliFileRadioPerRadioList, Reply(DialogResult.OK), Choose(cancelled), Reply(DialogResult.OK), Cancel())
                 ' Appending would fail if the program still held the cancelled list locked; the
                 ' file must also have stayed empty.
                 File.AppendAllText(cancelled, "")
                 Assert.Equal("", File.ReadAllText(cancelled))
                 ' Two radio files are chosen at once; Choose quotes each name.
                 Press(form.cmdScegliFileRadioPerRadioList, Reply(DialogResult.OK), Choose(target), Reply(DialogResult.OK), Choose(first, second))
                 ' The list wraps the radio entries in braces, one entry per line, with a comma
                 ' after every entry but the last.
                 Dim list As String = "{" & vbCrLf & """00-11"" : {""nome"": ""A""}," & vbCrLf & """00-22"" : {""nome"": ""B""}" & vbCrLf & "}"
                 Assert.Equal(list, form.txtTestoFile.Text)
                 Press(form.cmdOKTestoFile, Reply(DialogResult.OK))
                 Assert.Equal(list, File.ReadAllText(target).Trim())
             End Sub)
    End Sub

    Private Shared Sub SaveFtpConnection(ByVal folder As String)
        ' Saves the connection that the FTP dialog offers: this machine's server on the port of
        ' the local FTP server, with the given folder.
        File.WriteAllText(Path.Combine(Application.UserAppDataPath, "ftpconnection.txt"),
            "{""ftpserver"": ""ftp://127.0.0.1"", ""ftpuser"": ""wd400"", ""ftppassword"": ""secret"", ""ftptimeout"": ""10000"", ""ftpport"": """ & FtpPort & """, ""ftpfolder"": """ & folder & """}")
    End Sub

    ''' <summary>
    ''' Notes what the FTP dialog shows, changes it and confirms it; a dialog that does not show this
    ''' machine's server is closed unconfirmed, so that no upload goes to the address shown by default.
    ''' </summary>
    Private Shared Function FtpDialog(ByVal shown As List(Of String), ByVal change As Action(Of Global.WD400.DatiFTP)) As Func(Of Form, Boolean)
        Return Within(Of Global.WD400.DatiFTP)(
            Sub(dialog)
                shown.Add(dialog.txtFTPServer.Text & " " & dialog.txtFTPPort.Text & " " & dialog.txtFTPFolder.Text)
                ' Any other server is the dialog's default address; closing the dialog without OK
                ' keeps the upload from going there.
                If dialog.txtFTPServer.Text <> "ftp://127.0.0.1" Then
                    dialog.Close()
                    Return
                End If
                ' The test's change is applied before OK, so the dialog's edited value, not the
                ' saved one, is used.
                change(dialog)
                dialog.cmdOK.PerformClick()
            End Sub)
    End Function

    <Fact>
    Public Sub UploadFilesSendsTheChosenFilesWithTheSavedConnection()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Program()
                 Press(form.cmdFileConfigurazione)
                 ' The upload folder must exist on the server beforehand.
                 Directory.CreateDirectory(Path.Combine(FtpFolder, "gateway"))
                 ' The saved folder differs from the one the dialog will set, so the upload's
                 ' destination shows which one was used.
                 SaveFtpConnection("elsewhere")
                 Dim first As String = Saved("Radio.TXT"), second As String = Saved("apn.txt")
                 File.WriteAllText(first, "radio")
                 File.WriteAllText(second, "apn")
                 Dim shown As New List(Of String)
                 Press(form.cmdUpload, FtpDialog(shown, Sub(dialog) dialog.txtFTPFolder.Text = "gateway"), Choose(first, second), Reply(DialogResult.OK))
                 ' The dialog opened once and showed the saved server, port and folder.
                 Assert.Equal({"ftp://127.0.0.1 " & FtpPort & " elsewhere"}, shown)
                 Assert.Equal({"Upload completed."}, Messages)
                 ' The file chosen as "Radio.TXT" arrives under a lower-case name, while "apn.txt"
                 ' keeps its own.
                 Assert.Equal("radio", File.ReadAllText(Path.Combine(FtpFolder, "gateway", LCase(Path.GetFileName(first)))))
                 Assert.Equal("apn", File.ReadAllText(Path.Combine(FtpFolder, "gateway", Path.GetFileName(second))))
             End Sub)
    End Sub

    <Fact>
    Public Sub UploadFilesReportsAFileThatTheServerRefuses()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Program()
                 Press(form.cmdFileConfigurazione)
                 SaveFtpConnection("gateway")
                 Dim refused As String = Saved("apn.txt")
                 File.WriteAllText(refused, "apn")
                 ' The wrong password makes the server refuse the file. Three message boxes are
                 ' answered in turn.
                 Press(form.cmdUpload, FtpDialog(New List(Of String), Sub(dialog) dialog.txtFTPPasswrd.Text = "wrong"),
                       Choose(refused), Reply(DialogResult.OK), Reply(DialogResult.OK), Reply(DialogResult.OK))
                 ' Skip(1) skips the first message. The next ones are the file's failure and then
                 ' the completion notice, which still comes after a refused file.
                 Assert.Equal({"Uploading of " & Path.GetFileName(refused) & " was not successful.", "Upload completed."}, Messages.Skip(1))
             End Sub)
    End Sub

End Class
