''' <summary>
''' Checks how Class_LineParser, given one raw line in zeile, recognises comment lines and splits a
''' line into 1-based arguments. Each assertion builds a fresh parser through Parse, so nothing
''' carries over between cases.
''' </summary>
Public Class LineParserTests
    Private Function Parse(line As String) As Class_LineParser
        Return New Class_LineParser With {.zeile = line}
    End Function

    <Fact>
    Public Sub ACommentStartsWithHashAfterSpacesOnly()
        Assert.True(Parse("# a comment").isComment())
        Assert.True(Parse("   # indented").isComment())
        Assert.False(Parse("MODEL #1").isComment())
        Assert.False(Parse(vbTab & "# tabs are not skipped").isComment())
        Assert.False(Parse("").isComment())
        ' A comment line, like argument 0, gives the whole line.
        Assert.Equal("  # note", Parse("  # note").extractArg(1))
        Assert.Equal("MODEL X", Parse("MODEL X").extractArg(0))
    End Sub

    <Fact>
    Public Sub ArgumentsSplitOnSpacesAndTabsAndBracketsKeepSpaces()
        ' Two spaces count as one separator, and the brackets group the three words of argument 2
        ' while being dropped from its value.
        Dim parser = Parse("MODEL  [Big Dob 10]" & vbTab & "extra")
        Assert.Equal("MODEL", parser.extractArg(1))
        Assert.Equal("Big Dob 10", parser.extractArg(2))
        Assert.Equal("extra", parser.extractArg(3))
        ' Consecutive tabs also collapse, so 52 is argument 2 rather than 3.
        Assert.Equal("52", Parse("FOV" & vbTab & vbTab & "52").extractArg(2))
    End Sub

    <Fact>
    Public Sub TheCarriageReturnOfACrLfLineIsDropped()
        Assert.Equal("200", Parse("APERTURE 200" & vbCr).extractArg(2))
        Assert.Equal("END", Parse("END" & vbCr).extractArg(1))
    End Sub

    <Fact>
    Public Sub AMissingArgumentIsEmpty()
        Assert.Equal("", Parse("END").extractArg(2))
        ' The bracketed pair is one argument, so the line has only two and argument 3 is empty.
        Assert.Equal("", Parse("MODEL [A B]").extractArg(3))
    End Sub
End Class
