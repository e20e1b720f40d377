Imports Xunit

Public Class NumberToWordsTests
    <Fact>
    Public Sub SpellsThirteenDigits()
        ' The words run together with no spaces. The top four digits, 1234, are spelled as a
        ' thousands amount and then take "miliarde", and each following group of three takes its
        ' own scale word.
        Assert.Equal("unamiedouasutetreizecisipatrumiliarde" &
                     "cincisutesaizecisisaptemilioaneoptsutenouazecimiiunasutadouazecisitrei",
                     NumberToWords.TrillionsToWords("1234567890123"))
    End Sub

    <Theory>
    <InlineData("0", "")>
    <InlineData("7", "sapte")>
    <InlineData("10", "zece")>
    <InlineData("14", "patrusprezece")>
    <InlineData("20", "douazeci")>
    <InlineData("25", "douazecisicinci")>
    <InlineData("40", "patruzeci")>
    <InlineData("45", "patruzecisicinci")>
    <InlineData("60", "saizeci")>
    <InlineData("66", "saizecisisase")>
    <InlineData("100", "unasuta")>
    <InlineData("105", "unasutacinci")>
    <InlineData("200", "douasute")>
    <InlineData("219", "douasutenouasprezece")>
    <InlineData("300", "treisute")>
    <InlineData("999", "nouasutenouazecisinoua")>
    <InlineData("1000", "unamie")>
    <InlineData("2000", "douamii")>
    <InlineData("5007", "cincimiisapte")>
    <InlineData("12345", "doisprezecemiitreisutepatruzecisicinci")>
    <InlineData("250300", "douasutecincizecimiitreisute")>
    <InlineData("1000000", "unmilion")>
    <InlineData("2500000", "douamilioanecincisutemii")>
    <InlineData("7000001", "saptemilioaneunu")>
    <InlineData("15000000", "cincisprezecemilioane")>
    <InlineData("100000000", "unasutamilioane")>
    <InlineData("1000000000", "unmiliard")>
    <InlineData("2000000005", "douamiliardecinci")>
    <InlineData("30000000000", "treizecimiliarde")>
    <InlineData("100000000000", "unasutamiliarde")>
    Public Sub EachLengthAndBranch(ByVal number As String, ByVal words As String)
        ' Zero gives an empty string, and the scale words change form with their count: "unamie"
        ' but "douamii", "unmilion" but "milioane", "unasuta" but "sute". A group of zeros, as at
        ' the end of 2500000, adds no words.
        Assert.Equal(words, NumberToWords.TrillionsToWords(number))
    End Sub
End Class
