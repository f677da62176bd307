' Converts each Latin key press into text in a Windows Forms text box by appending strings from
' the project resources. For many keys it also rewrites the last few characters already in the
' box, so that a value typed after f, or the prefix zC, ends up where the code places it. The box
' is kept in a field that convertIntoRemingtonKeyboard sets on every key press, and every editing
' helper reads and changes that field, so the helpers depend on that call having run first. A
' second group of plain string functions compares an expected word with a typed word and returns
' numeric codes for case, swap and punctuation differences. halfMistakeCalculation combines those
' codes, and someWordsOmmited uses them while scanning ahead in the expected text.
Imports System.Management
Public Class RemingtonKeyboardWindows10

    ''' <summary>
    ''' Box being edited. It is replaced on every convertIntoRemingtonKeyboard call, and every
    ''' editing helper below works on its Text through Select, SelectedText and AppendText. A helper
    ''' called before any conversion finds it Nothing, and the access fails; helpers that have a Try
    ''' absorb that.
    ''' </summary>
    Dim wrintingBox As TextBoxBase
    ''' <summary>
    ''' Devanagari consonants: 31 single letters followed by three conjuncts. chotiE_KiNautanki and
    ''' chotiE_KiNautankiAgain test one character of the box at a time against this array. It is
    ''' Public, so other code may read or replace it.
    ''' </summary>
    Public hindiCharacterArray As String() = New String() {"क", "ख", "ग", "घ", "च", "छ", "ज", "झ", "ट", "ठ", "ड", "ढ", "ण", "त", "थ", "द", "ध", "न", "प", "फ", "ब", "भ", "म", "य", "र", "ल", "व", "श", "ष", "स", "ह", "क्ष", "त्र", "ज्ञ"}
    ''' <summary>
    ''' Half-letter forms. The z, Z and k paths compare three-character slices of the box (Substring
    ''' with length 3) against these entries to recognise a half letter near the end of the text.
    ''' </summary>
    Dim hindiAadhaWordCharacterArray As String() = New String() {"क्‍", "ख्‍", "ग्‍", "घ्‍", "च्‍", "ज्‍", "ण्‍", "त्‍", "थ्‍", "ध्‍", "न्‍", "प्‍", "ब्‍", "भ्‍", "म्‍", "ल्‍", "व्‍", "श्‍", "ष्‍", "स्‍", "क्ष्‍"}
    ''' <summary>
    ''' Candidate marks for returnPunctuation, which checks them in this array's order, not in the
    ''' order they occur in a word.
    ''' </summary>
    Dim punctuationCharArray = New String() {",", ";", ":", ".", "!", "?", "'", "-", "_", "/", "\", "(", ")", "[", "]"}


    ''' <summary>
    ''' Dispatches on e.KeyChar through a chain of If blocks. Each matching block edits wtt and
    ''' returns at once, so at most one mapping runs per key. Where a block assigns a resource
    ''' string to e.KeyChar, VB's implicit String-to-Char conversion keeps only the first character.
    ''' Blocks such as A, s, S, f, h, k, z, Z, b and the digits leave e.KeyChar as typed. The return
    ''' value is always an empty string.
    ''' </summary>
    Function convertIntoRemingtonKeyboard(e As System.Windows.Forms.KeyPressEventArgs, wtt As TextBoxBase) As String

        ' Any exception from the index arithmetic below, for example a negative start when the box
        ' is shorter than a branch expects, is absorbed by the Catch. Edits made before the throw
        ' stay in the box.
        Try
            ' Stored in the shared field so that every helper called below edits this same box.
            wrintingBox = wtt
            ' If the box already ends with chandBindu, that mark is removed and added again after
            ' q, so chandBindu stays last. Otherwise q is simply appended.
            If e.KeyChar = "q" Then
                If wrintingBox.Text.EndsWith(My.Resources.Resources.chandBindu) Then 'ब्यूटी में से ब्यू  अलग करने परचैा है 
                    removeOneCharacter()
                    wrintingBox.AppendText(My.Resources.Resources.q & My.Resources.Resources.chandBindu)

                Else
                    wrintingBox.AppendText(My.Resources.Resources.q)
                End If

                e.KeyChar = My.Resources.Resources.q
                Return ""
            End If


            ' The capital letters and most punctuation keys go through chotiE_KiNautanki. It
            ' decides whether value is appended as is or the tail is rebuilt around a trailing f.
            If e.KeyChar = "Q" Then
                chotiE_KiNautanki((My.Resources.Resources.qC))
                e.KeyChar = My.Resources.Resources.qC
                Return ""
            End If

            If e.KeyChar = "w" Then
                ' Like q, but one more character is kept. The last two characters (the one before
                ' the mark, and the mark) are removed and rebuilt as that character, then w, then
                ' chandBindu. A box holding only the mark makes Substring start at -1, and the
                ' outer Catch absorbs that.
                If wrintingBox.Text.EndsWith(My.Resources.Resources.chandBindu) Then
                    Dim conso = wrintingBox.Text.Substring(wrintingBox.Text.Length - 2, 1)
                    wrintingBox.Select(wrintingBox.Text.Length - 2, 2)
                    wrintingBox.SelectedText = String.Empty
                    wrintingBox.AppendText(conso & My.Resources.Resources.w & My.Resources.Resources.chandBindu)
                Else
                    wrintingBox.AppendText(My.Resources.Resources.w)
                End If

                e.KeyChar = My.Resources.Resources.w
                Return ""
            End If

            ' There are three cases. When the text ends in k, the character before k is
            ' re-appended with badaAaMeChand. When it ends in badaAaa, that ending is swapped for
            ' asliBadaAaMeChand. Anything else just gets wC.
            If e.KeyChar = "W" Then

                If wrintingBox.Text.EndsWith(My.Resources.Resources.k) Then
                    wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                    Dim lastword = wrintingBox.SelectedText
                    If lastword.Contains(My.Resources.Resources.z) Then
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(lastword.Substring(0, lastword.Length - 1) & My.Resources.Resources.badaAaMeChand)
                    ElseIf wrintingBox.Text.Length >= 2 Then
                        Dim conso = wrintingBox.Text.Substring(wrintingBox.Text.Length - 2, 1)
                        wrintingBox.Select(wrintingBox.Text.Length - 2, 2)
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(conso & My.Resources.Resources.badaAaMeChand)
                    Else
                        wrintingBox.AppendText(My.Resources.Resources.wC)
                    End If
                ElseIf wrintingBox.Text.EndsWith(My.Resources.Resources.badaAaa) Then
                    wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                    wrintingBox.SelectedText = String.Empty
                    wrintingBox.AppendText(My.Resources.Resources.asliBadaAaMeChand)
                Else
                    wrintingBox.AppendText(My.Resources.Resources.wC)
                End If
                e.KeyChar = My.Resources.Resources.wC
                Return ""
            End If

            If e.KeyChar = "e" Then
                chotiE_KiNautanki((My.Resources.Resources.e))
                e.KeyChar = My.Resources.Resources.e
                Return ""
            End If

            If e.KeyChar = "E" Then
                chotiE_KiNautanki((My.Resources.Resources.eC))
                e.KeyChar = My.Resources.Resources.eC
                Return ""
            End If

            If e.KeyChar = "r" Then
                chotiE_KiNautanki((My.Resources.Resources.r))
                e.KeyChar = My.Resources.Resources.r
                Return ""
            End If

            If e.KeyChar = "R" Then
                chotiE_KiNautanki((My.Resources.Resources.rC))
                e.KeyChar = My.Resources.Resources.rC
                Return ""
            End If


            If e.KeyChar = "t" Then
                chotiE_KiNautanki((My.Resources.Resources.t))
                e.KeyChar = My.Resources.Resources.t
                Return ""
            End If


            If e.KeyChar = "T" Then
                chotiE_KiNautanki((My.Resources.Resources.tC))
                e.KeyChar = My.Resources.Resources.tC
                Return ""
            End If

            If e.KeyChar = "y" Then
                chotiE_KiNautanki((My.Resources.Resources.y))
                e.KeyChar = My.Resources.Resources.y
                Return ""
            End If

            If e.KeyChar = "Y" Then
                chotiE_KiNautanki((My.Resources.Resources.yC))
                e.KeyChar = My.Resources.Resources.yC
                Return ""
            End If

            If e.KeyChar = "u" Then
                chotiE_KiNautanki((My.Resources.Resources.u))
                e.KeyChar = My.Resources.Resources.u
                Return ""
            End If

            If e.KeyChar = "U" Then
                chotiE_KiNautanki((My.Resources.Resources.uC))
                e.KeyChar = My.Resources.Resources.uC
                Return ""
            End If


            If e.KeyChar = "i" Then
                chotiE_KiNautanki((My.Resources.Resources.i))
                e.KeyChar = My.Resources.Resources.i
                Return ""
            End If


            If e.KeyChar = "I" Then
                chotiE_KiNautanki((My.Resources.Resources.iC))
                e.KeyChar = My.Resources.Resources.iC
                Return ""
            End If

            ' Here e.KeyChar is set before the helper call rather than after it. The helper never
            ' reads e, so the order does not change what lands in the box.
            If e.KeyChar = "o" Then
                e.KeyChar = My.Resources.Resources.o
                chotiE_KiNautanki((My.Resources.Resources.o))
                Return ""
            End If


            If e.KeyChar = "O" Then
                chotiE_KiNautanki((My.Resources.Resources.oC))
                e.KeyChar = My.Resources.Resources.oC
                Return ""
            End If

            If e.KeyChar = "p" Then
                e.KeyChar = My.Resources.Resources.p
                chotiE_KiNautanki((My.Resources.Resources.p))
                Return ""
            End If

            If e.KeyChar = "P" Then
                chotiE_KiNautanki((My.Resources.Resources.pC))
                e.KeyChar = My.Resources.Resources.pC
                Return ""
            End If
            ' Rebuilds chandBindu combinations. A trailing badaAaMeChand is split into the
            ' character before it, k and chandBindu. A trailing comma plus wC keeps the comma and
            ' swaps wC for chandBindu. A trailing wC alone is swapped for chandBindu. The comma
            ' test must come before the bare wC test, because any text ending in comma & wC also
            ' ends in wC.
            If e.KeyChar = "a" Then
                If wrintingBox.Text.EndsWith(My.Resources.Resources.badaAaMeChand) Then
                    If wrintingBox.Text.Length >= 2 Then
                        ' The last two characters are selected, and only the first of them is kept
                        ' before k and chandBindu are appended.
                        wrintingBox.Select(wrintingBox.Text.Length - 2, 2)
                        Dim lastThreeCharacter = wrintingBox.SelectedText
                        Dim lastTwoCharacter = lastThreeCharacter.Substring(0, lastThreeCharacter.Length - 1)
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(lastTwoCharacter & My.Resources.Resources.k & My.Resources.Resources.chandBindu)
                    Else
                        wrintingBox.AppendText(My.Resources.Resources.a)
                    End If

                ElseIf wrintingBox.Text.EndsWith(My.Resources.Resources.comma & My.Resources.Resources.wC) Then
                    removeOneCharacter()
                    wrintingBox.AppendText(My.Resources.Resources.chandBindu)
                ElseIf wrintingBox.Text.EndsWith(My.Resources.Resources.wC) Then
                    If wrintingBox.Text.Length >= 3 Then
                        ' Keeps the two characters before the last one, deletes all three and
                        ' re-appends the two with chandBindu, which amounts to replacing the last
                        ' character. With fewer than three characters, a is appended instead.
                        Dim secondBeforeCharacter As String = wrintingBox.Text.Substring(wrintingBox.Text.Length - 3, 2)
                        wrintingBox.Select(wrintingBox.Text.Length - 3, 3)
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(secondBeforeCharacter & My.Resources.Resources.chandBindu)
                    Else
                        wrintingBox.AppendText(My.Resources.Resources.a)
                    End If

                Else
                    wrintingBox.AppendText(My.Resources.Resources.a)
                End If
                e.KeyChar = My.Resources.Resources.a
                Return ""
            End If

            If e.KeyChar = "A" Then
                wrintingBox.AppendText(My.Resources.Resources.aC)
                Return ""
            End If

            ' Rewrites instead of appending when the box ends in k, badaAaa or comma: k becomes
            ' ooMatra, badaAaa becomes ooo and comma becomes aisaWalaA. Any other ending gets s.
            If e.KeyChar = "s" Then
                If wrintingBox.Text.EndsWith(My.Resources.Resources.k) Then
                    If wrintingBox.Text.Length >= 2 Then
                        Dim againSeondWord = wrintingBox.Text.Substring(wrintingBox.Text.Length - 2, 1)
                        ' Only the last character is selected and deleted. Every branch below then
                        ' appends that selection minus its last character, which is empty for a
                        ' one-character selection, followed by ooMatra. The net effect is that the
                        ' final character is replaced by ooMatra.
                        wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                        Dim lastword = wrintingBox.SelectedText
                        wrintingBox.SelectedText = String.Empty
                        If lastword.Length >= 5 Then
                            ' ksAudo 
                            Dim lastWordMai2MatraForSelectedWordNY = lastword.Substring(0, lastword.Length - 1)
                            wrintingBox.AppendText(lastWordMai2MatraForSelectedWordNY & My.Resources.Resources.ooMatra)
                        ElseIf lastword.Contains(My.Resources.Resources.badaDaMeBindi) Or lastword.Contains(My.Resources.Resources.badaDhaMeBindi) Then
                            wrintingBox.AppendText(lastword.Substring(0, lastword.Length - 1) & My.Resources.Resources.ooMatra)
                        ElseIf lastword.Contains(My.Resources.Resources.z) Then
                            wrintingBox.AppendText(lastword.Substring(0, lastword.Length - 1) & My.Resources.Resources.ooMatra)
                        Else
                            wrintingBox.AppendText(lastword.Substring(0, lastword.Length - 1) & My.Resources.Resources.ooMatra)
                        End If
                    Else
                        wrintingBox.AppendText(My.Resources.Resources.s)
                    End If
                ElseIf wrintingBox.Text.EndsWith(My.Resources.Resources.badaAaa) Then
                    removeOneCharacter()
                    wrintingBox.AppendText(My.Resources.Resources.ooo)
                ElseIf wrintingBox.Text.EndsWith(My.Resources.Resources.comma) Then
                    'aiy jaisa A
                    removeOneCharacter()
                    wrintingBox.AppendText(My.Resources.Resources.aisaWalaA)
                Else
                    wrintingBox.AppendText(My.Resources.Resources.s)
                End If
                Return ""
            End If

            ' Mirror of the s block, using auoMatra and auo in place of ooMatra and ooo. There is
            ' no comma case here, so a trailing comma just gets sC appended.
            If e.KeyChar = "S" Then
                If wrintingBox.Text.EndsWith(My.Resources.Resources.k) Then
                    If wrintingBox.Text.Length >= 2 Then
                        Dim againSeondWord = wrintingBox.Text.Substring(wrintingBox.Text.Length - 2, 1)
                        wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                        Dim lastword = wrintingBox.SelectedText
                        wrintingBox.SelectedText = String.Empty
                        If lastword.Length >= 5 Then
                            'ksAaaao
                            Dim abodByAudoMatra = lastword.Substring(0, lastword.Length - 1)
                            wrintingBox.AppendText(abodByAudoMatra & My.Resources.Resources.auoMatra)
                        ElseIf lastword.Contains(My.Resources.Resources.badaDaMeBindi) Or lastword.Contains(My.Resources.Resources.badaDhaMeBindi) Then
                            wrintingBox.AppendText(lastword.Substring(0, lastword.Length - 1) & My.Resources.Resources.auoMatra)
                        ElseIf lastword.Contains(My.Resources.Resources.z) Then
                            wrintingBox.AppendText(lastword.Substring(0, lastword.Length - 1) & My.Resources.Resources.auoMatra)
                        Else
                            wrintingBox.AppendText(lastword.Substring(0, lastword.Length - 1) & My.Resources.Resources.auoMatra)
                        End If

                    Else
                        wrintingBox.AppendText(My.Resources.Resources.sC)
                    End If
                ElseIf wrintingBox.Text.EndsWith(My.Resources.Resources.badaAaa) Then
                    removeOneCharacter()
                    wrintingBox.AppendText(My.Resources.Resources.auo)
                Else
                    wrintingBox.AppendText(My.Resources.Resources.sC)
                End If
                Return ""

            End If

            If e.KeyChar = "d" Then
                e.KeyChar = My.Resources.Resources.d
                chotiE_KiNautanki((My.Resources.Resources.d))
                Return ""
            End If

            If e.KeyChar = "D" Then
                chotiE_KiNautanki((My.Resources.Resources.dC))
                e.KeyChar = My.Resources.Resources.dC
                Return ""
            End If

            ' f is appended with no reordering. The helpers later look for a trailing f, or its
            ' first character, to decide how the next key is placed.
            If e.KeyChar = "f" Then
                wrintingBox.AppendText(My.Resources.Resources.f)
                Return ""
            End If

            If e.KeyChar = "F" Then
                e.KeyChar = My.Resources.Resources.fC
                chotiE_KiNautanki((My.Resources.Resources.fC))
                Return ""
            End If


            If e.KeyChar = "g" Then
                e.KeyChar = My.Resources.Resources.g
                chotiE_KiNautanki((My.Resources.Resources.g))
                Return ""
            End If


            If e.KeyChar = "G" Then
                e.KeyChar = My.Resources.Resources.gC
                chotiE_KiNautanki((My.Resources.Resources.gC))
                Return ""
            End If
            If e.KeyChar = "h" Then
                wrintingBox.AppendText(My.Resources.Resources.h)
                Return ""
            End If
            If e.KeyChar = "H" Then
                e.KeyChar = My.Resources.Resources.hC
                chotiE_KiNautanki((My.Resources.Resources.hC))
                Return ""
            End If
            If e.KeyChar = "j" Then
                e.KeyChar = My.Resources.Resources.j
                chotiE_KiNautanki((My.Resources.Resources.j))
                Return ""
            End If
            If e.KeyChar = "J" Then
                chotiE_KiNautanki((My.Resources.Resources.jC))
                e.KeyChar = My.Resources.Resources.jC
                Return ""
            End If
            ' k is the only key routed to chotiE_KiNautankiAgain. That helper can merge k with a
            ' preceding half letter, or turn a trailing v into badaAaa, instead of appending.
            If e.KeyChar = "k" Then
                chotiE_KiNautankiAgain((My.Resources.Resources.k))
                Return ""
            End If
            If e.KeyChar = "K" Then
                e.KeyChar = My.Resources.Resources.kC
                chotiE_KiNautanki((My.Resources.Resources.kC))
                Return ""
            End If


            If e.KeyChar = "l" Then
                e.KeyChar = My.Resources.Resources.l
                chotiE_KiNautanki((My.Resources.Resources.l))
                Return ""
            End If

            If e.KeyChar = "L" Then
                e.KeyChar = My.Resources.Resources.lC
                chotiE_KiNautanki((My.Resources.Resources.lC))
                Return ""
            End If

            ' Acts only when the last character equals the first character of f. In every other
            ' case, including an empty box, z is simply appended. The Length < 1 guard keeps
            ' Substring from receiving a start of -1.
            If e.KeyChar = "z" Then

                If Not wrintingBox.Text.Length < 1 Then
                    If wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.f.Substring(0, 1) Then
                        ' Five characters are needed because the half-letter test reads the three
                        ' characters starting five from the end.
                        If Not wrintingBox.Text.Length < 5 Then
                            If hindiAadhaWordCharacterArray.Contains(wrintingBox.Text.Substring(wrintingBox.Text.Length - 5, 3)) Then
                                'जैसे क्त्रि में अगर कोई और रामं जुड़ता है तो क्त् होना तय है
                                Dim halfLetterAndConsonant = wrintingBox.Text.Substring(wrintingBox.Text.Length - 5, 4)
                                Dim removezphikar As String = halfLetterAndConsonant & My.Resources.Resources.z & My.Resources.Resources.f
                                Dim converdVversion = removezphikar.Substring(0, removezphikar.Length - 1)
                                wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                                wrintingBox.SelectedText = String.Empty
                                wrintingBox.AppendText(converdVversion)
                            Else
                                ' Without a half letter, only the character just before the mark
                                ' is used. The mark is deleted, and that character, z, and f
                                ' without its final character are appended. A box holding only the
                                ' mark throws on Substring, and the outer Catch absorbs it.
                                Dim conso As String = wrintingBox.Text.Substring(wrintingBox.Text.Length - 2, 1)
                                Dim removezphikar As String = conso & My.Resources.Resources.z & My.Resources.Resources.f
                                Dim converdVversion = removezphikar.Substring(0, removezphikar.Length - 1)
                                wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                                wrintingBox.SelectedText = String.Empty
                                wrintingBox.AppendText(converdVversion)
                            End If

                        Else
                            Dim conso As String = wrintingBox.Text.Substring(wrintingBox.Text.Length - 2, 1)
                            Dim removezphikar As String = conso & My.Resources.Resources.z & My.Resources.Resources.f
                            Dim converdVversion = removezphikar.Substring(0, removezphikar.Length - 1)
                            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                            wrintingBox.SelectedText = String.Empty
                            wrintingBox.AppendText(converdVversion)
                        End If

                    Else
                        wrintingBox.AppendText(My.Resources.Resources.z)
                    End If

                Else
                    wrintingBox.AppendText(My.Resources.Resources.z)
                End If
                Return ""
            End If


            ' Places zC ahead of what ends the box. The first arm needs at least four characters
            ' because its half-letter test reads the three characters starting four from the end.
            ' The shorter arm repeats every case except that one. The endings are tested in order,
            ' so the first match wins.
            If e.KeyChar = "Z" Then
                If Not (wrintingBox.Text.Length < 4) Then
                    ' For a trailing k, the two-character tail is removed and rebuilt as zC, then
                    ' the character before k, then k. zC therefore lands before that character,
                    ' not before k.
                    If wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.k Then
                        wrintingBox.Select(wrintingBox.Text.Length - 2, 2)
                        Dim conso = wrintingBox.SelectedText
                        Dim removelastSoundthenZadaAudHalanttaReplce = conso.Substring(0, conso.Length - 1)
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(My.Resources.Resources.zC & removelastSoundthenZadaAudHalanttaReplce & My.Resources.Resources.k)
                    ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.h Then
                        ' A trailing h, or a trailing first character of f, is handed to
                        ' badiE_MeRaKiMatra or chotiE_MeRaKiMatra.
                        badiE_MeRaKiMatra()
                    ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.f.Substring(0, 1) Then
                        chotiE_MeRaKiMatra()

                    ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.s Then
                        ' For s, ooMatra, q and w, the selection is one character, so its
                        ' Substring(0, Length - 1) is empty. The text appended is zC followed by
                        ' that same resource, which puts zC in front of the last character.
                        wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                        Dim conso = wrintingBox.SelectedText
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(My.Resources.Resources.zC & conso.Substring(0, conso.Length - 1) & My.Resources.Resources.s)
                    ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.b Then
                        ' A trailing b is turned into badiE rather than getting zC.
                        removeOneCharacter()
                        wrintingBox.AppendText(My.Resources.Resources.badiE)
                    ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.ooMatra Then
                        wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                        Dim conso = wrintingBox.SelectedText
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(My.Resources.Resources.zC & conso.Substring(0, conso.Length - 1) & My.Resources.Resources.ooMatra)

                    ElseIf hindiAadhaWordCharacterArray.Contains(wrintingBox.Text.Substring(wrintingBox.Text.Length - 4, 3)) Then
                        wrintingBox.Select(wrintingBox.Text.Length - 4, 4)
                        Dim conso = wrintingBox.SelectedText
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(My.Resources.Resources.zC & conso.Substring(0, 3) & conso.Substring(3, 1))
                    ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.q Then
                        wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                        Dim conso = wrintingBox.SelectedText
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(My.Resources.Resources.zC & conso.Substring(0, conso.Length - 1) & My.Resources.Resources.q)

                    ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.w Then
                        wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                        Dim conso = wrintingBox.SelectedText
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(My.Resources.Resources.zC & conso.Substring(0, conso.Length - 1) & My.Resources.Resources.w)
                    Else
                        ' Default case: zC goes in front of whatever the last character is.
                        Dim conso = wrintingBox.Text.Substring(wrintingBox.Text.Length - 1)
                        wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(My.Resources.Resources.zC & conso)
                    End If

                Else
                    ' With fewer than four characters, the same endings are handled except the
                    ' half letter. An empty box just receives zC.
                    If Not wrintingBox.Text.Length < 1 Then
                        If wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.k Then
                            If wrintingBox.Text.Length >= 2 Then
                                Dim conso = wrintingBox.Text.Substring(wrintingBox.Text.Length - 2, 1)
                                wrintingBox.Select(wrintingBox.Text.Length - 2, 2)
                                wrintingBox.SelectedText = String.Empty
                                wrintingBox.AppendText(My.Resources.Resources.zC & conso & My.Resources.Resources.k)
                            Else
                                wrintingBox.AppendText(My.Resources.Resources.zC)
                            End If
                        ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.h Then
                            badiE_MeRaKiMatra()
                        ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.f.Substring(0, 1) Then
                            chotiE_MeRaKiMatra()
                        ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.s Then
                            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                            Dim conso = wrintingBox.SelectedText
                            wrintingBox.SelectedText = String.Empty
                            wrintingBox.AppendText(My.Resources.Resources.zC & conso.Substring(0, conso.Length - 1) & My.Resources.Resources.s)
                        ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.b Then
                            removeOneCharacter()
                            wrintingBox.AppendText(My.Resources.Resources.badiE)
                        ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.ooMatra Then
                            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                            Dim conso = wrintingBox.SelectedText
                            wrintingBox.SelectedText = String.Empty
                            wrintingBox.AppendText(My.Resources.Resources.zC & conso.Substring(0, conso.Length - 1) & My.Resources.Resources.ooMatra)
                        ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.q Then
                            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                            Dim conso = wrintingBox.SelectedText
                            wrintingBox.SelectedText = String.Empty
                            wrintingBox.AppendText(My.Resources.Resources.zC & conso.Substring(0, conso.Length - 1) & My.Resources.Resources.q)

                        ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.w Then
                            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                            Dim conso = wrintingBox.SelectedText
                            wrintingBox.SelectedText = String.Empty
                            wrintingBox.AppendText(My.Resources.Resources.zC & conso.Substring(0, conso.Length - 1) & My.Resources.Resources.w)
                        Else
                            Dim conso = wrintingBox.Text.Substring(wrintingBox.Text.Length - 1)
                            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                            wrintingBox.SelectedText = String.Empty
                            wrintingBox.AppendText(My.Resources.Resources.zC & conso)
                        End If
                    Else
                        wrintingBox.AppendText(My.Resources.Resources.zC)
                    End If

                End If
                Return ""
            End If

            If e.KeyChar = "x" Then
                e.KeyChar = My.Resources.Resources.x
                chotiE_KiNautanki((My.Resources.Resources.x))
                Return ""
            End If

            If e.KeyChar = "X" Then
                e.KeyChar = My.Resources.Resources.xC
                chotiE_KiNautanki((My.Resources.Resources.xC))
                Return ""
            End If

            If e.KeyChar = "c" Then
                e.KeyChar = My.Resources.Resources.c
                chotiE_KiNautanki((My.Resources.Resources.c))
                Return ""
            End If


            If e.KeyChar = "C" Then
                e.KeyChar = My.Resources.Resources.cC
                chotiE_KiNautanki((My.Resources.Resources.cC))
                Return ""
            End If

            If e.KeyChar = "v" Then
                e.KeyChar = My.Resources.Resources.v
                chotiE_KiNautanki((My.Resources.Resources.v))
                Return ""
            End If

            If e.KeyChar = "V" Then
                e.KeyChar = My.Resources.Resources.vC
                chotiE_KiNautanki((My.Resources.Resources.vC))
                Return ""
            End If
            If e.KeyChar = "b" Then
                wrintingBox.AppendText(My.Resources.Resources.b)
                Return ""
            End If

            If e.KeyChar = "B" Then
                e.KeyChar = My.Resources.Resources.bC
                chotiE_KiNautanki((My.Resources.Resources.bC))
                Return ""
            End If

            If e.KeyChar = "n" Then
                e.KeyChar = My.Resources.Resources.n
                chotiE_KiNautanki((My.Resources.Resources.n))
                Return ""
            End If

            If e.KeyChar = "N" Then
                e.KeyChar = My.Resources.Resources.nC
                chotiE_KiNautanki((My.Resources.Resources.nC))
                Return ""
            End If

            If e.KeyChar = "m" Then
                e.KeyChar = My.Resources.Resources.m
                chotiE_KiNautanki((My.Resources.Resources.m))
                Return ""
            End If

            If e.KeyChar = "M" Then
                e.KeyChar = My.Resources.Resources.mC
                chotiE_KiNautanki((My.Resources.Resources.mC))
                Return ""
            End If
            ' ` and ~ set e.KeyChar and append directly, without the tail handling of
            ' chotiE_KiNautanki.
            If e.KeyChar = "`" Then
                e.KeyChar = My.Resources.Resources.NeecheBindi
                wrintingBox.AppendText(My.Resources.Resources.NeecheBindi)
                Return ""
            End If
            If e.KeyChar = "~" Then
                e.KeyChar = My.Resources.Resources.dhya
                wrintingBox.AppendText(My.Resources.Resources.dhya)
                Return ""
            End If
            ' Digits and most shifted symbols append their resource at once. Only *, (, ), [, {,
            ' }, ;, :, both quotes, comma, <, ., >, / and ? go through chotiE_KiNautanki.
            If e.KeyChar = "1" Then
                wrintingBox.AppendText(My.Resources.Resources.one)
                Return ""
            End If
            If e.KeyChar = "!" Then
                wrintingBox.AppendText(My.Resources.Resources.exclamation)
                Return ""
            End If
            If e.KeyChar = "2" Then
                wrintingBox.AppendText(My.Resources.Resources.two)
                Return ""
            End If
            If e.KeyChar = "@" Then
                wrintingBox.AppendText(My.Resources.Resources.atTheRate)
                Return ""
            End If

            If e.KeyChar = "3" Then
                wrintingBox.AppendText(My.Resources.Resources.three)
                Return ""
            End If
            If e.KeyChar = "#" Then
                wrintingBox.AppendText(My.Resources.Resources.hash)
                Return ""
            End If
            If e.KeyChar = "4" Then
                wrintingBox.AppendText(My.Resources.Resources.four)
                Return ""
            End If
            If e.KeyChar = "$" Then
                wrintingBox.AppendText(My.Resources.Resources.dollor)
                Return ""
            End If
            If e.KeyChar = "5" Then
                wrintingBox.AppendText(My.Resources.Resources.five)
                Return ""
            End If
            If e.KeyChar = "%" Then
                wrintingBox.AppendText(My.Resources.Resources.percentage)
                Return ""
            End If
            If e.KeyChar = "6" Then
                wrintingBox.AppendText(My.Resources.Resources.six)
                Return ""
            End If
            If e.KeyChar = "^" Then
                wrintingBox.AppendText(My.Resources.Resources.caret)
                Return ""
            End If
            If e.KeyChar = "7" Then
                wrintingBox.AppendText(My.Resources.Resources.seven)
                Return ""
            End If
            If e.KeyChar = "&" Then
                wrintingBox.AppendText(My.Resources.Resources.ampersand)
                Return ""
            End If
            If e.KeyChar = "8" Then
                wrintingBox.AppendText(My.Resources.Resources.eight)
                Return ""
            End If
            If e.KeyChar = "*" Then
                e.KeyChar = My.Resources.Resources.star
                chotiE_KiNautanki((My.Resources.Resources.star))
                Return ""
            End If
            If e.KeyChar = "9" Then
                wrintingBox.AppendText(My.Resources.Resources.nine)
                Return ""
            End If
            If e.KeyChar = "(" Then
                e.KeyChar = My.Resources.Resources.leftParenthesis
                chotiE_KiNautanki((My.Resources.Resources.leftParenthesis))
                Return ""
            End If
            If e.KeyChar = "0" Then
                wrintingBox.AppendText(My.Resources.Resources.zero)
                Return ""
            End If
            If e.KeyChar = ")" Then
                chotiE_KiNautanki((My.Resources.Resources.rightParenthesis))
                e.KeyChar = My.Resources.Resources.rightParenthesis
                Return ""
            End If
            If e.KeyChar = "-" Then
                wrintingBox.AppendText(My.Resources.Resources.hyphen)
                Return ""
            End If
            If e.KeyChar = "_" Then
                wrintingBox.AppendText(My.Resources.Resources.underscore)
                Return ""
            End If
            If e.KeyChar = "=" Then
                wrintingBox.AppendText(My.Resources.Resources.equalsTo)
                Return ""
            End If
            If e.KeyChar = "+" Then
                wrintingBox.AppendText(My.Resources.Resources.plus)
                Return ""
            End If

            If e.KeyChar = "[" Then
                chotiE_KiNautanki((My.Resources.Resources.leftSquare))
                e.KeyChar = My.Resources.Resources.leftSquare
                Return ""
            End If
            If e.KeyChar = "{" Then
                chotiE_KiNautanki((My.Resources.Resources.leftCurly))
                e.KeyChar = My.Resources.Resources.leftCurly
                Return ""
            End If
            If e.KeyChar = "]" Then
                wrintingBox.AppendText(My.Resources.Resources.rightSquare)
                Return ""
            End If
            If e.KeyChar = "}" Then
                chotiE_KiNautanki((My.Resources.Resources.rightCurly))
                e.KeyChar = My.Resources.Resources.rightCurly
                Return ""
            End If
            If e.KeyChar = "\" Then
                wrintingBox.AppendText(My.Resources.Resources.forwardSlash)
                Return ""
            End If
            If e.KeyChar = "|" Then
                wrintingBox.AppendText(My.Resources.Resources.verticalLine)
                Return ""
            End If
            If e.KeyChar = ";" Then
                chotiE_KiNautanki((My.Resources.Resources.semicolon))
                e.KeyChar = My.Resources.Resources.semicolon
                Return ""
            End If
            If e.KeyChar = ":" Then
                chotiE_KiNautanki((My.Resources.Resources.colon))
                e.KeyChar = My.Resources.Resources.colon
                Return ""
            End If

            If e.KeyChar = "'" Then
                chotiE_KiNautanki((My.Resources.Resources.singlequote))
                e.KeyChar = My.Resources.Resources.singlequote
                Return ""
            End If

            If e.KeyChar = """" Then
                chotiE_KiNautanki((My.Resources.Resources.doublequote))
                e.KeyChar = My.Resources.Resources.doublequote
                Return ""
            End If
            If e.KeyChar = "," Then
                chotiE_KiNautanki((My.Resources.Resources.comma))
                e.KeyChar = My.Resources.Resources.comma
                Return ""
            End If
            If e.KeyChar = "<" Then
                chotiE_KiNautanki((My.Resources.Resources.leftAngular))
                e.KeyChar = My.Resources.Resources.leftAngular
                Return ""
            End If
            If e.KeyChar = "." Then
                chotiE_KiNautanki((My.Resources.Resources.point))
                e.KeyChar = My.Resources.Resources.point
                Return ""
            End If
            If e.KeyChar = ">" Then
                chotiE_KiNautanki((My.Resources.Resources.rightAngular))
                e.KeyChar = My.Resources.Resources.rightAngular
                Return ""
            End If
            If e.KeyChar = "/" Then
                chotiE_KiNautanki((My.Resources.Resources.backSlash))
                e.KeyChar = My.Resources.Resources.backSlash
                Return ""
            End If
            If e.KeyChar = "?" Then
                chotiE_KiNautanki((My.Resources.Resources.questionMark))
                e.KeyChar = My.Resources.Resources.questionMark
                Return ""
            End If

            ' A key with no block reaches here. The box is unchanged and e.KeyChar keeps the typed
            ' character.
            Return ""

        Catch
            Return ""
        End Try

        Return ""

    End Function


    ''' <summary>
    ''' Appends value to the shared box, or rebuilds the tail when the box ends in f. In VB, And
    ''' binds tighter than Or, so the first condition reads: the text ends in value &amp; f, or it
    ''' ends in f with a listed consonant two places from the end. Neither operator short-circuits,
    ''' so every operand is evaluated; the Length &gt; 1 guard keeps Text(Length - 2) in range.
    ''' Every path returns value unchanged, and every shown caller discards that result.
    ''' </summary>
    Function chotiE_KiNautanki(value As String) As String
        Try
            If wrintingBox.Text.Length > 1 Then

                If wrintingBox.Text.EndsWith(value & My.Resources.Resources.f) Or wrintingBox.Text.EndsWith(My.Resources.Resources.f) And hindiCharacterArray.Contains(wrintingBox.Text(wrintingBox.Text.Length - 2)) Then
                    wrintingBox.Select(wrintingBox.Text.Length - 2, 2)
                    Dim conso = wrintingBox.SelectedText
                    Dim removeLastTwoWordAndAddM = conso.Substring(0, conso.Length - 2)
                    If removeLastTwoWordAndAddM.Length = 4 Then


                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(removeLastTwoWordAndAddM & value & My.Resources.Resources.f.Substring(0, 1))
                    ElseIf conso = value & My.Resources.Resources.f Then

                        wrintingBox.SelectedText = String.Empty
                        Dim removeLastTwoWordAndAddM1 = conso(0) & value & My.Resources.Resources.f
                        wrintingBox.AppendText(removeLastTwoWordAndAddM1.Substring(0, removeLastTwoWordAndAddM1.Length - 1))
                    Else

                        ' Otherwise the two characters stay in the box and value is appended after
                        ' them.
                        wrintingBox.AppendText(value)
                    End If

                ElseIf wrintingBox.Text.EndsWith(My.Resources.Resources.f) Then
                    wrintingBox.Select(wrintingBox.Text.Length - 2, 2)
                    Dim conso As Char = wrintingBox.SelectedText()(0)
                    ' When the selected pair begins with the first character of f, the pair is
                    ' replaced by value followed by f.
                    If conso = My.Resources.Resources.f(0) Then
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(value & My.Resources.Resources.f)
                    ElseIf wrintingBox.SelectedText.Length = 3 Then 'jo ki cZ ho to na kre end mae
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(conso & value & My.Resources.Resources.f)
                    ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.mangalSpace(2) And wrintingBox.SelectedText.Substring(1, 2) <> My.Resources.Resources.z Then 'sunamzAyen  in expection
                        Dim lastFiveOrCharacter = wrintingBox.SelectedText.Substring(0, 4)
                        wrintingBox.SelectedText = String.Empty
                        If lastFiveOrCharacter.Substring(0, lastFiveOrCharacter.Length - 2) = My.Resources.Resources.zC Then
                            wrintingBox.AppendText(lastFiveOrCharacter.Substring(0, lastFiveOrCharacter.Length - 1) & value & My.Resources.Resources.f)
                        Else
                            If lastFiveOrCharacter.Contains(My.Resources.Resources.f) Then
                                lastFiveOrCharacter = lastFiveOrCharacter.Substring(0, lastFiveOrCharacter.Length - 2)
                            End If
                            If lastFiveOrCharacter.Contains(My.Resources.Resources.ksha) Then
                                lastFiveOrCharacter = lastFiveOrCharacter.Substring(0, lastFiveOrCharacter.Length - 1)
                            End If
                            wrintingBox.AppendText(lastFiveOrCharacter & value & My.Resources.Resources.f)
                        End If
                    Else

                        Dim conso1 As String = wrintingBox.SelectedText()
                        wrintingBox.SelectedText = String.Empty
                        wrintingBox.AppendText(conso1.Substring(0, 3) & value & My.Resources.Resources.f)
                    End If
                    ' Shared finishing step of this branch: the last character of what was just
                    ' appended is deleted.
                    wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                    wrintingBox.SelectedText = String.Empty


                ElseIf wrintingBox.Text.EndsWith(My.Resources.Resources.m) And value = My.Resources.Resources.qC Then
                    wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                    wrintingBox.SelectedText = String.Empty
                    wrintingBox.AppendText(My.Resources.Resources.badaOu)
                Else
                    wrintingBox.AppendText(value)
                End If
            Else
                ' Boxes of zero or one character skip the f handling entirely, and only the m plus
                ' qC pair is rewritten.
                If wrintingBox.Text.EndsWith(My.Resources.Resources.m) And value = My.Resources.Resources.qC Then
                    wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                    wrintingBox.SelectedText = String.Empty
                    wrintingBox.AppendText(My.Resources.Resources.badaOu)
                Else
                    wrintingBox.AppendText(value)
                End If

            End If
            Return value
        Catch
            Return value
        End Try
        Return value
    End Function

    ''' <summary>
    ''' Handles the k key, with the tests chosen by how much text is available. Four or more
    ''' characters allow the f test plus the half-letter and v tests; exactly three allow the
    ''' half-letter and v tests; one or two allow only the v test. An empty box just gets value. A
    ''' half letter before k goes to badaAaKiMatraJodo, which does not append value. A trailing v is
    ''' swapped for badaAaa.
    ''' </summary>
    Function chotiE_KiNautankiAgain(value As String) As String
        Try

            If Not wrintingBox.Text.Length < 4 Then


                ' Case: f at the end, a listed consonant four places back and none two places
                ' back. The four-character tail is removed and rebuilt around that consonant and
                ' f, and the final character is then deleted.
                If wrintingBox.Text.EndsWith(My.Resources.Resources.f) And hindiCharacterArray.Contains(wrintingBox.Text(wrintingBox.Text.Length - 4)) And Not hindiCharacterArray.Contains(wrintingBox.Text(wrintingBox.Text.Length - 2)) Then
                    Dim conso As Char = wrintingBox.Text(wrintingBox.Text.Length - 4)
                    wrintingBox.Select(wrintingBox.Text.Length - 4, 4)
                    Dim lastCharacter = wrintingBox.SelectedText
                    wrintingBox.SelectedText = String.Empty
                    Dim BeforeLastTwoCharacter = lastCharacter.Substring(0, 3)
                    If BeforeLastTwoCharacter.Substring(0, BeforeLastTwoCharacter.Length - 2) = conso Then
                        wrintingBox.AppendText(conso & My.Resources.Resources.f)
                    ElseIf BeforeLastTwoCharacter = My.Resources.Resources.ksha Then
                        wrintingBox.AppendText(BeforeLastTwoCharacter & My.Resources.Resources.f)
                    Else
                        wrintingBox.AppendText(lastCharacter.Substring(0, 3) & (conso & My.Resources.Resources.f))
                    End If

                    wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                    wrintingBox.SelectedText = String.Empty
                ElseIf hindiAadhaWordCharacterArray.Contains(wrintingBox.Text.Substring(wrintingBox.Text.Length - 3, 3)) Then


                    badaAaKiMatraJodo()

                ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.v Then
                    wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                    wrintingBox.SelectedText = String.Empty
                    wrintingBox.AppendText(My.Resources.Resources.badaAaa)
                Else
                    wrintingBox.AppendText(value)
                End If

            ElseIf wrintingBox.Text.Length = 3 Then

                If hindiAadhaWordCharacterArray.Contains(wrintingBox.Text.Substring(wrintingBox.Text.Length - 3, 3)) Then


                    badaAaKiMatraJodo()

                ElseIf wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.v Then
                    wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                    wrintingBox.SelectedText = String.Empty
                    wrintingBox.AppendText(My.Resources.Resources.badaAaa)
                Else
                    wrintingBox.AppendText(value)
                End If

            ElseIf Not wrintingBox.Text.Length < 1 Then
                If wrintingBox.Text.Substring(wrintingBox.Text.Length - 1, 1) = My.Resources.Resources.v Then

                    wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
                    wrintingBox.SelectedText = String.Empty
                    wrintingBox.AppendText(My.Resources.Resources.badaAaa)
                Else
                    wrintingBox.AppendText(value)
                End If
            Else
                wrintingBox.AppendText(value)
            End If
            Return value
        Catch
            Return value
        End Try
        Return value
    End Function

    ''' <summary>
    ''' Deletes the last character of the shared box and appends a replacement: ksha when that
    ''' character is leftCurly, otherwise the character three places from the end. That character is
    ''' read before the deletion, because afterwards the same index would point one place further
    ''' left. The shown callers reach this method only when the last three characters match a
    ''' half-letter entry, so the character three back is that entry's first character.
    ''' </summary>
    Function badaAaKiMatraJodo() As String
        Try

            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
            Dim butaOfSelectedText = wrintingBox.SelectedText
            Dim twoCharacterLeftAlt = wrintingBox.Text.Substring(wrintingBox.Text.Length - 3, 1)  'getting already wrote directly not select
            wrintingBox.SelectedText = String.Empty
            If butaOfSelectedText = My.Resources.Resources.leftCurly Then
                wrintingBox.AppendText(My.Resources.Resources.ksha)
            ElseIf butaOfSelectedText.Length >= 5 Then
                Dim firstFourLetterWithoutMatra = butaOfSelectedText.Substring(0, butaOfSelectedText.Length - 2)
                wrintingBox.AppendText(firstFourLetterWithoutMatra)
            Else
                wrintingBox.AppendText(twoCharacterLeftAlt)
            End If
            Return ""
        Catch
            Return ""
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Shows the last character of the shared box, after a fixed prefix, in a message box. This
    ''' method has no Try, so an empty box makes Substring throw to the caller, and a box that was
    ''' never set raises a null reference error.
    ''' </summary>
    Function showEndsWith() As String
        MessageBox.Show("kk" & wrintingBox.Text.Substring(wrintingBox.Text.Length - 1))
        Return ""


    End Function

    ''' <summary>
    ''' Deletes the last character of the shared box through selection and returns it. Every shown
    ''' caller uses it only for the deletion. On an empty box, Select gets a start of -1 and throws;
    ''' the Catch falls through and the function returns Nothing.
    ''' </summary>
    Function removeOneCharacter() As String
        Try

            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
            Dim butaOfSelectedText = wrintingBox.SelectedText.Substring(0, (wrintingBox.SelectedText.Length - 1))
            Dim removedCharacter As String = wrintingBox.SelectedText
            wrintingBox.SelectedText = String.Empty
            Return removedCharacter
        Catch

        End Try

    End Function

    ''' <summary>
    ''' Called from the Z key when the box ends in h. The removed selection is one character, so its
    ''' Substring(0, Length - 1) is empty. What is appended is zC followed by h, which puts zC
    ''' before the h.
    ''' </summary>
    Function badiE_MeRaKiMatra() As String
        Try
            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
            Dim wordOnwhichmatraHasToBeApplied = wrintingBox.SelectedText
            wrintingBox.SelectedText = String.Empty
            wrintingBox.AppendText(My.Resources.Resources.zC & wordOnwhichmatraHasToBeApplied.Substring(0, wordOnwhichmatraHasToBeApplied.Length - 1) & My.Resources.Resources.h)
            Return ""
        Catch
            Return ""
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Same pattern for a trailing first character of f. The last character is replaced by the
    ''' combination zC &amp; f with its final character dropped. If f is a single character, this
    ''' leaves just zC where the mark was.
    ''' </summary>
    Function chotiE_MeRaKiMatra() As String
        Try
            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
            Dim wordOnwhichmatraHasToBeApplied = wrintingBox.SelectedText
            wrintingBox.SelectedText = String.Empty
            Dim withRaAndMatra = (My.Resources.Resources.zC & wordOnwhichmatraHasToBeApplied.Substring(0, wordOnwhichmatraHasToBeApplied.Length - 1) & My.Resources.Resources.f)
            wrintingBox.AppendText(withRaAndMatra.Substring(0, withRaAndMatra.Length - 1))
            Return ""
        Catch
            Return ""
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Removes the last character, then replaces the new last character with itself followed by z
    ''' and f, and finally removes the last character again, dropping the final character of f. If
    ''' the first removal empties the box, the next Select throws and this method's Catch returns an
    ''' empty string.
    ''' </summary>
    Function chotiE_MeKraKiMatra() As String
        Try
            removeOneCharacter()
            wrintingBox.Select(wrintingBox.Text.Length - 1, 1)
            Dim wordOnwhichmatraHasToBeApplied = wrintingBox.SelectedText & My.Resources.Resources.z & My.Resources.Resources.f
            wrintingBox.SelectedText = String.Empty
            wrintingBox.AppendText(wordOnwhichmatraHasToBeApplied)
            removeOneCharacter()
            Return ""
        Catch
            Return ""
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Writes the checkbox state to the inbuiltRemington setting and returns it. Unchecking also
    ''' shows a Hindi notice saying that a separate input tool must be installed, and that the help
    ''' button shows how.
    ''' </summary>
    Function setRemingtonGailKeyboardValue(chkbox As System.Windows.Forms.CheckBox) As Boolean
        My.Settings.inbuiltRemington = chkbox.Checked
        If chkbox.Checked = False Then
            MessageBox.Show("अगर आप इसे अनचैक कर रहे हैं तो आपको अलग से रेमिंगटन गेल के लिए Indic Input3 or Hindi Indic IME(Windows 7 only) अपने कम्‍प्‍यूटर में इंस्‍टाल करना होगा जो कि आप हेल्‍प बटन में क्लिक करके देख सकते हैं")
        End If

        Return chkbox.Checked

    End Function

    ''' <summary>
    ''' Returns True only when the two words are identical after removing up to five occurrences of
    ''' the character mangalSpace(2) from each. Each nested level strips one occurrence, because
    ''' removeBlankSpace removes only the last match per call. The comparison walks the shorter
    ''' length and then requires equal lengths, so "ab" against "abc" matches on the prefix but
    ''' still returns False. If anything throws, the Boolean function returns False.
    ''' </summary>
    Function checkWordCharacters(given As String, typed As String) As Boolean
        Try

            If given.Contains(My.Resources.Resources.mangalSpace(2)) Then
                given = removeBlankSpace(given)
                If given.Contains(My.Resources.Resources.mangalSpace(2)) Then
                    given = removeBlankSpace(given)
                    If given.Contains(My.Resources.Resources.mangalSpace(2)) Then
                        given = removeBlankSpace(given)
                        If given.Contains(My.Resources.Resources.mangalSpace(2)) Then
                            given = removeBlankSpace(given)
                            If given.Contains(My.Resources.Resources.mangalSpace(2)) Then
                                given = removeBlankSpace(given)
                            End If
                        End If
                    End If
                End If

            End If

            If typed.Contains(My.Resources.Resources.mangalSpace(2)) Then
                typed = removeBlankSpace(typed)
                If typed.Contains(My.Resources.Resources.mangalSpace(2)) Then
                    typed = removeBlankSpace(typed)
                    If typed.Contains(My.Resources.Resources.mangalSpace(2)) Then
                        typed = removeBlankSpace(typed)
                        If typed.Contains(My.Resources.Resources.mangalSpace(2)) Then
                            typed = removeBlankSpace(typed)
                            If typed.Contains(My.Resources.Resources.mangalSpace(2)) Then
                                typed = removeBlankSpace(typed)
                            End If
                        End If
                    End If
                End If


            End If


            ' j is the shorter of the two lengths, so the indexing in the loop stays in range.
            Dim j As Integer = 0
            If (given.Length) < (typed.Length) Then
                j = given.Length
            Else : j = typed.Length

            End If
            For i = 0 To j - 1
                If Not given(i) = typed(i) Then
                    Return False
                End If

            Next
            If given.Length = typed.Length Then
                Return True
            End If
            Return False

        Catch

        End Try

    End Function


    ''' <summary>
    ''' Each match rebuilds newString from the unchanged str, so only the last match takes effect.
    ''' For str "aXbX", with X the target character, j = 1 gives "abX" and j = 3 gives "aXb", which
    ''' is returned. A string with no match returns an empty string; checkWordCharacters calls this
    ''' only after Contains has found a match.
    ''' </summary>
    Function removeBlankSpace(str As String) As String
        Try

            Dim newString = ""
            For j = 0 To str.Length - 1
                If str(j) = My.Resources.Resources.mangalSpace(2) Then
                    newString = str.Substring(0, j) & (str.Substring(j + 1, str.Length - j - 1))
                End If
            Next
            Return newString
        Catch

        End Try

    End Function

    ''' <summary>
    ''' Replaces each character equal to daKeNeecheBindi or dhaKeNeecheBindi with the matching
    ''' EkWordMe string. The walk goes from the end toward the start, so a replacement of a
    ''' different length never shifts positions still to be visited. Both tests run at each index,
    ''' and the second sees the text after any first replacement. On an exception the function
    ''' returns Nothing.
    ''' </summary>
    Function adjust_Da_Ke_Neeche_Ki_Bindi_Dha_Ke_Neeche_Ki_Bindi(paragraph As String) As String
        Try

            For i = paragraph.Length - 1 To 0 Step -1
                If paragraph(i) = My.Resources.Resources.daKeNeecheBindi Then
                    paragraph = paragraph.Substring(0, i) & My.Resources.Resources.daKeNeecheBindiEkWordMe & (paragraph.Substring(i + 1, paragraph.Length - i - 1)) '18th code
                End If
                If paragraph(i) = My.Resources.Resources.dhaKeNeecheBindi Then
                    paragraph = paragraph.Substring(0, i) & My.Resources.Resources.dhaKeNeecheBindiEkWordMe & (paragraph.Substring(i + 1, paragraph.Length - i - 1)) '19thcode
                End If
            Next
            Return paragraph
        Catch

        End Try

    End Function

    '##############################################halfmistakeSpellingError#####################################
    Function halfMistakeSpellingErrorEqualCharacter(given As String, typed As String) As Integer

        ' Counts positions where the words differ, ignoring pairs whose character codes are
        ' exactly 32 apart, which in ASCII is an upper/lower-case letter pair. The loop runs over
        ' given, so typed must be at least as long; with no Try, a shorter typed raises an index
        ' error. Example: "Cat" against "cot" skips C/c and counts a/o, returning 1.
        Dim spellingErrorSameLength As Integer = 0
        For i = 0 To given.Length - 1
            If Not given(i) = typed(i) Then
                If Not Asc(given(i)) - Asc(typed(i)) = 32 And Not Asc(given(i)) - Asc(typed(i)) = -32 Then
                    spellingErrorSameLength = spellingErrorSameLength + 1
                End If

            End If
        Next
        Return spellingErrorSameLength
    End Function
    ''' <summary>
    ''' Counts differences between words of different lengths, starting at 1 so the length gap
    ''' itself counts once. It walks the shorter word. At a mismatch, if the longer word's next
    ''' character equals the shorter word's current one, it treats that as one extra character and
    ''' moves the counter one further (VB lets a For body change its counter). Example: given "abcd"
    ''' and typed "acd" meet b against c at i = 1; given(2) is c, the loop ends, and the result
    ''' stays 1.
    ''' </summary>
    Function halfMistakeSpellingErrorUnequalCharacter(given As String, typed As String) As Integer
        Dim spellingErrorUnequallength As Integer = 1
        If given.Length > typed.Length Then
            For i = 0 To typed.Length - 1

                If Not given(i) = typed(i) Then
                    ' given(i + 1) stays in range because given is longer and i never exceeds
                    ' typed.Length - 1.
                    If given(i + 1) = typed(i) Then
                        i = i + 1
                    Else
                        spellingErrorUnequallength = spellingErrorUnequallength + 1
                    End If
                End If
            Next
        Else
            ' Here typed is at least as long as given, and AndAlso guards typed(i + 1) when the
            ' lengths are equal.
            For i = 0 To given.Length - 1

                If Not given(i) = typed(i) Then
                    If i + 1 < typed.Length AndAlso typed(i + 1) = given(i) Then
                        i = i + 1
                    Else
                        spellingErrorUnequallength = spellingErrorUnequallength + 1
                    End If
                End If

            Next
        End If

        Return spellingErrorUnequallength
    End Function

    '##############################################CapitalizaionError#####################################
    Function capitalizaionError(given As String, typed As String) As Integer
        ' Over the shared length, counts case-pair differences (codes 32 apart) and all
        ' differences. It returns 1 when one case difference is the only difference, 2 when one
        ' case difference sits among others, and otherwise the number of case differences (0, or 2
        ' and up). Example: "Delhi" against "delhi" gives 1; "Delhi" against "dekhi" gives 2.
        Dim capitalizaionErrorCounter As Integer = 0
        Dim differentLength As Integer = 0
        For i = 0 To If(given.Length < typed.Length, given.Length - 1, typed.Length - 1)
            If Not given(i) = typed(i) Then
                If Asc(given(i)) - Asc(typed(i)) = 32 Or Asc(given(i)) - Asc(typed(i)) = -32 Then
                    capitalizaionErrorCounter = capitalizaionErrorCounter + 1
                End If
                differentLength = differentLength + 1
            End If
        Next

        If capitalizaionErrorCounter = 1 And differentLength = 1 Then
            Return 1
        ElseIf capitalizaionErrorCounter = 1 And differentLength > 1 Then
            Return 2
        Else
            Return capitalizaionErrorCounter
        End If

        Return capitalizaionErrorCounter
    End Function

    '##############################################TranspostionError#####################################
    Function transpositionError(given As String, typed As String) As Integer
        ' Counts adjacent swaps: at a mismatch where the next two characters are crossed, it
        ' counts one and skips the partner position. Indexing typed by given's positions needs
        ' typed to be at least as long; halfMistakeCalculation calls this only for equal lengths.
        ' Example: "form" against "from" crosses o and r at positions 1 and 2, giving one swap.
        Dim soundtransPositionError = 0
        For i = 0 To given.Length - 1
            If Not given(i) = typed(i) Then
                If Not i + 1 > given.Length - 1 Then
                    If given(i + 1) = typed(i) And typed(i + 1) = given(i) Then
                        i = i + 1
                        soundtransPositionError = soundtransPositionError + 1
                    End If
                End If
            End If
        Next
        ' checkAllCharacter compares lowercased copies, while the swap loop above is
        ' case-sensitive. A single swap returns 1 when exactly two positions differ and 2 when
        ' more do; "form" against "from" gives 2 differences, so 1 is returned.
        Dim generalMistakeLevel = checkAllCharacter(given.ToLower, typed.ToLower)
        If soundtransPositionError = 1 And generalMistakeLevel = 2 Then
            Return 1
        ElseIf soundtransPositionError = 1 And generalMistakeLevel > 2 Then
            Return 2
        End If
        Return soundtransPositionError

    End Function

    'punctuationError
    Function punctuationError(given As String, typed As String) As Boolean
        ' True when the first listed mark found in each word differs and the words differ in fewer
        ' than two positions over their shared length (checkAllCharacter returns 0 for that).
        ' Example: "home," against "home" gives "," and "", and the four shared characters match,
        ' so the result is True.
        Dim given_punctuation = returnPunctuation(given)
        Dim typed_punctuation = returnPunctuation(typed)
        Dim diffpunctuation = checkAllCharacter(given.ToLower, typed.ToLower)
        If given_punctuation <> typed_punctuation And diffpunctuation = 0 Then
            Return True
        ElseIf given_punctuation <> "" And typed_punctuation = "" And diffpunctuation = 0 Then
            Return True

        ElseIf given_punctuation = "" And typed_punctuation <> "" And diffpunctuation = 0 Then
            Return True

        End If
        Return False
    End Function
    'End punctuationError
    Function returnPunctuation(str As String) As String
        ' Returns the first entry of punctuationCharArray that occurs anywhere in str, in the
        ' array's order. For "a-b." it returns "." because "." is listed before "-". A word
        ' without any listed mark gives an empty string.
        For i = 0 To punctuationCharArray.Length - 1

            If str.IndexOf(punctuationCharArray(i)) > -1 Then
                Return punctuationCharArray(i)
            End If
        Next
        Return ""
    End Function
    'ची चा चे के लिए
    Function checkAllCharacter(given As String, typed As String) As Integer
        ' Counts differing positions over the shorter length only, so extra trailing characters
        ' are ignored. Counts of 0 and 1 are both reported as 0, so a caller testing for 0 accepts
        ' one differing character. For example, "chi" against "cha" returns 0, and "cat" against
        ' "dog" returns 3.
        Dim different As Integer = 0

        For i = 0 To If(given.Length < typed.Length, given.Length - 1, typed.Length - 1)
            If Not given(i) = typed(i) Then
                different = different + 1
            End If
        Next

        If different < 2 Then
            Return 0
        End If
        Return different

    End Function

    '############halfMistakeCalculation#################################
    Function halfMistakeCalculation(given As String, typed As String, nextWord As String) As Integer
        ' Returns a numeric code for how typed relates to given. It is 101 when typed equals given
        ' joined with nextWord, and 0 when the lengths differ by more than one. Otherwise it is
        ' one of the 2xx, 3xx or 4xx values set below, or 0 when nothing fires. Later checks
        ' overwrite earlier ones, and a nonzero spellingError from an earlier check turns a later
        ' single hit into x03 instead of x01.
        Dim spellingError As Integer = 0
        If given + nextWord = typed Then
            spellingError = 101
            Return spellingError '############101#################################
        End If

        ' The two nested Not tests keep only length differences of -1, 0 or 1.
        If Not given.Length - typed.Length > 1 Then
            If Not given.Length - typed.Length < -1 Then
                ' The one-longer and one-shorter cases run identical punctuation and case checks.
                ' Swaps are only tried for equal lengths. Example: "home," against "home" sets
                ' 201, capitalizaionError returns 0, and 201 is returned.
                If given.Length - typed.Length = 1 Then
                    If punctuationError(given, typed) Then
                        spellingError = 201
                    End If
                    ' A case count above 1 gives 302 whatever was set before, overwriting 201.
                    Dim capitalizaionErrorCounter = capitalizaionError(given, typed)
                    If spellingError = 0 And capitalizaionErrorCounter = 1 Then
                        spellingError = 301
                    ElseIf capitalizaionErrorCounter > 1 Then
                        spellingError = 302
                    ElseIf spellingError <> 0 And capitalizaionErrorCounter = 1 Then
                        spellingError = 303
                    End If
                ElseIf given.Length - typed.Length = -1 Then
                    If punctuationError(given, typed) Then
                        spellingError = 201
                    End If
                    Dim capitalizaionErrorCounter = capitalizaionError(given, typed)

                    If spellingError = 0 And capitalizaionErrorCounter = 1 Then
                        spellingError = 301
                    ElseIf capitalizaionErrorCounter > 1 Then
                        spellingError = 302
                    ElseIf spellingError <> 0 And capitalizaionErrorCounter = 1 Then
                        spellingError = 303
                    End If
                Else
#Region "equalLengthZumratwordhai"
                    If punctuationError(given, typed) Then
                        spellingError = 201
                    End If
                    Dim capitalizaionErrorCounter = capitalizaionError(given, typed)

                    If spellingError = 0 And capitalizaionErrorCounter = 1 Then
                        spellingError = 301
                    ElseIf capitalizaionErrorCounter > 1 Then
                        spellingError = 302
                    ElseIf spellingError <> 0 And capitalizaionErrorCounter = 1 Then
                        spellingError = 303
                    End If

                    ' The swap check runs last and can overwrite the earlier code. "form" against
                    ' "from" has no mark or case difference, and transpositionError returns 1, so
                    ' the result is 401. A swap count above 1 gives 402 regardless of earlier
                    ' codes.
                    Dim transpositionErrorCounter = transpositionError(given, typed)

                    If spellingError = 0 And transpositionErrorCounter = 1 Then
                        spellingError = 401
                    ElseIf transpositionErrorCounter > 1 Then
                        spellingError = 402
                    ElseIf spellingError <> 0 And transpositionErrorCounter = 1 Then
                        spellingError = 403
                    End If
#End Region
                End If

            End If
        End If


        Return spellingError

    End Function

    '############halfMistakeCalculation1################################# jab typed words ko remove krke dekhnaho zruriho
    Function halfMistakeCalculation1(given As String, typed As String, nextTypedWord As String) As Integer
        ' Mirror of the first test in halfMistakeCalculation with the roles swapped: 101 when
        ' given equals typed joined with the next typed word, else 0. For example, given "into"
        ' with typed "in" and next word "to" gives 101.
        Dim spellingError As Integer = 0
        If given = typed + nextTypedWord Then
            spellingError = 101
        End If

        Return spellingError '############101#################################
    End Function

    ''' <summary>
    ''' Looks up to 25 words past paraContentIndex in the expected text for the user's word at
    ''' userResponseIndex. At each offset i, an exact match returns i. Failing that, a
    ''' halfMistakeCalculation code of 101, 201, 301 or 401 returns 100, 200, 300 or 400 plus i,
    ''' while other codes such as 302 or 403 let the search continue. The nearest offset wins, and
    ''' an exact match beats a near match at the same offset. It returns 0 when nothing is found.
    ''' </summary>
    Function someWordsOmmited(userResponseArray() As String, userResponseIndex As Integer, paraContentArray() As String, paraContentIndex As Integer) As Integer
        Dim neibhori = 0
        For i = 1 To 25
            ' The bound check comes before any indexing, so a start at or near the end of
            ' paraContentArray simply returns 0.
            If paraContentIndex + i >= paraContentArray.Length Then
                Exit For
            End If

            If userResponseArray(userResponseIndex) = paraContentArray(paraContentIndex + i) Then
                neibhori = i


                Return neibhori
            End If
            ' The word after the candidate is passed as nextWord so that a typed word joining two
            ' expected words can be recognised; at the last word an empty string is passed.
            ' Example: for expected "a big red dog" from index 0 with user word "red", offset 1
            ' ("big") gives code 0 and offset 2 matches exactly, so 2 is returned.
            Dim multiWordSpellingMistake As Integer = halfMistakeCalculation(paraContentArray(paraContentIndex + i), userResponseArray(userResponseIndex), If((paraContentIndex + i) < paraContentArray.Length - 1, paraContentArray(paraContentIndex + i + 1), ""))
            If multiWordSpellingMistake = 101 Then
                Return 100 + i
            End If
            If multiWordSpellingMistake = 201 Then
                Return 200 + i
            End If
            If multiWordSpellingMistake = 301 Then
                Return 300 + i
            End If
            If multiWordSpellingMistake = 401 Then
                Return 400 + i
            End If

        Next
        Return neibhori
    End Function

    ''' <summary>
    ''' Counterpart for extra typed words. It looks up to 25 words past userResponseIndex in the
    ''' user's words for an exact copy of the expected word at paraContentIndex. It returns that
    ''' offset, or 0 if the user's words end first or no copy is found. Only exact matches count
    ''' here; there are no near-match codes.
    ''' </summary>
    Function someWordsAdded(userResponseArray() As String, userResponseIndex As Integer, paraContentArray() As String, paraContentIndex As Integer) As Integer
        Dim neibhori = 0

        For i = 1 To 25
            If userResponseIndex + i >= userResponseArray.Length Then
                Exit For
            End If
            If paraContentArray(paraContentIndex) = userResponseArray(userResponseIndex + i) Then
                neibhori = i


                Return neibhori
            End If
        Next
        Return neibhori
    End Function
End Class
