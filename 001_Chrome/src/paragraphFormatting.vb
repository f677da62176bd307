''' <summary>
''' Turns paragraph text into text files in a fixed working-directory folder: encrypted, decrypted,
''' or rewritten by a chain of character-sequence substitutions. Each writing method numbers its
''' output by counting the files already in that folder and adding one. Files from any of these
''' methods therefore share one numbering sequence, and deleting a file lowers the count, so the
''' next write can reuse an existing name and overwrite it. The batch method reads the first line of
''' every file in the reading folder and passes it to the encryption method. That method writes
''' Base64 text, which the decryption method turns back into text given the same key.
''' removeSpecialCharacters works only on its argument and touches no file.
''' </summary>
Public Class ParagraphFormatting

    ''' <summary>
    ''' Both folder paths are relative, so they resolve against the process's current working
    ''' directory, not the executable's folder. They are declared without a type, so they are Object
    ''' and their members are bound at run time.
    ''' </summary>
    Private readingFolder = "Practice"
    Private writingFolder = "English Keyboard Learning Practice"
    ''' <summary>
    ''' Single-character strings that removeSpecialCharacters deletes; each character of the
    ''' paragraph is compared against this list.
    ''' </summary>
    Private specialSymbols As String() = {"?", "+", "%", "#", "*", "@", "&", "<", "=", ">", "[", "]"}
    ''' <summary>
    ''' Only the second character of this string is used, in removeSpecialCharacters, where each
    ''' occurrence becomes a colon.
    ''' </summary>
    Private specialSymbols1 As String = "तः"

    ''' <summary>
    ''' Handles each file in the reading folder in the order Directory.GetFiles returns them, which
    ''' is not guaranteed to be sorted. Only the first line is read and passed to passwordEncrypt
    ''' with the fixed key, which writes one Learning file per input. Later lines are ignored, and
    ''' the return value is always an empty string. An empty input file makes ReadLine return
    ''' Nothing, which Encoding.GetBytes rejects with an exception.
    ''' </summary>
    Public Function formatTextFileConvertedFromKrutidevToMangal() As String
        Dim count As Integer = 0
        Dim files As String()

        count = readingFolder.Length + 1

        files = IO.Directory.GetFiles(readingFolder)

        For Each fileName In files

            ' The reader is closed right after the first line, so the file is not held open while
            ' output is written.
            Dim streamRead As New IO.StreamReader(fileName)
            Dim paragraph As String = streamRead.ReadLine()
            streamRead.Close()

            passwordEncrypt(fileName, paragraph, "key")
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Converts the text to UTF-16 bytes, encrypts them with AES, returns the result as Base64 and
    ''' saves it as the next numbered Learning file. Key and IV both come from one
    ''' Rfc2898DeriveBytes stream over the key string: the first 32 bytes become the key and the
    ''' next 16 the IV. A given key string therefore always yields the same key and IV, and
    ''' passwordDecrypt must derive them in the same order.
    ''' </summary>
    Public Function passwordEncrypt(ByVal fileName As String, ByVal inText As String, ByVal key As String) As String
        ' The count is taken before anything is written and sets this output's number.
        Dim inBytes As Integer = IO.Directory.GetFiles(writingFolder).Length

        Dim plainTextBytes = System.Text.Encoding.Unicode.GetBytes(inText)
        Using encryptor As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            Dim pdb As New System.Security.Cryptography.Rfc2898DeriveBytes(key, New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0})
            encryptor.Key = pdb.GetBytes(32)
            encryptor.IV = pdb.GetBytes(16)
            Using ms As New System.IO.MemoryStream()
                Using cs As New System.Security.Cryptography.CryptoStream(ms, encryptor.CreateEncryptor(), System.Security.Cryptography.CryptoStreamMode.Write)
                    cs.Write(plainTextBytes, 0, plainTextBytes.Length)
                    ' Closing the CryptoStream flushes the final padded block into ms; reading ms
                    ' before this would miss that block.
                    cs.Close()
                End Using
                inText = Convert.ToBase64String(ms.ToArray())
            End Using
        End Using

        inBytes = inBytes + 1

        Dim mainFileName As String = "Learning"
        Dim tempInBytes As String = ""

        ' The number is the count plus one, padded to two digits: 3 existing files give
        ' Learning-04, 42 give Learning-43, and 120 give Learning-_121.
        If inBytes < 10 Then
            tempInBytes = mainFileName + "-0" + inBytes.ToString
        ElseIf inBytes < 100 Then
            tempInBytes = mainFileName + "-" + inBytes.ToString
        Else
            tempInBytes = mainFileName + "-_" + inBytes.ToString
        End If

        ' Base64 uses only ASCII characters, so writing it as ASCII loses nothing.
        IO.File.WriteAllText(writingFolder & "\" & tempInBytes & ".txt", inText, System.Text.Encoding.ASCII)

        Return inText
    End Function

    ''' <summary>
    ''' Reverses passwordEncrypt: it derives the same key and IV, decrypts the Base64 text back to
    ''' UTF-16 text, saves it as the next Para file and returns it. Invalid Base64 makes
    ''' FromBase64String throw. A wrong key or damaged ciphertext generally fails the padding check
    ''' when the stream is closed.
    ''' </summary>
    Public Function passwordDecrypt(ByVal fileName As String, ByVal cryptTxt As String, ByVal key As String) As String
        Dim inBytes As Integer = IO.Directory.GetFiles(writingFolder).Length

        ' Base64 never contains spaces, so each space is treated as a '+' that was changed in
        ' transit, such as by URL form decoding, and is restored before parsing.
        cryptTxt = cryptTxt.Replace(" ", "+")

        Dim cipherTextBytes = Convert.FromBase64String(cryptTxt)
        Using encryptor As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            Dim pdb As New System.Security.Cryptography.Rfc2898DeriveBytes(key, New Byte() {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0})
            encryptor.Key = pdb.GetBytes(32)
            encryptor.IV = pdb.GetBytes(16)
            Using ms As New System.IO.MemoryStream()
                Using cs As New System.Security.Cryptography.CryptoStream(ms, encryptor.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Write)
                    cs.Write(cipherTextBytes, 0, cipherTextBytes.Length)
                    cs.Close()
                End Using
                cryptTxt = System.Text.Encoding.Unicode.GetString(ms.ToArray())
            End Using
        End Using


        inBytes = inBytes + 1

        Dim tempInBytes As String = ""

        If inBytes < 10 Then
            tempInBytes = "Para-0" + inBytes.ToString
        ElseIf inBytes < 100 Then
            tempInBytes = "Para-" + inBytes.ToString
        Else
            tempInBytes = "Para-_" + inBytes.ToString
        End If

        ' The decrypted text is saved as UTF-16, unlike the ASCII Learning files, so non-ASCII
        ' characters are kept.
        IO.File.WriteAllText(writingFolder & "\" & tempInBytes & ".txt", cryptTxt, System.Text.Encoding.Unicode)

        Return cryptTxt
    End Function

    ''' <summary>
    ''' Runs a fixed sequence of substitution passes over para, then saves the result as the next
    ''' Para file and returns an empty string. Each pass rewrites every occurrence of one sequence
    ''' built from resource strings or literals. Each pass works on the previous pass's output, so a
    ''' pass can create or remove matches for a later one, and reordering passes changes the result.
    ''' </summary>
    Public Function removeUnnecessaryCharacters(ByVal para As String, ByVal fileName As String) As String
        Dim inBytes As Integer = IO.Directory.GetFiles(writingFolder).Length

        Dim tempPara As String = ""

        ' Every pass follows this pattern. findIndex starts at 1 and each search begins at
        ' findIndex + 1, so the first search starts at index 2 and characters 0 and 1 are never
        ' part of a match. Because data is then at least 2, data - 1 is always a valid index.
        ' After a hit the next search starts one past it, and the loop ends when IndexOf returns
        ' -1.
        Dim findIndex As Integer = 1
        While findIndex <> -1
            Dim data = para.IndexOf(" " + My.Resources.s, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                ' Substring(0, data - 1) plus para(data - 1) is simply the text before the match.
                ' The two characters at data and data + 1 are dropped and s is inserted, so a
                ' one-character s just loses its leading space. Example: a hit at data = 5 keeps
                ' characters 0 to 4, adds s, and continues from index 7.
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.s + para.Substring(data + 2, para.Length - (data + 2))
            End If

            ' tempPara is shared by all passes and, once set, always equals para at this check. On
            ' a miss, para is therefore reassigned to itself and stays unchanged.
            If tempPara <> "" Then
                para = tempPara
            End If
        End While


        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.k + " " + My.Resources.sC, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                ' Here the match itself is replaced rather than the character before it: the three
                ' characters from data onward give way to auoMatra.
                tempPara = para.Substring(0, data) + My.Resources.auoMatra + para.Substring(data + 3, para.Length - (data + 3))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            ' The four-character literal is replaced as a whole by daKeNeecheBindi followed by s.
            Dim data = para.IndexOf("ड े़", findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data) + My.Resources.daKeNeecheBindi + My.Resources.s + para.Substring(data + 4, para.Length - (data + 4))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While



        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(" " + My.Resources.sC, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.sC + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            ' Swaps two adjacent resources: a followed by w becomes w followed by a. The search
            ' then resumes at the moved a, so a travels past a whole run. For example, a w w
            ' becomes w a w, then w w a.
            Dim data = para.IndexOf(My.Resources.a + My.Resources.w, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data) + My.Resources.w + My.Resources.a + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.a + My.Resources.q, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data) + My.Resources.q + My.Resources.a + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(" " + My.Resources.w, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.w + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(" " + My.Resources.q, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.q + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(" " + My.Resources.a, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.a + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            ' From here, several passes merge a pair into one resource: k + s into ooMatra, k + wC
            ' into badaAaMeChand, badaAaa + s into ooo, badaAaa + sC into auo, and comma + s into
            ' aisaWalaA. Each of these passes consumes two characters from the match.
            Dim data = para.IndexOf(My.Resources.k + My.Resources.s, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.ooMatra + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            ' The three characters from the match (mC, a space and one literal character) become
            ' daKeNeecheBindi. The next pass does the same with leftAngular and dhaKeNeecheBindi.
            Dim data = para.IndexOf(My.Resources.mC + " ़", findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.daKeNeecheBindi + para.Substring(data + 3, para.Length - (data + 3))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.leftAngular + " ़", findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.dhaKeNeecheBindi + para.Substring(data + 3, para.Length - (data + 3))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            ' Moves a to the right of s; as in the earlier swap, a run of s after a ends with a
            ' after all of them. The pass at k does the same with k.
            Dim data = para.IndexOf(My.Resources.a + My.Resources.s, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.s + My.Resources.a + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.k + My.Resources.wC, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.badaAaMeChand + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.badaAaa + My.Resources.s, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.ooo + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.badaAaa + My.Resources.sC, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.auo + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(" " + My.Resources.z, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.z + para.Substring(data + 3, para.Length - (data + 3))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.plus + " " + My.Resources.k, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                ' plus, space and k are dropped with nothing inserted, so each match shortens the
                ' text by three characters.
                tempPara = para.Substring(0, data - 1) + para(data - 1) + para.Substring(data + 3, para.Length - (data + 3))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.rightCurly + " " + My.Resources.k, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                ' Five characters from the match are replaced by rightCurly followed by k.
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.rightCurly + My.Resources.k + para.Substring(data + 5, para.Length - (data + 5))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.a + My.Resources.k, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.k + My.Resources.a + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            Dim data = para.IndexOf(My.Resources.comma + My.Resources.s, findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data - 1) + para(data - 1) + My.Resources.aisaWalaA + para.Substring(data + 2, para.Length - (data + 2))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        findIndex = 1
        While findIndex <> -1
            ' Each occurrence of this one-character literal, from index 2 on, becomes the hash
            ' resource.
            Dim data = para.IndexOf("ः", findIndex + 1)
            findIndex = data

            If data <> -1 Then
                tempPara = para.Substring(0, data) + My.Resources.hash + para.Substring(data + 1, para.Length - (data + 1))
            End If

            If tempPara <> "" Then
                para = tempPara
            End If
        End While

        inBytes = inBytes + 1

        Dim tempInBytes As String = ""

        ' Uses the same Para numbering as passwordDecrypt, so both methods draw from one sequence
        ' in the writing folder.
        If inBytes < 10 Then
            tempInBytes = "Para-0" + inBytes.ToString
        ElseIf inBytes < 100 Then
            tempInBytes = "Para-" + inBytes.ToString
        Else
            tempInBytes = "Para-_" + inBytes.ToString
        End If


        IO.File.WriteAllText(writingFolder & "\" & tempInBytes & ".txt", para, System.Text.Encoding.Unicode)
        Return ""
    End Function

    ''' <summary>
    ''' Deletes each character listed in specialSymbols and turns the second character of
    ''' specialSymbols1 into a colon. Scanning from the end means a removal only shifts characters
    ''' already visited, so none is skipped. For "a?#b", index 2 removes '#' and index 1 removes
    ''' '?', giving "ab". An empty string gives endIndex -1, so the loop does not run.
    ''' </summary>
    Public Function removeSpecialCharacters(ByVal paragraph As String) As String
        Dim endIndex = paragraph.Length - 1

        For i As Integer = endIndex To 0 Step -1
            Try

                If i <= paragraph.Length - 1 Then
                    ' paragraph(i) is a Char, which widens to a one-character String for the
                    ' lookup in the string array.
                    If specialSymbols.Contains(paragraph(i)) Then
                        paragraph = paragraph.Substring(0, i) + paragraph.Substring(i + 1, paragraph.Length - (i + 1))
                    ElseIf paragraph(i) = specialSymbols1(1) Then
                        paragraph = paragraph.Substring(0, i) + ":" + paragraph.Substring(i + 1, paragraph.Length - (i + 1))
                    End If
                End If
            Catch ex As Exception

            End Try

        Next


        Return paragraph
    End Function


End Class
