' Run against the started site: ./start dotnet test tests
Public Class SiteTests
	''' <summary>
	''' Shared client whose base address makes the relative page and clip paths resolve against the
	''' locally started site.
	''' </summary>
	Private Shared ReadOnly Client As New HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:8080/")}

	Private Shared Function SoundTags(body As String) As Integer
		' Counts every occurrence of the opening tag in the body, so a second emitted sound tag
		' would raise the count.
		Return Regex.Matches(body, "<bgsound").Count
	End Function

	<Fact>
	Public Async Function OpeningThePagePlaysTheClipOnce() As Task
		Dim page = Await Client.GetAsync("WebForm1.aspx")
		Dim body = Await page.Content.ReadAsStringAsync()
		Assert.Equal(HttpStatusCode.OK, page.StatusCode)
		' The sound tag must be the very first text of the response.
		Assert.StartsWith("<bgsound src='test.wav' id='bgsTest' loop='1'>", body)
		Assert.Equal(1, SoundTags(body))
		Assert.Contains("name=""butPlay"" value=""Play""", body)
		Assert.Equal(HttpStatusCode.OK, (Await Client.GetAsync("test.wav")).StatusCode)
	End Function

	<Fact>
	Public Async Function ClickingPlayPlaysTheClipAgain() As Task
		Dim page = Await Client.GetStringAsync("WebForm1.aspx")
		' Hidden fields are copied back so the postbacks resemble the page's own form; a repeated
		' field name would make ToDictionary throw.
		Dim fields = Regex.Matches(page, "type=""hidden"" name=""(\w+)"" id=""\w+"" value=""([^""]*)""").
			ToDictionary(Function(m) m.Groups(1).Value, Function(m) m.Groups(2).Value)
		' Posting without the button field shows that a plain postback emits no sound tag.
		Dim noClick = Await PostBack(fields)
		' Adding the button's name and value makes the postback count as a Play click.
		fields("butPlay") = "Play"
		Assert.Equal(1, SoundTags(Await PostBack(fields)))
		Assert.Equal(0, SoundTags(noClick))
	End Function

	Private Shared Async Function PostBack(fields As Dictionary(Of String, String)) As Task(Of String)
		Dim answer = Await Client.PostAsync("WebForm1.aspx", New FormUrlEncodedContent(fields))
		Return Await answer.Content.ReadAsStringAsync()
	End Function
End Class
