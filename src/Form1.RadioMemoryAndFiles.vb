' Drives a datalogger over SerialPort1 and builds its configuration files from the form's fields.
' Button handlers send short text commands through ScriviSeriale and read answers with
' LeggiSeriale, usually after PulisciSeriale, so each exchange runs one command at a time on the
' UI thread. The configuration handlers share the form-level writer file: cmdScriviFileRadio and
' the radiolist, master and APN handlers open it and show the proposed text in pnTestoFile. Only
' cmdOKTestoFile writes and closes it, while cmdAnnullaTestoFile closes it unwritten. The download
' handler instead keeps its own writer and appends chunks as they arrive.
Imports System.IO
Imports System.Text
Imports System.Math
Imports System.Threading
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the form fields, then sends the name, address, both keys and the data rate to the
    ''' radio one command at a time, each field ending with a comma. A rejected field exits before
    ''' anything is sent.
    ''' </summary>
    Private Sub cmdScriviRadio_Click(sender As Object, e As EventArgs) Handles cmdScriviRadio.Click
        Dim Risposta As String
        Dim NWKSKEY1 As String
        Dim NWKSKEY2 As String
        Dim APPSKEY1 As String
        Dim APPSKEY2 As String

        ' Only the length is checked, which guarantees that the Substring(0,16) and
        ' Substring(16,16) splits below always get two full 16-character halves.
        If txtNWKSKEY.TextLength <> 32 Then
            MsgBox("NWKSKEY field is not 32 chars")
            Exit Sub
        End If

        If txtAPPSKEY.TextLength <> 32 Then
            MsgBox("APPSKEY field is not 32 chars")
            Exit Sub
        End If

        If txtDEVADDR.TextLength <> 8 Then
            MsgBox("Device Address field is not 8 chars")
            Exit Sub
        End If

        ' Each check shows the same message and exits. The order matters because CInt on empty or
        ' non-numeric text would throw, so the empty and IsNumeric tests must run first.
        If txtDR.Text = "" Then
            MsgBox("Data Rate must be a number between 1 and 7")
            Exit Sub
        Else
            If IsNumeric(txtDR.Text) = False Then
                MsgBox("Data Rate must be a number between 1 and 7")
                Exit Sub
            Else
                ' Rejects fractional values: "2.5" gives a CInt of 2 against a CSng of 2.5, so it
                ' is refused, while "3.0" gives 3 on both sides and goes on to the range checks.
                If CInt(txtDR.Text) <> CSng(txtDR.Text) Then
                    MsgBox("Data Rate must be a number between 1 and 7")
                    Exit Sub
                Else
                    If CInt(txtDR.Text) < 1 Then
                        MsgBox("Data Rate must be a number between 1 and 7")
                        Exit Sub
                    Else
                        If CInt(txtDR.Text) > 7 Then
                            MsgBox("Data Rate must be a number between 1 and 7")
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If


        ' Each write is followed by a LeggiSeriale call whose result is not used, so the next
        ' command goes out only after the previous answer has been read.
        Risposta = txtNomeRadio.Text + ","
        ScriviSeriale("q" + Risposta, SerialPort1)
        Risposta = LeggiSeriale()

        Risposta = txtDEVADDR.Text + ","
        ScriviSeriale("h0," + Risposta, SerialPort1)
        Risposta = LeggiSeriale()

        ' A 32-character key goes out in two commands: characters 0 to 15 with prefix h2 and
        ' characters 16 to 31 with h3, each closed by a comma.
        Risposta = txtNWKSKEY.Text
        NWKSKEY1 = Risposta.Substring(0, 16) + ","
        NWKSKEY2 = Risposta.Substring(16, 16) + ","
        ScriviSeriale("h2," + NWKSKEY1, SerialPort1)
        Risposta = LeggiSeriale()
        ScriviSeriale("h3," + NWKSKEY2, SerialPort1)
        Risposta = LeggiSeriale()


        Risposta = txtAPPSKEY.Text
        APPSKEY1 = Risposta.Substring(0, 16) + ","
        APPSKEY2 = Risposta.Substring(16, 16) + ","
        ScriviSeriale("h4," + APPSKEY1, SerialPort1)
        Risposta = LeggiSeriale()
        ScriviSeriale("h5," + APPSKEY2, SerialPort1)
        Risposta = LeggiSeriale()

        ' The data-rate command is the only one here not followed by LeggiSeriale. PerformClick
        ' then raises cmdLeggiRadio's Click event, so that handler runs right after the writes.
        Risposta = txtDR.Text + ","
        ScriviSeriale("j" + Risposta, SerialPort1)

        cmdLeggiRadio.PerformClick()


    End Sub

    ''' <summary>
    ''' Asks the datalogger for its count of stored acquisitions and shows the free space against a
    ''' fixed capacity of 4000.
    ''' </summary>
    Private Sub cmdLeggiMemoria_Click(sender As Object, e As EventArgs) Handles cmdLeggiMemoria.Click
        Dim Acquisizioni As String
        Dim Disponibili As String

        Dim AcqMax As Integer
        Dim AcqLetto As Integer

        AcqMax = 4000
        AcqLetto = 0

        PulisciSeriale(SerialPort1)
        ScriviSeriale("N", SerialPort1)
        Acquisizioni = LeggiSeriale()

        ' Free space is computed only for a numeric reply: "1500" gives 4000 - 1500 = 2500. A
        ' non-numeric reply leaves txtAcqDisponibili as it was, but txtAcqSalvate still shows the
        ' raw text.
        If IsNumeric(Acquisizioni) Then
            AcqLetto = CInt(Acquisizioni)
            Disponibili = CStr(AcqMax - AcqLetto)
            txtAcqDisponibili.Text = Disponibili
        End If
        txtAcqSalvate.Text = Acquisizioni

        Acquisizioni = LeggiSeriale()  'per togliere >

        Acquisizioni = LeggiSeriale()  'per togliere >

    End Sub

    ''' <summary>
    ''' Streams the stored data from the datalogger, chunk by chunk, into the file chosen with
    ''' cmdScegliFile until the end marker arrives.
    ''' </summary>
    Private Sub cmdScriviFile_Click(sender As Object, e As EventArgs) Handles cmdScriviFile.Click
        Dim downloadfile As StreamWriter
        Dim riga As String


        ' An empty path means no file was chosen or the dialog was cancelled, since cmdScegliFile
        ' clears txtFile on Cancel.
        If Trim(txtFile.Text) = "" Then
            MsgBox("Choose a file.")
            Exit Sub
        End If

        ' Opened in append mode, so an existing file keeps its contents and the download is added
        ' after them. The box shows the download as it comes, so its path is kept and put back.
        Dim percorso As String = txtFile.Text
        downloadfile = My.Computer.FileSystem.OpenTextFileWriter(percorso, True)

        ' The port is cleared before sending A and again after Attendi(500), so the chunks read in
        ' the loop are only those that arrive after that pause.
        PulisciSeriale(SerialPort1)
        ScriviSeriale("A", SerialPort1)
        Attendi(500)

        PulisciSeriale(SerialPort1)
        riga = ""
        ' The loop ends when a chunk contains "@", or at "%%" when the datalogger stops answering.
        ' The final chunk is shown but never written to the file.
        Do While Not riga.Contains("@")
            ' Separatore is form-level state, set here to the same "#" delimiter that is passed to
            ' LeggiSerialeChunk.
            Separatore = "#"
            riga = LeggiSerialeChunk("#")
            If riga = "%%" Then Exit Do
            txtFile.Text = riga
            If Not riga.Contains("@") Then
                downloadfile.WriteLine(riga)
            End If
            ' Refresh and DoEvents keep the window painting and responding while the loop runs on
            ' the UI thread.
            txtFile.Refresh()
            Application.DoEvents()
        Loop
        txtFile.Text = percorso
        downloadfile.Close()
        If riga = "%%" Then
            MsgBox("Download not completed.")
        Else
            MsgBox("File saved.")
        End If
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As CancelEventArgs) Handles SaveFileDialog1.FileOk

    End Sub
    ''' <summary>
    ''' Switches to the memory panel and moves PBSfondoBottoni to 7 pixels above the pressed button.
    ''' cmdFileConfigurazione does the same for its own panel.
    ''' </summary>
    Private Sub cmdMemoria_Click(sender As Object, e As EventArgs) Handles cmdMemoria.Click
        pnMemoria.BringToFront()

        PBSfondoBottoni.Top = cmdMemoria.Top - 7
    End Sub

    Private Sub cmdVolt_Click(sender As Object, e As EventArgs) Handles cmdVolt.Click
        Dim Volt As String
        Dim Temp As String

        ' Voltage and temperature are read as two separate exchanges, each after the port is
        ' cleared. Only the temperature reply has its ">" characters removed before trimming.
        PulisciSeriale(SerialPort1)
        ScriviSeriale("V", SerialPort1)
        Volt = Trim(LeggiSeriale())
        txtVolt.Text = Volt

        PulisciSeriale(SerialPort1)
        ScriviSeriale("T", SerialPort1)
        Temp = Replace(LeggiSeriale(), ">", "")
        Temp = Trim(Temp)
        txtTemp.Text = Temp

    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Only raises the form-level TempoScaduto flag; nothing here clears it.
        TempoScaduto = True
    End Sub
    Private Sub cmdReset_Click(sender As Object, e As EventArgs) Handles cmdReset.Click
        Dim Risposta As String
        Dim Conferma As MsgBoxResult

        ' The command is sent only when the user answers Yes; the reply is read but not shown.
        Conferma = MsgBox("Settings and saved data will be deleted from datalogger." + vbCrLf + "Confirm?", MsgBoxStyle.YesNo, "Warning")
        If Conferma = MsgBoxResult.Yes Then
            PulisciSeriale(SerialPort1)
            ScriviSeriale("z5432,", SerialPort1)
            Risposta = LeggiSeriale()
        End If

    End Sub

    Private Sub cmdAzzeraMemoria_Click(sender As Object, e As EventArgs) Handles cmdAzzeraMemoria.Click
        Dim Conferma As MsgBoxResult
        Dim Risposta As String

        ' Same confirm-then-send pattern as cmdReset, with its own command string.
        Conferma = MsgBox("Saved data will be deleted from datalogger." + vbCrLf + "Confirm?", MsgBoxStyle.YesNo, "Warning")
        If Conferma = MsgBoxResult.Yes Then
            PulisciSeriale(SerialPort1)
            ScriviSeriale("b123,", SerialPort1)
            Risposta = LeggiSeriale()
        End If
    End Sub

    ''' <summary>
    ''' Proposes a file name built from the hardware EUI and the current time, with no zero padding:
    ''' day 5, month 3 at 9:07:03 gives "&lt;EUI&gt;_5_3_&lt;year&gt;_9_7_3.txt".
    ''' </summary>
    Private Sub cmdScegliFile_Click(sender As Object, e As EventArgs) Handles cmdScegliFile.Click

        SaveFileDialog1.InitialDirectory = Application.LocalUserAppDataPath

        SaveFileDialog1.FileName = TXTHWEUI.Text + "_" + CStr(Now.Day) + "_" + CStr(Now.Month) + "_" + CStr(Now.Year) + "_" + CStr(Now.Hour) + "_" + CStr(Now.Minute) + "_" + CStr(Now.Second) + ".txt"

        ' Cancel clears txtFile, which makes cmdScriviFile refuse to start a download.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            SaveFileDialog1.Dispose()
            txtFile.Text = ""
            Exit Sub
        End If
        txtFile.Text = SaveFileDialog1.FileName
        SaveFileDialog1.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Only puts the chosen .rd path into txtFileRadio; nothing is opened here.
    ''' </summary>
    Private Sub cmdScegliFileRadio_Click(sender As Object, e As EventArgs) Handles cmdScegliFileRadio.Click

        SaveFileDialog1.InitialDirectory = Application.LocalUserAppDataPath
        SaveFileDialog1.FileName = txtNomeRadio.Text + ".rd"
        SaveFileDialog1.Filter = "File Radio (*.rd) | *.rd"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            SaveFileDialog1.Dispose()
            txtFileRadio.Text = ""
            Exit Sub
        End If
        txtFileRadio.Text = SaveFileDialog1.FileName
        SaveFileDialog1.Dispose()
        Application.DoEvents()

    End Sub

    Private Sub cmdFileConfigurazione_Click(sender As Object, e As EventArgs) Handles cmdFileConfigurazione.Click
        pnFileConfigurazione.BringToFront()
        PBSfondoBottoni.Top = cmdFileConfigurazione.Top - 7
        ' cmdConnessione is enabled on this panel switch, whereas cmdMemoria does not touch it.
        cmdConnessione.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds one radio entry from the form, opens the chosen .rd file for overwrite and shows the
    ''' text in pnTestoFile. The actual write happens in cmdOKTestoFile.
    ''' </summary>
    Private Sub cmdScriviFileRadio_Click(sender As Object, e As EventArgs) Handles cmdScriviFileRadio.Click
        Dim EUI As String

        Dim EUIConTrattini As String

        Dim Fail As Boolean = False
        Dim TextLine As String = ""

        Dim i As Int32


        EUI = ""
        EUIConTrattini = ""

        SaveFileDialog1.InitialDirectory = Application.LocalUserAppDataPath

        SaveFileDialog1.FileName = txtNomeRadio.Text + ".rd"
        SaveFileDialog1.Filter = "File Radio (*.rd) | *.rd"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            SaveFileDialog1.Dispose()
            txtFileRadio.Text = ""
            Exit Sub
        End If
        txtFileRadio.Text = SaveFileDialog1.FileName
        SaveFileDialog1.Dispose()
        Application.DoEvents()

        'apre file
        If Trim(txtFileRadio.Text) = "" Then
            MsgBox("Choose a file.")
            Exit Sub
        End If

        ' All sixteen A0 to D3 boxes must be filled before the timer fields are checked. The file
        ' is opened only after both groups pass, so a refusal leaves no writer open.
        If Trim(txtA0.Text) = "" Then Fail = True
        If Trim(txtA1.Text) = "" Then Fail = True
        If Trim(txtA2.Text) = "" Then Fail = True
        If Trim(txtA3.Text) = "" Then Fail = True
        If Trim(txtB0.Text) = "" Then Fail = True
        If Trim(txtB1.Text) = "" Then Fail = True
        If Trim(txtB2.Text) = "" Then Fail = True
        If Trim(txtB3.Text) = "" Then Fail = True
        If Trim(txtC0.Text) = "" Then Fail = True
        If Trim(txtC1.Text) = "" Then Fail = True
        If Trim(txtC2.Text) = "" Then Fail = True
        If Trim(txtC3.Text) = "" Then Fail = True
        If Trim(txtD0.Text) = "" Then Fail = True
        If Trim(txtD1.Text) = "" Then Fail = True
        If Trim(txtD2.Text) = "" Then Fail = True
        If Trim(txtD3.Text) = "" Then Fail = True
        If Fail Then
            MsgBox("Please retrieve channels parameters first.", , "Action Cancelled")
            Exit Sub
        Else
            Fail = False
        End If

        If Trim(txtOreTimer.Text) = "" Then Fail = True
        If Trim(txtMinTimer.Text) = "" Then Fail = True
        If Trim(txtSecTimer.Text) = "" Then Fail = True
        If Trim(txtSfasamento.Text) = "" Then Fail = True

        If Fail Then
            MsgBox("Please retrieve timer first.", , "Action Cancelled")
            Exit Sub
        End If

        ' UTF8Encoding(False) writes no byte-order mark, and the False passed to
        ' OpenTextFileWriter overwrites the file rather than appending to it.
        Dim encoding As New System.Text.UTF8Encoding(False)
        file = My.Computer.FileSystem.OpenTextFileWriter(txtFileRadio.Text, False, encoding)

        'intestazione
        EUI = LCase(Trim(Replace(TXTHWEUI.Text, vbNewLine, "")))
        ' Splits the lowercased EUI into two-character pairs joined by dashes. The loop adds the
        ' pairs that start at 3, 5, ..., 15, so "0011223344556677" becomes
        ' "00-11-22-33-44-55-66-77". Past the end of the text Mid returns an empty string, so a
        ' shorter EUI such as "ab12" becomes "ab-12------".
        EUIConTrattini = Mid(EUI, 1, 2)
        For i = 3 To 15 Step 2
            EUIConTrattini = EUIConTrattini + "-" + Mid(EUI, i, 2)
        Next
        ' The entry is a quoted EUI key followed by a braced block, with no outer braces.
        ' cmdScegliFileRadioPerRadioList adds those when it joins several .rd files.
        TextLine = Chr(34) + EUIConTrattini + Chr(34) + " : {" + vbNewLine

        'timer
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "nome" + Chr(34) + ": " + Chr(34) + txtNomeRadio.Text + Chr(34) + "," + vbNewLine
        ' Timer values are written as quoted strings, exactly as entered. ftpfolder is the radio
        ' name with a leading "/".
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "timer_hh" + Chr(34) + ": " + Chr(34) + txtOreTimer.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "timer_mm" + Chr(34) + ": " + Chr(34) + txtMinTimer.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "timer_ss" + Chr(34) + ": " + Chr(34) + txtSecTimer.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "ftpfolder" + Chr(34) + ": " + Chr(34) + "/" + txtNomeRadio.Text + Chr(34) + "," + vbNewLine

        'Canali

        'fisso il primo
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "ch0" + Chr(34) + ": " + "[0,100,0,1," + Chr(34) + "VBATT" + Chr(34) + "]," + vbNewLine
        ' ch1 is fixed in the same way as ch0; only ch2 to ch5 depend on the form.
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "ch1" + Chr(34) + ": " + "[0,100,0,1," + Chr(34) + "TEMP" + Chr(34) + "]," + vbNewLine

        'modbus
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "ch2" + Chr(34) + ": [" + txtA0.Text + "," + txtB0.Text + "," + txtC0.Text + "," + txtD0.Text + ",""CH2" + Chr(34) + "]," + vbNewLine
        ' Channel k (ch2 to ch5) takes the (k-2)th box of each of the rows A, B, C and D, inserted
        ' unquoted as array elements, followed by a fixed label CH2 to CH5.
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "ch3" + Chr(34) + ": [" + txtA1.Text + "," + txtB1.Text + "," + txtC1.Text + "," + txtD1.Text + ",""CH3" + Chr(34) + "]," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "ch4" + Chr(34) + ": [" + txtA2.Text + "," + txtB2.Text + "," + txtC2.Text + "," + txtD2.Text + ",""CH4" + Chr(34) + "]," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "ch5" + Chr(34) + ": [" + txtA3.Text + "," + txtB3.Text + "," + txtC3.Text + "," + txtD3.Text + ",""CH5" + Chr(34) + "]," + vbNewLine

        'metto 6 allarmi FISSI
        ' prima casella max o min (0 o 1), i valori sono moltiplicati per 100 rispetto alla casella di testo
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "alarm0" + Chr(34) + ": " + "[0,-10000,-9000,9000,10000]," + vbNewLine
        ' The alarm entries are identical fixed arrays; none of them depends on the form.
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "alarm1" + Chr(34) + ": " + "[0,-10000,-9000,9000,10000]," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "alarm2" + Chr(34) + ": " + "[0,-10000,-9000,9000,10000]," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "alarm3" + Chr(34) + ": " + "[0,-10000,-9000,9000,10000]," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "alarm4" + Chr(34) + ": " + "[0,-10000,-9000,9000,10000]," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "alarm5" + Chr(34) + ": " + "[0,-10000,-9000,9000,10000]," + vbNewLine

        'max acq
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "max_acq" + Chr(34) + ": " + Chr(34) + "3" + Chr(34) + "," + vbNewLine

        'sfasamento
        TextLine = TextLine + Chr(9) + Chr(9) + Chr(34) + "sfasamento" + Chr(34) + ": " + Chr(34) + txtSfasamento.Text + Chr(34) + vbNewLine

        ' sfasamento is the last member, so it has no trailing comma; the block then closes with a
        ' tab and a brace.
        TextLine = TextLine + Chr(9) + "}"
        ' The text is left editable in txtTestoFile, so the user can change it before confirming.
        txtTestoFile.Text = TextLine
        pnTestoFile.Visible = True
        pnTestoFile.BringToFront()


    End Sub

    ''' <summary>
    ''' Closes the writer opened by whichever handler showed the panel, without writing to it.
    ''' Because those handlers open with overwrite, the chosen file is left empty.
    ''' </summary>
    Private Sub cmdAnnullaTestoFile_Click(sender As Object, e As EventArgs) Handles cmdAnnullaTestoFile.Click
        txtTestoFile.Text = ""
        pnTestoFile.Visible = False
        file.Close()

    End Sub

    Private Sub cmdOKTestoFile_Click(sender As Object, e As EventArgs) Handles cmdOKTestoFile.Click
        Dim TextBuilder As StringBuilder
        Dim TextLine As String
        TextBuilder = New StringBuilder()
        ' Trim strips only leading and trailing spaces. AppendLine followed by WriteLine leaves
        ' the file ending with the text and two line breaks.
        TextLine = Trim(txtTestoFile.Text)
        TextBuilder.AppendLine(TextLine)

        file.WriteLine(TextBuilder.ToString)
        file.Close()
        MsgBox("File saved.")
        pnTestoFile.Visible = False
    End Sub

    ''' <summary>
    ''' Joins several saved .rd entries into one braced radiolist file in two dialog steps: the
    ''' destination first, opened at once, then the sources.
    ''' </summary>
    Private Sub cmdScegliFileRadioPerRadioList_Click(sender As Object, e As EventArgs) Handles cmdScegliFileRadioPerRadioList.Click

        Dim TextLine As String = ""

        Dim TestoFileRadio As String
        Dim FileScelti() As String

        Dim i As Integer

        'passo 1
        MsgBox("Step 1 - Choose destination file for your radiolist.")

        SaveFileDialog1.InitialDirectory = Application.LocalUserAppDataPath

        txtFileRadio.Text = ""
        SaveFileDialog1.FileName = "radiolist.txt"
        SaveFileDialog1.Filter = "Text Files (.txt)|*.txt"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            txtFileRadio.Text = ""
            SaveFileDialog1.Dispose()
            Exit Sub
        End If
        txtFileRadio.Text = SaveFileDialog1.FileName
        SaveFileDialog1.Dispose()

        Dim encoding As New System.Text.UTF8Encoding(False)
        ' The destination is created or emptied here, before the sources are chosen.
        file = My.Computer.FileSystem.OpenTextFileWriter(txtFileRadio.Text, False, encoding)

        'passo 2
        MsgBox("Step 2 - Choose source radio files to compose your radiolist.")
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = SaveFileDialog1.InitialDirectory

        ' Multiselect lets a single dialog pick every entry of the list.
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "Radio Files (*.rd) | *.rd"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            txtFileRadio.Text = ""
            OpenFileDialog1.Dispose()
            ' The destination opened in step 1 is released, left empty.
            file.Close()
            Exit Sub
        End If

        ' Copies the selected names into FileScelti, which then holds one entry per chosen .rd file.
        For i = 0 To OpenFileDialog1.FileNames.Count - 1
            ReDim Preserve FileScelti(i)
            FileScelti(i) = OpenFileDialog1.FileNames(i)
        Next

        OpenFileDialog1.Dispose()
        Application.DoEvents()

        'apro file leggo/scrivo
        TextLine = "{" + vbCrLf
        ' Each source is read whole and placed in order. A comma follows every entry except the
        ' last, so three files give "{", f1 ",", f2 ",", f3, "}" with line breaks between them.
        For i = 0 To FileScelti.Count - 1
            fileread = My.Computer.FileSystem.OpenTextFileReader(FileScelti(i))
            TestoFileRadio = fileread.ReadToEnd()
            fileread.Close()
            TextLine = TextLine + TestoFileRadio
            If i < FileScelti.Count - 1 Then TextLine = TextLine + ","
            TextLine = TextLine + vbCrLf
        Next
        TextLine = TextLine + "}"

        ' As in cmdScriviFileRadio, the joined text is only shown here; cmdOKTestoFile writes it.
        txtTestoFile.Text = TextLine
        pnTestoFile.Visible = True
        pnTestoFile.BringToFront()

    End Sub


    ''' <summary>
    ''' Builds the gateway master configuration from eleven fields and opens the chosen file for
    ''' overwrite once all of them are filled.
    ''' </summary>
    Private Sub cmdConfigurazioneMasterScrivi_Click(sender As Object, e As EventArgs) Handles cmdConfigurazioneMasterScrivi.Click
        Dim Fail As Boolean = False
        Dim TextLine As String = ""

        SaveFileDialog1.InitialDirectory = Application.LocalUserAppDataPath

        SaveFileDialog1.FileName = "ftpserver.txt"
        SaveFileDialog1.Filter = "Text Files (*.txt) | *.txt"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            SaveFileDialog1.Dispose()
            txtFileRadio.Text = ""
            Exit Sub
        End If
        txtFileRadio.Text = SaveFileDialog1.FileName
        SaveFileDialog1.Dispose()
        Application.DoEvents()

        'apre file
        If Trim(txtFileRadio.Text) = "" Then
            MsgBox("Choose a file.")
            Exit Sub
        End If

        ' Fields are only checked for being blank after trimming; their text is inserted as typed.
        If Trim(txtMasterID.Text) = "" Then Fail = True
        If Trim(txtMasterDataStart.Text) = "" Then Fail = True

        If Trim(txtMasterFTPServer.Text) = "" Then Fail = True
        If Trim(txtMasterFTPUser.Text) = "" Then Fail = True
        If Trim(txtMasterFTPPasswrd.Text) = "" Then Fail = True
        If Trim(txtMasterFTPPort.Text) = "" Then Fail = True

        If Trim(txtMasterIPFolder.Text) = "" Then Fail = True
        If Trim(txtMasterIPServer.Text) = "" Then Fail = True
        If Trim(txtMasterIPUser.Text) = "" Then Fail = True
        If Trim(txtMasterIPPassword.Text) = "" Then Fail = True
        If Trim(txtMasterIPPort.Text) = "" Then Fail = True
        If Fail Then
            MsgBox("Please specify every parameter for Gateway Master.", , "Cancelled")
            Exit Sub
        Else
            Fail = False
        End If


        Dim encoding As New System.Text.UTF8Encoding(False)
        file = My.Computer.FileSystem.OpenTextFileWriter(txtFileRadio.Text, False, encoding)

        'intestazione
        TextLine = Chr(9) + "{" + vbNewLine

        ' Every value is written as a quoted string, the port numbers included.
        TextLine = TextLine + Chr(9) + Chr(34) + "host" + Chr(34) + ": " + Chr(34) + txtMasterFTPServer.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(34) + "user" + Chr(34) + ": " + Chr(34) + txtMasterFTPUser.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(34) + "password" + Chr(34) + ": " + Chr(34) + txtMasterFTPPasswrd.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(34) + "port" + Chr(34) + ": " + Chr(34) + txtMasterFTPPort.Text + Chr(34) + "," + vbNewLine

        TextLine = TextLine + Chr(9) + Chr(34) + "host_ip" + Chr(34) + ": " + Chr(34) + txtMasterIPServer.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(34) + "user_ip" + Chr(34) + ": " + Chr(34) + txtMasterIPUser.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(34) + "password_ip" + Chr(34) + ": " + Chr(34) + txtMasterIPPassword.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(34) + "port_ip" + Chr(34) + ": " + Chr(34) + txtMasterIPPort.Text + Chr(34) + "," + vbNewLine
        TextLine = TextLine + Chr(9) + Chr(34) + "folder_ip" + Chr(34) + ": " + Chr(34) + txtMasterIPFolder.Text + Chr(34) + "," + vbNewLine

        TextLine = TextLine + Chr(9) + Chr(34) + "name" + Chr(34) + ": " + Chr(34) + txtMasterID.Text + Chr(34) + "," + vbNewLine
        ' data_start is the last member, so it has no trailing comma.
        TextLine = TextLine + Chr(9) + Chr(34) + "data_start" + Chr(34) + ": " + Chr(34) + txtMasterDataStart.Text + Chr(34) + vbNewLine

        ' The opening line has a tab before "{" but the closing brace does not. Trim in
        ' cmdOKTestoFile keeps that tab, since it removes spaces only.
        TextLine = TextLine + "}"
        txtTestoFile.Text = TextLine
        pnTestoFile.Visible = True
        pnTestoFile.BringToFront()

    End Sub

    ''' <summary>
    ''' Writes a file that holds only the trimmed APN text, after the same choose, check and preview
    ''' steps as the other configuration handlers.
    ''' </summary>
    Private Sub cmdAPN_Click(sender As Object, e As EventArgs) Handles cmdAPN.Click
        Dim Fail As Boolean = False
        Dim TextLine As String = ""

        SaveFileDialog1.InitialDirectory = Application.LocalUserAppDataPath

        SaveFileDialog1.FileName = "apn.txt"
        SaveFileDialog1.Filter = "Text Files (*.txt) | *.txt"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            SaveFileDialog1.Dispose()
            txtFileRadio.Text = ""
            Exit Sub
        End If
        txtFileRadio.Text = SaveFileDialog1.FileName
        SaveFileDialog1.Dispose()
        Application.DoEvents()

        'apre file
        If Trim(txtFileRadio.Text) = "" Then
            MsgBox("Choose a file.")
            Exit Sub
        End If

        If Trim(txtMasterAPN.Text) = "" Then Fail = True
        If Fail Then
            MsgBox("Insert an APN for your SIM.", , "Action Cancelled")
            Exit Sub
        Else
            Fail = False
        End If


        Dim encoding As New System.Text.UTF8Encoding(False)
        file = My.Computer.FileSystem.OpenTextFileWriter(txtFileRadio.Text, False, encoding)

        'intestazione
        TextLine = Trim(txtMasterAPN.Text)

        txtTestoFile.Text = TextLine
        pnTestoFile.Visible = True
        pnTestoFile.BringToFront()
    End Sub
End Class
