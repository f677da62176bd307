Imports Chrome

Public Class KeyboardTests
    ''' <summary>
    ''' U+200D, the zero width joiner, is expected after the halant in conjuncts such as क् and या.
    ''' </summary>
    Const Zwj = ChrW(&H200D)

    ''' <summary>
    ''' Both layouts come back as Object, so the calls below bind late and the same tests run
    ''' against either class.
    ''' </summary>
    Private Shared Function Layout(windows10 As Boolean) As Object
        Return If(windows10, New RemingtonKeyboardWindows10, CObj(New RemingtonKeyboard))
    End Function

    ''' <summary>
    ''' Each character goes to the layout as a KeyPress, and the layout writes into the RichTextBox;
    ''' the box text is the typed result.
    ''' </summary>
    Private Shared Function Typed(windows10 As Boolean, keys As String) As String
        Dim keyboard = Layout(windows10)
        Using box As New RichTextBox
            For Each c In keys
                keyboard.convertIntoRemingtonKeyboard(New KeyPressEventArgs(c), box)
            Next
            Return box.Text
        End Using
    End Function

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub KeysBecomeRemingtonHindi(windows10 As Boolean)
        Dim words = {"gS", "fd;k", "dk;Z", "ljdkj", "esa", "dks", "vkSj", "D;k", "fgUnh", "vDrZ"}
        ' Both layouts must give the same words, and each conjunct of a half letter followed by a
        ' full one keeps an explicit joiner.
        Assert.Equal({"है", "किया", "कार्य", "सरकार", "में", "को", "और", "क्" & Zwj & "या", "हिन्" & Zwj & "दी", "अर्क्" & Zwj & "त"}, words.Select(Function(w) Typed(windows10, w)))
    End Sub

    <Fact>
    Public Sub HalfLettersJoinTheFollowingAa()
        ' These words are expected to come out as plain Unicode, with no joiner in them.
        Assert.Equal("भारत", Typed(False, "Hkkjr"))
        Assert.Equal("प्रधान", Typed(False, "iz/kku"))
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub WordComparisonIgnoresJoiners(windows10 As Boolean)
        Dim k = Layout(windows10)
        ' checkWordCharacters ignores the joiner but otherwise needs the same letters and length.
        ' removeBlankSpace drops one joiner (here the second) and returns "" when there is none.
        Assert.True(k.checkWordCharacters("क्" & Zwj & "या", "क्या"))
        Assert.True(k.checkWordCharacters("abc", "abc"))
        Assert.False(k.checkWordCharacters("abc", "abd"))
        Assert.False(k.checkWordCharacters("abc", "ab"))
        Assert.False(k.checkWordCharacters("ab", "abc"))
        Assert.Equal("a" & Zwj & "bc", k.removeBlankSpace("a" & Zwj & "b" & Zwj & "c"))
        Assert.Equal("", k.removeBlankSpace("abc"))
        ' The precomposed U+095D and U+095C letters are split into base letter plus nukta U+093C,
        ' wherever they appear in the text.
        Assert.Equal("प" & ChrW(&H922) & ChrW(&H93C) & "ना ब" & ChrW(&H921) & ChrW(&H93C) & "ा", k.adjust_Da_Ke_Neeche_Ki_Bindi_Dha_Ke_Neeche_Ki_Bindi("प" & ChrW(&H95D) & "ना ब" & ChrW(&H95C) & "ा"))
        Assert.Equal("झा" & ChrW(&H921) & ChrW(&H93C) & "झंखा" & ChrW(&H921) & ChrW(&H93C), k.adjust_Da_Ke_Neeche_Ki_Bindi_Dha_Ke_Neeche_Ki_Bindi("झा" & ChrW(&H95C) & "झंखा" & ChrW(&H95C)))
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub HalfMistakesAreClassified(windows10 As Boolean)
        Dim k = Layout(windows10)
        ' Equal-length words score 1 for one differing letter, case aside (Cat against cot), and 2
        ' for a swapped pair. Unequal ones score 1 for one missing or extra letter and 2
        ' otherwise, including equal lengths such as cat against cab.
        Assert.Equal(1, k.halfMistakeSpellingErrorEqualCharacter("Cat", "cot"))
        Assert.Equal(2, k.halfMistakeSpellingErrorEqualCharacter("form", "from"))
        Assert.Equal(1, k.halfMistakeSpellingErrorUnequalCharacter("water", "watr"))
        Assert.Equal(2, k.halfMistakeSpellingErrorUnequalCharacter("cat", "cxrt"))
        Assert.Equal(1, k.halfMistakeSpellingErrorUnequalCharacter("cats", "cat"))
        Assert.Equal(1, k.halfMistakeSpellingErrorUnequalCharacter("wate", "water"))
        Assert.Equal(2, k.halfMistakeSpellingErrorUnequalCharacter("cat", "cab"))
        Assert.Equal({1, 2, 3, 0}, {"word", "wore", "wORd", "Wxyz"}.Select(Function(t) CInt(k.capitalizaionError("Word", t))))
        ' One adjacent swap gives 1; a swap plus another change (abcd against bacx) gives 2; a
        ' plain substitution gives 0.
        Assert.Equal(1, k.transpositionError("form", "from"))
        Assert.Equal(2, k.transpositionError("abcd", "bacx"))
        Assert.Equal(0, k.transpositionError("form", "fxrm"))
        ' punctuationError is true when only the final mark differs or is missing, and false for
        ' the same mark or different letters. returnPunctuation gives the last mark in the text,
        ' or "".
        Assert.Equal({True, True, False, False}, {"end,", "end", "end.", "and,"}.Select(Function(t) CBool(k.punctuationError("end.", t))))
        Assert.Equal(",", k.returnPunctuation("a.b,"))
        Assert.Equal("", k.returnPunctuation("abc"))
        ' The count of differing positions is returned only when more than one differs, and a
        ' single difference gives 0; for lengths 3 and 5 the three shared positions are compared.
        Assert.Equal(2, k.checkAllCharacter("abcd", "abxy"))
        Assert.Equal(0, k.checkAllCharacter("abcd", "abcx"))
        Assert.Equal(3, k.checkAllCharacter("abc", "xyzzz"))
        ' The hundreds digit of the result falls in the 100, 200, 300 and 400 ranges for joined
        ' words, punctuation, capitalization and transposition. A word cut short, such as abc for
        ' abcdef, gives 0.
        Assert.Equal(101, k.halfMistakeCalculation("to", "together", "gether"))
        Assert.Equal(201, k.halfMistakeCalculation("end.", "end,", ""))
        Assert.Equal(301, k.halfMistakeCalculation("Word", "word", ""))
        Assert.Equal(303, k.halfMistakeCalculation("Word.", "word", ""))
        Assert.Equal(401, k.halfMistakeCalculation("form", "from", ""))
        Assert.Equal(0, k.halfMistakeCalculation("abcdef", "abc", ""))
    End Sub

    ' RemingtonKeyboard looks 5 words ahead and keeps the farthest match, the Windows 10 layout 25 and the nearest.
    <Theory>
    <InlineData(False, 3, 0, 3)>
    <InlineData(True, 1, 7, 1)>
    Public Sub SkippedAndAddedWordsAreFound(windows10 As Boolean, nearAndFar As Integer, beyondFive As Integer, added As Integer)
        Dim k = Layout(windows10)
        ' The result counts the words passed before the match, 2 for c in a, b, c, d; a match that
        ' differs only in case returns 302, in the same 300 range as capitalization above.
        Assert.Equal(2, k.someWordsOmmited({"c"}, 0, {"a", "b", "c", "d"}, 0))
        Assert.Equal(302, k.someWordsOmmited({"cat"}, 0, {"a", "b", "Cat"}, 0))
        Assert.Equal(nearAndFar, k.someWordsOmmited({"c"}, 0, {"a", "c", "b", "c"}, 0))
        ' Here c is 7 words ahead, beyond the classic layout's 5 (giving 0) but within the Windows
        ' 10 layout's 25 (giving 7).
        Assert.Equal(beyondFive, k.someWordsOmmited({"c"}, 0, {"a", "b", "b", "b", "b", "b", "b", "c"}, 0))
        ' Two extra typed words before the match give 2, and no match at all gives 0.
        Assert.Equal(2, k.someWordsAdded({"x", "y", "a"}, 0, {"a"}, 0))
        Assert.Equal(added, k.someWordsAdded({"x", "a", "y", "a"}, 0, {"a"}, 0))
        Assert.Equal(0, k.someWordsAdded({"x", "y"}, 0, {"a"}, 0))
    End Sub
End Class
