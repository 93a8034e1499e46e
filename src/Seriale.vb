''' <summary>
''' StringaSeriale is the shared receive text. The read functions take text up to Separatore and
''' keep the rest.
''' </summary>
Module Seriale

    Public StringaSeriale As String
    Public Separatore As String = ","
    Public StringaSerialeRicevuta As Boolean
    Public Timeout As Integer = 5000
    Public TempoScaduto As Boolean = False

    Public Function ApriSeriale(ByVal mySeriale As System.IO.Ports.SerialPort, ByVal qualeCOM As Integer) As Boolean

        Try
            ' qualeCOM 3 gives "COM3". A port's name can be set only while it is closed, so a port
            ' left open, such as one where no datalogger answered, is closed first.
            If mySeriale.IsOpen = True Then mySeriale.Close()
            mySeriale.PortName = "COM" + qualeCOM.ToString
            If mySeriale.IsOpen = False Then
                mySeriale.Open()
            End If
            ' Waits 4 s after opening, then discards whatever arrived and clears the receive text,
            ' so later reads start empty.
            Attendi(4000)
            mySeriale.ReadExisting()
            StringaSeriale = ""
            ApriSeriale = True
        Catch ex As System.Exception
            ApriSeriale = False
        End Try

    End Function

    Public Sub ScriviSeriale(ByVal cosa As String, ByVal mySeriale As System.IO.Ports.SerialPort)


        Dim Carattere As String
        Dim i As Integer

        Try

            StringaSeriale = ""
            StringaSerialeRicevuta = False

            ' Sends the text one character at a time.
            For i = 1 To cosa.Length
                Carattere = Mid(cosa, i, 1)
                mySeriale.Write(Carattere)
            Next
            Exit Sub
        Catch ex As System.Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Public Function LeggiSeriale() As String
        Try
            ' Restores the comma separator and starts Form1.Timer1. The loop ends when other code
            ' sets StringaSerialeRicevuta or TempoScaduto, or after Timeout ms, as Timer1 cannot tick
            ' while the loop holds the UI thread. "%%" means timeout or error.
            Separatore = ","
            TempoScaduto = False
            Dim Rt As String
            Form1.Timer1.Enabled = True
            Dim Scadenza As Date = Now.AddMilliseconds(Timeout)
            StringaSerialeRicevuta = StringaSeriale.Contains(Separatore)
            Do Until StringaSerialeRicevuta = True Or TempoScaduto = True Or Now > Scadenza : Loop
            If TempoScaduto = True Or StringaSerialeRicevuta = False Then Return "%%"
            ' For example, the text "12,34," returns "12" and leaves "34,".
            Rt = Left(StringaSeriale, InStr(StringaSeriale, Separatore) - 1)
            StringaSeriale = Right(StringaSeriale, Len(StringaSeriale) - InStr(StringaSeriale, Separatore))

            Return Rt
        Catch ex As System.Exception
            Return "%%"
        End Try
    End Function


    ''' <summary>
    ''' Waits until the separator is flagged as received, or returns "%%" after Timeout ms. The
    ''' remainder also has its CRLF pairs removed.
    ''' </summary>
    Public Function LeggiSerialeChunk(ByVal Separatore As String) As String

        Seriale.Separatore = Separatore
        Dim Rt As String
        Dim Scadenza As Date = Now.AddMilliseconds(Timeout)
        StringaSerialeRicevuta = StringaSeriale.Contains(Seriale.Separatore)
        Do Until StringaSerialeRicevuta = True Or Now > Scadenza : Loop
        If StringaSerialeRicevuta = False Then Return "%%"
        Rt = Left(StringaSeriale, InStr(StringaSeriale, Seriale.Separatore) - 1)
        StringaSeriale = Replace(Right(StringaSeriale, Len(StringaSeriale) - InStr(StringaSeriale, Seriale.Separatore)), vbCrLf, "")

        LeggiSerialeChunk = Rt

    End Function

    ''' <summary>
    ''' Only acts on an open port.
    ''' </summary>
    Public Sub PulisciSeriale(ByVal mySeriale As System.IO.Ports.SerialPort)
        If mySeriale.IsOpen = True Then
            mySeriale.DiscardInBuffer()
            StringaSeriale = ""
            StringaSerialeRicevuta = False
            Separatore = ","
        End If
    End Sub

    Public Sub ChiudiSeriale(ByVal mySeriale As System.IO.Ports.SerialPort)
        If mySeriale.IsOpen = True Then
            StringaSeriale = ""
            mySeriale.Close()
            StringaSeriale = ""
        End If
    End Sub
End Module
