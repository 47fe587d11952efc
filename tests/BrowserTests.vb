Imports PuppeteerSharp

''' <summary>
''' The dialog's client-side jobs, in headless Chromium through the popup host that stands in for the
''' home page's shell.
''' </summary>
<Collection("Site")>
Public Class BrowserTests
    Private ReadOnly Site As SiteFixture

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from the reset account. The
    ''' Site collection keeps these tests from running at the same time as JobTests on the same
    ''' database.
    ''' </summary>
    Public Sub New(ByVal Site As SiteFixture)
        Me.Site = Site
        Site.ResetAccount()
    End Sub

    ''' <summary>Opens the popup host and returns its page and the dialog's frame.</summary>
    Private Async Function OpenDialog(ByVal Browser As IBrowser, Optional ByVal Errors As List(Of String) = Nothing) As Task(Of (Host As IPage, Dialog As IFrame))
        Dim Host As IPage = Await Browser.NewPageAsync()
        ' The handler is attached before navigating, so script errors thrown while the page loads
        ' are collected as well.
        If Errors IsNot Nothing Then AddHandler Host.PageError, Sub(Sender, E) Errors.Add(E.Message)
        Await Host.GoToAsync(Site.BaseUrl & "/popuphost.html")
        ' Single throws unless exactly one of the host's frames has the dialog page's path, so
        ' that frame must already be attached when GoToAsync returns.
        Dim Dialog As IFrame = Host.Frames.Single(Function(Frame) Frame.Url.EndsWith(SiteFixture.PagePath))
        ' The page sizes and centres the dialog in pageLoad, which can run after the load event.
        Await Dialog.WaitForFunctionAsync("() => Sys.Application.get_isInitialized()", New WaitForFunctionOptions)
        Return (Host, Dialog)
    End Function

    Private Shared Function Launch() As Task(Of IBrowser)
        ' Each browser gets a new temporary profile directory, so no cookies or session carry over
        ' from another test. The fixed path uses the installed Chromium instead of a downloaded
        ' one.
        Return Puppeteer.LaunchAsync(New LaunchOptions With {
            .ExecutablePath = "/usr/bin/chromium", .Headless = True,
            .UserDataDir = IO.Directory.CreateTempSubdirectory().FullName,
            .Args = {"--no-sandbox", "--disable-gpu", "--no-first-run", "--disable-background-networking", "--disable-component-update", "--disable-sync"}})
    End Function

    Private Shared Async Function TypeRecordCount(ByVal Dialog As IFrame, ByVal Text As String) As Task
        ' The record count field sits on the third tab's page view. Puppeteer cannot click an
        ' element that is not visible, so the tab is shown first.
        Await Dialog.ClickAsync("#RadTabStrip1 li:nth-child(3) a")
        ' A triple click selects the field's text so that typing replaces it. For example, a
        ' stored 20 followed by typing 33 gives 33, not 2033.
        Await Dialog.ClickAsync("#NumberOfRecords", New Input.ClickOptions With {.Count = 3})
        Await Dialog.TypeAsync("#NumberOfRecords", Text)
    End Function

    Private Shared Function DialogClosed(ByVal Host As IPage) As Task
        Return Host.WaitForFunctionAsync("() => document.getElementById('dialog').style.display === 'none'")
    End Function

    <Fact>
    Public Async Function SaveShowsTheMessageAndClosesTheDialog() As Task
        Using Browser As IBrowser = Await Launch()
            Dim Errors As New List(Of String)
            Dim Opened = Await OpenDialog(Browser, Errors)
            Await TypeRecordCount(Opened.Dialog, "33")

            Await Opened.Dialog.ClickAsync("#SaveButton")

            Await DialogClosed(Opened.Host)
            Assert.Equal("Screen Options Saved: Screen Options successfully Saved.", Await Opened.Host.EvaluateFunctionAsync(Of String)("() => frames['shell_frame'].document.body.textContent"))
            Assert.Equal("33", CStr(Site.Account()("HomePage_Records")))
            Assert.Empty(Errors)
        End Using
    End Function

    <Fact>
    Public Async Function CancelClosesTheDialogAndStoresNothing() As Task
        Using Browser As IBrowser = Await Launch()
            Dim Opened = Await OpenDialog(Browser)
            Await TypeRecordCount(Opened.Dialog, "44")

            Await Opened.Dialog.ClickAsync("#CancelButton")

            Await DialogClosed(Opened.Host)
            ' Waiting for the network to go quiet gives any post the cancel might have sent time
            ' to reach the server before the stored 20 is checked.
            Await Opened.Host.WaitForNetworkIdleAsync()
            Assert.Equal("20", CStr(Site.Account()("HomePage_Records")))
            Assert.Equal("", Await Opened.Host.EvaluateFunctionAsync(Of String)("() => frames['shell_frame'].document.body.textContent"))
        End Using
    End Function

    <Fact>
    Public Async Function NonNumericRecordCountIsNotPosted() As Task
        Using Browser As IBrowser = Await Launch()
            Dim Opened = Await OpenDialog(Browser)
            Dim Messages As New List(Of String)
            Dim Posts As Integer = 0
            ' An alert blocks the page until it is dismissed, so each one is recorded and then
            ' accepted.
            AddHandler Opened.Host.Dialog, Async Sub(Sender, E)
                                               Messages.Add(E.Dialog.Message)
                                               Await E.Dialog.Accept()
                                           End Sub
            AddHandler Opened.Host.Request, Sub(Sender, E) If E.Request.Method = Net.Http.HttpMethod.Post Then Posts += 1
            Await TypeRecordCount(Opened.Dialog, "abc")

            Await Opened.Dialog.ClickAsync("#SaveButton")

            Await Opened.Host.WaitForNetworkIdleAsync()
            Assert.Contains("Please enter a positive integer value for the number of records to display in the grid.", Assert.Single(Messages))
            ' A count of zero POSTs shows that the check ran in the browser and kept the form from
            ' being submitted.
            Assert.Equal(0, Posts)
            ' An empty display style, rather than none, shows that the dialog is still open.
            Assert.Equal("", Await Opened.Host.EvaluateFunctionAsync(Of String)("() => document.getElementById('dialog').style.display"))
        End Using
    End Function
End Class
