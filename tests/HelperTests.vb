Imports System.Globalization
Imports System.Threading
Imports Xunit

Public Class ZoomCallBuilderTests
    <Fact>
    Public Sub BuildsTheCompanyLookupWithDefaults()
        Dim t As New Hashtable
        ' With an empty table each argument takes its default: '%' for the patterns, 0, an empty
        ' string, and 1 at the end.
        Assert.Equal(" exec GEN_ZoomSocietati '%',0,'%','','%',1", ZoomCallBuilder.GEN_ZoomSocietati(t))
        ' The table is taken by reference, and the caller's variable is left Nothing.
        Assert.Null(t)
    End Sub

    <Fact>
    Public Sub QuotesStringsAndLeavesNumbers()
        Dim t As New Hashtable From {{"societatea", "O'Brien"}, {"usetatafiu", 1}, {"leguser", "x"}}
        ' The apostrophe is doubled and the number 1 goes in unquoted; the string given for
        ' leguser replaces the closing 1 and is quoted.
        Assert.Equal(" exec GEN_ZoomSocietati '%',1,'O''Brien','','%','x'", ZoomCallBuilder.GEN_ZoomSocietati(t))
        ' QuoteStringValue hands a non-string back unchanged, still an Integer; QuoteSqlValue adds
        ' the comma that separates it from the next argument.
        Assert.Equal(5, ZoomCallBuilder.QuoteStringValue(5))
        Assert.Equal("5,", ZoomCallBuilder.QuoteSqlValue(5))
    End Sub

    <Fact>
    Public Sub EachCallerGetsItsOwnCall()
        ' Each thread checks 20000 times that its own value appears in the call it built; text
        ' shared between callers would sometimes carry the other thread's value and end a loop
        ' with False.
        Dim build = Function(societatea As String) As Boolean
                        For i As Integer = 1 To 20000
                            If Not ZoomCallBuilder.GEN_ZoomSocietati(New Hashtable From {{"societatea", societatea}}).Contains(societatea) Then Return False
                        Next
                        Return True
                    End Function
        Dim other As Tasks.Task(Of Boolean) = Tasks.Task.Run(Function() build("B"))
        Assert.True(build("A"))
        Assert.True(other.Result)
    End Sub
End Class

Public Class LookupTableTests
    <Fact>
    Public Sub AddsUpdatesReadsAndClears()
        Dim t As New LookupTable(New ArrayList From {"a", "b"})
        Assert.Equal("NULL", t.valoare("a"))
        Assert.True(t.adauga("c", "3"))
        Assert.True(t.Update("a", "1"))
        Assert.Equal("1", t.valoare("a"))
        Assert.Equal("3", t.valoare("c"))
        Assert.Null(t.valoare("z"))
        t.clear()
        ' After clear, even a key that existed throws a NullReferenceException instead of
        ' returning Nothing as an unknown key does.
        Assert.Throws(Of NullReferenceException)(Function() t.valoare("a"))
    End Sub

    <Fact>
    Public Sub KeepsTheFirstOfARepeatedKeyOrValue()
        ' Repeated keys in the constructor collapse to one entry. adauga keeps the first value for
        ' a key and refuses a new key whose value is already held, and Update never adds a key.
        Dim t As New LookupTable(New ArrayList From {"a", "a"})
        Assert.Equal(1, t.Table.Count)
        t.adauga("b", "2")
        t.adauga("b", "9")
        t.adauga("c", "2")
        t.Update("z", "5")
        Assert.Equal("2", t.valoare("b"))
        Assert.False(t.Table.ContainsKey("c"))
        Assert.False(t.Table.ContainsKey("z"))
    End Sub
End Class

Public Class DecriptTests
    ''' <summary>
    ''' The key's values are used in turn, so the fourth number is taken with 97 again, like the
    ''' first, and both decode to B.
    ''' </summary>
    <Fact>
    Public Sub DecodesWithTheConfiguredKey()
        ' The test config's key is "abc": 97, 98, 99, used in turn.
        Assert.Equal("BCDB", DbHelper.decript("163.165.167.163"))
    End Sub

    <Fact>
    Public Sub WrapsBelowZero()
        ' The expected 169 is 10 − 97 + 256, so the result wraps instead of going negative.
        Assert.Equal(169, Asc(DbHelper.decript("10")))
    End Sub
End Class

Public Class ConverterTests
    <Fact>
    Public Sub EmptyFieldsBecomeWildcardsAndDefaults()
        ' Empty text becomes "%", 1, 0 or 9999 depending on the function; EmptyToOne passes other
        ' values through unchanged, while EmptyToZero converts "7" to the number 7.
        Assert.Equal("%", DbHelper.ReplaceEmptyWithWildcard(""))
        Assert.Equal("a", DbHelper.ReplaceEmptyWithWildcard("a"))
        Assert.Equal("%", DbHelper.procent(""))
        Assert.Equal(1, DbHelper.EmptyToOne(""))
        Assert.Equal(1, DbHelper.EmptyToOne(Nothing))
        Assert.Equal("x", DbHelper.EmptyToOne("x"))
        Assert.Equal(0, DbHelper.EmptyToZero(""))
        Assert.Equal(7, DbHelper.EmptyToZero("7"))
        Assert.Equal(9999, DbHelper.EmptyToSentinelInt(""))
        Assert.Equal(1, DbHelper.nint1(""))
        Assert.Equal(2, DbHelper.nint1("2.5"))
        Assert.Equal(2, DbHelper.PercentToTwoInt("%"))
        Assert.Equal(5, DbHelper.PercentToTwoInt("5"))
    End Sub

    <Fact>
    Public Sub EmptyBoundsAndNull()
        ' Each bound function has its own value for empty text; non-numeric text gets no default
        ' and fails the conversion with InvalidCastException.
        Assert.Equal(-999999999999D, DbHelper.nrminmin(""))
        Assert.Equal(12.5D, DbHelper.nrminmin("12.5"))
        Assert.Equal(-9999999999D, DbHelper.nrmin(""))
        Assert.Equal(Integer.MaxValue, DbHelper.nint2(""))
        Assert.Equal(CDec(Long.MaxValue), DbHelper.nint3(""))
        Assert.Equal(9999999999D, DbHelper.EmptyToLargePositiveDecimal(""))
        Assert.Equal(99999999999D, DbHelper.EmptyToMaxDecimal(""))
        Assert.Equal(3D, DbHelper.EmptyToMaxDecimal("3"))
        Assert.Same(DBNull.Value, DbHelper.rnull(""))
        Assert.Equal("a", DbHelper.rnull("a"))
        Assert.Throws(Of InvalidCastException)(Function() DbHelper.nrmin("abc"))
    End Sub

    <Fact>
    Public Sub DbNullBecomesValuesAndFlagsBecomeZeroOrOne()
        Assert.Equal("", DbHelper.DbNullToEmptyString(DBNull.Value))
        Assert.Equal("5", DbHelper.DbNullToEmptyString(5))
        Assert.Equal(0D, DbHelper.DbNullToDecimal(DBNull.Value))
        Assert.Equal(2.5D, DbHelper.DbNullToDecimal(2.5D))
        ' zerounu gives 0 only for empty text, "0" and 0, and gives 1 for anything else, text such
        ' as "abc" included; zerounu_invers reverses that.
        Assert.Equal(0, DbHelper.zerounu(""))
        Assert.Equal(0, DbHelper.zerounu("0"))
        Assert.Equal(1, DbHelper.zerounu("5"))
        Assert.Equal(1, DbHelper.zerounu("abc"))
        Assert.Equal(0, DbHelper.zerounu(0))
        Assert.Equal(1, DbHelper.zerounu(5))
        Assert.Equal(1, DbHelper.zerounu_invers(0))
        Assert.Equal(1, DbHelper.zerounu_invers("0"))
        Assert.Equal(0, DbHelper.zerounu_invers(3))
        Assert.Equal(1, DbHelper.zerounu_invers(""))
        Assert.Equal("aăîșț", DbHelper.encodare_utf8("aăîșț"))
        ' A lone surrogate cannot be encoded as UTF-8, so it comes back as the replacement
        ' character U+FFFD.
        Assert.Equal(ChrW(&HFFFD), DbHelper.encodare_utf8(ChrW(&HD800)))
    End Sub

    <Fact>
    Public Sub DatesAreReordered()
        ' Dates are read day first and written year first. fdatamin keeps the parts as given,
        ' unpadded, and the s variants split on dashes instead of slashes.
        Assert.Equal("1990-01-01", DbHelper.fdatamin(""))
        Assert.Equal("2020-3-5", DbHelper.fdatamin("5/3/2020"))
        Assert.Equal("1990-01-01", DbHelper.fdatamins(""))
        Assert.Equal("2020-03-05", DbHelper.fdatamins("05-03-2020"))
        Assert.Equal("2075-01-01", DbHelper.fdatamax(""))
        Assert.Equal("2020-12-31", DbHelper.fdatamax("31/12/2020"))
        Assert.Equal("2075-01-01", DbHelper.fdatamaxs(""))
        Assert.Equal("2020-12-31", DbHelper.fdatamaxs("31-12-2020"))
        ' Text with no separator splits into a single part, so reading the later parts fails.
        Assert.Throws(Of IndexOutOfRangeException)(Function() DbHelper.fdatamin("2020"))
    End Sub

    <Fact>
    Public Sub DatesRoundTripThroughText()
        ' The thread's culture is changed to check both cultures, and it is restored in Finally so
        ' that later tests on this thread keep theirs.
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            Thread.CurrentThread.CurrentCulture = New CultureInfo("ro-RO")
            ' FormatDateDmy drops the time of day and gives the same date under either culture.
            Assert.Equal(New DateTime(2020, 3, 25), DbHelper.FormatDateDmy(New DateTime(2020, 3, 25, 14, 30, 0)))
            Assert.Equal(New DateTime(2020, 3, 5), DbHelper.FormatDateDmy(New DateTime(2020, 3, 5)))
            Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
            Assert.Equal(New DateTime(2020, 3, 5), DbHelper.FormatDateDmy(New DateTime(2020, 3, 5)))
            Assert.Equal(New DateTime(2020, 3, 5), DbHelper.ParseDateYmd("2020-03-05"))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub
End Class
