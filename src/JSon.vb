''' <summary>
''' Flat key/value reader. Quotes are removed from keys and values. A value ends at the next comma,
''' so a comma inside a value splits it, and nesting is not handled.
''' </summary>
Module JSon
    Public objChiavi() As String
    Public objValori() As String
    Public Sub Parse(ByVal Frase As String)
        Dim StMa As String, Destra As String, Sinistra As String
        Dim Pos1 As Integer, Pos2 As Integer, Pos3 As Integer, Pos4 As Integer

        Dim A As String

        A = Trim(Frase)
        A = Replace(A, vbCr, "")
        A = Replace(A, vbLf, "")
        A = Replace(A, vbCrLf, "")
        A = Replace(A, vbTab, "")

        ' Everything up to and including the first "{" is dropped.
        Pos2 = InStr(A, "{")
        Sinistra = Left(A, Pos2)
        Destra = Right(A, Len(A) - Pos2)
        A = Destra

        ' Emptied first, so that a text with no pair leaves no keys, not Nothing or an earlier text's.
        ReDim objChiavi(-1)
        ReDim objValori(-1)
        Pos3 = InStr(A, ":")
        Pos1 = 0
        Do While Pos3 > 0

            Sinistra = Left(A, Pos3 - 1)
            Destra = Right(A, Len(A) - Pos3)
            StMa = Replace(Sinistra, """", "")
            A = Destra

            Pos4 = InStr(A, ",")
            ' The last pair has no trailing comma, so it ends at "}".
            If Pos4 <= 0 Then Pos4 = InStr(A, "}")
            ' A cut-off text, with neither, ends its last value where the text ends.
            If Pos4 <= 0 Then Pos4 = Len(A) + 1

            Sinistra = Left(A, Pos4 - 1)
            Destra = Mid(A, Pos4 + 1)
            Dim StMaValore As String
            StMaValore = Replace(Sinistra, """", "")

            ' The arrays are resized to the number of pairs read so far. For
            ' {"port":"21","host":"h"} they end as keys port, host and values 21, h.
            ReDim Preserve objChiavi(Pos1)
            ReDim Preserve objValori(Pos1)
            objChiavi(Pos1) = Trim(StMa)
            objValori(Pos1) = Trim(StMaValore)
            A = Destra
            Pos3 = InStr(A, ":")

            Pos1 = Pos1 + 1
        Loop

        For Pos1 = 0 To UBound(objChiavi)
        Next

    End Sub

    ''' <summary>
    ''' Returns the first exact, case-sensitive match, or "" if there is none. Parse must have
    ''' filled the arrays first.
    ''' </summary>
    Public Function TrovaValore(ByVal Chiave As String) As String
        Dim Pos1 As Integer

        For Pos1 = 0 To UBound(objChiavi)
            If objChiavi(Pos1) = Chiave Then Return Trim(objValori(Pos1))
        Next
        Return ""
    End Function 'TrovaValore
End Module
