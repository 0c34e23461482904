''' <summary>
''' Loads pages of the running site in a Chromium tab and checks each text box's value and CSS class
''' after load and after focus changes. The shared Site fixture supplies the browser and base
''' address, and each test opens its own page from it. BoxAsync reads both properties in one browser
''' call as "value|class", so "|" means an empty box with no class, and one string comparison covers
''' the hint text and the watermarked class together.
''' </summary>
Public Class PagesTests
    Implements IClassFixture(Of Site)

    Private ReadOnly site As Site

    Public Sub New(ByVal site As Site)
        Me.site = site
    End Sub

    ''' <summary>A box's value and class, as "value|class".</summary>
    Private Shared Function BoxAsync(ByVal page As IPage, ByVal id As String) As Task(Of String)
        Return page.EvaluateFunctionAsync(Of String)("id => { const b = document.getElementById(id); return b.value + '|' + b.className; }", id)
    End Function

    <Fact>
    Public Async Function DefaultShowsEachHintWhileItsBoxIsEmptyAndUnfocused() As Task
        Dim page = Await site.Browser.NewPageAsync()
        Await page.GoToAsync(site.Address & "Default.aspx")
        ' The hints are filled in by client script after load, so the test waits until one box is
        ' non-empty before asserting.
        Await page.WaitForFunctionAsync("() => document.getElementById('tbEmail').value !== ''")
        Assert.Equal("Your login name|watermarked", Await BoxAsync(page, "tbLoginName"))
        Assert.Equal("Your e-mail address|watermarked", Await BoxAsync(page, "tbEmail"))

        Await page.FocusAsync("#tbLoginName")
        Assert.Equal("|", Await BoxAsync(page, "tbLoginName"))

        Await page.TypeAsync("#tbLoginName", "jdoe")
        ' Focusing the second box blurs the first, which keeps its typed text and stays without
        ' the class.
        Await page.FocusAsync("#tbEmail")
        Assert.Equal("jdoe|", Await BoxAsync(page, "tbLoginName"))
        Assert.Equal("|", Await BoxAsync(page, "tbEmail"))

        Await page.FocusAsync("#tbLoginName")
        Assert.Equal("jdoe|", Await BoxAsync(page, "tbLoginName"))
        ' The e-mail box was left empty on blur, so its hint and class return.
        Assert.Equal("Your e-mail address|watermarked", Await BoxAsync(page, "tbEmail"))
    End Function

    <Fact>
    Public Async Function EasyThemeShowsBothBoxesEmpty() As Task
        Dim page = Await site.Browser.NewPageAsync()
        Await page.GoToAsync(site.Address & "easyTheme.aspx")
        Assert.Equal("|", Await BoxAsync(page, "tbLoginName"))
        Assert.Equal("|", Await BoxAsync(page, "tbEmail"))
    End Function

End Class
