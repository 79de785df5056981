''' <summary>
''' Exercises FrmMain as a user would. Each test shows a form aimed at a local TestServer, fills the
''' controls, presses Send from the Request tab, then checks the status bar, elapsed time, header
''' list and body against what the server recorded or returned. Assertions follow each Send
''' directly, so they rely on the click finishing the request before it returns. Modal windows (the
''' main window run by the entry point, the save dialog, the About box) are handled through
''' WhenOpen, which acts on them from timer ticks while the test thread is blocked in the modal
''' call.
''' </summary>
Public Class FrmMainTests

    ''' <summary>
    ''' Returns a visible form with the URL already typed. Callers own it and dispose it through
    ''' Using, except FileExitClosesTheWindow, which relies on the Exit menu closing it.
    ''' </summary>
    Private Shared Function ShownForm(Url As String) As FrmMain
        Dim Frm As New FrmMain()
        Frm.Show()
        Frm.TxtURL.Text = Url
        Return Frm
    End Function

    'Presses Send as a user does: from the Request tab.
    Private Shared Sub Send(Frm As FrmMain)
        ' The tab is reset on every call because a successful send leaves the Response tab
        ' selected, as SendShowsStatusTimeHeadersAndBody asserts.
        Frm.TabMain.SelectedTab = Frm.TabPgRequest
        Frm.BtnSend.PerformClick()
    End Sub

    'Runs Action on the form's message loop once Find finds an open form, while the caller is
    'in a modal call.
    Private Shared Sub WhenOpen(Find As Func(Of Form, Boolean), Action As Action(Of Form))
        ' Polls every 100 ms. A modal ShowDialog or Application.Run keeps pumping messages, so
        ' Tick still fires while the test thread waits inside that call.
        Dim Waiter As New Timer With {.Interval = 100}
        AddHandler Waiter.Tick,
            Sub()
                ' Only visible forms match, so a form that exists but is not yet shown is skipped
                ' until a later tick.
                Dim Found As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso Find(f))
                If Found IsNot Nothing Then
                    ' The timer is disposed before Action runs, so a slow Action, or a modal call
                    ' made inside it, cannot let another tick act on the same form again.
                    Waiter.Dispose()
                    Action(Found)
                End If
            End Sub
        ' Started before the caller triggers the modal window, which is why every test calls
        ' WhenOpen first.
        Waiter.Start()
    End Sub

    <Fact>
    Public Sub ProgramStartOpensMainWindow()
        Dim Title As String = Nothing
        ' Registered first because invoking the entry point below runs the main window's message
        ' loop and returns only after this Action closes the window.
        WhenOpen(Function(f) TypeOf f Is FrmMain, Sub(f)
                                                     Title = f.Text
                                                     f.Close()
                                                 End Sub)
        ' Calls the assembly's Main with an empty argument array, as a launch without command-line
        ' arguments would.
        GetType(FrmMain).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        Assert.Equal("IA REST test", Title)
    End Sub

    <Fact>
    Public Sub SendShowsStatusTimeHeadersAndBody()
        Using Server As New TestServer(), Frm As FrmMain = ShownForm(Server.Url)
            Frm.CbUserAgent.Text = "lannozo-test"
            Frm.TxtReferer.Text = "http://referer.test/"
            Send(Frm)
            ' The server keeps only the last request, so its fields are read right after each
            ' Send. The protocol arrives as a bare version number, for example 1.1.
            Assert.Equal({"GET", "1.1", "lannozo-test", "http://referer.test/"}, {Server.Method, Server.Protocol, Server.UserAgent, Server.Referer})
            Assert.Equal("HTTP/1.1 [GET]: 200 - OK", Frm.SlResponse.Text)
            ' The server sleeps Delay (200) ms before answering, so the elapsed milliseconds must
            ' be at least 200. A time reported in another unit falls outside 200..1999.
            Assert.InRange(Integer.Parse(Frm.SlTimeValue.Text), TestServer.Delay, 10 * TestServer.Delay - 1)
            Assert.Equal(TestServer.Text, Frm.TxtResponseMessage.Text)
            Assert.Same(Frm.TabPgResponse, Frm.TabMain.SelectedTab)

            Frm.CbMethod.Text = "DELETE"
            ' HTTP/1.0 chosen here reaches the server as version 1.0.
            Frm.CbProtocol.Text = "HTTP/1.0"
            Send(Frm)
            Assert.Equal({"DELETE", "1.0"}, {Server.Method, Server.Protocol})
            Assert.EndsWith("[DELETE]: 200 - OK", Frm.SlResponse.Text)
            ' Rows are filtered by name because the listener adds headers of its own. Exactly one
            ' Content-Type row must exist, with its value in the second column.
            Dim Headers = Frm.LvResponseHeaders.Items.Cast(Of ListViewItem)().Where(Function(i) i.Text = "Content-Type")
            Assert.Equal("text/plain; charset=windows-1251", Assert.Single(Headers).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub PostSendsBodyInChosenCharset()
        Using Server As New TestServer(), Frm As FrmMain = ShownForm(Server.Url)
            ' Ticking the body box enables the content-type, charset and body controls.
            Frm.ChkRequestMessageBody.Checked = True
            Assert.True(Frm.CbRequestContentType.Enabled And Frm.CbRequestCharset.Enabled And Frm.TxtRequestBody.Enabled)
            Frm.CbMethod.Text = "POST"
            Frm.CbRequestContentType.Text = "application/x-www-form-urlencoded"
            Frm.CbRequestCharset.Text = "koi8r"
            Frm.TxtRequestBody.Text = "имя=Иван"
            Send(Frm)
            Assert.Equal("POST", Server.Method)
            ' The chosen charset is appended to the Content-Type header as "; charset=koi8r".
            Assert.Equal("application/x-www-form-urlencoded; charset=koi8r", Server.ContentType)
            Assert.Equal(Encoding.GetEncoding("koi8r").GetBytes("имя=Иван"), Server.Body)
            ' Eight characters in a single-byte charset give eight bytes, so Content-Length is 8.
            Assert.Equal(8, Server.ContentLength)
        End Using
    End Sub

    <Fact>
    Public Sub BodyWithoutCharsetIsUtf16AndUncheckedBoxSendsNone()
        Using Server As New TestServer(), Frm As FrmMain = ShownForm(Server.Url)
            Frm.CbMethod.Text = "PUT"
            Frm.ChkRequestMessageBody.Checked = True
            ' No charset is chosen, so the Content-Type header stays bare.
            Frm.CbRequestContentType.Text = "text/plain"
            Frm.TxtRequestBody.Text = "abc"
            Send(Frm)
            Assert.Equal("text/plain", Server.ContentType)
            ' Without a charset the body is sent as UTF-16 little-endian with no byte-order mark.
            ' "abc" therefore becomes 6 bytes, hence Content-Length 6.
            Assert.Equal(Encoding.Unicode.GetBytes("abc"), Server.Body)
            Assert.Equal(6, Server.ContentLength)

            ' Unticking disables the body controls. The GET that follows then carries no body, so
            ' the server sees no Content-Type and an empty byte array.
            Frm.ChkRequestMessageBody.Checked = False
            'A PUT without a length gets 411 from the listener itself, racing the recorded request.
            Frm.CbMethod.Text = "GET"
            Assert.False(Frm.CbRequestContentType.Enabled Or Frm.CbRequestCharset.Enabled Or Frm.TxtRequestBody.Enabled)
            Send(Frm)
            Assert.Null(Server.ContentType)
            Assert.Empty(Server.Body)
        End Using
    End Sub

    <Fact>
    Public Sub ErrorsShowTheirMessageAndClearTheLastResponse()
        Using Server As New TestServer(), Frm As FrmMain = ShownForm(Server.Url)
            ' A first successful send fills the headers, body and Save button, so the failing send
            ' below must clear them.
            Send(Frm)
            Frm.TxtURL.Text = Server.Url & "missing"
            ' The time label is blanked before each failing send, so the next check proves the
            ' error path wrote a fresh time.
            Frm.SlTimeValue.Text = ""
            Send(Frm)
            ' An HTTP error status shows only code and description, without the
            ' protocol-and-method prefix used on success.
            Assert.Equal("404: Not Found", Frm.SlResponse.Text)
            ' The 404 still waits through the server's Delay, so its time falls in the same range
            ' as a success.
            Assert.InRange(Integer.Parse(Frm.SlTimeValue.Text), TestServer.Delay, 10 * TestServer.Delay - 1)
            Assert.Equal(0, Frm.LvResponseHeaders.Items.Count)
            Assert.Equal("", Frm.TxtResponseMessage.Text)
            Assert.False(Frm.btnSave.Enabled Or Frm.CbResponseCharset.Enabled)

            Frm.TxtURL.Text = "not a url"
            Frm.SlTimeValue.Text = ""
            Send(Frm)
            ' The message comes from the exception itself. Comparing it with the message Uri
            ' raises for the same text keeps the check independent of the runtime's language.
            Assert.Equal(Assert.Throws(Of UriFormatException)(Function() New Uri("not a url")).Message, Frm.SlResponse.Text)
            Assert.Equal("not a url", Frm.TxtURL.SelectedText)
            ' No request is made for a malformed URL, so the time stays under Delay.
            Assert.InRange(Integer.Parse(Frm.SlTimeValue.Text), 0, TestServer.Delay - 1)

            ' A port just released by FreePort has no listener, so the connection is refused. The
            ' expected text is what a plain WebRequest to the same address throws.
            Dim Refused As String = "http://127.0.0.1:" & TestServer.FreePort() & "/"
            Frm.TxtURL.Text = Refused
            Send(Frm)
            Assert.Equal(Assert.Throws(Of WebException)(Function() WebRequest.Create(Refused).GetResponse()).Message, Frm.SlResponse.Text)

            Frm.TxtURL.Text = Server.Url
            Frm.ChkRequestMessageBody.Checked = True
            Frm.TxtRequestBody.Text = "x"
            Send(Frm)
            ' A GET with the body box ticked fails before anything is sent, showing the request's
            ' verb error.
            Assert.Equal("Cannot send a content-body with this verb-type.", Frm.SlResponse.Text)

            Frm.CbMethod.Text = "POST"
            Frm.CbRequestCharset.Text = "no-such-charset"
            ' The URL selection is cleared first, so the later check shows the form selects the
            ' URL again even after a charset error.
            Frm.TxtURL.Select(0, 0)
            Send(Frm)
            ' ThrowsAny is used because GetEncoding raises an ArgumentException subtype for an
            ' unknown name.
            Assert.Equal(Assert.ThrowsAny(Of ArgumentException)(Function() Encoding.GetEncoding("no-such-charset")).Message, Frm.SlResponse.Text)
            Assert.Equal(Server.Url, Frm.TxtURL.SelectedText)
        End Using
    End Sub

    <Fact>
    Public Sub AnotherCharsetRereadsTheBody()
        Using Server As New TestServer(), Frm As FrmMain = ShownForm(Server.Url)
            Send(Frm)
            ' The response charset box starts with the charset named in the response Content-Type.
            Assert.Equal("windows-1251", Frm.CbResponseCharset.Text)
            Frm.CbResponseCharset.Focus()
            Frm.CbResponseCharset.SelectedItem = "koi8r"
            ' The expected text is the server's windows-1251 bytes decoded as koi8r. The form
            ' therefore keeps the raw bytes and reinterprets them, rather than re-encoding the
            ' displayed text.
            Assert.Equal(Encoding.GetEncoding("koi8r").GetString(TestServer.Win1251.GetBytes(TestServer.Text)), Frm.TxtResponseMessage.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheBodyInTheResponseCharset()
        ' A unique temporary name keeps repeated runs from colliding.
        Dim Target As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".msg")
        Using Server As New TestServer(), Frm As FrmMain = ShownForm(Server.Url)
            Send(Frm)
            Frm.SaveFileDialog.FileName = Target
            ' The first visible form other than Frm is taken as the save dialog, and its accept
            ' button is pressed.
            WhenOpen(Function(f) f IsNot Frm, Sub(f) f.AcceptButton.PerformClick())
            Frm.btnSave.PerformClick()
        End Using
        ' The file must hold the original windows-1251 bytes of the response.
        Assert.Equal(TestServer.Win1251.GetBytes(TestServer.Text), File.ReadAllBytes(Target))
        File.Delete(Target)
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTitleAndVersionAndOkCloses()
        Dim Shown As String = Nothing
        Using Frm As FrmMain = ShownForm("")
            WhenOpen(Function(f) TypeOf f Is AboutBox, Sub(f)
                                                           Dim About As AboutBox = DirectCast(f, AboutBox)
                                                           Shown = About.LblTitle.Text & " " & About.LblVersion.Text
                                                           ' The About box is modal, so pressing OK must close
                                                           ' it for the menu click below to return.
                                                           About.BtnOK.PerformClick()
                                                       End Sub)
            Frm.MnuMainHelpAbout.PerformClick()
        End Using
        ' The expected text is the assembly title, then "Version " and the assembly version, as
        ' AboutBox_Load builds it.
        Assert.Equal("IA REST test Version " & GetType(FrmMain).Assembly.GetName().Version.ToString(), Shown)
    End Sub

    <Fact>
    Public Sub FileExitClosesTheWindow()
        Dim Frm As FrmMain = ShownForm("")
        Frm.MnuMainFileExit.PerformClick()
        ' A form opened with Show is disposed when closed, so IsDisposed proves Exit closed it.
        Assert.True(Frm.IsDisposed)
    End Sub
End Class
