Module ParseText
    ''' <summary>
    ''' Output of the last TxtCoding call, replaced on every call.
    ''' </summary>
    Dim s_OutCd As String
    Dim s_TxtRead As String

    ''' <summary>
    ''' Name part of the last record found by TxtRead.
    ''' </summary>
    Public g_s_UName As String

    Public Sub TxtRead(ByVal userData As String)
        Dim sRegister As String
        Dim userCd As Object

        Dim strFilePath As String = My.Application.Info.DirectoryPath

        '-------------------------------------
        'Namen und Passwort verschlüsseln
        Call TxtCoding(userData)
        '-------------------------------------

        If My.Computer.FileSystem.FileExists(strFilePath + "\data\user.dat") Then
            'Lesen aus Datei und Auswertung
            'open the file to be read from

            Dim objReader As IO.StreamReader
            objReader = My.Computer.FileSystem.OpenTextFileReader(strFilePath + "\data\user.dat")
            Do While objReader.EndOfStream <> True
                s_TxtRead = objReader.ReadLine()
                '-------------------------
                sRegister = Left(s_TxtRead, Len(s_TxtRead) - 2)
                If s_OutCd = sRegister Then
                    '--------------------------------------------
                    'Kennwort - Berechtigungstufe
                    Call TxtCoding(s_TxtRead)
                    ' TxtCoding also decodes, so s_OutCd now holds the plain record. This replaces
                    ' the encoded search key, which is fine only because the sub exits below. Text
                    ' before the first ':' is split on ',' and its first item is the name; the
                    ' text after it becomes the rights value.
                    userCd = Split(s_OutCd, ":")
                    Dim s_Name() As String = Split(userCd(0), ",")
                    g_b_UFind = True
                    g_s_UName = s_Name(0)
                    g_by_URights = userCd(1)
                    objReader.Close()
                    Exit Sub
                End If
            Loop
            'no User Data
            If g_intLanguageLCID = 1031 Then
                MsgBox("Nutzer existiert nicht." & vbCrLf & "Überprüfen Sie Anmeldenamen und Passwort.")
            Else
                MsgBox("User does not exist." & vbCrLf & "Check user name and password.")
            End If
            g_b_UFind = False
            objReader.Close()
            objReader = Nothing
        Else
            If g_intLanguageLCID = 1033 Then
                MsgBox("User file does not exist!" & vbCrLf & "Add a new user!")
            Else
                MsgBox("Nutzerdatei existiert nicht." & vbCrLf & "Legen Sie einen Benutzer an!")
            End If
            Exit Sub
        End If

    End Sub

    Public Sub TxtWrite(ByVal s_UData As String)
        Dim strFilePath As String = My.Application.Info.DirectoryPath

        If Not (My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\data\user.dat")) Then
            ' Create returns an open stream, closed at once so the writer below can open the file.
            IO.File.Create(strFilePath + "\data\user.dat").Close()
        End If

        '-------------------------------------
        'Namen und Passwort verschlüsseln
        Call TxtCoding(s_UData)
        '-------------------------------------

        Dim objWriter As IO.StreamWriter
        ' True appends the encoded record as a new line.
        objWriter = My.Computer.FileSystem.OpenTextFileWriter(strFilePath + "\data\user.dat", True)
        objWriter.WriteLine(s_OutCd)

        objWriter.Close()

    End Sub

    Public Sub TxtDelete(ByVal s_User As String)
        Dim s_WriteCd As String

        Dim strFilePath As String = My.Application.Info.DirectoryPath

        s_WriteCd = ""

        '-------------------------------------
        'Namen und Passwort verschlüsseln
        Call TxtCoding(s_User)
        '-------------------------------------

        'Lesen aus Datei und Auswertung
        Dim objReader As IO.StreamReader
        objReader = My.Computer.FileSystem.OpenTextFileReader(strFilePath + "\data\user.dat")

        Do While objReader.EndOfStream <> True
            s_TxtRead = objReader.ReadLine()
            ' Any line starting with the encoded key is dropped, so every record beginning with
            ' the given user text is removed. The rest are kept with CRLF endings.
            If Left(s_TxtRead, Len(s_OutCd)) <> s_OutCd Then
                s_WriteCd = s_WriteCd + s_TxtRead & vbCrLf
            End If
        Loop

        objReader.Close()
        objReader = Nothing
        '--------------------------------------------
        Dim objWriter As IO.StreamWriter
        ' False overwrites the file with only the kept lines.
        objWriter = My.Computer.FileSystem.OpenTextFileWriter(strFilePath + "\data\user.dat", False)
        objWriter.Write(s_WriteCd)

        objWriter.Close()

    End Sub


    Public Sub TxtCoding(ByVal s_InCd As String)
        Dim s_Key As String
        Dim byt_In As Byte
        Dim I, keyLength, J, inLength As Integer

        s_OutCd = ""

        'Kodierkey Dornevia
        s_Key = "Dornevia"
        keyLength = Len(s_Key)
        inLength = Len(s_InCd)


        J = 1
        For I = 1 To inLength
            If J > keyLength Then
                J = 1
            End If
            ' Each character is XORed with the key character at the same position, the key
            ' restarting after its last character, and then inverted as 255 minus. Both steps undo
            ' themselves, so running the routine twice gives the input back. For example, with key
            ' byte 32: 65 xor 32 = 97 and 255-97 = 158; then 158 xor 32 = 190 and 255-190 = 65.
            byt_In = Asc(Mid(s_InCd, I, 1)) Xor Asc(Mid(s_Key, J, 1))
            byt_In = 255 - byt_In
            s_OutCd = s_OutCd & Chr(byt_In)
            J = J + 1
        Next I

    End Sub

End Module
