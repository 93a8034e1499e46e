''' <summary>
''' Reads a flat, brace-enclosed key/value text into two parallel module-level arrays and looks up
''' values by key. Parse must run before TrovaValore, and each Parse replaces the pairs from the
''' previous text. Keys and values lose every double quote and any surrounding spaces, and nothing
''' nests. When a key appears twice, TrovaValore returns the first match.
''' </summary>
Module JSon
    Public objChiavi() As String
    Public objValori() As String
    Public Sub Parse(ByVal Frase As String)
        Dim Chiave As String, Destra As String, Sinistra As String
        Dim Indice As Integer, Pos2 As Integer, Pos3 As Integer, Pos4 As Integer

        Dim Testo As String

        Testo = Trim(Frase)
        Testo = Replace(Testo, vbCr, "")
        Testo = Replace(Testo, vbLf, "")
        Testo = Replace(Testo, vbCrLf, "")
        Testo = Replace(Testo, vbTab, "")

        Pos2 = InStr(Testo, "{")
        Testo = Right(Testo, Len(Testo) - Pos2)

        ' Emptied first, so that a text with no pair leaves no keys, not Nothing or an earlier text's.
        ReDim objChiavi(-1)
        ReDim objValori(-1)
        Pos3 = InStr(Testo, ":")
        Indice = 0
        Do While Pos3 > 0

            Sinistra = Left(Testo, Pos3 - 1)
            Destra = Right(Testo, Len(Testo) - Pos3)
            Chiave = Replace(Sinistra, """", "")
            Testo = Destra

            ' For {"a":"1","b":2}, the loop takes key a and cuts "1" at the first comma. It then
            ' takes key b and ends value 2 at the closing brace, because a comma is searched for
            ' before a brace. A value that holds a comma is split at that comma.
            Pos4 = InStr(Testo, ",")
            If Pos4 <= 0 Then Pos4 = InStr(Testo, "}")
            ' A cut-off text, with neither, ends its last value where the text ends.
            If Pos4 <= 0 Then Pos4 = Len(Testo) + 1

            Sinistra = Left(Testo, Pos4 - 1)
            Destra = Mid(Testo, Pos4 + 1)
            Dim Valore As String
            Valore = Replace(Sinistra, """", "")

            ReDim Preserve objChiavi(Indice)
            ReDim Preserve objValori(Indice)
            objChiavi(Indice) = Trim(Chiave)
            objValori(Indice) = Trim(Valore)
            Testo = Destra
            Pos3 = InStr(Testo, ":")

            Indice = Indice + 1
        Loop

    End Sub

    Public Function TrovaValore(ByVal Chiave As String) As String
        Dim Indice As Integer

        For Indice = 0 To UBound(objChiavi)
            If objChiavi(Indice) = Chiave Then Return Trim(objValori(Indice))
        Next
        Return ""
    End Function 'TrovaValore
End Module
