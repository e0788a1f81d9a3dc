Imports NorveFen

''' <summary>Module1's rules that the dictionary, anagrams and search rest on.</summary>
Public Class RulesTests
    <Fact>
    Public Sub SortStrSortsTheLetters()
        ' Sorting the letters gives every anagram the same key.
        Assert.Equal("acenr", SortStr("crane"))
        Assert.Equal("", SortStr(""))
    End Sub

    <Fact>
    Public Sub PhrasesKeepWhereTheirSpacesWere()
        Dim p As String = "new york city"
        Dim z As Integer
        ' The phrase is changed in place (ByRef) and loses its spaces, while z keeps where they
        ' were so that ReturnPhrase can put them back.
        CreatePhrase(p, z)
        Assert.Equal("newyorkcity", p)
        Assert.Equal(2, CountSpaces(z))
        Assert.Equal("new york city", ReturnPhrase(CountSpaces(z), z, p, " "))
    End Sub

    <Fact>
    Public Sub PunctuationAndPhrasesAreTold()
        ' Dots and "!" are dropped, but case and the space are kept.
        Assert.Equal("sat nav", StripPunc("s.a.t. nav!"))
        Assert.Equal("SAT nav", StripPunc("S.A.T. nav!"))
        Assert.True(IsPhrase("ice cream"))
        Assert.False(IsPhrase("icecream"))
    End Sub
End Class
