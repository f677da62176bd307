' Rewrites key presses in a Windows Forms text box into strings from My.Resources, and grades a
' typed passage word by word against an expected one. convertIntoRemingtonKeyboard stores the box
' in whereToType and picks a branch by the key. Most branches append a resource, and many pass it
' to chotiE_KiNautanki, chotiE_KiNautankiAgain or the ...KiMatra helpers, which rewrite the last
' few characters instead. Those helpers all read whereToType, so they must run only after
' convertIntoRemingtonKeyboard has set it. The grading functions are stateless: someWordsOmmited
' and someWordsAdded look up to five words ahead, and halfMistakeCalculation turns punctuation,
' case and swap checks into numeric codes.
Imports System.Windows.Forms

Public Class RemingtonKeyboard
    ''' <summary>
    ''' Box the current key is written into. It is assigned at the start of every
    ''' convertIntoRemingtonKeyboard call and read by every editing helper.
    ''' </summary>
    Dim whereToType As TextBoxBase
    ''' <summary>
    ''' Entries that count as a letter when chotiE_KiNautanki and chotiE_KiNautankiAgain test one
    ''' character of the text with Contains. Most entries are single characters; the last three are
    ''' three-character sequences.
    ''' </summary>
    Dim hindiCharacterArray As String() = {ChrW(&H915), ChrW(&H916), ChrW(&H917), ChrW(&H918), ChrW(&H91A), ChrW(&H91B), ChrW(&H91C), ChrW(&H91D), ChrW(&H91F), ChrW(&H920), ChrW(&H921), ChrW(&H922), ChrW(&H923), ChrW(&H924), ChrW(&H925), ChrW(&H926), ChrW(&H927), ChrW(&H928), ChrW(&H92A), ChrW(&H92B), ChrW(&H92C), ChrW(&H92D), ChrW(&H92E), ChrW(&H92F), ChrW(&H930), ChrW(&H932), ChrW(&H935), ChrW(&H936), ChrW(&H937), ChrW(&H938), ChrW(&H939), ChrW(&H915) & ChrW(&H94D) & ChrW(&H937), ChrW(&H924) & ChrW(&H94D) & ChrW(&H930), ChrW(&H91C) & ChrW(&H94D) & ChrW(&H91E)}
    ''' <summary>
    ''' Half-letter sequences of three characters each, followed by one five-character entry. The
    ''' "Z" branch and chotiE_KiNautankiAgain compare exactly three characters of the text against
    ''' these entries.
    ''' </summary>
    Dim hindiAadhaWordCharacterArray As String() = {ChrW(&H915) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H916) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H917) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H918) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H91A) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H91C) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H923) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H924) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H925) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H927) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H928) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H92A) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H92C) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H92D) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H92E) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H932) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H935) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H936) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H937) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H938) & ChrW(&H94D) & ChrW(&H200D), ChrW(&H915) & ChrW(&H94D) & ChrW(&H937) & ChrW(&H94D) & ChrW(&H200D)}
    ''' <summary>
    ''' Holds the same entries as hindiAadhaWordCharacterArray, with the final character of each one
    ''' left off.
    ''' </summary>
    Dim hindiAadhaWordWithHalantCharacterArray As String() = {ChrW(&H915) & ChrW(&H94D), ChrW(&H916) & ChrW(&H94D), ChrW(&H917) & ChrW(&H94D), ChrW(&H918) & ChrW(&H94D), ChrW(&H91A) & ChrW(&H94D), ChrW(&H91C) & ChrW(&H94D), ChrW(&H923) & ChrW(&H94D), ChrW(&H924) & ChrW(&H94D), ChrW(&H925) & ChrW(&H94D), ChrW(&H927) & ChrW(&H94D), ChrW(&H928) & ChrW(&H94D), ChrW(&H92A) & ChrW(&H94D), ChrW(&H92C) & ChrW(&H94D), ChrW(&H92D) & ChrW(&H94D), ChrW(&H92E) & ChrW(&H94D), ChrW(&H932) & ChrW(&H94D), ChrW(&H935) & ChrW(&H94D), ChrW(&H936) & ChrW(&H94D), ChrW(&H937) & ChrW(&H94D), ChrW(&H938) & ChrW(&H94D), ChrW(&H915) & ChrW(&H94D) & ChrW(&H937) & ChrW(&H94D)}
    ''' <summary>
    ''' Order matters here. returnPunctuation reports the first entry of this list that appears
    ''' anywhere in a word, not the first mark by position, so for "a.b," it reports the comma.
    ''' </summary>
    Dim punctuationCharArray = {",", ";", ":", ".", "!", "?", "'", "-", "_", "/", "\", "(", ")", "[", "]"}
    ''' <summary>
    ''' Writes the mapped text for one key straight into wtt. Many branches also overwrite e.KeyChar
    ''' with the resource converted to a Char. e.Handled is not set, so the caller decides what else
    ''' reaches the box. Keys with no branch leave both the box and e untouched.
    ''' </summary>
    Public Function convertIntoRemingtonKeyboard(e As KeyPressEventArgs, ByVal wtt As TextBoxBase) As String
        Try
            ' Every helper below edits whereToType, so it must be assigned before any branch runs.
            whereToType = wtt
            If e.KeyChar = "q" Then
                ' For q and w, a trailing chandBindu is lifted off and written again after the new
                ' letter, so the mark stays last.
                If whereToType.Text.EndsWith(My.Resources.chandBindu) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.q & My.Resources.chandBindu)
                Else
                    whereToType.AppendText(My.Resources.q)
                End If
                ' Assigning before or after the helper call makes no difference, because no helper
                ' reads e.
                e.KeyChar = My.Resources.q

            ElseIf e.KeyChar = "Q" Then
                ' Q after i replaces the i with qC outright. Otherwise qC goes through
                ' chotiE_KiNautanki like most letters.
                If whereToType.Text.EndsWith(My.Resources.i) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.qC)
                Else
                    chotiE_KiNautanki(My.Resources.qC)
                End If
                e.KeyChar = My.Resources.qC
            ElseIf e.KeyChar = "w" Then
                If whereToType.Text.EndsWith(My.Resources.chandBindu) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.w & My.Resources.chandBindu)
                Else
                    whereToType.AppendText(My.Resources.w)
                End If
                e.KeyChar = My.Resources.w
            ElseIf e.KeyChar = "W" Then
                ' W joins with a preceding k or badaAaa: the last character is dropped and one
                ' combined resource is appended. After anything else, wC is appended.
                If whereToType.Text.EndsWith(My.Resources.k) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.badaAaMeChand)
                ElseIf whereToType.Text.EndsWith(My.Resources.badaAaa) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.asliBadaAaMeChand)
                Else
                    whereToType.AppendText(My.Resources.wC)
                End If
                e.KeyChar = My.Resources.wC
            ElseIf e.KeyChar = "e" Then
                chotiE_KiNautanki(My.Resources.e)
                e.KeyChar = My.Resources.e
            ElseIf e.KeyChar = "E" Then
                chotiE_KiNautanki(My.Resources.eC)
                e.KeyChar = My.Resources.eC
            ElseIf e.KeyChar = "r" Then
                chotiE_KiNautanki(My.Resources.r)
                e.KeyChar = My.Resources.r
            ElseIf e.KeyChar = "R" Then
                chotiE_KiNautanki(My.Resources.rC)
                e.KeyChar = My.Resources.rC
            ElseIf e.KeyChar = "t" Then
                chotiE_KiNautanki(My.Resources.t)
                e.KeyChar = My.Resources.t
            ElseIf e.KeyChar = "T" Then
                chotiE_KiNautanki(My.Resources.tC)
                e.KeyChar = My.Resources.tC
            ElseIf e.KeyChar = "y" Then
                chotiE_KiNautanki(My.Resources.y)
                e.KeyChar = My.Resources.y
            ElseIf e.KeyChar = "Y" Then
                chotiE_KiNautanki(My.Resources.yC)
                e.KeyChar = My.Resources.yC
            ElseIf e.KeyChar = "u" Then
                chotiE_KiNautanki(My.Resources.u)
                e.KeyChar = My.Resources.u
            ElseIf e.KeyChar = "U" Then
                chotiE_KiNautanki(My.Resources.uC)
                e.KeyChar = My.Resources.uC
            ElseIf e.KeyChar = "i" Then
                chotiE_KiNautanki(My.Resources.i)
                e.KeyChar = My.Resources.i
            ElseIf e.KeyChar = "I" Then
                chotiE_KiNautanki(My.Resources.iC)
                e.KeyChar = My.Resources.iC
            ElseIf e.KeyChar = "o" Then
                e.KeyChar = My.Resources.o
                chotiE_KiNautanki(My.Resources.o)
            ElseIf e.KeyChar = "O" Then
                chotiE_KiNautanki(My.Resources.oC)
                e.KeyChar = My.Resources.oC
            ElseIf e.KeyChar = "p" Then
                e.KeyChar = My.Resources.p
                chotiE_KiNautanki(My.Resources.p)
            ElseIf e.KeyChar = "P" Then
                chotiE_KiNautanki(My.Resources.pC)
                e.KeyChar = My.Resources.pC
            ElseIf e.KeyChar = "a" Then
                ' a splits the W combinations apart again. For example, "...k" then W gives
                ' "...badaAaMeChand", and a then turns that into "...k" followed by chandBindu. A
                ' trailing wC becomes chandBindu alone.
                If whereToType.Text.EndsWith(My.Resources.badaAaMeChand) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.k & My.Resources.chandBindu)
                ElseIf whereToType.Text.EndsWith(My.Resources.wC) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.chandBindu)
                Else
                    whereToType.AppendText(My.Resources.a)
                End If
                e.KeyChar = My.Resources.a
            ElseIf e.KeyChar = "A" Then
                ' Branches that only call AppendText, like this one, leave e.KeyChar as typed and
                ' never rewrite earlier text.
                whereToType.AppendText(My.Resources.aC)
            ElseIf e.KeyChar = "s" Then
                ' s merges with a preceding k, badaAaa or comma, replacing the last character with
                ' one of three combined resources. S does the same for k and badaAaa only.
                If whereToType.Text.EndsWith(My.Resources.k) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.ooMatra)
                ElseIf whereToType.Text.EndsWith(My.Resources.badaAaa) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.ooo)
                ElseIf whereToType.Text.EndsWith(My.Resources.comma) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.aisaWalaA)
                Else
                    whereToType.AppendText(My.Resources.s)
                End If
            ElseIf e.KeyChar = "S" Then
                If whereToType.Text.EndsWith(My.Resources.k) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.auoMatra)
                ElseIf whereToType.Text.EndsWith(My.Resources.badaAaa) Then
                    removeOneCharacter()
                    whereToType.AppendText(My.Resources.auo)
                Else
                    whereToType.AppendText(My.Resources.sC)
                End If
            ElseIf e.KeyChar = "d" Then
                e.KeyChar = My.Resources.d
                chotiE_KiNautanki(My.Resources.d)
            ElseIf e.KeyChar = "D" Then
                chotiE_KiNautanki(My.Resources.dC)
                e.KeyChar = My.Resources.dC
            ElseIf e.KeyChar = "f" Then
                ' f is appended as is. Later keys look for this trailing f and move it behind the
                ' next letter (see chotiE_KiNautanki).
                whereToType.AppendText(My.Resources.f)
            ElseIf e.KeyChar = "F" Then
                e.KeyChar = My.Resources.fC
                chotiE_KiNautanki(My.Resources.fC)
            ElseIf e.KeyChar = "g" Then
                e.KeyChar = My.Resources.g
                chotiE_KiNautanki(My.Resources.g)
            ElseIf e.KeyChar = "G" Then
                e.KeyChar = My.Resources.gC
                chotiE_KiNautanki(My.Resources.gC)
            ElseIf e.KeyChar = "h" Then
                whereToType.AppendText(My.Resources.h)
            ElseIf e.KeyChar = "H" Then
                e.KeyChar = My.Resources.hC
                chotiE_KiNautanki(My.Resources.hC)
            ElseIf e.KeyChar = "j" Then
                e.KeyChar = My.Resources.j
                chotiE_KiNautanki(My.Resources.j)
            ElseIf e.KeyChar = "J" Then
                chotiE_KiNautanki(My.Resources.jC)
                e.KeyChar = My.Resources.jC
            ElseIf e.KeyChar = "k" Then
                ' k is the only key routed to chotiE_KiNautankiAgain, which may fold it into a
                ' preceding half letter or v instead of appending it. e.KeyChar is left as typed.
                chotiE_KiNautankiAgain(My.Resources.k)

            ElseIf e.KeyChar = "K" Then
                e.KeyChar = My.Resources.kC
                chotiE_KiNautanki(My.Resources.kC)
            ElseIf e.KeyChar = "l" Then
                e.KeyChar = My.Resources.l
                chotiE_KiNautanki(My.Resources.l)
            ElseIf e.KeyChar = "L" Then
                e.KeyChar = My.Resources.lC
                chotiE_KiNautanki(My.Resources.lC)
            ElseIf e.KeyChar = "z" Then
                ' The last character is compared only with the first character of f, and
                ' chotiE_MeKraKiMatra rebuilds the tail. If the box is empty, Substring throws and
                ' the Catch drops the key.
                If whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.f.Substring(0, 1) Then
                    chotiE_MeKraKiMatra()
                Else
                    whereToType.AppendText(My.Resources.z)
                End If
            ElseIf e.KeyChar = "Z" Then
                ' Z puts zC in front of the letter before the last sign rather than at the end.
                ' Boxes with four or more characters also get the half-letter test, which reads
                ' four characters back. Shorter boxes use the same cases without it, and an empty
                ' box just receives zC.
                If whereToType.Text.Length >= 4 Then
                    ' Example: a tail of "X" followed by k loses both characters and becomes zC,
                    ' "X", k.
                    If whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.k Then
                        Dim x As String = whereToType.Text.Substring(whereToType.Text.Length - 2, 1)
                        whereToType.Select(whereToType.Text.Length - 2, 2)
                        whereToType.SelectedText = String.Empty
                        whereToType.AppendText(My.Resources.zC & x & My.Resources.k)
                    ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.h Then
                        badiE_MeRaKiMatra()
                    ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.f.Substring(0, 1) Then
                        chotiE_MeRaKiMatra()
                    ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.s Then
                        ' The first removeOneCharacter drops s. The second runs inside the
                        ' concatenation before AppendText and removes and returns the character
                        ' before it, so "Xs" becomes zC & "X" & s.
                        removeOneCharacter()
                        whereToType.AppendText(My.Resources.zC & removeOneCharacter() & My.Resources.s)
                    ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.b Then
                        ' After b, Z replaces the b with badiE instead of inserting zC.
                        removeOneCharacter()
                        whereToType.AppendText(My.Resources.badiE)
                    ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.ooMatra Then
                        removeOneCharacter()
                        whereToType.AppendText(My.Resources.zC & removeOneCharacter() & My.Resources.ooMatra)
                    ElseIf hindiAadhaWordCharacterArray.Contains(whereToType.Text.Substring(whereToType.Text.Length - 4, 3)) Then
                        Dim str As String = removeOneCharacter()
                        whereToType.Select(whereToType.Text.Length - 3, 3)

                        Dim x As String = whereToType.SelectedText
                        whereToType.SelectedText = String.Empty
                        whereToType.AppendText(My.Resources.zC & x & str)
                    Else
                        ' Default case: zC goes directly in front of the last character.
                        Dim x As String = whereToType.Text.Substring(whereToType.Text.Length - 1)
                        whereToType.Select(whereToType.Text.Length - 1, 1)
                        whereToType.SelectedText = String.Empty
                        whereToType.AppendText(My.Resources.zC & x)
                    End If
                Else

                    ' Same cases as the four-character branch, without the half-letter test.
                    If whereToType.Text.Length >= 1 Then
                        If whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.k Then
                            Dim x As String = whereToType.Text.Substring(whereToType.Text.Length - 2, 1)
                            whereToType.Select(whereToType.Text.Length - 2, 2)
                            whereToType.SelectedText = String.Empty
                            whereToType.AppendText(My.Resources.zC & x & My.Resources.k)
                        ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.h Then
                            badiE_MeRaKiMatra()
                        ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.f.Substring(0, 1) Then
                            chotiE_MeRaKiMatra()
                        ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.s Then
                            removeOneCharacter()
                            whereToType.AppendText(My.Resources.zC & removeOneCharacter() & My.Resources.s)
                        ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.b Then
                            removeOneCharacter()
                            whereToType.AppendText(My.Resources.badiE)
                        ElseIf whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.ooMatra Then
                            removeOneCharacter()
                            whereToType.AppendText(My.Resources.zC & removeOneCharacter() & My.Resources.ooMatra)
                        Else
                            Dim x As String = whereToType.Text.Substring(whereToType.Text.Length - 1)
                            whereToType.Select(whereToType.Text.Length - 1, 1)
                            whereToType.SelectedText = String.Empty
                            whereToType.AppendText(My.Resources.zC & x)
                        End If
                    Else
                        ' Empty box: zC is simply appended.
                        whereToType.AppendText(My.Resources.zC)
                    End If
                End If

            ElseIf e.KeyChar = "x" Then
                e.KeyChar = My.Resources.x
                chotiE_KiNautanki(My.Resources.x)
            ElseIf e.KeyChar = "X" Then
                e.KeyChar = My.Resources.xC
                chotiE_KiNautanki(My.Resources.xC)
            ElseIf e.KeyChar = "c" Then
                e.KeyChar = My.Resources.c
                chotiE_KiNautanki(My.Resources.c)
            ElseIf e.KeyChar = "C" Then
                e.KeyChar = My.Resources.cC
                chotiE_KiNautanki(My.Resources.cC)
            ElseIf e.KeyChar = "v" Then
                e.KeyChar = My.Resources.v
                chotiE_KiNautanki(My.Resources.v)
            ElseIf e.KeyChar = "V" Then
                e.KeyChar = My.Resources.vC
                chotiE_KiNautanki(My.Resources.vC)
            ElseIf e.KeyChar = "b" Then
                whereToType.AppendText(My.Resources.b)
            ElseIf e.KeyChar = "B" Then
                e.KeyChar = My.Resources.bC
                chotiE_KiNautanki(My.Resources.bC)
            ElseIf e.KeyChar = "n" Then
                e.KeyChar = My.Resources.n
                chotiE_KiNautanki(My.Resources.n)
            ElseIf e.KeyChar = "N" Then
                e.KeyChar = My.Resources.nC
                chotiE_KiNautanki(My.Resources.nC)
            ElseIf e.KeyChar = "m" Then
                e.KeyChar = My.Resources.m
                chotiE_KiNautanki(My.Resources.m)
            ElseIf e.KeyChar = "M" Then
                e.KeyChar = My.Resources.mC
                chotiE_KiNautanki(My.Resources.mC)
            ElseIf e.KeyChar = "`" Then
                ' ` and ~ also set e.KeyChar but append directly, without the chotiE_KiNautanki
                ' rewrite.
                e.KeyChar = My.Resources.NeecheBindi
                whereToType.AppendText(My.Resources.NeecheBindi)
            ElseIf e.KeyChar = "~" Then
                e.KeyChar = My.Resources.dhya
                whereToType.AppendText(My.Resources.dhya)
            ElseIf e.KeyChar = "1" Then
                whereToType.AppendText(My.Resources.one)
            ElseIf e.KeyChar = "!" Then
                whereToType.AppendText(My.Resources.exclamation)
            ElseIf e.KeyChar = "2" Then
                whereToType.AppendText(My.Resources.two)
            ElseIf e.KeyChar = "@" Then
                whereToType.AppendText(My.Resources.atTheRate)
            ElseIf e.KeyChar = "3" Then
                whereToType.AppendText(My.Resources.three)
            ElseIf e.KeyChar = "#" Then
                whereToType.AppendText(My.Resources.hash)
            ElseIf e.KeyChar = "4" Then
                whereToType.AppendText(My.Resources.four)
            ElseIf e.KeyChar = "$" Then
                whereToType.AppendText(My.Resources.dollor)
            ElseIf e.KeyChar = "5" Then
                whereToType.AppendText(My.Resources.five)
            ElseIf e.KeyChar = "%" Then
                whereToType.AppendText(My.Resources.percentage)
            ElseIf e.KeyChar = "6" Then
                whereToType.AppendText(My.Resources.six)
            ElseIf e.KeyChar = "^" Then
                whereToType.AppendText(My.Resources.caret)
            ElseIf e.KeyChar = "7" Then
                whereToType.AppendText(My.Resources.seven)
            ElseIf e.KeyChar = "&" Then
                whereToType.AppendText(My.Resources.ampersand)
            ElseIf e.KeyChar = "8" Then
                whereToType.AppendText(My.Resources.eight)
            ElseIf e.KeyChar = "*" Then
                ' Symbols that go through chotiE_KiNautanki reorder a trailing f exactly as
                ' letters do.
                e.KeyChar = My.Resources.star
                chotiE_KiNautanki(My.Resources.star)
            ElseIf e.KeyChar = "9" Then
                whereToType.AppendText(My.Resources.nine)
            ElseIf e.KeyChar = "(" Then
                e.KeyChar = My.Resources.leftParenthesis
                chotiE_KiNautanki(My.Resources.leftParenthesis)
            ElseIf e.KeyChar = "0" Then
                whereToType.AppendText(My.Resources.zero)
            ElseIf e.KeyChar = ")" Then
                chotiE_KiNautanki(My.Resources.rightParenthesis)
                e.KeyChar = My.Resources.rightParenthesis
            ElseIf e.KeyChar = "-" Then
                whereToType.AppendText(My.Resources.hyphen)
            ElseIf e.KeyChar = "_" Then
                whereToType.AppendText(My.Resources.underscore)
            ElseIf e.KeyChar = "=" Then
                whereToType.AppendText(My.Resources.equalsTo)
            ElseIf e.KeyChar = "+" Then
                whereToType.AppendText(My.Resources.plus)
            ElseIf e.KeyChar = "[" Then
                chotiE_KiNautanki(My.Resources.leftSquare)
                e.KeyChar = My.Resources.leftSquare
            ElseIf e.KeyChar = "{" Then
                chotiE_KiNautanki(My.Resources.leftCurly)
                e.KeyChar = My.Resources.leftCurly
            ElseIf e.KeyChar = "]" Then
                whereToType.AppendText(My.Resources.rightSquare)
            ElseIf e.KeyChar = "}" Then
                chotiE_KiNautanki(My.Resources.rightCurly)
                e.KeyChar = My.Resources.rightCurly
            ElseIf e.KeyChar = "\" Then
                whereToType.AppendText(My.Resources.forwardSlash)
            ElseIf e.KeyChar = "|" Then
                whereToType.AppendText(My.Resources.verticalLine)
            ElseIf e.KeyChar = ";" Then
                chotiE_KiNautanki(My.Resources.semicolon)
                e.KeyChar = My.Resources.semicolon
            ElseIf e.KeyChar = ":" Then
                chotiE_KiNautanki(My.Resources.colon)
                e.KeyChar = My.Resources.colon
            ElseIf e.KeyChar = "'" Then
                chotiE_KiNautanki(My.Resources.singlequote)
                e.KeyChar = My.Resources.singlequote
            ElseIf e.KeyChar = """" Then
                chotiE_KiNautanki(My.Resources.doublequote)
                e.KeyChar = My.Resources.doublequote
            ElseIf e.KeyChar = "," Then
                chotiE_KiNautanki(My.Resources.comma)
                e.KeyChar = My.Resources.comma
            ElseIf e.KeyChar = "<" Then
                chotiE_KiNautanki(My.Resources.leftAngular)
                e.KeyChar = My.Resources.leftAngular
            ElseIf e.KeyChar = "." Then
                chotiE_KiNautanki(My.Resources.point)
                e.KeyChar = My.Resources.point
            ElseIf e.KeyChar = ">" Then
                chotiE_KiNautanki(My.Resources.rightAngular)
                e.KeyChar = My.Resources.rightAngular
            ElseIf e.KeyChar = "/" Then
                chotiE_KiNautanki(My.Resources.backSlash)
                e.KeyChar = My.Resources.backSlash
            ElseIf e.KeyChar = "?" Then
                chotiE_KiNautanki(My.Resources.questionMark)
                e.KeyChar = My.Resources.questionMark
            End If
            ' Every path returns an empty string, including when an edit throws. The visible
            ' result is the change to whereToType and possibly to e.KeyChar.
            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Appends value, unless the box ends in f; then the trailing f material is moved behind value.
    ''' A separate rule turns a trailing m followed by qC into badaOu. The function returns value in
    ''' every case, including when an edit throws.
    ''' </summary>
    Public Function chotiE_KiNautanki(ByVal value As String) As String
        Try
            ' Boxes of zero or one character skip the reordering and only apply the m-plus-qC
            ' rule.
            If whereToType.Text.Length > 1 Then
                If whereToType.Text.EndsWith(value & My.Resources.f) Or (whereToType.Text.EndsWith(My.Resources.f) And hindiCharacterArray.Contains(whereToType.Text(whereToType.Text.Length - 2))) Then
                    whereToType.Select(whereToType.Text.Length - 3, 3)
                    Dim x As String = whereToType.SelectedText
                    If x.Substring(0, x.Length - 2).Length = 4 Then
                        whereToType.SelectedText = String.Empty
                        whereToType.AppendText(x.Substring(0, x.Length - 2) & value & My.Resources.f.Substring(0, 1))
                    Else
                        ' When the last three characters are exactly value & f, they are replaced
                        ' by their own first character, then value, then f without its final
                        ' character. Any other window is left alone and value is appended.
                        If x = value & My.Resources.f Then
                            whereToType.SelectedText = String.Empty
                            Dim y As String = x(0) & value & My.Resources.f
                            whereToType.AppendText(y.Substring(0, y.Length - 1))
                        Else
                            whereToType.AppendText(value)
                        End If
                    End If
                Else
                    ' Example: in a box of 10 characters ending in f, characters 8 and 9 are cut,
                    ' value & f is appended, and then the final character is cut. The net result
                    ' is the first eight characters, value, and f minus its last character.
                    If whereToType.Text.EndsWith(My.Resources.f) Then
                        whereToType.Select(whereToType.Text.Length - 2, 2)
                        whereToType.SelectedText = String.Empty
                        whereToType.AppendText(value & My.Resources.f)
                        whereToType.Select(whereToType.Text.Length - 1, 1)
                        whereToType.SelectedText = String.Empty
                    Else
                        ' qC right after m merges the two: the m is replaced by badaOu, and qC
                        ' itself is not written.
                        If (whereToType.Text.EndsWith(My.Resources.m) And value = My.Resources.qC) Then
                            whereToType.Select(whereToType.Text.Length - 1, 1)
                            whereToType.SelectedText = String.Empty
                            whereToType.AppendText(My.Resources.badaOu)
                        Else
                            whereToType.AppendText(value)
                        End If
                    End If
                End If
            Else
                If (whereToType.Text.EndsWith(My.Resources.m) And value = My.Resources.qC) Then
                    whereToType.Select(whereToType.Text.Length - 1, 1)
                    whereToType.SelectedText = String.Empty
                    whereToType.AppendText(My.Resources.badaOu)
                Else
                    whereToType.AppendText(value)
                End If
            End If
            Return value
        Catch ex As Exception
            Return value
        End Try
    End Function
    ''' <summary>
    ''' Handles k by trying the most specific case first: a letter four places back before a
    ''' trailing f, then a trailing half letter, then a trailing v. k is appended only if none of
    ''' these applies. The length branches keep each test from reading before the start of the text:
    ''' four or more characters allow all three tests, exactly three allow the last two, and one or
    ''' two allow only the v test.
    ''' </summary>
    Public Function chotiE_KiNautankiAgain(ByVal value As String) As String
        Try
            If whereToType.Text.Length >= 4 Then
                ' When a letter sits four places back, the text ends with f, and the
                ' second-to-last character is not in hindiCharacterArray, the last four characters
                ' are cut. The letter plus f is appended and the final character cut again, so k
                ' itself is never written.
                If whereToType.Text.EndsWith(My.Resources.f) And hindiCharacterArray.Contains(whereToType.Text(whereToType.Text.Length - 4)) And Not hindiCharacterArray.Contains(whereToType.Text(whereToType.Text.Length - 2)) Then
                    Dim chara As Char = whereToType.Text(whereToType.Text.Length - 4)
                    whereToType.Select(whereToType.Text.Length - 4, 4)
                    whereToType.SelectedText = String.Empty
                    whereToType.AppendText(chara & My.Resources.f)
                    whereToType.Select(whereToType.Text.Length - 1, 1)
                    whereToType.SelectedText = String.Empty
                Else
                    ' A trailing half letter absorbs k: badaAaKiMatraJodo cuts the last two of its
                    ' three characters, so only the first remains, and k is not appended.
                    If hindiAadhaWordCharacterArray.Contains(whereToType.Text.Substring(whereToType.Text.Length - 3, 3)) Then
                        badaAaKiMatraJodo()
                    Else
                        ' A trailing v and k combine into badaAaa, which replaces the v.
                        If whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.v Then
                            whereToType.Select(whereToType.Text.Length - 1, 1)
                            whereToType.SelectedText = String.Empty

                            whereToType.AppendText(My.Resources.badaAaa)
                        Else
                            whereToType.AppendText(value)
                        End If
                    End If
                End If

            Else
                If whereToType.Text.Length = 3 Then
                    If hindiAadhaWordCharacterArray.Contains(whereToType.Text.Substring(whereToType.Text.Length - 3, 3)) Then
                        badaAaKiMatraJodo()
                    Else
                        If whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.v Then
                            whereToType.Select(whereToType.Text.Length - 1, 1)
                            whereToType.SelectedText = String.Empty
                            whereToType.AppendText(My.Resources.badaAaa)
                        Else
                            whereToType.AppendText(value)
                        End If
                    End If

                Else
                    If whereToType.Text.Length >= 1 Then
                        If whereToType.Text.Substring(whereToType.Text.Length - 1, 1) = My.Resources.v Then
                            whereToType.Select(whereToType.Text.Length - 1, 1)
                            whereToType.SelectedText = String.Empty
                            whereToType.AppendText(My.Resources.badaAaa)
                        Else
                            whereToType.AppendText(value)
                        End If
                    Else
                        ' Empty box: k is appended.
                        whereToType.AppendText(value)
                    End If
                End If
            End If
            Return value
        Catch ex As Exception
            Return value
        End Try
    End Function
    ''' <summary>
    ''' Deletes the last two characters of the box. Callers invoke it only when the box ends in a
    ''' three-character half letter, so the first character of that sequence is what remains. With
    ''' fewer than two characters, Select throws and the Catch leaves the text as it was.
    ''' </summary>
    Public Function badaAaKiMatraJodo() As String
        Try
            whereToType.Select(whereToType.Text.Length - 2, 2)
            whereToType.SelectedText = String.Empty
            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Shows the last character of the box after a "kk" prefix in a message box. There is no Try,
    ''' so an empty box or an unset whereToType raises the exception to the caller.
    ''' </summary>
    Public Function showEndsWith() As String

        MessageBox.Show("kk" & whereToType.Text.Substring(whereToType.Text.Length - 1))
        Return ""
    End Function
    ''' <summary>
    ''' Deletes the last character and returns it, so a caller can shorten the text and reuse the
    ''' removed character in one expression. On an empty box, Select(-1, 1) throws and the function
    ''' returns Nothing, leaving the text unchanged.
    ''' </summary>
    Public Function removeOneCharacter() As String
        Try
            whereToType.Select(whereToType.Text.Length - 1, 1)
            Dim x As String = whereToType.SelectedText
            whereToType.SelectedText = String.Empty
            Return x
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Rewrites a tail of "X" followed by h as zC &amp; "X" &amp; h. h is removed first, then the
    ''' new last character X is selected, deleted and rebuilt into the appended string. It expects
    ''' at least two characters.
    ''' </summary>
    Public Function badiE_MeRaKiMatra() As String
        Try
            removeOneCharacter()
            whereToType.Select(whereToType.Text.Length - 1, 1)
            Dim x As String = My.Resources.zC & whereToType.SelectedText & My.Resources.h
            whereToType.SelectedText = String.Empty
            whereToType.AppendText(x)
            Return ""
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Same rebuild using f: a tail of "X" followed by the first character of f becomes zC &amp;
    ''' "X" &amp; f, and the final removeOneCharacter then drops f's last character.
    ''' </summary>
    Public Function chotiE_MeRaKiMatra() As String
        Try
            removeOneCharacter()
            whereToType.Select(whereToType.Text.Length - 1, 1)
            Dim x As String = My.Resources.zC & whereToType.SelectedText & My.Resources.f
            whereToType.SelectedText = String.Empty
            whereToType.AppendText(x)
            removeOneCharacter()
            Return ""
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' For z after the first character of f: that character is removed, the letter X before it
    ''' becomes X &amp; z &amp; f, and f's last character is dropped again, so z ends up between the
    ''' letter and the rest of f.
    ''' </summary>
    Public Function chotiE_MeKraKiMatra() As String
        Try
            removeOneCharacter()
            whereToType.Select(whereToType.Text.Length - 1, 1)
            Dim x As String = whereToType.SelectedText & My.Resources.z & My.Resources.f
            whereToType.SelectedText = String.Empty
            whereToType.AppendText(x)
            removeOneCharacter()
            Return ""
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Stores the check box state in My.Settings.inbuiltRemington and returns it. When the box is
    ''' unchecked, a fixed Hindi notice is shown first. Only the setting value is assigned; Save is
    ''' not called here.
    ''' </summary>
    Public Function setRemingtonGailKeyboardValue(ByVal chkbox As CheckBox) As Boolean
        My.Settings.inbuiltRemington = chkbox.Checked
        If chkbox.Checked = False Then
            MessageBox.Show("अगर आप इसे अनचैक कर रहे हैं तो आपको अलग से रेमिंगटन गेल के लिए Indic Input3 or Hindi Indic IME(Windows 7 only) अपने कम्" & ChrW(&H200D) & "प्" & ChrW(&H200D) & "यूटर में इंस्" & ChrW(&H200D) & "टाल करना होगा जो कि आप हेल्" & ChrW(&H200D) & "प बटन में क्लिक करके देख सकते हैं")
        End If
        Return chkbox.Checked
    End Function
    ''' <summary>
    ''' Returns True when the two words match exactly after up to five occurrences of the
    ''' mangalSpace character are stripped from each. Each nested removeBlankSpace call drops one
    ''' occurrence, so a sixth one stays in the word. Any exception ends in the Catch, and the
    ''' function then returns False.
    ''' </summary>
    Public Function checkWordCharacters(given As String, typed As String) As Boolean
        Try
            ' Character index 2 of the mangalSpace resource is the single character treated as
            ' removable in both words.
            If given.Contains(My.Resources.mangalSpace(2)) Then
                given = removeBlankSpace(given)
                If given.Contains(My.Resources.mangalSpace(2)) Then
                    given = removeBlankSpace(given)
                    If given.Contains(My.Resources.mangalSpace(2)) Then
                        given = removeBlankSpace(given)
                        If given.Contains(My.Resources.mangalSpace(2)) Then
                            given = removeBlankSpace(given)
                            If given.Contains(My.Resources.mangalSpace(2)) Then
                                given = removeBlankSpace(given)
                            End If
                        End If
                    End If
                End If
            End If
            If typed.Contains(My.Resources.mangalSpace(2)) Then
                typed = removeBlankSpace(typed)
                If typed.Contains(My.Resources.mangalSpace(2)) Then
                    typed = removeBlankSpace(typed)
                    If typed.Contains(My.Resources.mangalSpace(2)) Then
                        typed = removeBlankSpace(typed)
                        If typed.Contains(My.Resources.mangalSpace(2)) Then
                            typed = removeBlankSpace(typed)
                            If typed.Contains(My.Resources.mangalSpace(2)) Then
                                typed = removeBlankSpace(typed)
                            End If
                        End If
                    End If
                End If
            End If
            Dim length As Integer = 0
            If given.Length < typed.Length Then
                length = given.Length
            Else
                length = typed.Length
            End If
            ' Checking the shared length first and then requiring equal lengths amounts to full
            ' equality: "ab" against "abc" passes the loop but fails the length test.
            For i As Integer = 0 To length - 1 Step +1
                If given(i) <> typed(i) Then
                    Return (False)
                End If

            Next
            If given.Length = typed.Length Then
                Return True
            End If
            Return False
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Each match rebuilds newString1 from the original str, so only the last occurrence is removed
    ''' per call; "a_b_c" with "_" gives "a_bc". Callers invoke it only after Contains has found a
    ''' match.
    ''' </summary>
    Public Function removeBlankSpace(str As String) As String
        Try
            Dim newString1 = ""
            For i As Integer = 0 To str.Length - 1
                If str(i) = My.Resources.mangalSpace(2) Then
                    newString1 = str.Substring(0, i) & str.Substring(i + 1, str.Length - i - 1)
                End If
            Next
            Return newString1
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Swaps each single-character resource for its ...EkWordMe string form, from the end, so an
    ''' insertion does not move what is still to be checked.
    ''' </summary>
    Public Function adjust_Da_Ke_Neeche_Ki_Bindi_Dha_Ke_Neeche_Ki_Bindi(paragraph As String) As String
        Try
            For i As Integer = paragraph.Length - 1 To 0 Step -1
                If paragraph(i) = My.Resources.daKeNeecheBindi Then
                    paragraph = paragraph.Substring(0, i) & My.Resources.daKeNeecheBindiEkWordMe & paragraph.Substring(i + 1, paragraph.Length - i - 1)
                End If
                ' This test reads paragraph(i) after any replacement made just above, so at that
                ' index it sees the first character of daKeNeecheBindiEkWordMe.
                If paragraph(i) = My.Resources.dhaKeNeecheBindi Then
                    paragraph = paragraph.Substring(0, i) & My.Resources.dhaKeNeecheBindiEkWordMe & paragraph.Substring(i + 1, paragraph.Length - i - 1)
                End If
            Next
            Return paragraph
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Counts positions where the words differ by more than case. A pair whose Asc codes differ by
    ''' exactly 32, such as "W" (87) and "w" (119), is not counted, so "Word"/"word" gives 0 and
    ''' "Word"/"Ward" gives 1. typed must be at least as long as given, since it is indexed up to
    ''' given.Length - 1 with no Try.
    ''' </summary>
    Public Function halfMistakeSpellingErrorEqualCharacter(given As String, typed As String) As Integer
        Dim mistakeLevel As Integer = 0
        For i As Integer = 0 To given.Length - 1 Step +1
            If given(i) <> typed(i) Then
                If Asc(given(i)) - Asc(typed(i)) <> 32 And Asc(given(i)) - Asc(typed(i)) <> -32 Then
                    mistakeLevel += 1
                End If
            End If
        Next
        Return mistakeLevel
    End Function
    ''' <summary>
    ''' Scores words of different length. It starts at 1 for the length gap itself and adds 1 for
    ''' each mismatch that a one-character shift does not explain. When the next character of the
    ''' longer word equals the current one of the shorter, i is advanced inside the For to skip a
    ''' position. Example: given "hello", typed "helo": at i = 3, "l" differs from "o", given(4) is
    ''' "o", i moves past the end, and the result stays 1.
    ''' </summary>
    Public Function halfMistakeSpellingErrorUnequalCharacter(given As String, typed As String) As Integer
        Dim mistakeLevel As Integer = 1

        If given.Length > typed.Length Then
            For i As Integer = 0 To typed.Length - 1
                If given(i) <> typed(i) Then
                    If given(i + 1) = typed(i) Then
                        i += 1
                    Else
                        mistakeLevel += 1
                    End If
                End If
            Next
        Else
            ' When typed is the longer word, the roles swap, and i + 1 < typed.Length guards the
            ' look-ahead. Equal lengths also come here and still start from 1.
            For i As Integer = 0 To given.Length - 1
                If given(i) <> typed(i) Then
                    If i + 1 < typed.Length AndAlso typed(i + 1) = given(i) Then
                        i += 1
                    Else
                        mistakeLevel += 1
                    End If
                End If

            Next
        End If
        Return mistakeLevel
    End Function



    ''' <summary>
    ''' Over the shared length, counts every differing position and, separately, those that differ
    ''' only by case (Asc codes 32 apart). One case-only difference and nothing else gives 1; one
    ''' case difference among other differences gives 2; otherwise the number of case differences is
    ''' returned. Examples: "Delhi"/"delhi" gives 1, "Delhi"/"dalhi" gives 2, "DELhi"/"delhi" gives
    ''' 3.
    ''' </summary>
    Public Function capitalizaionError(given As String, typed As String) As Integer
        Dim mistakeLevel As Integer = 0
        Dim generalMistakeLevel As Integer = 0
        Dim length As Integer = 0
        If given.Length < typed.Length Then
            length = given.Length - 1
        Else
            length = typed.Length - 1
        End If
        For i As Integer = 0 To length
            If given(i) <> typed(i) Then
                If Asc(given(i)) - Asc(typed(i)) = 32 Or Asc(given(i)) - Asc(typed(i)) = -32 Then
                    mistakeLevel += 1
                End If
                generalMistakeLevel += 1
            End If
        Next
        If mistakeLevel = 1 And generalMistakeLevel = 1 Then
            Return 1
        ElseIf mistakeLevel = 1 And generalMistakeLevel > 1 Then
            Return 2
        End If
        Return mistakeLevel
    End Function
    ''' <summary>
    ''' Counts adjacent swaps: at a mismatch where given(i+1) = typed(i) and typed(i+1) = given(i),
    ''' the pair is counted once and i skips the second position. typed must be at least as long as
    ''' given. Example: "form"/"from" has a swap at index 1.
    ''' </summary>
    Public Function transpositionError(given As String, typed As String) As Integer
        Dim mistakeLevel As Integer = 0
        Dim generalmistakeLevel As Integer
        For i As Integer = 0 To given.Length - 1 Step +1
            If given(i) <> typed(i) Then
                If Not (i + 1 > given.Length - 1) Then
                    If given(i + 1) = typed(i) And typed(i + 1) = given(i) Then
                        i += 1
                        mistakeLevel += 1
                    End If
                End If
            End If
        Next
        ' Lowercasing means case-only differences do not add to the general level. A single swap
        ' differs at exactly two positions, hence the comparison with 2: "form"/"from" gives 1.
        generalmistakeLevel = checkAllCharacter(given.ToLower, typed.ToLower)
        If mistakeLevel = 1 And generalmistakeLevel = 2 Then
            Return 1
        ElseIf mistakeLevel = 1 And generalmistakeLevel > 2 Then
            Return 2
        End If


        Return mistakeLevel
    End Function
    ''' <summary>
    ''' True when returnPunctuation finds different marks in the two words and checkAllCharacter on
    ''' the lowercased words reports 0, meaning fewer than two positions differ. Example: "word,"
    ''' against "word." differs at one position and yields "," versus ".", so the result is True.
    ''' </summary>
    Public Function punctuationError(given As String, typed As String) As Boolean
        Dim givenPunctuation As String = returnPunctuation(given)
        Dim typedPunctuation As String = returnPunctuation(typed)
        Dim generalMistakeLevel As Integer = checkAllCharacter(given.ToLower, typed.ToLower)
        If givenPunctuation <> typedPunctuation And generalMistakeLevel = 0 Then
            Return True
        ElseIf givenPunctuation <> "" And typedPunctuation = "" And generalMistakeLevel = 0 Then
            Return True
        ElseIf givenPunctuation = "" And typedPunctuation <> "" And generalMistakeLevel = 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns the first entry of punctuationCharArray found anywhere in str, or an empty string if
    ''' none is present.
    ''' </summary>
    Public Function returnPunctuation(str As String) As String
        For x = 0 To punctuationCharArray.Length - 1
            If str.IndexOf(punctuationCharArray(x)) > -1 Then
                Return punctuationCharArray(x)
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Counts differing positions over the shared length only, so extra trailing characters are
    ''' ignored, and a count of 0 or 1 is reported as 0. Examples: "cat"/"cut" gives 0, "cat"/"cod"
    ''' gives 2, "cat"/"cats" gives 0.
    ''' </summary>
    Public Function checkAllCharacter(given As String, typed As String) As Integer
        Dim totalDiff As Integer = 0
        If given.Length < typed.Length Then
            For count = 0 To given.Length - 1
                If given(count) <> typed(count) Then
                    totalDiff += 1
                End If
            Next
        Else
            For count = 0 To typed.Length - 1
                If given(count) <> typed(count) Then
                    totalDiff += 1
                End If
            Next
        End If
        If totalDiff < 2 Then
            Return 0
        Else
            Return totalDiff
        End If
    End Function
    ''' <summary>
    ''' Classifies one expected word against one typed word. Codes: 101 when typed equals the
    ''' expected word joined to the next one; 201 for punctuation; 301 for a single case slip; 302
    ''' for wider case trouble; 303 for punctuation plus one case slip. For equal lengths, 401, 402
    ''' and 403 report swaps on the same pattern. Everything else gives 0.
    ''' </summary>
    Public Function halfMistakeCalculation(given As String, typed As String, nextWord As String) As Integer
        Dim result As Integer = 0

        If given + nextWord = typed Then
            result = 101
            Return result
        ElseIf given.Length - typed.Length > 1 Then

        ElseIf given.Length - typed.Length < -1 Then

        ElseIf given.Length - typed.Length = 1 Then
            ' Both one-character branches run the same steps. capitalizaionError sees only the
            ' shared length, so the extra character never counts as a case error. Example: given
            ' "word", typed "Word,": only the punctuation differs, giving 201, and the lone W/w
            ' slip then makes it 303.
            If punctuationError(given, typed) Then
                result = 201
            End If
            Dim capitalzationErrorOneCharac As Integer = capitalizaionError(given, typed)
            If result = 0 And capitalzationErrorOneCharac = 1 Then
                result = 301
            ElseIf capitalzationErrorOneCharac > 1 Then
                result = 302
            ElseIf result <> 0 And capitalzationErrorOneCharac = 1 Then
                result = 303
            End If
        ElseIf given.Length - typed.Length = -1 Then
            If punctuationError(given, typed) Then
                result = 201
            End If
            Dim capitalzationErrorOneCharac As Integer = capitalizaionError(given, typed)
            If result = 0 And capitalzationErrorOneCharac = 1 Then
                result = 301
            ElseIf capitalzationErrorOneCharac > 1 Then
                result = 302
            ElseIf result <> 0 And capitalzationErrorOneCharac = 1 Then
                result = 303
            End If

        Else

            If punctuationError(given, typed) Then
                result = 201
            End If

            ' Later checks overwrite earlier ones. "Word," against "word." first gets 201, but
            ' capitalizaionError returns 2 (one case slip plus the comma/point change), so the
            ' result becomes 302.
            Dim capitalzationErrorOneCharac As Integer = capitalizaionError(given, typed)
            If result = 0 And capitalzationErrorOneCharac = 1 Then
                result = 301
            ElseIf capitalzationErrorOneCharac > 1 Then
                result = 302
            ElseIf result <> 0 And capitalzationErrorOneCharac = 1 Then
                result = 303
            End If

            ' Swaps are checked only for equal lengths, where transpositionError can safely index
            ' typed at every position of given. The same overwrite order applies: "form"/"from"
            ' has no earlier hit and gives 401.
            Dim TranspositionErrorOneCharac As Integer = transpositionError(given, typed)
            If result = 0 And TranspositionErrorOneCharac = 1 Then
                result = 401
            ElseIf TranspositionErrorOneCharac > 1 Then
                result = 402
            ElseIf result <> 0 And TranspositionErrorOneCharac = 1 Then
                result = 403
            End If

        End If
        Return result
    End Function
    ''' <summary>
    ''' Counterpart of the 101 check above for the opposite split: 101 when the expected word equals
    ''' the typed word joined to the next typed word, such as "into" against "in" then "to";
    ''' otherwise 0.
    ''' </summary>
    Public Function halfMistakeCalculation1(given As String, typed As String, nextTypedWord As String) As Integer
        Dim result As Integer = 0

        If given = typed + nextTypedWord Then
            result = 101
        End If

        Return result
    End Function
    ''' <summary>
    ''' Looks for the current typed word among the next five expected words to detect skipped words.
    ''' An exact match at offset k sets k; otherwise a 101, 201, 301 or 401 from
    ''' halfMistakeCalculation becomes 100 + k, 200 + k, 300 + k or 400 + k, and other codes change
    ''' nothing. Offsets run from 1 to 5 and each hit overwrites the last, so the farthest hit wins.
    ''' Example: expected "a b c d" at index 0 and typed "c" gives 2.
    ''' </summary>
    Public Function someWordsOmmited(userResponseArray As String(), userResponseIndex As Integer, paraContentArray As String(), paraContentIndex As Integer) As Integer
        Dim result As Integer = 0
        If paraContentIndex + 1 < paraContentArray.Length Then
            If userResponseArray(userResponseIndex) = paraContentArray(paraContentIndex + 1) Then
                result = 1
            Else
                ' The word after the candidate is passed so that two joined words can score 101.
                ' When the candidate is the last expected word, an empty string is passed instead.
                Dim halfMistakeCalculationResult As Integer = halfMistakeCalculation(paraContentArray(paraContentIndex + 1), userResponseArray(userResponseIndex), If(paraContentIndex + 1 < paraContentArray.Length - 1, paraContentArray(paraContentIndex + 2), ""))
                If halfMistakeCalculationResult = 101 Then
                    result = 101
                ElseIf halfMistakeCalculationResult = 201 Then
                    result = 201
                ElseIf halfMistakeCalculationResult = 301 Then
                    result = 301
                ElseIf halfMistakeCalculationResult = 401 Then
                    result = 401
                End If
            End If
        End If
        If paraContentIndex + 2 < paraContentArray.Length Then
            If userResponseArray(userResponseIndex) = paraContentArray(paraContentIndex + 2) Then
                result = 2
            Else
                Dim halfMistakeCalculationResult As Integer = halfMistakeCalculation(paraContentArray(paraContentIndex + 2), userResponseArray(userResponseIndex), If(paraContentIndex + 2 < paraContentArray.Length - 1, paraContentArray(paraContentIndex + 3), ""))
                If halfMistakeCalculationResult = 101 Then
                    result = 102
                ElseIf halfMistakeCalculationResult = 201 Then
                    result = 202
                ElseIf halfMistakeCalculationResult = 301 Then
                    result = 302
                ElseIf halfMistakeCalculationResult = 401 Then
                    result = 402
                End If
            End If
        End If
        If paraContentIndex + 3 < paraContentArray.Length Then
            If userResponseArray(userResponseIndex) = paraContentArray(paraContentIndex + 3) Then
                result = 3
            Else
                Dim halfMistakeCalculationResult As Integer = halfMistakeCalculation(paraContentArray(paraContentIndex + 3), userResponseArray(userResponseIndex), If(paraContentIndex + 3 < paraContentArray.Length - 1, paraContentArray(paraContentIndex + 4), ""))
                If halfMistakeCalculationResult = 101 Then
                    result = 103
                ElseIf halfMistakeCalculationResult = 201 Then
                    result = 203
                ElseIf halfMistakeCalculationResult = 301 Then
                    result = 303
                ElseIf halfMistakeCalculationResult = 401 Then
                    result = 403
                End If
            End If
        End If
        If paraContentIndex + 4 < paraContentArray.Length Then
            If userResponseArray(userResponseIndex) = paraContentArray(paraContentIndex + 4) Then
                result = 4
            Else
                Dim halfMistakeCalculationResult As Integer = halfMistakeCalculation(paraContentArray(paraContentIndex + 4), userResponseArray(userResponseIndex), If(paraContentIndex + 4 < paraContentArray.Length - 1, paraContentArray(paraContentIndex + 5), ""))
                If halfMistakeCalculationResult = 101 Then
                    result = 104
                ElseIf halfMistakeCalculationResult = 201 Then
                    result = 204
                ElseIf halfMistakeCalculationResult = 301 Then
                    result = 304
                ElseIf halfMistakeCalculationResult = 401 Then
                    result = 404
                End If
            End If
        End If
        If paraContentIndex + 5 < paraContentArray.Length Then
            If userResponseArray(userResponseIndex) = paraContentArray(paraContentIndex + 5) Then
                result = 5
            Else
                Dim halfMistakeCalculationResult As Integer = halfMistakeCalculation(paraContentArray(paraContentIndex + 5), userResponseArray(userResponseIndex), If(paraContentIndex + 5 < paraContentArray.Length - 1, paraContentArray(paraContentIndex + 6), ""))
                If halfMistakeCalculationResult = 101 Then
                    result = 105
                ElseIf halfMistakeCalculationResult = 201 Then
                    result = 205
                ElseIf halfMistakeCalculationResult = 301 Then
                    result = 305
                ElseIf halfMistakeCalculationResult = 401 Then
                    result = 405
                End If
            End If
        End If
        ' Returns 0 when none of the checked offsets matched, or when fewer than two expected
        ' words remain after the current one.
        Return result
    End Function

    ''' <summary>
    ''' Checks for extra typed words: finds the current expected word among the next five typed
    ''' words and returns the farthest offset with an exact match, or 0. No half-mistake codes are
    ''' produced here. Example: expected "cat" with typed words "the", "big", "cat" from index 0
    ''' gives 2.
    ''' </summary>
    Public Function someWordsAdded(userResponseArray As String(), userResponseIndex As Integer, paraContentArray As String(), paraContentIndex As Integer) As Integer
        Dim result As Integer = 0

        If userResponseIndex + 1 < userResponseArray.Length Then
            If paraContentArray(paraContentIndex) = userResponseArray(userResponseIndex + 1) Then
                result = 1
            End If
        End If
        If userResponseIndex + 2 < userResponseArray.Length Then
            If paraContentArray(paraContentIndex) = userResponseArray(userResponseIndex + 2) Then
                result = 2
            End If
        End If

        If userResponseIndex + 3 < userResponseArray.Length Then
            If paraContentArray(paraContentIndex) = userResponseArray(userResponseIndex + 3) Then
                result = 3
            End If
        End If
        If userResponseIndex + 4 < userResponseArray.Length Then
            If paraContentArray(paraContentIndex) = userResponseArray(userResponseIndex + 4) Then
                result = 4
            End If
        End If

        If userResponseIndex + 5 < userResponseArray.Length Then
            If paraContentArray(paraContentIndex) = userResponseArray(userResponseIndex + 5) Then
                result = 5
            End If
        End If

        Return result
    End Function

End Class
