Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>Opening an issue shows its header and its items not yet marked.</summary>
Public Class OpenIssueTests
    Private Shared ReadOnly Http As New HttpClient()

    ''' <summary>The value of the page's input named name, or Nothing.</summary>
    Private Shared Function Value(ByVal page As String, ByVal name As String) As String
        ' Matches the first input tag whose name equals name exactly; escaping keeps the $ in
        ' repeater names literal. It then reads that tag's value attribute. If the tag or the
        ' attribute is absent, the second match fails and the result is Nothing.
        Dim input As Match = Regex.Match(page, "<input[^>]*name=""" & Regex.Escape(name) & """[^>]*>")
        Dim found As Match = Regex.Match(input.Value, "value=""([^""]*)""")
        Return If(found.Success, found.Groups(1).Value, Nothing)
    End Function

    <Fact>
    Public Sub ShowsTheHeaderAndEachItemWithItsKeys()
        AddIssue("T1", 2)
        Dim page As String = Http.GetStringAsync(PageUrl & "?IssueNo=T1&Module=Indent").Result
        Assert.Equal("T1", Value(page, "txtIssueno"))
        Assert.Contains("2026", Value(page, "txtIssuedate"))
        Assert.Equal("Ward 3", Value(page, "txtOutlet"))
        Assert.Equal("Nurse Anne", Value(page, "txtRec"))
        For n As Integer = 1 To 2
            ' The first repeater row is ctl01, so row n is named "RptChildItemDetails$ctl0n$";
            ' this pattern holds for n up to 9.
            Dim row As String = "RptChildItemDetails$ctl0" & n & "$"
            Assert.Equal("IT" & n, Value(page, row & "hidItCode"))
            ' The seed sets imc_slno to 10 + n, so row 2 must carry 12.
            Assert.Equal(CStr(10 + n), Value(page, row & "hidSicSlno"))
            Assert.Equal("SI", Value(page, row & "hidDocType"))
            Assert.Equal("T1", Value(page, row & "hidDocNo"))
            Assert.Equal(CStr(n), Value(page, row & "hidItcSlno"))
            ' The alias and the description must appear in adjacent table cells.
            Assert.Matches("A" & n & "\s*</td>\s*<td[^>]*>\s*Item " & n & "\s", page)
        Next
        ' Only two items were seeded, so no third row may exist.
        Assert.Null(Value(page, "RptChildItemDetails$ctl03$hidItcSlno"))
    End Sub

    <Fact>
    Public Sub WritesTheModuleEscapedIntoTheScript()
        Dim page As String = Http.GetStringAsync(PageUrl & "?IssueNo=T1&Module=O'Neil").Result
        Assert.Contains("'O\u0027Neil';", page)
    End Sub

    <Fact>
    Public Sub ShowsEmptyBoxesAndTableForAnUnknownIssue()
        Dim page As String = Http.GetStringAsync(PageUrl & "?IssueNo=NONE&Module=Indent").Result
        Assert.Null(Value(page, "txtIssueno"))
        Assert.Contains("tblItems", page)
        Assert.DoesNotContain("hidItcSlno", page)
    End Sub

    <Fact>
    Public Sub RefusesAModuleHoldingMarkup()
        Dim response As HttpResponseMessage = Http.GetAsync(PageUrl & "?IssueNo=T1&Module=%3Cb%3Ex%3C/b%3E").Result
        ' The request must fail with a server error, and the response must not echo the markup.
        Assert.Equal(Net.HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.DoesNotContain("<b>x</b>", response.Content.ReadAsStringAsync().Result)
    End Sub
End Class
