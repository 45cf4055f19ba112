Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' The class fixture starts one site and shares it across all tests here.
''' </summary>
Public Class WebForm1Tests
    Implements IClassFixture(Of SiteFixture)

    Private ReadOnly site As SiteFixture

    Public Sub New(ByVal site As SiteFixture)
        Me.site = site
    End Sub

    ''' <summary>
    ''' Keys carry the Address1$ prefix of the user control's naming container; the ampersand in the
    ''' street checks that the written address is HTML-encoded.
    ''' </summary>
    Private Shared Function Address(ByVal middle As String, ByVal street2 As String, ByVal zip As String) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"Address1$txtFirstName", "Ann"}, {"Address1$txtMiddleInitial", middle}, {"Address1$txtLastName", "Lee"},
            {"Address1$txtStreetAddress1", "1 Main & St"}, {"Address1$txtStreetAddress2", street2},
            {"Address1$txtCity", "Salem"}, {"Address1$drpState", "OR"}, {"Address1$txtZip", zip}, {"Address1$butOK", "OK"}}
    End Function

    <Fact>
    Public Sub PageShowsDigitPadAddressBoxTextBoxAndBarChart()
        Dim response = site.Client.GetAsync(SiteFixture.PageUrl).Result
        Assert.Equal(200, CInt(response.StatusCode))
        Dim page As String = response.Content.ReadAsStringAsync().Result
        For digit As Integer = 0 To 9
            ' All ten buttons share the name DigitPad1 and differ only in their posted value.
            Assert.Contains("name=""DigitPad1"" value=""" & digit & """", page)
        Next
        For Each field As String In {"txtFirstName", "txtMiddleInitial", "txtLastName", "txtStreetAddress1", "txtStreetAddress2", "txtCity", "drpState", "txtZip", "butOK"}
            Assert.Contains("id=""Address1_" & field & """", page)
        Next
        Assert.Equal(51, Regex.Matches(page, "<option value=""[A-Z]{2}"">").Count)
        Assert.Matches("<div id=""Address1_pnlGrid"" style=""border: 1px solid black;[^""]*"">", page)
        Assert.Contains("id=""txtNew""", page)
        Dim bars = Regex.Matches(page, "width:(\d+)%"">(\d+)</div>")
        ' Widths follow BarChart's rule of CInt(100 * value / largest) with 8 the largest: 3 gives
        ' 37.5, rounded to even 38; 5 gives 62.5, rounded to even 62; 2 gives 25.
        Assert.Equal({"38:3", "62:5", "25:2", "100:8"}, bars.Select(Function(m) m.Groups(1).Value & ":" & m.Groups(2).Value))
    End Sub

    <Fact>
    Public Sub OkWritesTheAssembledAddressWithOptionalPartsOnlyWhenGiven()
        Dim page As String = site.GetPage()
        ' Middle initial and second street line appear only when non-empty; StartsWith is used
        ' because the address is written ahead of the page markup.
        Assert.StartsWith("Ann M Lee<br>1 Main &amp; St<br>Apt 2<br>Salem&nbsp;OR&nbsp;97301<", site.PostBack(page, Address("M", "Apt 2", "97301")))
        Assert.StartsWith("Ann Lee<br>1 Main &amp; St<br>Salem&nbsp;OR&nbsp;97301<", site.PostBack(page, Address("", "", "97301")))
    End Sub

    <Fact>
    Public Sub OkMarksEmptyRequiredFieldsAndZipOutOfRange()
        ' Empties City and posts a six-digit ZIP, so only those two validators should show markers
        ' and the summary lists both messages in that order.
        Dim fields = Address("", "", "123456")
        fields("Address1$txtCity") = ""
        Dim result As String = site.PostBack(site.GetPage(), fields)
        Assert.Contains("<span id=""Address1_vldCity"" style=""color:Red;"">*</span>", result)
        Assert.Contains("<span id=""Address1_rngZIP"" style=""color:Red;"">*</span>", result)
        Assert.DoesNotContain("<span id=""Address1_vldFirstName"" style=""color:Red;"">*</span>", result)
        Assert.Matches("<li>City is required</li>\s*<li>ZIP must be a number from 0 to 99999</li>", result)
    End Sub

    <Fact>
    Public Sub DigitPadWritesTheDigitsPressedSoFar()
        Dim afterFour As String = site.PostBack(site.GetPage(), New Dictionary(Of String, String) From {{"DigitPad1", "4"}})
        Assert.StartsWith("4<", afterFour)
        ' Posting from the first response carries its view state holding 4, so the second press
        ' appends to give 42.
        Assert.StartsWith("42<", site.PostBack(afterFour, New Dictionary(Of String, String) From {{"DigitPad1", "2"}}))
    End Sub
End Class
