''' <summary>
''' Pauses by blocking the calling thread for the given milliseconds.
''' </summary>
Module Strumenti
    Public Sub Attendi(ByVal ms As Integer)
        System.Threading.Thread.Sleep(ms)
    End Sub

End Module
