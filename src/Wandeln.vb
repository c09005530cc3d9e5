Module Wandeln

    Public g_lrc As Byte            'LRC-Checksumme

    Public Function ByteToASCII(ByVal zahl As Byte) As String
        '-------------------------------------------------------------
        'Wandelt eine Byte-Zahl (1 Byte) in ein ASCII-Zeichen (2 Byte) 
        'um, welches als hexadezimal codiert übertragen werden soll.
        'Parameter: Byte-Zahl; Ergebnis: ASCII-Zeichen
        '-------------------------------------------------------------
        'Beispiel: - Der Dezimal-Wert 215 ist als hexadezimaler Wert
        '            {D7}hex, welcher die Substanz darstellt.
        '          - Diese Substanz als ASCII-Zeichen wuerde der
        '            international nicht eindeutigen Folge <?>
        '            entsprechen.
        '          - 1. Byte = {D7}hex & {F0}hex = {D0}hex = 208
        '            2. Byte = {D7}hex & {0F}hex = {07}hex =   7
        '          - Werden die Halb-Bytes nun um je Vier-Bit verschoben
        '            oder um 48 (4 Hoch-Bit und 3 Tief-Bit Verschiebung)
        '            erhoet, so ergeben sich zwei Hex-Ziffern in ASCII-
        '            Zeichen, welche eindeutig sind.
        '          - In diesem Fall sind es {D}hex = Ascii-Code 68 und
        '            {7}hex = Ascii-Code 55.
        '-------------------------------------------------------------
        Dim byt_hili As Byte
        Dim chk_buf As String

        byt_hili = zahl
        '-----------------------------------------------
        '----- Die hoeherwertige Hexadez.-Ziffer -------
        byt_hili = byt_hili And 240

        byt_hili = byt_hili / 16
        If byt_hili < 10 Then
            byt_hili = byt_hili + 48
        ElseIf byt_hili > 9 And byt_hili < 16 Then
            byt_hili = byt_hili + 55
        End If

        chk_buf = Chr(byt_hili)
        '-----------------------------------------------
        '----- Die niederwertige Hexadez.-Ziffer -------
        byt_hili = zahl
        byt_hili = byt_hili And 15

        If byt_hili < 10 Then
            byt_hili = byt_hili + 48
        ElseIf byt_hili > 9 And byt_hili < 16 Then
            byt_hili = byt_hili + 55
        End If

        chk_buf = chk_buf & Chr(byt_hili)

        ByteToASCII = chk_buf

    End Function

    Public Function DezToHexStr(ByVal zahl As Byte) As String
        '------------------------------------------------------------
        'Wandelt eine Byte-Zahl (1 Byte) in ein hexadezimal codierten
        'String um, welcher als ascii-codierter Wert ausgewertet wird.
        'Parameter: Byte-Zahl; Ergebnis: hexasecimaler String
        '------------------------------------------------------------
        Dim byt_hili As Byte
        Dim hex_string As String

        byt_hili = zahl
        '-----------------------------------------
        '----- Hoeherwertige Hex-Ziffer rechnen --
        byt_hili = byt_hili And 240
        byt_hili = byt_hili / 16
        Select Case byt_hili
            Case 0
                hex_string = "0"
            Case 1
                hex_string = "1"
            Case 2
                hex_string = "2"
            Case 3
                hex_string = "3"
            Case 4
                hex_string = "4"
            Case 5
                hex_string = "5"
            Case 6
                hex_string = "6"
            Case 7
                hex_string = "7"
            Case 8
                hex_string = "8"
            Case 9
                hex_string = "9"
            Case 10
                hex_string = "A"
            Case 11
                hex_string = "B"
            Case 12
                hex_string = "C"
            Case 13
                hex_string = "D"
            Case 14
                hex_string = "E"
            Case 15
                hex_string = "F"
            Case Else
                hex_string = "0"
        End Select
        '-----------------------------------------
        '----- Niederwertige Hex-Ziffer rechnen --
        byt_hili = zahl
        byt_hili = byt_hili And 15
        Select Case byt_hili
            Case 0
                hex_string = hex_string & "0"
            Case 1
                hex_string = hex_string & "1"
            Case 2
                hex_string = hex_string & "2"
            Case 3
                hex_string = hex_string & "3"
            Case 4
                hex_string = hex_string & "4"
            Case 5
                hex_string = hex_string & "5"
            Case 6
                hex_string = hex_string & "6"
            Case 7
                hex_string = hex_string & "7"
            Case 8
                hex_string = hex_string & "8"
            Case 9
                hex_string = hex_string & "9"
            Case 10
                hex_string = hex_string & "A"
            Case 11
                hex_string = hex_string & "B"
            Case 12
                hex_string = hex_string & "C"
            Case 13
                hex_string = hex_string & "D"
            Case 14
                hex_string = hex_string & "E"
            Case 15
                hex_string = hex_string & "F"
        End Select

        DezToHexStr = hex_string

    End Function

    Public Function HexStrToDez(ByVal hex_string As String) As Byte
        '-------------------------------------------------------
        'Wandelt einen hexadezimal codierten Byte-Substantial (1 Byte)
        'in eine Byte-Zahl um.
        'Parameter: hexasecimaler String, Ergebnis: Byte-Zahl
        '------------------------------------------------------------
        'Tatsächlich wird nur das erste Zweier-Paar 05 bzw. es 
        'besteht nur aus einzelnem Buchstaben 5 ausgewertet!
        '-------------------------------------------------------
        Dim byt_hili As Byte

        '------------------------------------------------------------------------------------
        'Nur das erste Paar von Zeichen auswerten bzw. der String darf auch nur aus EINEM Char bestehen.
        hex_string = Left(hex_string, 2)
        '------------------------------------------------------------------------------------
        '--
        If Len(hex_string) = 1 Then
            Select Case hex_string
                Case "0"
                    byt_hili = 0
                Case "1"
                    byt_hili = 1
                Case "2"
                    byt_hili = 2
                Case "3"
                    byt_hili = 3
                Case "4"
                    byt_hili = 4
                Case "5"
                    byt_hili = 5
                Case "6"
                    byt_hili = 6
                Case "7"
                    byt_hili = 7
                Case "8"
                    byt_hili = 8
                Case "9"
                    byt_hili = 9
                Case "A"
                    byt_hili = 10
                Case "B"
                    byt_hili = 11
                Case "C"
                    byt_hili = 12
                Case "D"
                    byt_hili = 13
                Case "E"
                    byt_hili = 14
                Case "F"
                    byt_hili = 15
                Case Else
                    byt_hili = 0
            End Select

        ElseIf Len(hex_string) = 0 Then
            byt_hili = 0

        Else
            '-------------------------------------------------
            '--- Niederwertige Hexadez.-Ziffer auswerten -----
            Select Case Right(hex_string, 1)
                Case "0"
                    byt_hili = 0
                Case "1"
                    byt_hili = 1
                Case "2"
                    byt_hili = 2
                Case "3"
                    byt_hili = 3
                Case "4"
                    byt_hili = 4
                Case "5"
                    byt_hili = 5
                Case "6"
                    byt_hili = 6
                Case "7"
                    byt_hili = 7
                Case "8"
                    byt_hili = 8
                Case "9"
                    byt_hili = 9
                Case "A"
                    byt_hili = 10
                Case "B"
                    byt_hili = 11
                Case "C"
                    byt_hili = 12
                Case "D"
                    byt_hili = 13
                Case "E"
                    byt_hili = 14
                Case "F"
                    byt_hili = 15
                Case Else
                    byt_hili = 0
            End Select
            '-------------------------------------------------
            '--- Hoeherwertige Hexadez.-Ziffer auswerten -----
            Select Case Left(hex_string, 1)
                Case "0"
                    byt_hili = byt_hili + 0
                Case "1"
                    byt_hili = byt_hili + 16
                Case "2"
                    byt_hili = byt_hili + 32
                Case "3"
                    byt_hili = byt_hili + 48
                Case "4"
                    byt_hili = byt_hili + 64
                Case "5"
                    byt_hili = byt_hili + 80
                Case "6"
                    byt_hili = byt_hili + 96
                Case "7"
                    byt_hili = byt_hili + 112
                Case "8"
                    byt_hili = byt_hili + 128
                Case "9"
                    byt_hili = byt_hili + 144
                Case "A"
                    byt_hili = byt_hili + 160
                Case "B"
                    byt_hili = byt_hili + 176
                Case "C"
                    byt_hili = byt_hili + 192
                Case "D"
                    byt_hili = byt_hili + 208
                Case "E"
                    byt_hili = byt_hili + 224
                Case "F"
                    byt_hili = byt_hili + 240
                Case Else
                    byt_hili = byt_hili + 0
            End Select
        End If
        '--
        HexStrToDez = byt_hili

    End Function
    '----------------------------------------------------

    Public Function ConvertUShortToShort(ByVal x As UShort) As Short
        '
        'Wandelt Ushort in vorzeichenbesafteten Short um
        '
        If (x > 32767) Then
            Return (x - 65536)
        End If

        Return (x)

    End Function

    Public Function ConvertShortToUShort(ByVal x As Short) As UShort
        '
        'Wandelt Short in Ushort um
        '
        If (x < 0) Then
            Return (x + 65536)
        End If

        Return (x)
    End Function

    Public Function ConvertWordToHighByte(ByVal x As UShort) As Short
        '
        'Gibt Hi-Byte eines Words zurueck
        '
        If (x > 255) Then
            Return (x \ 256)
        End If

        Return (0)

    End Function

    Public Function ConvertWordToLowByte(ByVal x As UShort) As Short
        '
        'Gibt Lo-Byte eines Words zurueck
        '
        Return (x Mod 256)

    End Function

    ''' <summary>
    ''' Clamps v to the control's range, because assigning a Value outside Minimum to Maximum
    ''' throws.
    ''' </summary>
    Public Function LimitToRange(ByVal nud As NumericUpDown, ByVal v As Decimal) As Decimal
        If v > nud.Maximum Then Return nud.Maximum
        If v < nud.Minimum Then Return nud.Minimum
        Return v
    End Function

End Module
