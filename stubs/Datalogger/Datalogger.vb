' Stand-in for the datalogger, a device that is not rebuilt here. It reads commands on standard
' input and answers on standard output; socat links a pseudo-terminal to it in the folder where
' WD400 runs, for example:
'     socat pty,link=COM3,raw,echo=0 EXEC:"mono Datalogger.exe"
' A command is a letter, then its arguments each ended by ","; a "," where a command is awaited
' is skipped. Every reply is a token ended by ",". It keeps all that it is told in memory and
' answers from that state; only its identity (v, HWEUI) and its readings are its own.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Threading

Module Datalogger

    ''' <summary>How many arguments each command letter takes.</summary>
    Private ReadOnly Arguments As New Dictionary(Of Char, Integer) From {
        {"v"c, 0}, {"Q"c, 0}, {"q"c, 1}, {"H"c, 1}, {"h"c, 2}, {"="c, 0}, {"J"c, 0}, {"j"c, 1},
        {"G"c, 0}, {"g"c, 6}, {"Y"c, 0}, {"y"c, 6}, {"C"c, 0}, {"c"c, 3}, {"E"c, 0}, {"e"c, 1},
        {"R"c, 0}, {"r"c, 3}, {"P"c, 1}, {"V"c, 0}, {"T"c, 0}, {"&"c, 0}, {"$"c, 1},
        {"N"c, 0}, {"A"c, 0}, {"b"c, 1}, {"z"c, 1}}

    Private Const Identity As String = "RADIO OTR 1.0"
    Private Const HWEUI As String = "0011AABB22CC33DD"
    Private Const Acknowledgement As String = "OK"

    Private Name, DevAddr, NwkSKey, AppSKey, DataRate, PrePower, PhaseOffset As String
    Private TimerSetting(2), NextAcquisition(5), Coefficients(15) As String
    Private ClockOffset As TimeSpan
    Private ReadOnly Saved As New List(Of String)
    Private Polls As Integer
    Private Output As Stream

    Sub Main()
        Dim input As Stream = Console.OpenStandardInput()
        Output = Console.OpenStandardOutput()
        RestoreDefaults()
        For i As Integer = 3 To 1 Step -1
            Saved.Add(Record(Now.AddMinutes(-15 * i)))
        Next

        Dim command As Char = Nothing
        Dim received As New List(Of String)
        Dim argument As New StringBuilder
        Do
            Dim b As Integer = input.ReadByte()
            If b < 0 Then Exit Do
            Dim c As Char = ChrW(b)
            If command = Nothing Then
                If Arguments.ContainsKey(c) Then
                    command = c
                    received.Clear()
                End If
            ElseIf c = ","c Then
                received.Add(argument.ToString())
                argument.Clear()
            Else
                argument.Append(c)
            End If
            If command <> Nothing AndAlso received.Count = Arguments(command) Then
                Answer(command, received)
                command = Nothing
            End If
        Loop
    End Sub

    Private Sub Answer(ByVal command As Char, ByVal a As List(Of String))
        Select Case command
            Case "v"c : Reply(Identity)
            Case "Q"c : Reply(Name)
            Case "="c : Reply(HWEUI)
            Case "J"c : Reply(DataRate)
            Case "H"c
                Select Case a(0)
                    Case "0" : Reply(DevAddr)
                    Case "2" : Reply(NwkSKey)
                    Case "4" : Reply(AppSKey)
                End Select
            Case "q"c : Name = a(0) : Reply(Acknowledgement)
            Case "h"c
                Select Case a(0)
                    Case "0" : DevAddr = a(1)
                    Case "2" : NwkSKey = a(1) & Mid(NwkSKey, 17)
                    Case "3" : NwkSKey = Left(NwkSKey, 16) & a(1)
                    Case "4" : AppSKey = a(1) & Mid(AppSKey, 17)
                    Case "5" : AppSKey = Left(AppSKey, 16) & a(1)
                End Select
                Reply(Acknowledgement)
            Case "j"c : DataRate = a(0)
            Case "G"c
                Dim clock As Date = Now + ClockOffset
                Reply(clock.Day, clock.Month, clock.Year, clock.Hour, clock.Minute, clock.Second)
            Case "g"c
                Dim clock As Date
                If Date.TryParseExact(String.Join(" ", a), "d M yyyy H m s", CultureInfo.InvariantCulture, DateTimeStyles.None, clock) OrElse
                   Date.TryParseExact(String.Join(" ", a), "d M yy H m s", CultureInfo.InvariantCulture, DateTimeStyles.None, clock) Then
                    ClockOffset = clock - Now
                End If
                Reply(Acknowledgement)
            Case "Y"c : Reply(NextAcquisition)
            Case "y"c : a.CopyTo(NextAcquisition) : Reply(Acknowledgement)
            Case "C"c : Reply(TimerSetting)
            Case "c"c : a.CopyTo(TimerSetting) : Reply(Acknowledgement)
            Case "E"c : Reply(PrePower)
            Case "e"c : PrePower = a(0) : Reply(Acknowledgement)
            Case "R"c : Reply(Coefficients)
            Case "r"c
                Dim channel, index As Integer
                If Integer.TryParse(a(0), channel) AndAlso Integer.TryParse(a(1), index) AndAlso
                   channel >= 0 AndAlso channel <= 3 AndAlso index >= 0 AndAlso index <= 3 Then
                    Coefficients(channel * 4 + index) = a(2)
                End If
                Reply(Acknowledgement)
            Case "P"c : Reply(Reading(Val(a(0))))
            Case "V"c : Reply("3.61")
            Case "T"c : Reply("21.5")
            Case "&"c : Reply(PhaseOffset)
            Case "$"c : PhaseOffset = a(0) : Reply(Acknowledgement)
            Case "N"c : Reply(Saved.Count, ">", ">")
            Case "A"c
                ' The program clears what arrives in its first 500 ms, so the download waits longer.
                Thread.Sleep(1000)
                Dim download As New StringBuilder
                For Each acquisition As String In Saved
                    download.Append(acquisition).Append("#")
                Next
                Send(download.Append("END@#").ToString())
            Case "b"c : Saved.Clear() : Reply(Acknowledgement)
            Case "z"c : RestoreDefaults() : Saved.Clear() : Reply(Acknowledgement)
        End Select
    End Sub

    Private Sub RestoreDefaults()
        Name = "WD01"
        DevAddr = "26011F00"
        NwkSKey = "2B7E151628AED2A6ABF7158809CF4F3C"
        AppSKey = "3C4FCF098815F7ABA6D2AE2816157E2B"
        DataRate = "5"
        PrePower = "10"
        PhaseOffset = "0"
        ClockOffset = TimeSpan.Zero
        Dim tomorrow As Date = Today.AddDays(1)
        NextAcquisition = {CStr(tomorrow.Day), CStr(tomorrow.Month), CStr(tomorrow.Year), "0", "0", "0"}
        TimerSetting = {"0", "15", "0"}
        For channel As Integer = 0 To 3
            Coefficients(channel * 4) = "0"
            Coefficients(channel * 4 + 1) = "100"
            Coefficients(channel * 4 + 2) = "0"
            Coefficients(channel * 4 + 3) = "1"
        Next
    End Sub

    ''' <summary>A reading of a channel, different at every poll.</summary>
    Private Function Reading(ByVal channel As Double) As String
        Polls += 1
        Return (10 * (channel + 1) + (Polls Mod 100) / 100).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>One saved acquisition: time, battery, temperature and the four channels.</summary>
    Private Function Record(ByVal time As Date) As String
        Dim fields As New List(Of String) From {time.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture), "3.61", "21.5"}
        For channel As Integer = 0 To 3
            fields.Add(Reading(channel))
        Next
        Return String.Join(";", fields)
    End Function

    Private Sub Reply(ParamArray tokens As Object())
        Dim text As New StringBuilder
        For Each token As Object In tokens
            text.Append(token).Append(",")
        Next
        Send(text.ToString())
    End Sub

    Private Sub Send(ByVal text As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
        Output.Write(bytes, 0, bytes.Length)
        Output.Flush()
    End Sub

End Module
