Imports System.IO

Public Class DatiFTP
	''' <summary>
	''' Held only between opening and closing inside cmdOK_Click; the reader below plays the same
	''' role for LeggiDati.
	''' </summary>
	Dim file As StreamWriter
	Dim fileread As StreamReader

	''' <summary>
	''' LeggiDati must run after InitializeComponent, because it fills the text boxes that call
	''' creates.
	''' </summary>
	Public Sub New()

		' This call is required by the designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		LeggiDati()
	End Sub

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		' False overwrites any earlier file; the path is the same one LeggiDati reads back.
		file = My.Computer.FileSystem.OpenTextFileWriter(Application.UserAppDataPath & "\ftpconnection.txt", False)
		Dim txt As String = "{" & vbNewLine
		' Each value is trimmed and written between quotes as typed, so timeout and port are
		' stored as strings too.
		txt = txt & Chr(9) & Chr(9) & ControlChars.Quote & "ftpserver" & ControlChars.Quote & ": " & ControlChars.Quote & Trim(txtFTPServer.Text) & ControlChars.Quote & "," & vbNewLine
		txt = txt & Chr(9) & Chr(9) & ControlChars.Quote & "ftpuser" & ControlChars.Quote & ": " & ControlChars.Quote & Trim(txtFTPUser.Text) & ControlChars.Quote & "," & vbNewLine
		txt = txt & Chr(9) & Chr(9) & ControlChars.Quote & "ftppassword" & ControlChars.Quote & ": " & ControlChars.Quote & Trim(txtFTPPasswrd.Text) & ControlChars.Quote & "," & vbNewLine
		txt = txt & Chr(9) & Chr(9) & ControlChars.Quote & "ftptimeout" & ControlChars.Quote & ": " & ControlChars.Quote & Trim(txtFTPTimeout.Text) & ControlChars.Quote & "," & vbNewLine
		txt = txt & Chr(9) & Chr(9) & ControlChars.Quote & "ftpport" & ControlChars.Quote & ": " & ControlChars.Quote & Trim(txtFTPPort.Text) & ControlChars.Quote & "," & vbNewLine
		' The last entry has no trailing comma, unlike the five above it.
		txt = txt & Chr(9) & Chr(9) & ControlChars.Quote & "ftpfolder" & ControlChars.Quote & ": " & ControlChars.Quote & Trim(txtFTPFolder.Text) & ControlChars.Quote & vbNewLine
		txt = txt & Chr(9) & "}"
		file.WriteLine(txt)
		file.Close()
		Me.Close()
	End Sub

	Private Sub LeggiDati()
		Dim filepath = Application.UserAppDataPath & "\ftpconnection.txt"
		Dim txt As String

		' With no saved file, the boxes keep their designer values.
		If My.Computer.FileSystem.FileExists(filepath) Then
			Try
				fileread = My.Computer.FileSystem.OpenTextFileReader(filepath)
				txt = fileread.ReadToEnd()
				fileread.Close()
				JSon.Parse(txt)
				' Keys match those written in cmdOK_Click.
				Me.txtFTPServer.Text = JSon.TrovaValore("ftpserver")
				Me.txtFTPUser.Text = JSon.TrovaValore("ftpuser")
				Me.txtFTPPasswrd.Text = JSon.TrovaValore("ftppassword")
				Me.txtFTPTimeout.Text = JSon.TrovaValore("ftptimeout")
				Me.txtFTPPort.Text = JSon.TrovaValore("ftpport")
				Me.txtFTPFolder.Text = JSon.TrovaValore("ftpfolder")
			Catch
				' Any read or parse error shows its message; boxes already filled keep their
				' values.
				MsgBox(Err.Description)
			End Try
		End If
	End Sub

	''' <summary>
	''' Nothing runs here, since loading happens in the constructor.
	''' </summary>
	Private Sub DatiFTP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub
End Class
