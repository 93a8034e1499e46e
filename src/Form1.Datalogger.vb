' Drives a serial-connected datalogger from a WinForms window: choosing and remembering the COM
' port, the connect handshake, and a set of panels for reading and writing the clock, start clock,
' timer, channel parameters, power-on time, phase offset and radio settings. Almost every device
' handler calls Seriale.ScriviSeriale with a short command string and then Seriale.LeggiSeriale
' once per expected value, so the number and order of reads must match what the device sends back.
' Meanwhile SerialPort1_DataReceived appends incoming text to the shared Seriale.StringaSeriale
' buffer and sets Seriale.StringaSerialeRicevuta. Device buttons start disabled and are enabled
' only after a successful connect; Disconnect disables them again.
Imports System.IO
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the Stop and Disconnect buttons and polled by the live-reading loop. The loop runs on
    ''' the UI thread, so the click only gets through during that loop's Application.DoEvents call.
    ''' </summary>
    Public StopLetturaContinua As Boolean = False

    ''' <summary>
    ''' Builds seven COM radio buttons, paints every device button with the disabled colour, and
    ''' restores a previously saved port from COM.txt in the user's application data folder. When
    ''' that file exists, COMautomatica becomes True and cmdConnetti uses the saved number instead
    ''' of the current radio selection.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        myRadioCOM = New RadioButtonArray(Me, GroupBox1)
        ' Seven buttons are created; the restore step below maps a saved number n to button n - 1,
        ' so a saved 3 checks the third button.
        For i As Integer = 1 To 7
            myRadioCOM.AddNewRadioButton()
        Next
        txtConnessione.BackColor = Color.LightGoldenrodYellow
        txtFileRadio.ScrollBars = ScrollBars.Vertical
        ColoreDisabled = Color.Gray
        ColoreEnabled = Color.Khaki
        cmdConnessione.BackColor = ColoreEnabled
        cmdFileConfigurazione.BackColor = ColoreEnabled
        cmdDataOra.BackColor = ColoreDisabled
        cmdTimer.BackColor = ColoreDisabled
        cmdCanali.BackColor = ColoreDisabled
        cmdLetturaContinua.BackColor = ColoreDisabled
        cmdRadio.BackColor = ColoreDisabled
        cmdMemoria.BackColor = ColoreDisabled
        ' Cleared first so that, when COM.txt is missing, the connect button falls back to the
        ' radio selection.
        COMautomatica = False
        If My.Computer.FileSystem.FileExists(Application.UserAppDataPath & "/COM.txt") Then
            fileread = My.Computer.FileSystem.OpenTextFileReader(Application.UserAppDataPath & "/COM.txt")
            Dim COMsalvata As String = fileread.ReadToEnd()
            fileread.Close()
            ' The saved text must convert to an integer in the range of the created buttons, or
            ' CInt or the indexer throws from the constructor.
            myRadioCOM(CInt(COMsalvata) - 1).Checked = True
            COMautomatica = True
            COMdausare = COMsalvata
        End If
        ' Reparents the file-text panel into the right half of the split container so it sits
        ' beside the other panels.
        pnTestoFile.Parent = SplitContainer1.Panel2
        ' The connection panel is the first one shown.
        PnConnessione.BringToFront()
    End Sub

    Private Sub rdCOM_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Opens the port, sends "v" and accepts the device only if the reply contains "RADIO OTR". It
    ''' then reads the radio name ("Q,"), DEVADDR ("H0,") and HWEUI ("="), appends each reply to the
    ''' window title and its text box, saves the port number and enables the device buttons. Any
    ''' exception is reported in the connection log.
    ''' </summary>
    Private Sub cmdConnetti_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdConnetti.Click
        Dim NumeroCOM As String
        ' Once a port was restored at start-up, COMautomatica is never cleared here, so later
        ' radio selections are ignored for connecting.
        If COMautomatica Then
            NumeroCOM = COMdausare
        Else
            ' The selected button's Tag supplies the port number, which must convert with CInt
            ' below.
            NumeroCOM = CStr(myRadioCOM(myRadioCOM.Index).Tag)
        End If
        txtConnessione.AppendText(vbCrLf & "Establishing connection on COM" & NumeroCOM & "...")
        txtConnessione.Refresh()
        Try
            If Seriale.ApriSeriale(SerialPort1, CInt(NumeroCOM)) Then
                Text = "WD400"
                txtConnessione.AppendText(" OK")
                txtConnessione.BackColor = Color.LightGreen
                txtConnessione.Refresh()
                Seriale.ScriviSeriale("v", SerialPort1)
                txtConnessione.AppendText(vbCrLf)
                Dim Risposta As String = Seriale.LeggiSeriale()
                ' InStr returns 0 when the text is absent. Returning here skips writing COM.txt,
                ' so a port without the device is not saved.
                If InStr(Risposta, "RADIO OTR") = 0 Then
                    txtConnessione.AppendText(vbCrLf & "Datalogger non found.")
                    Return
                End If
                cmdDisconnetti.Visible = True
                cmdDisconnetti.Enabled = True
                cmdConnetti.Visible = False
                txtConnessione.AppendText("Reading Radio Name...")
                Seriale.ScriviSeriale("Q,", SerialPort1)
                ' A 200 ms pause gives the device time to answer before the reply is read.
                Strumenti.Attendi(200)
                Risposta = Seriale.LeggiSeriale()
                txtConnessione.AppendText(" OK" & vbCrLf)
                ' Each reply is appended as it arrives, so the title becomes "WD400 - name -
                ' DEVADDR - HWEUI".
                Text = Text & " - " & Risposta
                txtNomeRadio.Text = Risposta
                txtConnessione.AppendText("Reading DEVADDR...")
                Seriale.ScriviSeriale("H0,", SerialPort1)
                Strumenti.Attendi(200)
                Risposta = Seriale.LeggiSeriale()
                txtConnessione.AppendText(" OK" & vbCrLf)
                Text = Text & " - " & Risposta
                txtDEVADDR.Text = Risposta
                txtConnessione.AppendText("Reading HWEUI...")
                Seriale.PulisciSeriale(SerialPort1)
                Seriale.ScriviSeriale("=", SerialPort1)
                Risposta = Seriale.LeggiSeriale()
                txtConnessione.AppendText(" OK" & vbCrLf)
                Text = Text & " - " & Risposta
                TXTHWEUI.Text = Risposta
            Else
                txtConnessione.AppendText(vbCrLf & "Datalogger non trovato.")
                Return
            End If
            ' Overwrites COM.txt (append = False) with just the number, for example 3. The
            ' constructor reads it back on the next start.
            file = My.Computer.FileSystem.OpenTextFileWriter(Application.UserAppDataPath & "/COM.txt", False)
            file.WriteLine(CInt(NumeroCOM))
            file.Close()
            txtConnessione.SelectionStart = txtConnessione.TextLength
            cmdConnessione.Enabled = True
            cmdDataOra.Enabled = True
            cmdCanali.Enabled = True
            cmdTimer.Enabled = True
            cmdLetturaContinua.Enabled = True
            ' Start is enabled and Stop disabled, so a live reading can only be stopped after one
            ' is started.
            cmdStartLetturaContinua.Enabled = True
            cmdStopLetturaContinua.Enabled = False
            cmdRadio.Enabled = True
            cmdMemoria.Enabled = True
            cmdFileConfigurazione.Enabled = True
            cmdConnessione.BackColor = ColoreEnabled
            cmdFileConfigurazione.BackColor = ColoreEnabled
            cmdDataOra.BackColor = ColoreEnabled
            cmdTimer.BackColor = ColoreEnabled
            cmdCanali.BackColor = ColoreEnabled
            cmdLetturaContinua.BackColor = ColoreEnabled
            cmdRadio.BackColor = ColoreEnabled
            cmdMemoria.BackColor = ColoreEnabled
            ' Switches to the live-reading panel through its own click handler, which also moves
            ' the highlight.
            cmdLetturaContinua.PerformClick()
        Catch ex As Exception
            ' Err.Description holds the message of the exception just caught.
            txtConnessione.AppendText(vbCrLf & Err.Description & vbCrLf)
        End Try
    End Sub

    ''' <summary>
    ''' SerialPort raises DataReceived on a secondary thread, not the UI thread. Each chunk from
    ''' ReadExisting is appended to the shared buffer, and the flag turns True once the buffer
    ''' contains Seriale.Separatore. The empty Catch means a failed check leaves the flag unchanged.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Seriale.StringaSeriale &= CType(sender, SerialPort).ReadExisting()
        Try
            Seriale.StringaSerialeRicevuta = Seriale.StringaSeriale.Contains(Seriale.Separatore)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdDisconnetti_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDisconnetti.Click
        ' A live reading under way stops at its next check, before it writes to the closed port.
        StopLetturaContinua = True
        Try
            Seriale.ChiudiSeriale(SerialPort1)
            ' One second pause after closing, before the interface is switched back to the
            ' disconnected state.
            Strumenti.Attendi(1000)
            txtConnessione.BackColor = Color.FromArgb(255, 255, 128)
            cmdDisconnetti.Visible = False
            cmdConnetti.Visible = True
            txtConnessione.AppendText(vbCrLf & "Connessone chiusa.")
            txtConnessione.SelectionStart = txtConnessione.TextLength
            cmdDataOra.Enabled = False
            cmdTimer.Enabled = False
            cmdCanali.Enabled = False
            cmdDisconnetti.Enabled = False
            cmdLetturaContinua.Enabled = False
            cmdStartLetturaContinua.Enabled = False
            ' Both live-reading buttons are disabled here; after a later connect, Start is enabled
            ' again.
            cmdStopLetturaContinua.Enabled = False
            cmdRadio.Enabled = False
            cmdMemoria.Enabled = False
            cmdConnessione.BackColor = ColoreEnabled
            cmdFileConfigurazione.BackColor = ColoreEnabled
            cmdDataOra.BackColor = ColoreDisabled
            cmdTimer.BackColor = ColoreDisabled
            cmdCanali.BackColor = ColoreDisabled
            cmdLetturaContinua.BackColor = ColoreDisabled
            cmdRadio.BackColor = ColoreDisabled
            cmdMemoria.BackColor = ColoreDisabled
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Each navigation handler brings its panel to the front and moves the PBSfondoBottoni
    ''' highlight 7 px above the clicked button.
    ''' </summary>
    Private Sub cmdConnessione_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdConnessione.Click
        PnConnessione.BringToFront()
        PBSfondoBottoni.Top = cmdConnessione.Top - 7
    End Sub

    Private Sub cmdDataOra_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDataOra.Click
        PnDataOra.BringToFront()
        PBSfondoBottoni.Top = cmdDataOra.Top - 7
    End Sub

    ''' <summary>
    ''' "G" returns six values read one by one, in the order day, month, year, hours, minutes,
    ''' seconds. The input is cleared first so stale text is not taken as the first field.
    ''' </summary>
    Private Sub cmdLeggiOrologio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLeggiOrologio.Click
        Seriale.PulisciSeriale(SerialPort1)
        Seriale.ScriviSeriale("G", SerialPort1)
        txtGiorno.Text = Seriale.LeggiSeriale()
        txtMese.Text = Seriale.LeggiSeriale()
        txtAnno.Text = Seriale.LeggiSeriale()
        txtOre.Text = Seriale.LeggiSeriale()
        txtMin.Text = Seriale.LeggiSeriale()
        txtSec.Text = Seriale.LeggiSeriale()
    End Sub

    Private Sub cmdScriviOrologio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdScriviOrologio.Click
        Dim a As String
        ' Builds "day,month,year,hours,minutes,seconds," with a trailing comma. Only the year goes
        ' through CInt, so "07" is sent as "7", and a non-numeric year throws before anything is
        ' sent.
        a = txtGiorno.Text & "," & txtMese.Text & "," & CStr(CInt(txtAnno.Text)) & "," & txtOre.Text & "," & txtMin.Text & "," & txtSec.Text & ","
        Seriale.PulisciSeriale(SerialPort1)
        Seriale.ScriviSeriale("g" & a, SerialPort1)
        ' The reply is read only to take it off the line, then discarded before the clock is read
        ' back.
        a = Seriale.LeggiSeriale()
        ' Reading back shows what the device actually stored.
        cmdLeggiOrologio.PerformClick()
    End Sub

    ''' <summary>
    ''' Same six-field read as the clock, but for the start time, using command "Y".
    ''' </summary>
    Private Sub cmdLeggiOrologioStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOrologioStart.Click
        Seriale.PulisciSeriale(SerialPort1)
        Seriale.ScriviSeriale("Y", SerialPort1)
        txtGiornoStart.Text = Seriale.LeggiSeriale()
        txtMeseStart.Text = Seriale.LeggiSeriale()
        txtAnnoStart.Text = Seriale.LeggiSeriale()
        txtOreStart.Text = Seriale.LeggiSeriale()
        txtMinStart.Text = Seriale.LeggiSeriale()
        txtSecStart.Text = Seriale.LeggiSeriale()
    End Sub

    Private Sub cmdScriviOrologioStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdScriviOrologioStart.Click
        Dim a As String
        ' Same format as the clock write, with command "y". Unlike the clock write, the input is
        ' not cleared before sending.
        a = txtGiornoStart.Text & "," & txtMeseStart.Text & "," & CStr(CInt(txtAnnoStart.Text)) & "," & txtOreStart.Text & "," & txtMinStart.Text & "," & txtSecStart.Text & ","
        Seriale.ScriviSeriale("y" & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        cmdOrologioStart.PerformClick()
    End Sub

    ''' <summary>
    ''' "C" returns three values: hours, minutes, seconds.
    ''' </summary>
    Private Sub cmdLeggiTimer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLeggiTimer.Click
        Seriale.PulisciSeriale(SerialPort1)
        Seriale.ScriviSeriale("C", SerialPort1)
        txtOreTimer.Text = Seriale.LeggiSeriale()
        txtMinTimer.Text = Seriale.LeggiSeriale()
        txtSecTimer.Text = Seriale.LeggiSeriale()
    End Sub

    Private Sub cmdScriviTimer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdScriviTimer.Click
        Dim a As String
        ' Sent as "c" + "h,m,s,". The values are not converted, so the text boxes are sent as
        ' typed.
        a = txtOreTimer.Text & "," & txtMinTimer.Text & "," & txtSecTimer.Text & ","
        Seriale.ScriviSeriale("c" & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        cmdLeggiTimer.PerformClick()
    End Sub

    ''' <summary>
    ''' "R" returns 16 values, grouped by channel: A, B, C, D for channel 0, then channel 1, and so
    ''' on up to channel 3.
    ''' </summary>
    Private Sub cmdLeggiParametriCanali_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLeggiParametriCanali.Click
        Seriale.PulisciSeriale(SerialPort1)
        Seriale.ScriviSeriale("R", SerialPort1)
        txtA0.Text = Seriale.LeggiSeriale()
        txtB0.Text = Seriale.LeggiSeriale()
        txtC0.Text = Seriale.LeggiSeriale()
        txtD0.Text = Seriale.LeggiSeriale()
        txtA1.Text = Seriale.LeggiSeriale()
        txtB1.Text = Seriale.LeggiSeriale()
        txtC1.Text = Seriale.LeggiSeriale()
        txtD1.Text = Seriale.LeggiSeriale()
        txtA2.Text = Seriale.LeggiSeriale()
        txtB2.Text = Seriale.LeggiSeriale()
        txtC2.Text = Seriale.LeggiSeriale()
        txtD2.Text = Seriale.LeggiSeriale()
        txtA3.Text = Seriale.LeggiSeriale()
        txtB3.Text = Seriale.LeggiSeriale()
        txtC3.Text = Seriale.LeggiSeriale()
        txtD3.Text = Seriale.LeggiSeriale()
    End Sub

    ''' <summary>
    ''' Writes the 16 parameters one per command, in the form
    ''' "r&lt;channel&gt;,&lt;index&gt;,&lt;value&gt;,". For example, txtC2 holding 1.5 sends
    ''' "r2,2,1.5,". Each write is followed by one read so that commands and replies stay in step.
    ''' </summary>
    Private Sub cmdScriviParametriCanali_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdScriviParametriCanali.Click
        Dim a As String = txtA0.Text & ","
        Seriale.ScriviSeriale("r0,0," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtB0.Text & ","
        Seriale.ScriviSeriale("r0,1," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtC0.Text & ","
        Seriale.ScriviSeriale("r0,2," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtD0.Text & ","
        Seriale.ScriviSeriale("r0,3," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtA1.Text & ","
        Seriale.ScriviSeriale("r1,0," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtB1.Text & ","
        Seriale.ScriviSeriale("r1,1," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtC1.Text & ","
        Seriale.ScriviSeriale("r1,2," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtD1.Text & ","
        Seriale.ScriviSeriale("r1,3," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtA2.Text & ","
        Seriale.ScriviSeriale("r2,0," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtB2.Text & ","
        Seriale.ScriviSeriale("r2,1," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtC2.Text & ","
        Seriale.ScriviSeriale("r2,2," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtD2.Text & ","
        Seriale.ScriviSeriale("r2,3," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtA3.Text & ","
        Seriale.ScriviSeriale("r3,0," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtB3.Text & ","
        Seriale.ScriviSeriale("r3,1," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtC3.Text & ","
        Seriale.ScriviSeriale("r3,2," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        a = txtD3.Text & ","
        Seriale.ScriviSeriale("r3,3," & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        ' Half a second pause before the read-back, which starts by clearing the input.
        Strumenti.Attendi(500)
        cmdLeggiParametriCanali.PerformClick()
    End Sub

    Private Sub cmdCanali_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCanali.Click
        pnCanali.BringToFront()
        PBSfondoBottoni.Top = cmdCanali.Top - 7
    End Sub

    ''' <summary>
    ''' "E" returns a single value; the matching write below sends "e" + value + ",".
    ''' </summary>
    Private Sub cmdLeggiPreaccensione_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLeggiPreaccensione.Click
        Seriale.PulisciSeriale(SerialPort1)
        Seriale.ScriviSeriale("E", SerialPort1)
        txtPreAccensione.Text = Seriale.LeggiSeriale()
    End Sub

    Private Sub cmdScriviPreaccensione_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdScriviPreaccensione.Click
        Dim a As String = txtPreAccensione.Text & ","
        Seriale.ScriviSeriale("e" & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        cmdLeggiPreaccensione.PerformClick()
    End Sub

    Private Sub cmdTimer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTimer.Click
        pnTimer.BringToFront()
        PBSfondoBottoni.Top = cmdTimer.Top - 7
    End Sub

    Private Sub cmdLetturaContinua_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLetturaContinua.Click
        pnLetturaContinua.BringToFront()
        PBSfondoBottoni.Top = cmdLetturaContinua.Top - 7
    End Sub

    ''' <summary>
    ''' Polls the four channels with "P0," to "P3," in an endless loop on the UI thread, until
    ''' StopLetturaContinua becomes True. That happens only when Stop or Disconnect is clicked while
    ''' Application.DoEvents is processing messages. Each pass overwrites the four text boxes.
    ''' </summary>
    Private Sub cmdStartLetturaContinua_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStartLetturaContinua.Click
        ' Reset at each start, so an earlier stop or disconnect does not end the new loop at once.
        StopLetturaContinua = False
        Seriale.PulisciSeriale(SerialPort1)
        cmdStartLetturaContinua.Enabled = False
        cmdStopLetturaContinua.Enabled = True
        While Not StopLetturaContinua
            Seriale.ScriviSeriale("P0,", SerialPort1)
            txtCH0.Text = Seriale.LeggiSeriale()
            Seriale.ScriviSeriale("P1,", SerialPort1)
            txtCH1.Text = Seriale.LeggiSeriale()
            Seriale.ScriviSeriale("P2,", SerialPort1)
            txtCH2.Text = Seriale.LeggiSeriale()
            Seriale.ScriviSeriale("P3,", SerialPort1)
            txtCH3.Text = Seriale.LeggiSeriale()
            ' Repaints immediately, since the loop keeps the thread busy between DoEvents calls.
            Me.Refresh()
            Application.DoEvents()
        End While
        cmdStopLetturaContinua.Enabled = False
        ' Stays disabled when Disconnect ended the loop.
        cmdStartLetturaContinua.Enabled = SerialPort1.IsOpen
    End Sub

    ''' <summary>
    ''' Only sets the flag; the loop notices it after finishing its current four-channel pass.
    ''' </summary>
    Private Sub cmdStopLetturaContinua_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStopLetturaContinua.Click
        StopLetturaContinua = True
    End Sub

    Private Sub cmdRadio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRadio.Click
        pnRadio.BringToFront()
        PBSfondoBottoni.Top = cmdRadio.Top - 7
    End Sub

    ''' <summary>
    ''' "&amp;" reads the phase offset; the write below uses "$" + value + ",".
    ''' </summary>
    Private Sub cmdLeggiSfasamento_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLeggiSfasamento.Click
        Seriale.PulisciSeriale(SerialPort1)
        Seriale.ScriviSeriale("&", SerialPort1)
        txtSfasamento.Text = Seriale.LeggiSeriale()
    End Sub

    Private Sub cmdScriviSfasamento_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdScriviSfasamento.Click
        Dim a As String = txtSfasamento.Text & ","
        Seriale.ScriviSeriale("$" & a, SerialPort1)
        a = Seriale.LeggiSeriale()
        cmdLeggiSfasamento.PerformClick()
    End Sub

    ''' <summary>
    ''' Reads six radio settings in turn: name, DEVADDR, HWEUI, APPSKEY, NWKSKEY and DR. VB Trim
    ''' removes only spaces, so Replace is what removes the line breaks; for example "ABC" followed
    ''' by CRLF becomes "ABC". Unlike the connect sequence, the HWEUI query here is "=," with a
    ''' comma.
    ''' </summary>
    Private Sub cmdLeggiRadio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLeggiRadio.Click
        Seriale.PulisciSeriale(SerialPort1)
        Seriale.ScriviSeriale("Q,", SerialPort1)
        txtNomeRadio.Text = Replace(Trim(Seriale.LeggiSeriale()), vbCrLf, "")
        Seriale.ScriviSeriale("H0,", SerialPort1)
        txtDEVADDR.Text = Replace(Trim(Seriale.LeggiSeriale()), vbCrLf, "")
        Seriale.ScriviSeriale("=,", SerialPort1)
        TXTHWEUI.Text = Replace(Trim(Seriale.LeggiSeriale()), vbCrLf, "")
        Seriale.ScriviSeriale("H4,", SerialPort1)
        txtAPPSKEY.Text = Replace(Trim(Seriale.LeggiSeriale()), vbCrLf, "")
        Seriale.ScriviSeriale("H2,", SerialPort1)
        txtNWKSKEY.Text = Replace(Trim(Seriale.LeggiSeriale()), vbCrLf, "")
        Seriale.ScriviSeriale("J,", SerialPort1)
        txtDR.Text = Replace(Trim(Seriale.LeggiSeriale()), vbCrLf, "")
    End Sub
End Class
