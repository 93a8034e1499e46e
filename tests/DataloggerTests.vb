Imports System.IO
Imports WD400.Tests.Desktop

''' <summary>The jobs that talk to the datalogger stand-in on COM3.</summary>
<Collection("Desktop")>
Public Class DataloggerTests

    Private Const HWEUI As String = "0011AABB22CC33DD"

    ''' <summary>
    ''' Finds a port's radio button by its text, such as "COM03". Single fails the test if no
    ''' button, or more than one, has that text.
    ''' </summary>
    Private Shared Function Port(ByVal form As Global.WD400.Form1, ByVal name As String) As RadioButton
        Return form.GroupBox1.Controls.OfType(Of RadioButton)().Single(Function(r) r.Text = name)
    End Function

    Private Shared Function SavedPort() As String
        ' Reads the port number that the program saves in COM.txt in its user data folder; after
        ' connecting on COM03 it holds "3".
        Return File.ReadAllText(Path.Combine(Application.UserAppDataPath, "COM.txt")).Trim()
    End Function

    Private Shared Function PanelButtons(ByVal form As Global.WD400.Form1) As Button()
        ' The six buttons that open the datalogger's panels: connecting enables them and
        ' disconnecting disables them.
        Return {form.cmdDataOra, form.cmdTimer, form.cmdCanali, form.cmdLetturaContinua, form.cmdRadio, form.cmdMemoria}
    End Function

    ''' <summary>The program, connected on COM03, with the given panel in front.</summary>
    Private Shared Function Connected(ByVal panel As Func(Of Global.WD400.Form1, Button)) As Global.WD400.Form1
        ' Reuses the open window, so a test connects only when an earlier one left the port
        ' closed.
        Dim form As Global.WD400.Form1 = Program()
        If Not form.SerialPort1.IsOpen Then
            Port(form, "COM03").PerformClick()
            Press(form.cmdConnetti)
        End If
        Dim button As Button = panel(form)
        Press(button)
        ' The panel is found from the button's name: cmdTimer gives Substring(3) "Timer", so the
        ' panel whose lower-cased name is "pntimer" must be in front. This assumes every panel
        ' button has a three-letter prefix and a matching "pn" panel.
        Assert.True(InFront(form.SplitContainer1.Panel2.Controls.Cast(Of Control)().Single(Function(c) c.Name.ToLower() = "pn" & button.Name.Substring(3).ToLower())))
        Return form
    End Function

    <Fact>
    Public Sub ConnectFindsTheDataloggerOnCom3NotOnAnEmptyOrSilentPortAndKeepsTheRestoredPort()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Restart()
                 ' No device is linked to COM01, so connecting there fails.
                 Port(form, "COM01").PerformClick()
                 Press(form.cmdConnetti)
                 Assert.EndsWith("Datalogger non trovato.", form.txtConnessione.Text)

                 ' socat gives COM5 a device that runs "sleep 600": the port opens but nothing
                 ' ever answers.
                 Plug("COM5", "sleep 600")
                 Port(form, "COM05").PerformClick()
                 Press(form.cmdConnetti)
                 Assert.EndsWith("Datalogger non found.", form.txtConnessione.Text)

                 Port(form, "COM03").PerformClick()
                 Press(form.cmdConnetti)
                 ' After connecting, the title joins the radio name, the device address and the
                 ' EUI.
                 Assert.Equal("WD400 - " & form.txtNomeRadio.Text & " - " & form.txtDEVADDR.Text & " - " & HWEUI, form.Text)
                 Assert.Matches("^[0-9A-F]{8}$", form.txtDEVADDR.Text)
                 Assert.Equal(HWEUI, form.TXTHWEUI.Text)
                 ' Connecting saves only the port number, not the radio button's text.
                 Assert.Equal("3", SavedPort())
                 Assert.All(PanelButtons(form), Sub(b) Assert.True(b.Enabled))
                 Assert.True(InFront(form.pnLetturaContinua))

                 ' Restart discards the window; the new one must pick the saved port by itself.
                 form = Restart()
                 Assert.True(Port(form, "COM03").Checked)
                 Press(form.cmdConnetti)
                 Assert.Contains("Establishing connection on COM3", form.txtConnessione.Text)
                 Assert.True(form.SerialPort1.IsOpen)
                 Assert.Equal("3", SavedPort())
             End Sub)
    End Sub

    <Fact>
    Public Sub DisconnectClosesThePortAndDisablesThePanelsAlsoDuringReading()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Connected(Function(f) f.cmdConnessione)
                 Press(form.cmdDisconnetti)
                 Assert.False(form.SerialPort1.IsOpen)
                 Assert.EndsWith("Connessone chiusa.", form.txtConnessione.Text)
                 Assert.All(PanelButtons(form), Sub(b) Assert.False(b.Enabled))

                 form = Connected(Function(f) f.cmdLetturaContinua)
                 ' Once waits until reading is running (the Stop button is enabled) and no dialog
                 ' is open, then disconnects in the middle of the reading. The empty Messages
                 ' shows that no message box came up.
                 Press(form.cmdStartLetturaContinua, Once(Function() form.cmdStopLetturaContinua.Enabled, AddressOf form.cmdDisconnetti.PerformClick))
                 Assert.Empty(Messages)
                 Assert.False(form.SerialPort1.IsOpen)
                 Assert.False(form.cmdStartLetturaContinua.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub DateAndTimeReadAndWriteTheClockAndTheNextAcquisition()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Connected(Function(f) f.cmdDataOra)
                 Press(form.cmdLeggiOrologio)
                 ' Only the year is checked against the computer's clock.
                 Assert.Equal(CStr(Now.Year), form.txtAnno.Text)
                 Dim fields As TextBox() = {form.txtGiorno, form.txtMese, form.txtAnno, form.txtOre, form.txtMin, form.txtSec}
                 Dim values As String() = {"1", "2", "2030", "3", "4", "5"}
                 For i As Integer = 0 To 5
                     fields(i).Text = values(i)
                 Next
                 Press(form.cmdScriviOrologio)
                 ' Only day to minutes are compared after writing the clock; the seconds field is
                 ' left unchecked.
                 Assert.Equal({"1", "2", "2030", "3", "4"}, fields.Take(5).Select(Function(f) f.Text))

                 Dim start As TextBox() = {form.txtGiornoStart, form.txtMeseStart, form.txtAnnoStart, form.txtOreStart, form.txtMinStart, form.txtSecStart}
                 Press(form.cmdOrologioStart)
                 ' Reading the next acquisition must fill all six fields with digits before they
                 ' are overwritten.
                 Assert.All(start, Sub(f) Assert.Matches("^\d+$", f.Text))
                 values = {"5", "6", "2031", "7", "8", "9"}
                 For i As Integer = 0 To 5
                     start(i).Text = values(i)
                 Next
                 Press(form.cmdScriviOrologioStart)
                 Assert.Equal(values, start.Select(Function(f) f.Text))
             End Sub)
    End Sub

    ''' <summary>Writes a value to the datalogger, clears it and reads it back.</summary>
    Private Shared Sub WritesAndReadsBack(ByVal field As TextBox, ByVal value As String, ByVal write As Button, ByVal read As Button)
        ' The field is cleared between write and read, so the last assert can pass only if reading
        ' fills it again.
        field.Text = value
        Press(write)
        field.Clear()
        Press(read)
        Assert.Equal(value, field.Text)
    End Sub

    <Fact>
    Public Sub TimerReadsAndWritesTheTimerAndThePrePower()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Connected(Function(f) f.cmdTimer)
                 ' The first read only checks that minutes come back as a number.
                 Press(form.cmdLeggiTimer)
                 Assert.Matches("^\d+$", form.txtMinTimer.Text)
                 form.txtOreTimer.Text = "1"
                 form.txtMinTimer.Text = "30"
                 form.txtSecTimer.Text = "20"
                 Press(form.cmdScriviTimer)
                 ' Only minutes are cleared, so hours and seconds would match even if the read
                 ' left them alone; minutes prove the read took place.
                 form.txtMinTimer.Clear()
                 Press(form.cmdLeggiTimer)
                 Assert.Equal({"1", "30", "20"}, {form.txtOreTimer.Text, form.txtMinTimer.Text, form.txtSecTimer.Text})

                 ' 25 is written as the pre-power time and read back.
                 WritesAndReadsBack(form.txtPreAccensione, "25", form.cmdScriviPreaccensione, form.cmdLeggiPreaccensione)
             End Sub)
    End Sub

    Private Shared Function Coefficients(ByVal form As Global.WD400.Form1) As TextBox()
        Return {form.txtA0, form.txtB0, form.txtC0, form.txtD0, form.txtA1, form.txtB1, form.txtC1, form.txtD1,
                form.txtA2, form.txtB2, form.txtC2, form.txtD2, form.txtA3, form.txtB3, form.txtC3, form.txtD3}
    End Function

    <Fact>
    Public Sub ChannelsReadAndWriteTheSixteenCoefficients()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Connected(Function(f) f.cmdCanali)
                 Press(form.cmdLeggiParametriCanali)
                 ' Read coefficients may be negative and may have a decimal point.
                 Assert.All(Coefficients(form), Sub(f) Assert.Matches("^-?[\d.]+$", f.Text))
                 ' The values run "1.5", "2.5" … "16.5", so a coefficient landing in the wrong
                 ' field shows up in the comparison.
                 Dim values As String() = Enumerable.Range(1, 16).Select(Function(i) CStr(i) & ".5").ToArray()
                 For i As Integer = 0 To 15
                     Coefficients(form)(i).Text = values(i)
                 Next
                 Press(form.cmdScriviParametriCanali)
                 Array.ForEach(Coefficients(form), Sub(f) f.Clear())
                 Press(form.cmdLeggiParametriCanali)
                 Assert.Equal(values, Coefficients(form).Select(Function(f) f.Text))
             End Sub)
    End Sub

    <Fact>
    Public Sub ReadingShowsChangingChannelsUntilStopAndReadsVoltAndTemperature()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Connected(Function(f) f.cmdLetturaContinua)
                 Dim seen As New HashSet(Of String)
                 Press(form.cmdStartLetturaContinua,
                       Once(Function() seen.Add(form.txtCH0.Text) AndAlso seen.Count > 3, AddressOf form.cmdStopLetturaContinua.PerformClick))
                 Assert.All({form.txtCH0, form.txtCH1, form.txtCH2, form.txtCH3}, Sub(f) Assert.Matches("^[\d.]+$", f.Text))
                 ' Stopping makes Start available again.
                 Assert.True(form.cmdStartLetturaContinua.Enabled)
                 Press(form.cmdVolt)
                 Assert.Equal("3.61", form.txtVolt.Text)
                 Assert.Equal("21.5", form.txtTemp.Text)
             End Sub)
    End Sub

    Private Shared Function RadioFields(ByVal form As Global.WD400.Form1) As String()
        Return {form.txtNomeRadio.Text, form.txtDEVADDR.Text, form.TXTHWEUI.Text, form.txtNWKSKEY.Text, form.txtAPPSKEY.Text, form.txtDR.Text}
    End Function

    <Fact>
    Public Sub RadioWritesItsValuesAndReadsThemBack()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Connected(Function(f) f.cmdRadio)
                 Press(form.cmdLeggiRadio)
                 Assert.Equal(HWEUI, form.TXTHWEUI.Text)
                 ' The application session key comes back as 32 characters.
                 Assert.Equal(32, form.txtAPPSKEY.TextLength)
                 form.txtNomeRadio.Text = "WD42"
                 form.txtDEVADDR.Text = "0A0B0C0D"
                 form.txtNWKSKEY.Text = "00112233445566778899AABBCCDDEEFF"
                 form.txtAPPSKEY.Text = "FFEEDDCCBBAA99887766554433221100"
                 form.txtDR.Text = "3"
                 ' Taken after typing, so it holds exactly what is about to be written.
                 Dim written As String() = RadioFields(form)
                 Press(form.cmdScriviRadio)
                 ' Every field that was typed into is cleared, so the read-back must refill each
                 ' of them.
                 Array.ForEach({form.txtNomeRadio, form.txtDEVADDR, form.txtNWKSKEY, form.txtAPPSKEY, form.txtDR}, Sub(f) f.Clear())
                 Press(form.cmdLeggiRadio)
                 Assert.Equal(written, RadioFields(form))

                 ' The phase offset follows the same write, clear and read path.
                 WritesAndReadsBack(form.txtSfasamento, "12", form.cmdScriviSfasamento, form.cmdLeggiSfasamento)
             End Sub)
    End Sub

    <Fact>
    Public Sub RadioRefusesAWrongKeyAddressOrDataRateAndSendsNothing()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Connected(Function(f) f.cmdRadio)
                 Press(form.cmdLeggiRadio)
                 ' Values held by the datalogger before any refused write.
                 Dim stored As String() = RadioFields(form)
                 Dim wrong As New Dictionary(Of String, Action) From {
                     {"NWKSKEY field is not 32 chars", Sub() form.txtNWKSKEY.Text = "0011"},
                     {"Device Address field is not 8 chars", Sub() form.txtDEVADDR.Text = "0A0B0C0"},
                     {"Data Rate must be a number between 1 and 7", Sub() form.txtDR.Text = "8"}}
                 For Each change As KeyValuePair(Of String, Action) In wrong
                     ' The name is changed too, so if a refused write had still sent anything, the
                     ' re-read would show "CHANGED" and fail the comparison.
                     form.txtNomeRadio.Text = "CHANGED"
                     change.Value.Invoke()
                     ' One message box is expected, answered with OK; its text must be exactly the
                     ' key.
                     Press(form.cmdScriviRadio, Reply(DialogResult.OK))
                     Assert.Equal({change.Key}, Messages)
                     ' Reading refills every radio field, which also puts back the valid value
                     ' before the next wrong one is tried.
                     Press(form.cmdLeggiRadio)
                     Assert.Equal(stored, RadioFields(form))
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub WriteRadioFileComposesTheRadioFileOrAsksForTheChannels()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Connected(Function(f) f.cmdRadio)
                 ' Channels, timer, phase offset and radio are all read first, so that the file
                 ' has every value it needs.
                 Press(form.cmdLeggiParametriCanali)
                 Press(form.cmdLeggiTimer)
                 Press(form.cmdLeggiSfasamento)
                 Press(form.cmdLeggiRadio)
                 Dim target As String = Saved("radio.rd")
                 Press(form.cmdScriviFileRadio, Choose(target))
                 Dim preview As String = form.txtTestoFile.Text
                 ' The file opens with the EUI written as lower-case pairs joined by dashes, from
                 ' "0011AABB22CC33DD" to "00-11-aa-bb-22-cc-33-dd".
                 Assert.StartsWith("""00-11-aa-bb-22-cc-33-dd"" : {", preview)
                 Assert.Contains("""nome"": """ & form.txtNomeRadio.Text & """", preview)
                 For channel As Integer = 0 To 3
                     Dim coefficient As String() = Coefficients(form).Skip(4 * channel).Take(4).Select(Function(f) f.Text).ToArray()
                     ' Channel numbers in the file are shifted by two: channel 0's four
                     ' coefficients appear as "ch2": [A0,B0,C0,D0,"CH2"], and channel 3's as
                     ' "ch5".
                     Assert.Contains("""ch" & channel + 2 & """: [" & String.Join(",", coefficient) & ",""CH" & channel + 2 & """]", preview)
                 Next
                 Assert.Contains("""sfasamento"": """ & form.txtSfasamento.Text & """", preview)
                 ' Confirming the preview writes the file; the message box that follows is
                 ' answered with OK.
                 Press(form.cmdOKTestoFile, Reply(DialogResult.OK))
                 Assert.Equal({"File saved."}, Messages)
                 Assert.Equal(preview, File.ReadAllText(target).Trim())

                 form.txtB2.Clear()
                 ' One empty coefficient is enough for the button to refuse, and nothing is
                 ' written.
                 Refuses(form.cmdScriviFileRadio, "Please retrieve channels parameters first.")
             End Sub)
    End Sub

    <Fact>
    Public Sub MemoryDownloadsErasesAndResetsTheDatalogger()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Connected(Function(f) f.cmdMemoria)
                 Press(form.cmdLeggiMemoria)
                 Dim count As Integer = CInt(form.txtAcqSalvate.Text)
                 Assert.True(count > 0)
                 ' The memory holds 4000 acquisitions, so available equals 4000 minus saved: 150
                 ' saved shows "3850".
                 Assert.Equal(CStr(4000 - count), form.txtAcqDisponibili.Text)

                 form.txtFile.Clear()
                 ' With no file chosen, the download refuses with a message.
                 Press(form.cmdScriviFile, Reply(DialogResult.OK))
                 Assert.Equal({"Choose a file."}, Messages)
                 Dim proposed As String = ""
                 Press(form.cmdScegliFile, Accept(Sub(name) proposed = name))
                 ' The proposed name is the EUI, then day, month and year separated by
                 ' underscores, without zero padding. For example, on 5 March it starts
                 ' "0011AABB22CC33DD_5_3_".
                 Assert.StartsWith(HWEUI & "_" & Now.Day & "_" & Now.Month & "_" & Now.Year & "_", proposed)
                 Dim download As String = form.txtFile.Text
                 ' The file box holds the full path; only its last part must equal the proposed
                 ' name.
                 Assert.Equal(proposed, Path.GetFileName(download))
                 Press(form.cmdScriviFile, Reply(DialogResult.OK))
                 Assert.Equal({"File saved."}, Messages)
                 Assert.Equal(download, form.txtFile.Text)
                 Dim records As String() = File.ReadAllLines(download)
                 Assert.Equal(count, records.Length)
                 ' One line per saved acquisition, each starting with "dd/mm/yyyy hh:mm:ss;".
                 Assert.All(records, Sub(r) Assert.Matches("^\d\d/\d\d/\d{4} [\d:]{8};", r))
                 Press(form.cmdScriviFile, Reply(DialogResult.OK))
                 ' Downloading again into the same file appends, so the file now holds the records
                 ' twice.
                 Assert.Equal(records.Concat(records), File.ReadAllLines(download))

                 ' Erasing asks for confirmation, answered with Yes.
                 Press(form.cmdAzzeraMemoria, Reply(DialogResult.Yes))
                 Press(form.cmdLeggiMemoria)
                 Assert.Equal({"0", "4000"}, {form.txtAcqSalvate.Text, form.txtAcqDisponibili.Text})

                 ' The Timer panel must be in front to write and read the pre-power time.
                 Press(form.cmdTimer)
                 form.txtPreAccensione.Text = "77"
                 Press(form.cmdScriviPreaccensione)
                 Press(form.cmdReset, Reply(DialogResult.Yes))
                 Press(form.cmdLeggiPreaccensione)
                 ' Only checks that the reset replaced 77; the value it puts back is not checked.
                 Assert.NotEqual("77", form.txtPreAccensione.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub MemoryDownloadEndsUnfinishedWhenTheDataloggerIsUnplugged()
        OnUi(Sub()
                 Dim form As Global.WD400.Form1 = Program()
                 ' Starts from a closed port, so Connect opens the new device.
                 If form.SerialPort1.IsOpen Then Press(form.cmdDisconnetti)
                 Dim device As Process = Plug("COM4", DataloggerStandIn)
                 Port(form, "COM04").PerformClick()
                 Press(form.cmdConnetti)
                 Press(form.cmdMemoria)
                 Dim download As String = Saved("download.txt")
                 Press(form.cmdScegliFile, Choose(download))
                 device.Kill()
                 ' Waits until the device is gone, so the download meets a dead port from its
                 ' start.
                 device.WaitForExit()
                 ' Two message boxes are answered. Only the second is checked; the first is
                 ' skipped by Skip(1).
                 Press(form.cmdScriviFile, Reply(DialogResult.OK), Reply(DialogResult.OK))
                 Assert.Equal({"Download not completed."}, Messages.Skip(1))
                 Assert.Equal(download, form.txtFile.Text)
                 ' Disconnects so that Connected in later tests opens COM03 again.
                 Press(form.cmdDisconnetti)
             End Sub)
    End Sub

End Class
