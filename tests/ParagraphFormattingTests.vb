Imports Chrome

Public Class ParagraphFormattingTests
    <Theory>
    <InlineData("?a+b%c#d*e@f&g<h=i>j[k]l?", "abcdefghijkl")>
    <InlineData("a??b ##c", "ab c")>
    <InlineData("अतः यह, (सही) है! 1-2; ""x"" / y.", "अत: यह, (सही) है! 1-2; ""x"" / y.")>
    Public Sub SpecialSymbolsAreRemovedAndVisargaBecomesAColon(paragraph As String, expected As String)
        ' Symbols such as ? + % # * @ & < = > [ ] are dropped, spaces and punctuation such as , (
        ' ) ! ; - " / . stay, and the visarga becomes a colon.
        Assert.Equal(expected, New ParagraphFormatting().removeSpecialCharacters(paragraph))
    End Sub
End Class
