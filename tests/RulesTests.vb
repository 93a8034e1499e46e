Imports System.Net.Sockets
Imports WD400.Tests.Desktop

''' <summary>The rules that the jobs rest on: reading the settings files and the FTP upload.</summary>
<Collection("Desktop")>
Public Class RulesTests

    <Fact>
    Public Sub ParseFindsEveryPairTheLastOneWithoutACommaAndNothingForAMissingKey()
        ' The input mixes tabs, CRLF line breaks and spaces around a colon, and leaves the last
        ' pair without a trailing comma, so each lookup below checks that Parse tolerates that
        ' layout.
        Global.WD400.JSon.Parse(vbTab & "{" & vbCrLf & vbTab & """host"": ""ftp://gateway.test""," & vbCrLf & " ""port"" : ""21""," & vbCrLf & """name"": ""GW 1""" & vbCrLf & "}")
        Assert.Equal("ftp://gateway.test", Global.WD400.JSon.TrovaValore("host"))
        Assert.Equal("21", Global.WD400.JSon.TrovaValore("port"))
        Assert.Equal("GW 1", Global.WD400.JSon.TrovaValore("name"))
        ' A key that never appears yields an empty string rather than Nothing or an exception.
        Assert.Equal("", Global.WD400.JSon.TrovaValore("user"))
    End Sub

    <Fact>
    Public Sub ParseReadsACutOffTextAndATextWithNoPairFromTheStart()
        ' The parsed keys and values live in shared fields, so clearing them first makes Parse
        ' start with no stored pairs.
        Global.WD400.JSon.objChiavi = Nothing
        Global.WD400.JSon.objValori = Nothing
        Global.WD400.JSon.Parse("{}")
        Assert.Equal("", Global.WD400.JSon.TrovaValore("host"))
        ' The text has no closing brace, yet the pair before the cut still has to be found.
        Global.WD400.JSon.Parse("{""host"": ""gateway.test"", ""port"": ""21""")
        Assert.Equal("21", Global.WD400.JSon.TrovaValore("port"))
    End Sub

    <Fact>
    Public Sub UploadReturnsFalseWhenNoServerAnswers()
        ' Port 0 makes the system pick a free port. Stopping the listener leaves that port with
        ' nothing listening, so the connection attempt gets no server.
        Dim probe As New TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim closedPort As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        ' Starting at True means the assertion proves that Upload itself returned False.
        Dim uploaded As Boolean = True
        ' The test assembly's own file is used as the local file because it is sure to exist.
        OnUi(Sub() Answering(Sub() uploaded = Global.WD400.FTP.Upload("ftp://127.0.0.1", "gateway", "wd400", "secret", closedPort, 5000,
                                                                      Reflection.Assembly.GetExecutingAssembly().Location, "x.txt"),
                             Reply(DialogResult.OK)))
        Assert.False(uploaded)
    End Sub

End Class
