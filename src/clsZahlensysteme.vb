''' <summary>
''' Converts between whole decimal values and digit strings in the base held in intBasis, which
''' defaults to 2. DezimalConverter writes the integer part of a Decimal as digits, using A–F for
''' 10–15 when the base is above 10. BitConverter turns such a string back into a Decimal. Both
''' methods read the shared public fields, so intBasis must be set before calling either.
''' </summary>
Public Class clsZahlensysteme
    Public intBasis As Integer
    Public intMaxVorkommaStellen As Integer
    Public intMaxNachkommaStellen As Integer

    Public Sub New()
        intBasis = 2
        intMaxVorkommaStellen = 100     ' maximale Vorkommastellen, damit nicht eine Endlosschleife entstehen kann
        intMaxNachkommaStellen = 0      ' unbegrenzt, derzeit noch nicht implementiert
    End Sub

    Public Function DezimalConverter(ByVal dezDezimalwert As Decimal) As String
        Dim intDezVorkomma As Integer
        Dim dezDezNachkomma As Decimal
        Dim intZähler As Integer
        Dim arlZahlensystem As ArrayList       ' hier werden die errechneten Ziffern gespeichert

        ' Truncate cuts toward zero, so 13.7 gives 13; only this integer part feeds the digit
        ' loop.
        intDezVorkomma = CInt(Decimal.Truncate(dezDezimalwert))
        dezDezNachkomma = Decimal.Subtract(dezDezimalwert, Decimal.Truncate(dezDezimalwert))
        intZähler = 0
        arlZahlensystem = New ArrayList

        ' Repeated division collects remainders, least significant digit first, e.g. 13 in base 2
        ' gives 1, 0, 1, 1. Zero or negative input skips the loop.
        Do While intDezVorkomma > 0 And intZähler < intMaxVorkommaStellen
            arlZahlensystem.Add(intDezVorkomma Mod intBasis)
            ' Subtracting the remainder first makes the division exact, so CInt never rounds: (13
            ' - 1) / 2 = 6.
            intDezVorkomma = CInt((intDezVorkomma - (intDezVorkomma Mod intBasis)) / intBasis)
            intZähler += 1
        Loop

        ' Puts the most significant digit first: 1, 1, 0, 1 reads as "1101".
        arlZahlensystem.Reverse()

        Dim strZahlensystem As String = Nothing
        For intZähler = 0 To arlZahlensystem.Count - 1
            If intBasis > 10 Then
                Select Case arlZahlensystem.Item(intZähler).ToString
                    Case 10
                        strZahlensystem += "A"
                    Case 11
                        strZahlensystem += "B"
                    Case 12
                        strZahlensystem += "C"
                    Case 13
                        strZahlensystem += "D"
                    Case 14
                        strZahlensystem += "E"
                    Case 15
                        strZahlensystem += "F"
                    Case Else
                        strZahlensystem += arlZahlensystem.Item(intZähler).ToString
                End Select

            Else
                strZahlensystem += arlZahlensystem.Item(intZähler).ToString
            End If
        Next

        ' Input below 1 produces no digits, so the result becomes "0".
        If strZahlensystem = Nothing Then
            strZahlensystem += "0"
        End If

        Return strZahlensystem
    End Function

    Public Function BitConverter(ByVal strBitzeichenfolge As String) As Decimal
        Dim strZahlensystem As String
        Dim intZähler, intZiffer As Integer
        Dim decDezimalwert As Decimal
        Dim decPotenziert As Decimal

        strZahlensystem = strBitzeichenfolge
        intZähler = 0
        intZiffer = 0
        decDezimalwert = Nothing
        decPotenziert = Nothing

        ' Each digit is weighted by the base raised to its distance from the last character, so
        ' "1101" in base 2 is 8 + 4 + 0 + 1 = 13.
        For intZähler = 0 To strZahlensystem.Length - 1
            Select Case strZahlensystem.Substring(intZähler, 1).ToUpper
                Case "A"
                    intZiffer = 10
                Case "B"
                    intZiffer = 11
                Case "C"
                    intZiffer = 12
                Case "D"
                    intZiffer = 13
                Case "E"
                    intZiffer = 14
                Case "F"
                    intZiffer = 15
                Case Else
                    ' Any other character must be a single decimal digit, or Integer.Parse throws.
                    intZiffer = Integer.Parse(strZahlensystem.Substring(intZähler, 1))
            End Select

            decDezimalwert += intZiffer * (intBasis ^ (strZahlensystem.Length - intZähler - 1))
        Next

        Return decDezimalwert
    End Function
End Class
