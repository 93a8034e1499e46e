' Declares a form timer and serial port whose events Handles clauses can catch.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents SerialPort1 As System.IO.Ports.SerialPort

End Class
